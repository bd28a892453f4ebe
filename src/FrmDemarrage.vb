' Startup form that copies rows between a local SQLite database and a MySQL server in both
' directions, one table per call, using per-key updated_at timestamps so only the newer copy is
' written. Each sync method reads the target's latest timestamp per key into a dictionary, then
' walks the source's non-deleted rows and issues an UPDATE or INSERT inside a transaction the
' caller supplies and commits. Per-row errors go through LogToFile to a file and a label. Every
' row advances a progress bar through the shared counters, so callers must set totalLignes and
' reset lignesTraitees before a run.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System.Data.SQLite
Imports System.Data.Common ' NÈCESSAIRE pour DbConnection
Imports System.IO ' NÈCESSAIRE pour Path
Imports Guna
Imports Guna.UI2.WinForms
Public Class FrmDemarrage


    Private cc As New CommandClass_


    ''' <summary>
    ''' Shared by every sync call in the process, so one progress bar can span several tables;
    ''' nothing in this class resets it to zero between runs.
    ''' </summary>
    Public Shared lignesTraitees As Integer = 0
    Public Shared totalLignes As Integer = 1




    ''' <summary>
    ''' Appends a timestamped line to the log file, then mirrors the message onto the label. Because
    ''' it uses Invoke, it can be called from a worker thread. A failure to write the file is not
    ''' rethrown; its message is shown on the label instead, so the sync loops carry on.
    ''' </summary>
    Public Shared Sub LogToFile(message As String, ByVal L As Label)
        Try
            ' Chemin AppData\Roaming\RENNEREX\sync_log.txt
            Dim appDataPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "RENNEREX")
            If Not Directory.Exists(appDataPath) Then Directory.CreateDirectory(appDataPath)
            Dim logPath As String = Path.Combine(appDataPath, "sync_log.txt")

            ' Écriture dans le fichier
            Using sw As StreamWriter = File.AppendText(logPath)
                sw.WriteLine($"[{DateTime.Now:yyyy-MM-dd HH:mm:ss}] {message}")
            End Using

            ' Affichage
            If L IsNot Nothing AndAlso L.IsHandleCreated Then
                L.Invoke(Sub() L.Text = message)
            End If
        Catch ex As Exception
            ' Affichage (si L existe)
            If L IsNot Nothing AndAlso L.IsHandleCreated Then
                L.Invoke(Sub() L.Text = "Erreur log : " & ex.Message)
            End If
        End Try
    End Sub

    ' ==================== MÉTHODE POUR INCRÉMENTER LA BARRE DE PROGRESSION ====================
    Public Shared Sub IncrementerProgression(ByVal progressBar As Guna.UI2.WinForms.Guna2ProgressBar)
    ' Both sync methods call this through progressBar.Invoke, so the shared counter and Value are
    ' only changed on the UI thread.
    lignesTraitees += 1
    ' totalLignes starts at 1 so the division never hits zero. It must be set to the row count
    ' before a run. For example, 37 of 150 gives 24.67, which CInt rounds to 25. A total set too
    ' low lets the counter pass it, hence the cap at 100.
    Dim pourcent = CInt((lignesTraitees / totalLignes) * 100)
    If pourcent > 100 Then pourcent = 100
    progressBar.Value = pourcent
    End Sub



    ' ==================== MÉTHODES DE SYNCHRONISATION ====================

    Private Shared Sub EnsureConnectionOpen(ByVal conn As DbConnection)
        If conn Is Nothing Then
            Throw New ArgumentNullException("Connexion non initialisée.")
        End If
        ' A connection that is already open is left as is, so callers can pass shared connections
        ' repeatedly; any other state leads to Open().
        If conn.State <> ConnectionState.Open Then conn.Open()
    End Sub

    ' Encadre un nom de table ou de colonne entre accents graves
    Private Shared Function IdentifiantSql(ByVal nom As String) As String
        ' Doubles embedded backticks and turns Nothing into an empty name, e.g. my`tab becomes
        ' `my``tab`. MySQL and SQLite both accept backtick-quoted identifiers, so the same helper
        ' serves both directions.
        Return "`" & If(nom, "").Replace("`", "``") & "`"
    End Function

    ''' <summary>
    ''' Pushes SQLite rows to MySQL. Both tables need updated_at and is_deleted columns, and MySQL
    ''' needs every SQLite column. Errors while opening or reading propagate to the caller. Per-row
    ''' errors are logged and skipped, while earlier rows stay in mysqlTrans.
    ''' </summary>
    Public Shared Sub SynchronizeTable(ByVal sqliteConn As SQLiteConnection, ByVal mysqlConn As MySqlConnection, ByVal tableName As String, ByVal primaryKey As String, ByVal L As Label, ByVal mysqlTrans As MySqlTransaction, ByVal progressBar As Guna.UI2.WinForms.Guna2ProgressBar)
        EnsureConnectionOpen(mysqlConn)
        EnsureConnectionOpen(sqliteConn)
        ' --- Construction du dictionnaire MySQL ---
        Dim mysqlDict As Dictionary(Of String, DateTime)
        Dim dtM As New DataTable()

        ' Sélectionne la dernière version de chaque ligne MySQL
        Using adapterMySQL As New MySqlDataAdapter(
    $"SELECT {IdentifiantSql(primaryKey)}, MAX(updated_at) AS updated_at FROM {IdentifiantSql(tableName)} GROUP BY {IdentifiantSql(primaryKey)}",
    mysqlConn)
            adapterMySQL.Fill(dtM)
        End Using
        ' Keys are compared as strings, so an integer 5 from MySQL matches 5 read from SQLite. A
        ' null MAX(updated_at) becomes MinValue.
        mysqlDict = dtM.AsEnumerable().ToDictionary(
    Function(r) r(primaryKey).ToString(),
    Function(r) If(IsDBNull(r("updated_at")), DateTime.MinValue, Convert.ToDateTime(r("updated_at")))
)


        ' --- On parcourt les lignes SQLite non supprimées ---
        Dim dt As New DataTable()
        ' Soft-deleted SQLite rows are excluded here, so their deletion is not pushed by this
        ' method.
        Using adapterSQLite As New SQLiteDataAdapter($"SELECT * FROM {IdentifiantSql(tableName)} WHERE is_deleted=0 OR is_deleted IS NULL",
                                                     sqliteConn)
            adapterSQLite.Fill(dt)
        End Using

        For Each rowSqlite As DataRow In dt.Rows
            Try
                Dim id = rowSqlite(primaryKey).ToString()
                Dim sqliteUpdated = If(IsDBNull(rowSqlite("updated_at")), DateTime.MinValue, Convert.ToDateTime(rowSqlite("updated_at")))
                ' Example: updated_at 10:05 in SQLite and 10:00 in MySQL sends the row. A key
                ' missing from MySQL counts as MinValue, so any non-null SQLite timestamp wins.
                Dim mysqlUpdated = If(mysqlDict.ContainsKey(id), mysqlDict(id), DateTime.MinValue)

                ' Last write wins, and on equal timestamps nothing is copied. A row with a null
                ' updated_at counts as MinValue, so it is never pushed, even when MySQL lacks it.
                ' A skipped row is counted once, by the Finally below.
                If sqliteUpdated <= mysqlUpdated Then
                    Continue For
                End If

                ' --- Prépare et exécute la commande INSERT/UPDATE dans MySQL ---
                Dim mysqlCmd As New MySqlCommand
                mysqlCmd.Connection = mysqlConn
                ' The write joins the caller's transaction, so the caller's commit or rollback
                ' decides whether it lasts.
                mysqlCmd.Transaction = mysqlTrans

                ' On prépare les colonnes et paramètres
                Dim insertCols As New List(Of String)
                Dim paramNames As New List(Of String)
                Dim updatePairs As New List(Of String)
                mysqlCmd.Parameters.AddWithValue("@id", id)
                ' The three lists are filled in the same column order, so the INSERT column list
                ' lines up with VALUES. For columns id, nom and updated_at with key id, the loop
                ' gives INSERT INTO `t` (`id`, `nom`, `updated_at`) VALUES (@id, @nom,
                ' @updated_at), or UPDATE `t` SET `nom`=@nom, `updated_at`=@updated_at WHERE
                ' `id`=@id.
                For Each col As DataColumn In dt.Columns
                    Dim colName = col.ColumnName
                    If colName = primaryKey Then Continue For
                    Dim value = rowSqlite(col)
                    mysqlCmd.Parameters.AddWithValue("@" & colName, If(IsDBNull(value), DBNull.Value, value))
                    insertCols.Add(IdentifiantSql(colName))
                    paramNames.Add("@" & colName)
                    updatePairs.Add($"{IdentifiantSql(colName)}=@{colName}")
                Next

                ' The dictionary is built once before the loop, so the choice rests on what MySQL
                ' held at the start.
                If mysqlDict.ContainsKey(id) Then
                    mysqlCmd.CommandText = $"UPDATE {IdentifiantSql(tableName)} SET {String.Join(", ", updatePairs)} WHERE {IdentifiantSql(primaryKey)}=@id"
                Else
                    mysqlCmd.CommandText = $"INSERT INTO {IdentifiantSql(tableName)} ({IdentifiantSql(primaryKey)}, {String.Join(", ", insertCols)}) VALUES (@id, {String.Join(", ", paramNames)})"
                End If

                mysqlCmd.ExecuteNonQuery()

            Catch ex As Exception
                LogToFile($"Erreur synchro SQLite→MySQL [{tableName}]: {ex.Message}", L)
            Finally
                progressBar.Invoke(Sub() IncrementerProgression(progressBar))
            End Try
        Next
    End Sub


    ''' <summary>
    ''' Mirror of SynchronizeTable that pulls MySQL rows into SQLite under sqliteTrans. The whole
    ''' body sits in an outer Try, so a failure to open or read is logged and the method returns
    ''' without throwing.
    ''' </summary>
    Public Shared Sub SynchronizeTableReverse(ByVal mysqlConn As MySqlConnection, ByVal sqliteConn As SQLiteConnection, ByVal tableName As String, ByVal primaryKey As String, ByVal L As Label, ByVal sqliteTrans As SQLiteTransaction, ByVal progressBar As Guna.UI2.WinForms.Guna2ProgressBar)
        Try
            EnsureConnectionOpen(mysqlConn)
            EnsureConnectionOpen(sqliteConn)

            ' --- Construction du dictionnaire SQLite ---
            Dim dtS As New DataTable()
            Using adapterSQLite = New SQLiteDataAdapter(
            $"SELECT {IdentifiantSql(primaryKey)}, MAX(updated_at) AS updated_at FROM {IdentifiantSql(tableName)} GROUP BY {IdentifiantSql(primaryKey)}",
            sqliteConn)
                adapterSQLite.Fill(dtS)
            End Using

            ' Whatever type the SQLite provider returns for updated_at goes through
            ' Convert.ToDateTime, so text timestamps must parse in the current culture.
            Dim sqliteDict = dtS.AsEnumerable().ToDictionary(
    Function(r) r(primaryKey).ToString(),
    Function(r) If(IsDBNull(r("updated_at")), DateTime.MinValue, Convert.ToDateTime(r("updated_at")))
)


            ' --- On parcourt les lignes MySQL non supprimées ---
            Dim dt As New DataTable()
            Using adapterMySQL As New MySqlDataAdapter($"SELECT * FROM {IdentifiantSql(tableName)} WHERE is_deleted=0 OR is_deleted IS NULL", mysqlConn)
                adapterMySQL.Fill(dt)
            End Using

            For Each rowMySQL As DataRow In dt.Rows
                Try
                    Dim id = rowMySQL(primaryKey).ToString()
                    Dim mysqlUpdated = If(IsDBNull(rowMySQL("updated_at")), DateTime.MinValue, Convert.ToDateTime(rowMySQL("updated_at")))
                    Dim sqliteUpdated = If(sqliteDict.ContainsKey(id), sqliteDict(id), DateTime.MinValue)

                    ' Same rule as the push: a tie or an older MySQL row is skipped, and a null
                    ' MySQL timestamp is never pulled.
                    If mysqlUpdated <= sqliteUpdated Then
                        Continue For
                    End If

                    ' --- Prépare et exécute la commande INSERT/UPDATE dans SQLite ---
                    Dim sqliteCmd As New SQLiteCommand
                    sqliteCmd.Connection = sqliteConn
                    sqliteCmd.Transaction = sqliteTrans

                    Dim insertCols As New List(Of String)
                    Dim paramNames As New List(Of String)
                    Dim updatePairs As New List(Of String)
                    sqliteCmd.Parameters.AddWithValue("@id", id)
                    ' Columns come from the MySQL result, so the SQLite table must have each of
                    ' them, is_deleted included.
                    For Each col As DataColumn In dt.Columns
                        Dim colName = col.ColumnName
                        If colName = primaryKey Then Continue For
                        Dim value = rowMySQL(col)
                        sqliteCmd.Parameters.AddWithValue("@" & colName, If(IsDBNull(value), DBNull.Value, value))
                        insertCols.Add(IdentifiantSql(colName))
                        paramNames.Add("@" & colName)
                        updatePairs.Add($"{IdentifiantSql(colName)}=@{colName}")
                    Next

                    If sqliteDict.ContainsKey(id) Then
                        sqliteCmd.CommandText = $"UPDATE {IdentifiantSql(tableName)} SET {String.Join(", ", updatePairs)} WHERE {IdentifiantSql(primaryKey)}=@id"
                    Else
                        sqliteCmd.CommandText = $"INSERT INTO {IdentifiantSql(tableName)} ({IdentifiantSql(primaryKey)}, {String.Join(", ", insertCols)}) VALUES (@id, {String.Join(", ", paramNames)})"
                    End If

                    sqliteCmd.ExecuteNonQuery()

                Catch ex As Exception
                    LogToFile($"Erreur synchro MySQL→SQLite [{tableName}]: {ex.Message}", L)
                Finally
                    progressBar.Invoke(Sub() IncrementerProgression(progressBar))
                End Try
            Next

        Catch ex As Exception
            ' Reached only for errors outside the per-row Try, such as opening the connections or
            ' filling either table.
            LogToFile($"Erreur synchro MySQL→SQLite [{tableName}]: {ex.Message}", L)
        End Try
    End Sub


    ''' <summary>
    ''' Each tick adds one to Progress_B. The timer stops and the form closes only on the tick where
    ''' Value equals exactly 100, so the wait depends on Value when the timer starts.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Progress_B.Increment(1)

        If Progress_B.Value = 100 Then
            ' Stopping first keeps another tick from running against a form that is closing.
            Timer2.Stop()
            Me.Close()
        End If
    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick


    End Sub

    Private Sub LabelStatus_Click(sender As Object, e As EventArgs) Handles LabelStatus.Click

    End Sub

    Private Async Sub FrmDemarrage_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
End Class
