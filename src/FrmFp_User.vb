''' <summary>
''' Captures a fingerprint for the user whose id is in Form1's id text box and passes the serialized
''' template to CommandClass_ to store. On load it deactivates the verification controls on Form1
''' and on the verification form. After an enrollment, the enroll handler is detached and the form
''' closes through BeginInvoke. The close button and Ctrl+X both uncheck Form1's add-fingerprint
''' toggle. Ctrl+X also shows a loading overlay on Form1's child panel for about 300 ms.
''' </summary>
Public Class FrmFp_User

    Private Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        Form1.btnAjouter_fp_user_beltarix.Checked = False
        Me.Close()
    End Sub

    Private Sub EnrollmentControl1_OnEnroll(ByVal Control As Object, ByVal FingerMask As Integer, ByVal Template As DPFP.Template, ByRef EventHandlerStatus As DPFP.Gui.EventHandlerStatus) Handles EnrollmentControl1.OnEnroll
        Try
            Dim data As Byte() = Nothing
            ' Serialize fills the ByRef array, so data is Nothing until this call returns.
            Template.Serialize(data)
            Dim cmndClass As New CommandClass_
            ' The id is read from Form1 when the finger is captured, so that text box must already
            ' hold the right user.
            cmndClass.Enrollement_User(Form1.txtId_user_beltarix.Text, data)
            SafeCloseVerificationForm()
        Catch ex As Exception
            ' If storing fails, SafeCloseVerificationForm is skipped and the form stays open for
            ' another try.
            MessageBox.Show(ex.Message, "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub SafeCloseVerificationForm()
        Try
            ' Disabling the control and removing the handler stop a second OnEnroll from storing
            ' another template while the close is pending.
            If EnrollmentControl1 IsNot Nothing AndAlso Not EnrollmentControl1.IsDisposed Then
                EnrollmentControl1.Enabled = False
                RemoveHandler EnrollmentControl1.OnEnroll, AddressOf EnrollmentControl1_OnEnroll
            End If
            If Not Me.IsDisposed Then
                ' Close is queued so it runs after the OnEnroll callback returns, not while the
                ' enrollment control is still raising its event.
                Me.BeginInvoke(DirectCast(
            Sub()
                Close()
            End Sub, Action))
            End If
        Catch
        End Try
    End Sub

    Private Sub FrmFp_User_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With KeyPreview on, the form sees Ctrl+X even when a child control has focus.
        Me.KeyPreview = True
        Form1.VerificationControl1.Active = False
        Form1.VerificationControl2.Active = False
        Form1.VerificationControl3.Active = False
        Form1.VerificationControl4.Active = False
        Form1.VerificationControl5.Active = False
        FrmVerificarion_fp_User_beltarix.VerificationControl1.Active = False
    End Sub

    Private Async Sub FrmFp_User_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.X Then
            e.Handled = True   ' empêche tout bip ou traitement interne
            Dim Panelchildreen As New Guna.UI2.WinForms.Guna2Panel
            Dim Carrechagement As New Guna.UI2.WinForms.Guna2ProgressIndicator
            Try
                'obfuscation
                With Panelchildreen
                    .Size = Form1.PanelchildreenForm.ClientSize
                    .Dock = DockStyle.Fill
                    .BackColor = Color.FromArgb(242, 245, 250)

                    With Carrechagement
                        .Size = New Size(160, 160)
                        .AutoStart = True
                        ' For a 400x300 panel the indicator sits at ((400-160)\2, (300-160)\2) =
                        ' (120, 70).
                        .Location = New Point(
                                (Panelchildreen.Width - .Width) \ 2,
                                (Panelchildreen.Height - .Height) \ 2)
                    End With

                    .Controls.Add(Carrechagement)
                End With

                ' The overlay belongs to Form1, so it stays visible after Me.Close until the 300
                ' ms delay ends.
                Form1.PanelchildreenForm.Controls.Add(Panelchildreen)
                Panelchildreen.BringToFront()
                Panelchildreen.Refresh()
                'fin obfuscation
                Form1.btnAjouter_fp_user_beltarix.Checked = False
                Me.Close()
                Await Task.Delay(300)

                Carrechagement.Stop()

                Form1.PanelchildreenForm.Controls.Remove(Panelchildreen)
                Panelchildreen.Dispose()
                Form1.PanelchildreenForm.Refresh()
            Catch ex As Exception
                ' The overlay is removed only if it was added, then the cleanup matches the normal
                ' path.
                If Form1.PanelchildreenForm.Controls.Contains(Panelchildreen) Then
                    Form1.PanelchildreenForm.Controls.Remove(Panelchildreen)
                End If
                Form1.btnAjouter_fp_user_beltarix.Checked = False
                Me.Close()
            End Try
        End If
    End Sub

End Class
