' Declares the Guna UI and standard WinForms controls used by the main form, plus two routines.
' The loading routine awaits a background task and then runs the visual filling routine on the UI
' thread. The close button asks for confirmation and then either starts a timed fade-out or exits
' immediately, depending on a connectivity check. The fade-out relies on the fadingOut flag and
' Timer4 working together.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Guna2ShadowForm1 As Guna.UI2.WinForms.Guna2ShadowForm
    Friend WithEvents Guna2GroupBox14 As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents Guna2Panel12 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2GroupBox20 As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents Guna2Panel13 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2GroupBox21 As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents Guna2Panel14 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Panel15 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Panel16 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Panel17 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Guna2Panel18 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Guna2Panel20 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Guna2Panel19 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Panel7 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2Transition1 As Guna.UI2.WinForms.Guna2Transition
    Friend WithEvents Guna2ProgressIndicator1 As Guna.UI2.WinForms.Guna2ProgressIndicator
    Friend WithEvents lab_nom_ecole_front As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Guna2GroupBox23 As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents Guna2GroupBox22 As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents editBtn As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents Guna2ImageButton5 As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents Guna2GradientButton2 As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents Guna2CustomGradientPanel6 As Guna.UI2.WinForms.Guna2CustomGradientPanel

    ''' <summary>
    ''' This is an Async Sub, so callers cannot await it or catch its errors. Every exception is
    ''' therefore caught here and shown in a critical message box rather than being passed up.
    ''' </summary>
    Public Async Sub chargement()
        Try
            Await Task.Run(Sub()
                           End Sub)
            ' After the Await, code can resume off the UI thread. ExecuterRemplissageVisuel
            ' touches controls, so it is marshalled through Invoke whenever the current thread
            ' does not own the form's handle.
            If Me.InvokeRequired Then
                Me.Invoke(Sub() ExecuterRemplissageVisuel())
            Else
                ExecuterRemplissageVisuel()
            End If
        Catch ex As Exception
            MsgBox("Erreur de chargement : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    Private Async Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        Dim wch As String = MsgBox("Voulez-vous quitter le programme ?", vbQuestion + vbYesNo, "Fermeture")
        ' Only a Yes answer continues. Any other answer leaves the form open with nothing changed.
        If wch = vbYes Then
            Try
                ' When the check returns True, exit is deferred. The code sets fadingOut and ticks
                ' Timer4 every 50 ms, and the Timer4 tick handler finishes the close. When the
                ' check returns False, the application exits at once.
                If ChargerForm.CheckInternet_() Then
                    fadingOut = True
                    Timer4.Interval = 50
                    Timer4.Start()
                Else
                    Application.Exit()
                End If

            Catch ex As Exception
                ' If the check or the timer start throws, the user is warned but the application
                ' still exits, so the choice to quit is honoured.
                MessageBox.Show("Impossible de démarrer la synchronisation." & vbCrLf & "Veuillez réessayer plus tard.", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Application.Exit()

            End Try
        End If
    End Sub

End Class
