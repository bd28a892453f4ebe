Imports System.Reflection
Imports System.Threading

''' <summary>
''' Starts the program the way a user does (Program_.Main on its own thread) and runs the
''' tests' steps on its window's thread. Message boxes that the program shows are read and
''' answered here, so that a test sees them as a user would.
''' </summary>
Public Module Programme
    Private fenetre As Form
    Private ReadOnly verrou As New Object
    Public ReadOnly Messages As New List(Of String)
    Public Property Reponse As DialogResult = DialogResult.OK
    ''' <summary>Whether the school choice showed inside the main window at the start.</summary>
    Public Property ChoixAuDemarrage As Boolean

    ''' <summary>The program's main window, the default instance of its own thread.</summary>
    Public ReadOnly Property F As Form1
        Get
            Return CType(fenetre, Form1)
        End Get
    End Property

    Public Sub Demarrer()
        SyncLock verrou
            If fenetre IsNot Nothing Then Return
            Dim syncFinie As Boolean = False
            AddHandler SyncManager.SyncTerminee, Sub() syncFinie = True
            Dim t As New Thread(Sub() Program_.Main())
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            Dim limite = Date.Now.AddSeconds(60)
            While fenetre Is Nothing AndAlso Date.Now < limite
                Thread.Sleep(100)
                fenetre = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) TypeOf x Is Form1 AndAlso x.IsHandleCreated)
            End While
            If fenetre Is Nothing Then Throw New TimeoutException("la fenêtre principale ne s'ouvre pas")
            fenetre.Invoke(Sub()
                               Dim minuterie As New System.Windows.Forms.Timer With {.Interval = 100}
                               AddHandler minuterie.Tick, AddressOf RepondreMessages
                               minuterie.Start()
                           End Sub)
            ' The school choice creates the database when it loads.
            Attendre(Function() TypeOf F.currentForm Is FrmChoix_Ecole)
            ChoixAuDemarrage = Sur(Function() F.currentForm.Visible AndAlso F.PanelchildreenForm.Controls.Contains(F.currentForm))
            ' The start-up sync rewrites the local rows it pulls: the tests begin once it is over.
            limite = Date.Now.AddSeconds(90)
            While Not syncFinie AndAlso Date.Now < limite
                Thread.Sleep(200)
            End While
        End SyncLock
    End Sub

    ''' <summary>Runs a step on the program's window thread; its exception fails the test.</summary>
    Public Sub Sur(etape As Action)
        Demarrer()
        Dim erreur As Exception = Nothing
        fenetre.Invoke(Sub()
                           Try
                               etape()
                           Catch ex As Exception
                               erreur = ex
                           End Try
                       End Sub)
        If erreur IsNot Nothing Then Throw New Exception(erreur.ToString(), erreur)
    End Sub

    Public Function Sur(Of T)(etape As Func(Of T)) As T
        Dim resultat As T
        Sur(Sub() resultat = etape())
        Return resultat
    End Function

    ''' <summary>Lets the window's thread run (timers, awaits) until the condition holds.</summary>
    Public Sub Attendre(condition As Func(Of Boolean), Optional secondes As Integer = 30)
        Dim limite = Date.Now.AddSeconds(secondes)
        While Not Sur(condition)
            If Date.Now > limite Then Throw New TimeoutException("condition jamais remplie")
            Thread.Sleep(100)
        End While
    End Sub

    Public Sub ViderMessages()
        SyncLock Messages
            Messages.Clear()
        End SyncLock
    End Sub

    Public Function DernierMessage() As String
        SyncLock Messages
            Return If(Messages.Count = 0, "", Messages(Messages.Count - 1))
        End SyncLock
    End Function

    Private Sub RepondreMessages(sender As Object, e As EventArgs)
        For Each boite In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
            Dim champ = boite.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            SyncLock Messages
                Messages.Add(boite.Text & ": " & If(champ Is Nothing, "", CStr(champ.GetValue(boite))))
            End SyncLock
            boite.DialogResult = Reponse
            boite.Close()
        Next
    End Sub

    Private Function CheminBase() As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "RENNEREX", "bd_Ecole.db")
    End Function

    ''' <summary>Runs SQL on the program's own database file, for a test's set-up and checks.</summary>
    Public Function Sql(requete As String, ParamArray valeurs() As Object) As DataTable
        Demarrer()
        Using cn As New SQLiteConnection($"Data Source={CheminBase()};Version=3;")
            cn.Open()
            Using cmd As New SQLiteCommand(requete, cn)
                For i = 0 To valeurs.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valeurs(i))
                Next
                Dim dt As New DataTable
                Using r = cmd.ExecuteReader()
                    dt.Load(r)
                End Using
                Return dt
            End Using
        End Using
    End Function
End Module
