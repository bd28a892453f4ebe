' Stand-in for the DigitalPersona fingerprint SDK (DPFP, not served here): a template is the
' finger that was enrolled, a feature set is the finger that one touch on the reader captured.
' The stand-in reader (see Gui.vb) knows a finger by the name a person types, e.g. "alice-index".
Imports System.Text

Namespace DPFP

    Public Class Template
        ' Serialized form: the marker, then the finger's name in UTF-8.
        Private Shared ReadOnly Marker As Byte() = Encoding.ASCII.GetBytes("DPFP-STAND-IN-TEMPLATE:")

        Friend Property Finger As String

        Public Sub New()
        End Sub

        Friend Sub New(finger As String)
            Me.Finger = finger
        End Sub

        Public Sub Serialize(ByRef bytes As Byte())
            Dim name As Byte() = Encoding.UTF8.GetBytes(If(Finger, ""))
            bytes = New Byte(Marker.Length + name.Length - 1) {}
            Buffer.BlockCopy(Marker, 0, bytes, 0, Marker.Length)
            Buffer.BlockCopy(name, 0, bytes, Marker.Length, name.Length)
        End Sub

        Public Sub DeSerialize(bytes As Byte())
            If bytes Is Nothing OrElse bytes.Length < Marker.Length Then
                Throw New ArgumentException("Les données ne sont pas un modèle d'empreinte.")
            End If
            For i As Integer = 0 To Marker.Length - 1
                If bytes(i) <> Marker(i) Then Throw New ArgumentException("Les données ne sont pas un modèle d'empreinte.")
            Next
            Finger = Encoding.UTF8.GetString(bytes, Marker.Length, bytes.Length - Marker.Length)
        End Sub
    End Class

    Public Class FeatureSet
        Friend ReadOnly Property Finger As String

        Friend Sub New(finger As String)
            Me.Finger = finger
        End Sub
    End Class

End Namespace

Namespace DPFP.Verification

    Public Class Verification
        ' The captured finger matches when it is the finger enrolled in the template.
        Public Sub Verify(FeatureSet As DPFP.FeatureSet, Template As DPFP.Template, result As Result)
            result.Verified = FeatureSet IsNot Nothing AndAlso Template IsNot Nothing AndAlso
                Not String.IsNullOrEmpty(Template.Finger) AndAlso
                String.Equals(FeatureSet.Finger, Template.Finger, StringComparison.OrdinalIgnoreCase)
        End Sub

        Public Class Result
            Public Property Verified As Boolean
        End Class
    End Class

End Namespace
