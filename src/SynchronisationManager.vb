' Runs a two-way sync between the local SQLite database and a remote API, one table at a time.
' LancerSynchronisationAvecProgression waits for the schema, gives every table a synced flag and
' counts the unsent rows. It then calls SyncTableViaAPI for each table. That method pushes unsent
' rows in batches of 50 through TraiterEnvoiBatch, which marks them as sent, and then pulls the
' rows changed since the saved cursor and applies them with UpsertLocalRow. The server_time
' returned by the pulls becomes the cursor in last_sync.txt for the next run. Shared counters
' drive the progress bar, and failures are written to sync_log.txt instead of being thrown.
Imports System.IO
Imports System.Net.Http
Imports System.Text
Imports System.Threading
Imports System.Globalization ' Obligatoire pour le parsing des dates UTC
Imports Guna.UI2.WinForms
Imports Newtonsoft.Json.Linq
Imports System.Data.SQLite
Public Class SynchronisationManager

    ''' <summary>
    ''' The log and the cursor file live in a folder under the user's roaming application data.
    ''' </summary>
    Private Shared ReadOnly AppDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "RENNEREX")
    Private Shared ReadOnly LogFilePath As String = Path.Combine(AppDir, "sync_log.txt")
    Private Shared ReadOnly LastSyncFile As String = Path.Combine(AppDir, "last_sync.txt")
    ''' <summary>
    ''' Progress counters shared by every method in a run. The run resets lignesTraitees to zero,
    ''' and only a successful batch push raises it.
    ''' </summary>
    Private Shared lignesTraitees As Integer = 0
    Private Shared totalLignes As Integer = 0
    Private Shared api As New ApiHelper()

    ' Instance unique de CommandClass_ pour gérer la connexion
    Private Shared ReadOnly cc As New CommandClass_()

    ' ======================================================================
    ' LANCEMENT SYNC AVEC VARIABLES INCORPORÉES ET PROTECTION React/Laravel
    ' ======================================================================

    Public Shared Sub LancerSynchronisationAvecProgression(ByVal progressBar As Guna2ProgressBar)
        ' Any exception that escapes a step ends the whole run. It is logged as critical and not
        ' rethrown, so the progress bar stays where it was.
        Try
            ' 1. Connexion à la base SQLite locale (Méthode sécurisée)
            cc.Connect()
            ' This one connection is passed to every helper, so all the reads, pushes and pull
            ' transactions in a run share it.
            Dim sqliteConn As SQLiteConnection = cc.GetSQLiteConnection()

            ' ==========================================================
            ' BOUCLIER ANTI-BASE-VIDE & SYNCHRONISATION BDD
            ' ==========================================================
            Dim isDbReady As Boolean = False
            ' The check runs up to 10 times with a 500 ms wait between tries, about five seconds
            ' in all. After the last try the run carries on whether or not the table was found.
            Dim retry As Integer = 0
            While retry < 10 AndAlso Not isDbReady
                Try
                    Using checkCmd As New SQLiteCommand("SELECT name FROM sqlite_master WHERE type='table' AND name='ecole';", sqliteConn)
                        Dim result = checkCmd.ExecuteScalar()
                        If result IsNot Nothing AndAlso result.ToString() = "ecole" Then
                            isDbReady = True
                        End If
                    End Using
                Catch
                End Try

                If Not isDbReady Then
                    Threading.Thread.Sleep(500)
                    retry += 1
                End If
            End While
            ' ==========================================================

            LogToFile("===== DÉMARRAGE SYNCHRONISATION DES DONNÉES (MODE UTC SERVEUR) =====")

            ' Lecture de la dernière date de synchro (Attendue format UTC standard YYYY-MM-DD HH:mm:ss)
            Dim lastSync As DateTime = ChargerDerniereSync()
            ' tempLatestServerTime collects the cursor candidate across tables. pullEchoue records
            ' whether any table's pull returned Nothing.
            Dim tempLatestServerTime As String = ""
            Dim pullEchoue As Boolean = False

            ' 2. Préparation de la colonne synced sur chaque table
            Dim tables As List(Of String) = ObtenirListeTables(sqliteConn)

            For Each table In tables
                Try
                    AjouterColonneSynced(sqliteConn, table)
                    ' The push query selects only synced=0, so NULL flags are set to 0 first.
                    ' Otherwise those rows would never be sent.
                    Using cmd As New SQLiteCommand($"UPDATE `{table}` SET synced = 0 WHERE synced IS NULL", sqliteConn)
                        cmd.ExecuteNonQuery()
                    End Using
                Catch ex As Exception
                    ' A table that fails here is still synced in step 4.
                    LogToFile($"⚠️ Erreur lors de la préparation locale de la table {table} : {ex.Message}")
                End Try
            Next

            ' 3. Initialisation du compteur LIVE pour la progression
            lignesTraitees = 0
            ' The total counts only unsent rows across all tables, so pulled rows do not move the
            ' bar. For example, 30 rows pushed out of 120 shows 25%.
            totalLignes = CalculerTotalElements(sqliteConn)
            LogToFile($"📊 Lignes à traiter détectées : {totalLignes}")
            UpdateProgressBar(progressBar, 0)

            ' 4. Synchronisation table par table (PUSH + PULL)
            For Each t In tables
                ' lignesTraitees rises only when a batch is accepted by the API, so comparing it
                ' with this snapshot shows whether the table pushed anything.
                Dim indexAvant As Integer = lignesTraitees

                ' SyncTableViaAPI renvoie maintenant le latestServerTime in-situ depuis le JSON du Pull !
                Dim serverTimeSuivant As String = SyncTableViaAPI(t, sqliteConn, lastSync, progressBar)
                ' Every table pulls with the same lastSync loaded at start. The first non-empty
                ' server_time is kept: a row written on the server during this run, after its
                ' table was pulled, is newer than it and comes with the next run. If any pull
                ' fails (Nothing), the cursor stays unchanged, so that table's rows come next run.
                If serverTimeSuivant Is Nothing Then pullEchoue = True
                If String.IsNullOrEmpty(tempLatestServerTime) Then
                    tempLatestServerTime = serverTimeSuivant
                End If

                If lignesTraitees > indexAvant Then
                    LogToFile($"⏳ Pause de sécurité (1.5s) après : {t}")
                    Threading.Thread.Sleep(1500)
                Else
                    Threading.Thread.Sleep(300)
                End If
            Next

            ' 5. Sauvegarde immuable de la timestamp renvoyée par le backend (Le curseur atomique)
            If Not pullEchoue AndAlso Not String.IsNullOrEmpty(tempLatestServerTime) Then
                ' The cursor is written only when no pull failed and some table returned a
                ' server_time. Otherwise last_sync.txt keeps its old value and the next run pulls
                ' again from the same point.
                SauvegarderDerniereSync(tempLatestServerTime)
                LogToFile($"🕒 Prochain curseur de synchro (UTC Serveur) : {tempLatestServerTime}")
            End If

            ' 6. Finalisation progression
            UpdateProgressBar(progressBar, 100)
            LogToFile("✅ SYNCHRONISATION DES DONNÉES TERMINÉE")

        Catch ex As Exception
            LogToFile("❌ ERREUR CRITIQUE : " & ex.Message)
        End Try
    End Sub

    ' =========================================================
    ' SYNCHRO BIDIRECTIONNELLE PAR TABLE (Renvoie le latestServerTime UTC)
    ' =========================================================
    Private Shared Function SyncTableViaAPI(tableName As String, sqliteConn As SQLiteConnection, lastSync As DateTime, pb As Guna2ProgressBar) As String
        ' GetPrimaryKey falls back to "id", so the empty-key return below only happens if a
        ' table's key column has an empty name. That "" is neither Nothing nor a cursor, so it
        ' leaves the run's cursor state unchanged.
        Dim pk As String = GetPrimaryKey(tableName, sqliteConn)
        Dim latestServerTime As String = Nothing ' Variable de capture du curseur de survie (UTC Serveur)

        If String.IsNullOrEmpty(pk) Then Return ""

        ' The same set drives Base64 encoding on push and decoding on pull, so binary columns
        ' travel as text in the JSON.
        Dim blobCols As HashSet(Of String) = GetBlobColumns(tableName, sqliteConn)

        ' ---------------------------------------------------------
        ' 1. ENVOI (PUSH) : On envoie les données LOCALES NON SYNCHRONISÉES
        ' ---------------------------------------------------------
        Dim rowsToPush As New List(Of Dictionary(Of String, Object))
        ' rowIds is kept index-aligned with rowsToPush. TraiterEnvoiBatch pairs ids(i) with
        ' rows(i) when it marks rows as sent.
        Dim rowIds As New List(Of Object)

        Try
            Using cmd As New SQLiteCommand($"SELECT * FROM `{tableName}` WHERE synced=0", sqliteConn)
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim row As New Dictionary(Of String, Object)

                        For col As Integer = 0 To reader.FieldCount - 1
                            Dim colName As String = reader.GetName(col)
                            Dim val As Object = reader.GetValue(col)
                            If blobCols.Contains(colName) AndAlso Not IsDBNull(val) Then
                                row(colName) = Convert.ToBase64String(CType(val, Byte()))
                            Else
                                row(colName) = val
                            End If
                        Next

                        rowsToPush.Add(row)
                        rowIds.Add(reader(pk))

                        ' TraiterEnvoiBatch clears both lists, so the count restarts after each
                        ' send. For example, 120 unsent rows go out as 50 and 50 while reading,
                        ' then 20 in the call after the loop.
                        If rowsToPush.Count >= 50 Then
                            TraiterEnvoiBatch(tableName, rowsToPush, rowIds, pk, sqliteConn, pb)
                        End If
                    End While
                End Using
            End Using

            If rowsToPush.Count > 0 Then
                TraiterEnvoiBatch(tableName, rowsToPush, rowIds, pk, sqliteConn, pb)
            End If

        Catch ex As Exception
            ' A push error stops the remaining batches for this table but does not skip its pull.
            ' The rows left at synced=0 are sent on a later run.
            LogToFile($"❌ Erreur lors du Push de la table {tableName} : {ex.Message}")
        End Try

        ' ---------------------------------------------------------
        ' 2. RÉCUPÉRATION (PULL) : On récupère les modifs SQL directes via l'API
        ' ---------------------------------------------------------
        Dim maxRetries As Integer = 2
        ' The loop gets two attempts with a 2-second pause between them. An empty body, a missing
        ' or false "success" flag, or a parse error all count as a failed attempt.
        Dim attempts As Integer = 1
        Dim success As Boolean = False

        While attempts <= maxRetries AndAlso Not success
            Try
                ' Le lastSync est déjà en UTC strict GMT sans décalage lors de sa lecture depuis last_sync.txt
                Dim lastSyncStr As String = lastSync.ToString("yyyy-MM-dd HH:mm:ss")

                ' Récupération de la chaîne brute JSON FACILE via ton ApiHelper
                Dim rawJson As String = api.GetRawJson(tableName, lastSyncStr)

                If Not String.IsNullOrEmpty(rawJson) Then
                    Dim jsonObj As JObject = JObject.Parse(rawJson)

                    If jsonObj("success") IsNot Nothing AndAlso jsonObj("success").Value(Of Boolean)() Then
                        ' ** CAPTURE DU CURSEUR ATOMIQUE EXACT RENVOYÉ PAR LARAVEL (UTC de DB sans fuseau) **
                        latestServerTime = jsonObj("server_time").ToString()
                        ' Each element of "data" becomes a dictionary keyed by column name.
                        ' UpsertLocalRow turns those keys into the INSERT column list.
                        Dim remoteRows As List(Of Dictionary(Of String, Object)) = jsonObj("data").ToObject(Of List(Of Dictionary(Of String, Object)))()

                        If remoteRows IsNot Nothing AndAlso remoteRows.Count > 0 Then
                            LogToFile($"📥 Pull : {remoteRows.Count} lignes reçues pour {tableName}")

                            ' All rows for this table are applied in one transaction, so a single
                            ' failing row rolls back the whole pull for the table. That failure is
                            ' logged and keeps the cursor back (Nothing); success is still set, so
                            ' there is no retry in this run.
                            Using transaction As SQLiteTransaction = sqliteConn.BeginTransaction()
                                Try
                                    For Each row As Dictionary(Of String, Object) In remoteRows
                                        UpsertLocalRow(tableName, row, blobCols, sqliteConn, pk)
                                    Next
                                    transaction.Commit()
                                Catch transEx As Exception
                                    transaction.Rollback()
                                    latestServerTime = Nothing
                                    LogToFile($"❌ Erreur transaction Pull {tableName} : {transEx.Message}")
                                End Try
                            End Using
                        End If
                        success = True
                    Else
                        ' Throwing here sends control to the retry handler below rather than
                        ' leaving the loop.
                        Throw New Exception("Le serveur n'a pas confirmé la réussite de la requête.")
                    End If
                Else
                    Throw New Exception("Le serveur a renvoyé une chaîne JSON vide.")
                End If

            Catch ex As Exception
                LogToFile($"⚠️ [Tentative {attempts}/{maxRetries}] Erreur Pull sur {tableName} : {ex.Message}")
                If attempts < maxRetries Then
                    Threading.Thread.Sleep(2000)
                    attempts += 1
                Else
                    LogToFile($"❌ Échec définitif du Pull pour la table {tableName} après {maxRetries} tentatives.")
                    ' Raising attempts past maxRetries ends the loop. latestServerTime stays as it
                    ' was, normally Nothing, which makes the caller treat this pull as failed.
                    attempts += 1
                End If
            End Try
        End While

        ' On remonte le point de synchronité du serveur pour les tables suivantes
        Return latestServerTime
    End Function

    Private Shared Sub TraiterEnvoiBatch(table As String, rows As List(Of Dictionary(Of String, Object)), ids As List(Of Object), pk As String, conn As SQLiteConnection, pb As Guna2ProgressBar)
        ' On a failed send nothing is marked, so the rows stay at synced=0 and are sent again on a
        ' later run.
        If api.SendBatchToAPI(table, rows, 0) Then
            Using transaction As SQLiteTransaction = conn.BeginTransaction()
                Try
                    For i As Integer = 0 To ids.Count - 1
                        ' A row saved again since it was read for this push stays unsent.
                        Using cmdUpdate As New SQLiteCommand($"UPDATE `{table}` SET synced=1 WHERE `{pk}`=@id AND julianday(updated_at) IS julianday(@maj)", conn)
                            cmdUpdate.Parameters.AddWithValue("@id", ids(i))
                            cmdUpdate.Parameters.AddWithValue("@maj", rows(i)("updated_at"))
                            cmdUpdate.ExecuteNonQuery()
                        End Using
                        ' The counter rises for every row accepted by the API, including rows
                        ' skipped because they changed since being read.
                        lignesTraitees += 1
                    Next
                    transaction.Commit()
                    Threading.Thread.Sleep(800)
                Catch ex As Exception
                    transaction.Rollback()
                End Try
            End Using
            ' With no forced value, the bar is recomputed from lignesTraitees and totalLignes.
            UpdateProgressBar(pb)
        Else
            LogToFile($"❌ Échec envoi batch pour {table}.")
            Threading.Thread.Sleep(2000)
        End If
        ' Both lists are always cleared, whether the send succeeded or failed. SyncTableViaAPI
        ' reuses them and relies on the count starting from zero for the next batch.
        rows.Clear()
        ids.Clear()
    End Sub

    Private Shared Sub UpsertLocalRow(table As String, row As Dictionary(Of String, Object), blobCols As HashSet(Of String), conn As SQLiteConnection, pk As String)
        Dim cols As New List(Of String)
        Dim params As New List(Of String)

        ' The first pass builds quoted column names and placeholders @p0, @p1… in dictionary
        ' order. It skips any incoming synced key so that the local flag below wins. For example,
        ' {id, nom, synced} gives `id`,`nom`,`synced` with values @p0,@p1,1.
        For Each kvp In row
            If kvp.Key.ToLower() <> "synced" Then
                ' Backticks inside a name are doubled so that the column name stays one quoted
                ' identifier.
                cols.Add($"`{kvp.Key.Replace("`", "``")}`")
                params.Add($"@p{params.Count}")
            End If
        Next

        cols.Add("`synced`")
        ' The literal 1 marks pulled rows as already synced, so they are not pushed back on the
        ' next run.
        params.Add("1")

        ' INSERT OR REPLACE deletes any row clashing on a key or unique constraint before
        ' inserting. Columns absent from the payload take their defaults rather than keeping their
        ' old values. A local row that is still unsent is left as it is.
        Dim sql As String = $"INSERT OR REPLACE INTO `{table}` ({String.Join(",", cols)}) SELECT {String.Join(",", params)} WHERE NOT EXISTS (SELECT 1 FROM `{table}` WHERE `{pk}`=@pk AND synced=0)"

        Using cmd As New SQLiteCommand(sql, conn)
            ' The key value is found by case-insensitive name, so a payload key such as "ID" still
            ' matches a local "id" column.
            cmd.Parameters.AddWithValue("@pk", row.FirstOrDefault(Function(c) c.Key.Equals(pk, StringComparison.OrdinalIgnoreCase)).Value)
            Dim paramIndex As Integer = 0
            ' This second pass must follow the same order and skip rule as the first pass, so that
            ' each @pN lines up with its column.
            For Each kvp In row
                If kvp.Key.ToLower() <> "synced" Then
                    Dim paramName As String = "@p" & paramIndex
                    paramIndex += 1
                    If blobCols.Contains(kvp.Key) AndAlso Not IsDBNull(kvp.Value) AndAlso kvp.Value IsNot Nothing Then
                        Try
                            ' A blob value that is not valid Base64 is stored as the text
                            ' received.
                            cmd.Parameters.AddWithValue(paramName, Convert.FromBase64String(kvp.Value.ToString()))
                        Catch
                            cmd.Parameters.AddWithValue(paramName, kvp.Value)
                        End Try
                    Else
                        cmd.Parameters.AddWithValue(paramName, If(kvp.Value Is Nothing, DBNull.Value, kvp.Value))
                    End If
                End If
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function GetPrimaryKey(tableName As String, conn As SQLiteConnection) As String
        Try
            Using cmd As New SQLiteCommand($"PRAGMA table_info(`{tableName}`);", conn)
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        If Convert.ToInt32(reader("pk")) = 1 Then Return reader("name").ToString()
                    End While
                End Using
            End Using
        Catch : End Try
        Return "id"
    End Function

    Private Shared Function GetBlobColumns(tableName As String, conn As SQLiteConnection) As HashSet(Of String)
        Dim blobColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Try
            Using cmd As New SQLiteCommand($"PRAGMA table_info(`{tableName}`);", conn)
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim colName As String = reader("name").ToString()
                        Dim colType As String = reader("type").ToString().ToUpper()
                        ' Matching is by substring of the declared type, so types such as
                        ' "LONGBLOB" or "VARBINARY" also count. The set ignores case because
                        ' payload keys may differ in case from the schema.
                        If colType.Contains("BLOB") Or colType.Contains("IMAGE") Or colType.Contains("BINARY") Then
                            blobColumns.Add(colName)
                        End If
                    End While
                End Using
            End Using
        Catch : End Try
        Return blobColumns
    End Function

    Private Shared Sub UpdateProgressBar(pb As Guna2ProgressBar, Optional forceValue As Integer = -1)
        If pb Is Nothing Then Return
        ' The bar may only be touched on its UI thread. Invoke runs the same method there and
        ' waits for it to finish, so a sync running on a worker thread still updates the bar.
        If pb.InvokeRequired Then
            pb.Invoke(Sub() UpdateProgressBar(pb, forceValue))
            Return
        End If

        ' -1 is the default meaning "compute from the counters"; any other value is shown as
        ' given.
        If forceValue <> -1 Then
            pb.Value = forceValue
        Else
            ' Math.Max(1, …) keeps the divisor positive when nothing is unsent. The clamp holds
            ' the result between 0 and 100 even if more rows were processed than were counted.
            Dim safeTotal As Integer = Math.Max(1, totalLignes)
            Dim percent As Integer = CInt((lignesTraitees / safeTotal) * 100)
            pb.Value = Math.Min(100, Math.Max(0, percent))
        End If
        pb.Refresh()
    End Sub

    Private Shared Function CalculerTotalElements(conn As SQLiteConnection) As Integer
        Dim total As Integer = 0
        ' An error in any table stops the count and returns the partial total counted so far.
        Try
            For Each table In ObtenirListeTables(conn)
                Using cmd As New SQLiteCommand($"SELECT COUNT(*) FROM `{table}` WHERE synced=0 OR synced IS NULL", conn)
                    total += Convert.ToInt32(cmd.ExecuteScalar())
                End Using
            Next
        Catch : End Try
        Return total
    End Function

    Public Shared Function ObtenirListeTables(sqliteConn As SQLiteConnection) As List(Of String)
        Dim tables As New List(Of String)
        Try
            ' SQLite's internal tables and file_synced are left out, so they are never prepared,
            ' pushed or pulled. Tables are processed in the order sqlite_master returns them.
            Using cmd As New SQLiteCommand("SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite_%' AND name <> 'file_synced';", sqliteConn)
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        tables.Add(reader.GetString(0))
                    End While
                End Using
            End Using
        Catch : End Try
        Return tables
    End Function

    ' =========================================================
    ' MODULE DATE DERNIÈRE SYNCHRONISATION (Lecture/Ecriture)
    ' =========================================================
    Private Shared Function ChargerDerniereSync() As DateTime
        Try
            If File.Exists(LastSyncFile) Then
                Dim dateStr As String = File.ReadAllText(LastSyncFile).Trim()
                If Not String.IsNullOrEmpty(dateStr) Then
                    Dim syncDate As DateTime
                    ' AssumeUniversal pour forcer le format UTC standard GMT+0
                    Dim formats As String() = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.ffffff", "yyyy-MM-dd"}
                    ' AssumeUniversal together with AdjustToUniversal reads the text as UTC and
                    ' returns a value of Utc kind without shifting its clock value.
                    If DateTime.TryParseExact(dateStr, formats, CultureInfo.InvariantCulture, DateTimeStyles.AssumeUniversal Or DateTimeStyles.AdjustToUniversal, syncDate) Then
                        Return syncDate
                    End If
                End If
            End If
        Catch ex As Exception
            LogToFile("⚠️ Erreur lors du parsing de last_sync.txt : " & ex.Message)
        End Try
        ' A missing, empty or unreadable cursor falls back to the fixed 1970 default, so every
        ' table is pulled in full.
        Return New DateTime(1970, 1, 1)
    End Function

    Private Shared Sub SauvegarderDerniereSync(serverTimeStr As String)
        Try
            If Not Directory.Exists(AppDir) Then Directory.CreateDirectory(AppDir)
            ' Écriture directe de la chaîne renvoyée nativement par le serveur (format de production UTC)
            File.WriteAllText(LastSyncFile, serverTimeStr.Trim())
        Catch ex As Exception
            LogToFile("❌ Erreur sauvegarde date synchro : " & ex.Message)
        End Try
    End Sub

    Public Shared Sub EffacerDerniereSync()
        Try
            If File.Exists(LastSyncFile) Then
                ' Emptying the file rather than deleting it has the same effect on the next load:
                ' ChargerDerniereSync sees empty text and returns the default, which forces a full
                ' pull.
                File.WriteAllText(LastSyncFile, String.Empty)
                LogToFile("🧹 Fichier last_sync.txt vidé avec succès pour forcer une synchronisation complète.")
            End If
        Catch ex As Exception
            LogToFile("❌ Erreur lors du nettoyage du fichier last_sync.txt : " & ex.Message)
        End Try
    End Sub

    Public Shared Sub LogToFile(ByVal message As String)
        Try
            If Not Directory.Exists(AppDir) Then Directory.CreateDirectory(AppDir)
            ' Timestamps here are local time, unlike the UTC cursor. Write errors are ignored so
            ' that logging can never stop a sync.
            File.AppendAllText(LogFilePath, $"{DateTime.Now:G} | {message}{Environment.NewLine}")
        Catch : End Try
    End Sub

    Public Shared Sub AjouterColonneSynced(sqliteConn As SQLiteConnection, tableName As String)
        Try
            Dim hasSynced As Boolean = False
            Using cmdInfo As New SQLiteCommand($"PRAGMA table_info(`{tableName}`);", sqliteConn)
                Using reader = cmdInfo.ExecuteReader()
                    While reader.Read()
                        ' The name is compared without regard to case, so a column named "Synced"
                        ' counts as present.
                        If reader("name").ToString().ToLower() = "synced" Then
                            hasSynced = True
                            Exit While
                        End If
                    End While
                End Using
            End Using

            If Not hasSynced Then
                ' The DEFAULT 0 means existing rows read as unsent after the column is added, so
                ' the whole table is pushed on the next sync.
                Using cmdAdd As New SQLiteCommand($"ALTER TABLE `{tableName}` ADD COLUMN `synced` INTEGER DEFAULT 0;", sqliteConn)
                    cmdAdd.ExecuteNonQuery()
                End Using
                LogToFile($"🆕 Colonne 'synced' ajoutée à la table {tableName}")
            End If
        Catch ex As Exception
            LogToFile($"⚠️ Erreur ajout colonne synced sur {tableName} : {ex.Message}")
        End Try
    End Sub

End Class
