' Stand-in for the DigitalPersona fingerprint SDK's controls (DPFP.Gui, not served here). Each
' control holds a stand-in reader: a box where a person places a finger by typing its name
' (e.g. "alice-index") and pressing Enter; a test calls PlaceFinger(name), which does the same.
Imports System.Collections.Generic

Namespace DPFP.Gui

    Public Enum EventHandlerStatus
        Success = 0
        Failure = 1
    End Enum

    ''' <summary>The reader inside a control: a status line above the box a finger is typed into.</summary>
    Friend Class StandInReader
        Private ReadOnly owner As Control
        Private ReadOnly statusLabel As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly box As New TextBox With {.Dock = DockStyle.Bottom}
        Private ReadOnly touched As Action(Of String)

        Friend Sub New(owner As Control, touched As Action(Of String))
            Me.owner = owner
            Me.touched = touched
            statusLabel.Text = "Doigt + Entrée"
            owner.Controls.Add(statusLabel)
            owner.Controls.Add(box)
            AddHandler box.KeyDown, AddressOf Box_KeyDown
            AddHandler box.EnabledChanged, AddressOf Box_EnabledChanged
        End Sub

        Friend WriteOnly Property Status As String
            Set(value As String)
                If Not owner.IsDisposed Then statusLabel.Text = value
            End Set
        End Property

        ''' <summary>One touch: a name that is blank after trimming is no finger.</summary>
        Friend Sub Place(finger As String)
            finger = If(finger, "").Trim()
            If finger <> "" Then touched(finger)
        End Sub

        Private Sub Box_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode <> Keys.Enter Then Return
            e.SuppressKeyPress = True
            Dim finger As String = box.Text
            box.Text = ""
            Place(finger)
        End Sub

        ' The reader is a device: helpers that switch off a form's text boxes do not switch it off.
        Private Sub Box_EnabledChanged(sender As Object, e As EventArgs)
            If Not box.Enabled AndAlso box.Parent IsNot Nothing AndAlso box.Parent.Enabled Then box.Enabled = True
        End Sub
    End Class

End Namespace

Namespace DPFP.Gui.Enrollment

    ''' <summary>
    ''' Enrolls one finger per touch. A name not seen before takes the lowest finger bit that is
    ''' free in EnrolledFingerMask; the same name again is the same finger and replaces it.
    ''' </summary>
    Public Class EnrollmentControl
        Inherits UserControl

        Public Event OnEnroll(Control As Object, FingerMask As Integer, Template As DPFP.Template, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus)

        Public Property MaxEnrollFingerCount As Integer = 10
        Public Property ReaderSerialNumber As String

        Private ReadOnly reader As DPFP.Gui.StandInReader
        Private ReadOnly fingerBits As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        Private mask As Integer
        Private enabledValue As Boolean = True

        Public Sub New()
            reader = New DPFP.Gui.StandInReader(Me, AddressOf Touch)
            ' Forms size this control with AutoSize: the reader must stay big enough to use.
            MinimumSize = New Size(200, 80)
        End Sub

        Public Property EnrolledFingerMask As Integer
            Get
                Return mask
            End Get
            Set(value As Integer)
                mask = value
                ' A name whose finger is no longer enrolled gives its finger bit back.
                For Each name As String In New List(Of String)(fingerBits.Keys)
                    If (mask And fingerBits(name)) = 0 Then fingerBits.Remove(name)
                Next
            End Set
        End Property

        ''' <summary>
        ''' Kept apart from the base Enabled: like a real reader, the control still takes a finger
        ''' when a form leaves it disabled.
        ''' </summary>
        Public Shadows Property Enabled As Boolean
            Get
                Return enabledValue
            End Get
            Set(value As Boolean)
                enabledValue = value
            End Set
        End Property

        Public Sub PlaceFinger(finger As String)
            If InvokeRequired Then
                Invoke(New Action(Of String)(AddressOf PlaceFinger), finger)
            Else
                reader.Place(finger)
            End If
        End Sub

        Private Sub Touch(finger As String)
            Dim bit As Integer
            Dim known As Boolean = fingerBits.TryGetValue(finger, bit)
            If Not known Then bit = FreeFingerBit()
            If bit = 0 Then
                reader.Status = "Plus de doigt libre"
                Return
            End If

            Dim wasEnrolled As Boolean = (mask And bit) <> 0
            fingerBits(finger) = bit
            mask = mask Or bit
            Dim status As DPFP.Gui.EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success
            RaiseEvent OnEnroll(Me, bit, New DPFP.Template(finger), status)

            If status = DPFP.Gui.EventHandlerStatus.Success Then
                reader.Status = "Enregistré : " & finger
            Else
                If Not wasEnrolled Then
                    mask = mask And Not bit
                    If Not known Then fingerBits.Remove(finger)
                End If
                reader.Status = "Refusé : " & finger
            End If
        End Sub

        Private Function FreeFingerBit() As Integer
            Dim count As Integer = 0
            For i As Integer = 0 To 9
                If (mask And (1 << i)) <> 0 Then count += 1
            Next
            If count >= MaxEnrollFingerCount Then Return 0
            For i As Integer = 0 To 9
                If (mask And (1 << i)) = 0 Then Return 1 << i
            Next
            Return 0
        End Function
    End Class

End Namespace

Namespace DPFP.Gui.Verification

    ''' <summary>While Active, each touch raises OnComplete with the captured finger.</summary>
    Public Class VerificationControl
        Inherits UserControl

        Public Event OnComplete(Control As Object, FeatureSet As DPFP.FeatureSet, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus)

        Public Property Active As Boolean = True
        Public Property ReaderSerialNumber As String

        Private ReadOnly reader As DPFP.Gui.StandInReader

        Public Sub New()
            reader = New DPFP.Gui.StandInReader(Me, AddressOf Touch)
        End Sub

        Public Sub PlaceFinger(finger As String)
            If InvokeRequired Then
                Invoke(New Action(Of String)(AddressOf PlaceFinger), finger)
            Else
                reader.Place(finger)
            End If
        End Sub

        Private Sub Touch(finger As String)
            If Not Active Then
                reader.Status = "Lecteur inactif"
                Return
            End If
            Dim status As DPFP.Gui.EventHandlerStatus = DPFP.Gui.EventHandlerStatus.Success
            RaiseEvent OnComplete(Me, New DPFP.FeatureSet(finger), status)
            reader.Status = If(status = DPFP.Gui.EventHandlerStatus.Success, "OK : ", "Non : ") & finger
        End Sub
    End Class

End Namespace
