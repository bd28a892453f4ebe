''' <summary>
''' Wait window shown while a sync runs; SyncManager hands ProgressRef to the sync as its
''' progress bar.
''' </summary>
Public Class FrmSyncWait
    Public ReadOnly Property ProgressRef As Guna.UI2.WinForms.Guna2ProgressBar
        Get
            Return ProgressSync
        End Get
    End Property
End Class
