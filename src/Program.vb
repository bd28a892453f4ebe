''' <summary>
''' Starts the application only if no other instance holds the mutex named Scolaris; otherwise it
''' shows a warning and exits. After Form1 closes, the mutex is released.
''' </summary>
Friend Module Program_
    Private appMutex As System.Threading.Mutex

    <STAThread>
    Public Sub Main()
        Dim createdNew As Boolean
        appMutex = New System.Threading.Mutex(True, "Scolaris", createdNew)

        If Not createdNew Then
            MessageBox.Show("L'application est déjà en cours d'exécution.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(Form1)

        appMutex.ReleaseMutex()
    End Sub
End Module
