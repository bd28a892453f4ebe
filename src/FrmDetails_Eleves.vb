''' <summary>
''' Windows form that closes itself when its close button is clicked; loading runs no code.
''' </summary>
Public Class FrmDetails_Eleves
    Private Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        Me.Close()
    End Sub

    Private Sub FrmDetails_Eleves_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
