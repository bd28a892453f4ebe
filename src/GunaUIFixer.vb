Imports System.Windows.Forms

Public Module GunaUIFixer
    ''' <summary>
    ''' À appeler dans le FormLoad, ou manuellement au besoin
    ''' </summary>
    Public Sub FixGunaControlsResizing(parentControl As Control)
        If parentControl Is Nothing Then Exit Sub

        parentControl.SuspendLayout()

        For Each ctrl As Control In parentControl.Controls
            ' Vérifier si c’est un contrôle Guna
            If ctrl.GetType().Namespace.StartsWith("Guna.UI2") Then
                ctrl.Invalidate()
                ctrl.Update()
            End If

            ' Si le contrôle a des enfants, les traiter aussi
            If ctrl.HasChildren Then
                FixGunaControlsResizing(ctrl)
            End If
        Next

        parentControl.ResumeLayout(True)
    End Sub


End Module
