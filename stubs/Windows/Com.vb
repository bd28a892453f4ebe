' Stand-in for COM's CreateObject (there is no COM here) and for the SAPI voice "sapi.spvoice"
' (a device), which shows what it says on the console.
Imports System.Reflection
Imports System.Runtime.InteropServices

Public Module ComStandIn

    Private ReadOnly classes As New Dictionary(Of String, Type)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Makes the class, among the loaded assemblies, whose ProgId or full name is progId; it
    ''' takes the place of Interaction.CreateObject for unqualified calls.
    ''' </summary>
    Public Function CreateObject(ProgId As String, Optional ServerName As String = "") As Object
        Dim found As Type = Nothing
        SyncLock classes
            If Not classes.TryGetValue(ProgId, found) Then
                found = FindClass(ProgId)
                If found IsNot Nothing Then classes(ProgId) = found
            End If
        End SyncLock
        If found Is Nothing Then Throw New Exception("Cannot create ActiveX component.")
        Return Activator.CreateInstance(found)
    End Function

    Private Function FindClass(progId As String) As Type
        For Each asm As Assembly In AppDomain.CurrentDomain.GetAssemblies()
            Dim types As Type()
            Try
                types = asm.GetTypes()
            Catch ex As ReflectionTypeLoadException
                types = ex.Types
            End Try
            For Each t As Type In types
                If t Is Nothing OrElse Not t.IsClass OrElse t.IsAbstract Then Continue For
                If String.Equals(t.FullName, progId, StringComparison.OrdinalIgnoreCase) Then Return t
                Dim attr = DirectCast(Attribute.GetCustomAttribute(t, GetType(ProgIdAttribute), False), ProgIdAttribute)
                If attr IsNot Nothing AndAlso String.Equals(attr.Value, progId, StringComparison.OrdinalIgnoreCase) Then Return t
            Next
        Next
        Return Nothing
    End Function

End Module

Namespace SpeechLib

    <ProgId("sapi.spvoice")>
    Public Class SpVoice
        Public Property Voice As SpObjectToken = New SpObjectToken()
        Public Property Rate As Integer

        Public Function GetVoices(Optional RequiredAttributes As String = "", Optional OptionalAttributes As String = "") As List(Of SpObjectToken)
            Return New List(Of SpObjectToken) From {Voice}
        End Function

        ''' <summary>Says the text on the console, at once whatever the flags.</summary>
        Public Function Speak(Text As String, Optional Flags As Integer = 0) As Integer
            Console.WriteLine("[voix] " & Text)
            Return 1
        End Function
    End Class

    Public Class SpObjectToken
        Public Function GetDescription(Optional Locale As Integer = 0) As String
            Return "Console"
        End Function
    End Class

End Namespace
