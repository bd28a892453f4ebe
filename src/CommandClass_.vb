Imports System.Data.SQLite
Imports System.IO     ' Pour FileStream
Imports System.Text

''' <summary>
''' Data access for a school-management desktop program over one local SQLite file: schema creation,
''' connection handling, key generation, and the inserts, updates and soft deletes for pupils,
''' admissions, marks, users, fees, payments, report cards and card-based attendance, plus helpers
''' that reset WinForms controls. Most methods call Connect(), which stores a newly opened WAL-mode
''' connection in the Shared con, then run parameterised commands on it. Every table has updated_at,
''' is_deleted and synced; writes stamp updated_at, deletions set is_deleted to 1, and updates reset
''' synced to 0. Admission methods keep effectif head counts in step through Collecter_Effectif and
''' its inverse methods.
''' </summary>
Public Class CommandClass_
    Public lecteur As SQLiteDataReader
    ''' <summary>
    ''' Instance command reused by Ajouter_cours, Supprimer_cours, Supprimer_cours_global,
    ''' Save_Admission_Eleve, forcer_Admission_Eleve and Enrollement_Eleve. Each of them sets
    ''' CommandText and Connection and clears Parameters before executing. Methods that declare a
    ''' local cmd, such as the pupil save and update, shadow this field and do not touch it.
    ''' </summary>
    Public cmd As New SQLiteCommand
    Public Id_ As String
    ''' <summary>
    ''' Shared across all instances, so a Connect() in any instance replaces the connection every
    ''' other instance uses. Closing it in one method's Finally closes it for every holder of that
    ''' object until the next Connect().
    ''' </summary>
    Public Shared con As SQLiteConnection
    ''' <summary>
    ''' Three-character machine tag, computed once per instance by create_ID and then appended to
    ''' every key it builds. Nothing means it has not been computed yet.
    ''' </summary>
    Private cachedSignatureMachine As String = Nothing
    ''' <summary>
    ''' The database lives in a fixed subfolder of the current user's roaming application-data
    ''' folder. InitDatabase and Connect both create the folder and an empty file when either is
    ''' absent.
    ''' </summary>
    Private Shared dbPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "RENNEREX", "bd_Ecole.db")
    ''' <summary>
    ''' Version=3 selects the SQLite 3 file format. The same string serves the local connection in
    ''' InitDatabase and every Connect().
    ''' </summary>
    Private Shared connString As String = $"Data Source={dbPath};Version=3;"

    ''' <summary>
    ''' Creates the folder, the database file and the whole schema. Every script uses IF NOT EXISTS,
    ''' so running this on an existing database leaves its tables and data untouched and only adds
    ''' what is absent.
    ''' </summary>
    Public Shared Sub InitDatabase()
        Try
            Dim dbDirectory As String = Path.GetDirectoryName(dbPath)
            If Not Directory.Exists(dbDirectory) Then Directory.CreateDirectory(dbDirectory)
            If Not File.Exists(dbPath) Then SQLiteConnection.CreateFile(dbPath)
            ' Uses its own short-lived connection, because the local con shadows the Shared field.
            ' Schema creation therefore neither depends on nor changes the connection the rest of
            ' the class uses.
            Using con As New SQLiteConnection(connString)
                con.Open()
                Dim createScripts As List(Of String) = GetCreateScriptList()
                For Each script As String In createScripts
                    ' Each script runs in its own Try. A failing statement is skipped silently and
                    ' the remaining tables and indexes are still created, so such failures leave
                    ' no trace.
                    Try
                        Using cmd As New SQLiteCommand(script, con)
                            cmd.ExecuteNonQuery()
                        End Using
                    Catch ex As Exception
                    End Try
                Next

                Dim allTables As New List(Of String)
                Using cmd As New SQLiteCommand("SELECT name FROM sqlite_master WHERE type='table';", con)
                    Using reader = cmd.ExecuteReader()
                        While reader.Read()
                            allTables.Add(reader("name").ToString())
                        End While
                    End Using
                End Using

                con.Close()
            End Using

        Catch ex As Exception
            ' A failure outside the per-script loop ends initialisation, for example a folder that
            ' cannot be created or a file that cannot be opened. It is shown to the user only and
            ' is not rethrown.
            MessageBox.Show("Impossible d'initialiser la base : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the schema as an ordered list: tables first, then indexes. InitDatabase runs them in
    ''' list order, and each CREATE INDEX needs its table to exist already.
    ''' </summary>
    Private Shared Function GetCreateScriptList() As List(Of String)
        Dim scriptList As New List(Of String)

        ' Pupil table keyed by ideleve. idparent links to parent; Dossier, Photo and Qrcode hold
        ' raw bytes. Codecarte is indexed below for lookups by card code.
        scriptList.Add("CREATE TABLE IF NOT EXISTS eleve (ideleve TEXT PRIMARY KEY, Nom TEXT, Postnom TEXT, Prenom TEXT, Sexe TEXT, Lieu_nais TEXT, Date_nais TEXT, Nationalite TEXT, Pere TEXT, Mere TEXT,idparent TEXT, Adresse TEXT, Email TEXT, Contact1 TEXT, Contact2 TEXT, IdPromotion TEXT, Dossier BLOB, Photo BLOB, IdEcole TEXT, Date_ TEXT, Annee_scolaire TEXT, IdUtilisateur TEXT, Qrcode BLOB, Codecarte TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        ' Links a card id to an admission. GetIdentiteParCode accepts a pupil's card only when its
        ' statut is 'ACTIF'.
        scriptList.Add("CREATE TABLE IF NOT EXISTS carte_eleve (idcarte TEXT PRIMARY KEY, idadmission TEXT,statut TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        ' Each admission row ties a pupil to a promotion, school, year and cycle.
        ' Save_Admission_Eleve archives the active row it finds before inserting a new one.
        scriptList.Add("CREATE TABLE IF NOT EXISTS admission (idadmission TEXT PRIMARY KEY, IdEleve TEXT, IdPromotion TEXT, IdEcole TEXT, Date_ TEXT, Annee_scolaire TEXT, IdUtilisateur TEXT, Cycle TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS parent (idparent TEXT PRIMARY KEY, pere TEXT, mere TEXT, contact TEXT, adresse TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS cours_global (idcours TEXT PRIMARY KEY, Cours TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS cours (idcours TEXT PRIMARY KEY, Cours TEXT, Categorie TEXT, Idpromotion TEXT, Ponderation REAL, IdEcole TEXT, IdUtilisateur TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        ' One row per pupil, course, promotion and year. It has one REAL column per period (P1–P9)
        ' and per exam (Examen1–Examen3), plus a TEXT Repechage column. Cotation writes into the
        ' column picked from the period label.
        scriptList.Add("CREATE TABLE IF NOT EXISTS cotation (idcotation TEXT PRIMARY KEY, IdEleve TEXT, Cours TEXT, Idpromotion TEXT, Ponderation REAL, P1 REAL, P2 REAL, P3 REAL, P4 REAL, P5 REAL, P6 REAL, P7 REAL, P8 REAL, P9 REAL, Examen1 REAL, Examen2 REAL, Examen3 REAL, Repechage TEXT, Pourcent REAL, IdEcole TEXT, IdUtilisateur TEXT, Annee_scolaire TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        ' Ranks are stored as TEXT. Only period columns P1–P6 exist and there is no Repechage
        ' column, so Proclamation_ ends in its catch for 'Période 7' to 'Période 9' and for
        ' repêchage labels on existing rows.
        scriptList.Add("CREATE TABLE IF NOT EXISTS proclamation (idproclamation TEXT PRIMARY KEY, IdEleve TEXT, Idpromotion TEXT, P1 TEXT, P2 TEXT, P3 TEXT, P4 TEXT, P5 TEXT, P6 TEXT, Examen1 TEXT, Examen2 TEXT, Examen3 TEXT, Semestre1 TEXT, Semestre2 TEXT, Trimestre1 TEXT, Trimestre2 TEXT, Trimestre3 TEXT, FinAnnee TEXT, IdEcole TEXT, IdUtilisateur TEXT, Annee_scolaire TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        ' Mirrors cotation's period and exam columns but has no Repechage column.
        scriptList.Add("CREATE TABLE IF NOT EXISTS conduite (idconduite TEXT PRIMARY KEY, IdEleve TEXT, Cours TEXT, Idpromotion TEXT, Ponderation REAL, P1 REAL, P2 REAL, P3 REAL, P4 REAL, P5 REAL, P6 REAL, P7 REAL, P8 REAL, P9 REAL, Examen1 REAL, Examen2 REAL, Examen3 REAL, IdEcole TEXT, IdUtilisateur TEXT, Annee_scolaire TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS deliberation (iddelib TEXT PRIMARY KEY, IdEleve TEXT, IdPromotion TEXT, Date_ TEXT, Annee_scolaire TEXT, QR BLOB, IdEcole TEXT, Decision TEXT, IdUtilisateur TEXT,updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS decision (iddec TEXT PRIMARY KEY, IdEleve TEXT, IdEcole TEXT, Idpromotion TEXT, Conduite1 TEXT, Conduite2 TEXT,Conduite3 TEXT, Application TEXT, Annee_scolaire TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        ' IdUtilisateur is declared without a type, which SQLite accepts. That column has BLOB
        ' affinity, so values are stored exactly as bound.
        scriptList.Add("CREATE TABLE IF NOT EXISTS fp_eleve (idfp TEXT PRIMARY KEY, IdEleve TEXT, FTemp BLOB, FingerMask INTEGER, IdEcole TEXT, IdUtilisateur, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS promotion (idpromotion TEXT PRIMARY KEY, Denommination TEXT, Sigle TEXT, Date_ TEXT, IdEcole TEXT, Section TEXT, Option_ TEXT, Cycle TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS abonnement (idabon TEXT PRIMARY KEY, Temps TEXT, Date_ TEXT, IdEcole TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS applicat (idapplicat TEXT PRIMARY KEY, date_ TEXT, Nombre INTEGER,updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS previlege (iduser TEXT PRIMARY KEY, Administration BOOLEAN, Finance BOOLEAN, Communication BOOLEAN, Cotation BOOLEAN, Deliberation BOOLEAN, Parametres BOOLEAN, RAPPORT BOOLEAN, Inscription BOOLEAN, Admission BOOLEAN, Stat BOOLEAN, Palmares BOOLEAN, Discipline BOOLEAN, Carte_E BOOLEAN, Liste_P BOOLEAN, IdEcole TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS previlege_user (iduser TEXT PRIMARY KEY, Recensement BOOLEAN, F_User BOOLEAN, Reabonnement BOOLEAN, Reglage BOOLEAN, Utilisateur BOOLEAN, Acces BOOLEAN, Historique BOOLEAN, Programme BOOLEAN,updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS ecole (idecole TEXT PRIMARY KEY, Nom_Ecole TEXT, Gerant TEXT, Contact TEXT, Email TEXT, RCCM TEXT, IDNAT TEXT, Province TEXT, Ville TEXT, Commune TEXT, Code TEXT, Num_perm TEXT, Agrement TEXT, Adresse TEXT, Date_ TEXT, Logo BLOB, Couverture BLOB, IdUtilisateur TEXT, etat TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS ecole_manager (idecole TEXT PRIMARY KEY, CodeN TEXT, Code TEXT,updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS users (iduser TEXT PRIMARY KEY, Prenom TEXT, Nom TEXT, Sexe TEXT, Contact TEXT, Login_ TEXT, Password_ TEXT, Profil TEXT, Photo BLOB, Date_ TEXT, Etat TEXT, fp_User BLOB, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS utilisateur (idutilisateur TEXT PRIMARY KEY, Prenom TEXT, Nom TEXT, Sexe TEXT, Contact TEXT, Login_ TEXT, Password_ TEXT, Profil TEXT, Photo BLOB, IdEcole TEXT, Date_ TEXT, Etat TEXT, Cycle TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS taux (idtaux TEXT PRIMARY KEY, dollar REAL, euro REAL, idecole TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        ' Keyed by idpromotion alone, so the table holds at most one row per promotion whatever
        ' the year, school or cycle. The INSERT OR REPLACE statements in Collecter_Effectif and
        ' Collecter_EffectifPar_Defaut overwrite that single row. Garcon and Fille hold the
        ' letters 'M' and 'F'; M and F hold the counts.
        scriptList.Add("CREATE TABLE IF NOT EXISTS effectif (idpromotion TEXT PRIMARY KEY, Frequence INTEGER, Garcon TEXT, M INTEGER, Fille TEXT, F INTEGER, Annee_scolaire TEXT, IdEcole TEXT, Cycle TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS frais (idfrais TEXT PRIMARY KEY, Denom TEXT, Devise TEXT, Solde REAL, Annee_scolaire TEXT, IdEcole TEXT, Cycle TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS tranche (idtranche TEXT PRIMARY KEY, Tranche TEXT, IdFrais TEXT, Montant REAL, Annee_scolaire TEXT, IdEcole TEXT, Cycle TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS paiement (idpaiement TEXT PRIMARY KEY, IdEleve TEXT, IdFrais TEXT, Description TEXT, Tranche TEXT, Montant REAL, Devise TEXT, Date_ TEXT, Annee_scolaire TEXT, IdEcole TEXT, Cycle TEXT, IdPromotion TEXT, IdUtilisateur TEXT, Qr BLOB, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS bulletin ( idbulletin TEXT PRIMARY KEY, IdEcole TEXT, Annee_scolaire TEXT, Bulletin BLOB, Nom TEXT, Page INTEGER, Cycle TEXT, IdPromotion TEXT, IdUtilisateur TEXT, Date_ TEXT, Statut INTEGER , updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        ' section and option_ use INTEGER AUTOINCREMENT keys, so the INSERTs in Save_Section_ and
        ' Save_Option_ omit the id and SQLite assigns it. option_ also declares updated_at and
        ' is_deleted as TEXT.
        scriptList.Add("CREATE TABLE IF NOT EXISTS section (idsection INTEGER PRIMARY KEY AUTOINCREMENT, Section TEXT, updated_at DATETIME DEFAULT (CURRENT_TIMESTAMP), is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS option_ (idoption INTEGER PRIMARY KEY AUTOINCREMENT, Option_ TEXT, Section TEXT, updated_at TEXT, is_deleted TEXT, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS trace_users (idtrace TEXT PRIMARY KEY, IdUser TEXT, nom TEXT, action TEXT, heure TEXT, Date_ TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS trace (idtrace TEXT PRIMARY KEY, idutilisateur TEXT, nom TEXT, action TEXT, heure TEXT, Date_ TEXT, IdEcole TEXT, Cycle TEXT, updated_at DATETIME, is_deleted INTEGER, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS agent (idagent TEXT PRIMARY KEY, Nom TEXT, Postnom TEXT, Prenom TEXT, Sexe TEXT, Contact TEXT, Email TEXT, Fonction TEXT, Grade TEXT, IdEcole TEXT, Photo BLOB, Codecarte TEXT, Date_ TEXT, updated_at DATETIME, is_deleted INTEGER DEFAULT 0, synced INTEGER DEFAULT 0);")
        scriptList.Add("CREATE TABLE IF NOT EXISTS fp_agent (idfp TEXT PRIMARY KEY, IdAgent TEXT, FTemp BLOB, FingerMask INTEGER, IdEcole TEXT, updated_at DATETIME, is_deleted INTEGER DEFAULT 0, synced INTEGER DEFAULT 0);")
        ' Written by InsertArrivee and completed by UpdateSortie. EnregistrerPointage keeps at
        ' most one active row per person, school and day. Identifiant holds a pupil or agent id
        ' according to TypePersonne.
        scriptList.Add("CREATE TABLE IF NOT EXISTS presence (idpresence TEXT PRIMARY KEY, Identifiant TEXT, TypePersonne TEXT, Date_ TEXT, HeureArrivee TEXT, HeureSortie TEXT, Annee_scolaire TEXT, IdEcole TEXT, Statut TEXT, updated_at DATETIME, is_deleted INTEGER DEFAULT 0, synced INTEGER DEFAULT 0);")
        ' These indexes back the attendance lookups further down, by card code, school, date and
        ' identifiant.
        scriptList.Add("CREATE INDEX IF NOT EXISTS idx_eleve_ecole ON eleve (IdEcole);")
        scriptList.Add("CREATE INDEX IF NOT EXISTS idx_eleve_code ON eleve (Codecarte);")
        scriptList.Add("CREATE INDEX IF NOT EXISTS idx_agent_ecole ON agent (IdEcole);")
        scriptList.Add("CREATE INDEX IF NOT EXISTS idx_agent_code ON agent (Codecarte);")
        scriptList.Add("CREATE INDEX IF NOT EXISTS idx_presence_identifiant ON presence (Identifiant);")
        scriptList.Add("CREATE INDEX IF NOT EXISTS idx_presence_ecole_date ON presence (IdEcole, Date_);")
        ' Indexes only the synced column of presence.
        scriptList.Add("CREATE INDEX IF NOT EXISTS idx_synced_global ON presence (synced);")

        Return scriptList
    End Function
    ' Retourne la connexion SQLite, en l'ouvrant si nécessaire
    Public Function GetSQLiteConnection() As SQLiteConnection
        If con Is Nothing OrElse con.State <> ConnectionState.Open Then
            Connect()
        End If
        Return con
    End Function

    ''' <summary>
    ''' Always builds a new connection object and stores it in the Shared con, even when one is
    ''' already open. It then opens it with up to three attempts. On final failure it logs and
    ''' throws, so the caller's Try block, or the UI thread, receives the exception.
    ''' </summary>
    Public Sub Connect()
        Try
            Dim dbDirectory As String = Path.GetDirectoryName(dbPath)
            If Not Directory.Exists(dbDirectory) Then Directory.CreateDirectory(dbDirectory)
            ' CreateFile produces an empty database. The tables appear only once InitDatabase has
            ' run its scripts.
            If Not File.Exists(dbPath) Then SQLiteConnection.CreateFile(dbPath)

            con = New SQLiteConnection(connString)
            If con.State = ConnectionState.Open Then con.Close()

            Dim maxRetry As Integer = 3
            Dim retryCount As Integer = 0
            Dim isOpen As Boolean = False

            ' Timing: a database locked on every attempt gives three Open tries, each followed by
            ' a 2-second sleep, then the exception below. A lock that clears during the first
            ' sleep succeeds on try 2.
            While Not isOpen AndAlso retryCount < maxRetry
                Try
                    retryCount += 1
                    con.Open()

                    ' busy_timeout makes SQLite itself wait up to 10,000 ms for a competing lock
                    ' before it reports busy. The retry loop here only acts once that wait has run
                    ' out.
                    Using cmd As New SQLiteCommand("PRAGMA busy_timeout = 10000;", con)
                        cmd.ExecuteNonQuery()
                    End Using
                    ' WAL journaling lets readers keep reading while one writer writes. The mode
                    ' is recorded in the database file, so it persists for later connections too.
                    Using cmd As New SQLiteCommand("PRAGMA journal_mode = WAL;", con)
                        cmd.ExecuteNonQuery()
                    End Using

                    isOpen = True

                Catch ex As SQLiteException
                    ' Only lock and busy errors are retried, detected by case-insensitive text in
                    ' the message. Any other SQLite error is rethrown at once to the outer catch.
                    If ex.Message.ToLower().Contains("database is locked") OrElse ex.Message.ToLower().Contains("busy") Then
                        SynchronisationManager.LogToFile($"⚠️ Base SQLite verrouillée, nouvelle tentative dans 2 secondes... (essai {retryCount})")
                        Threading.Thread.Sleep(2000)
                    Else
                        Throw
                    End If
                End Try
            End While

            ' Reached only when all three attempts hit a lock.
            If Not isOpen Then Throw New Exception("Impossible d’ouvrir la coonexion après plusieurs tentatives.")
        Catch ex As Exception
            ' Every failure path is logged here, including errors rethrown from inside the loop,
            ' before the exception continues to the caller.
            SynchronisationManager.LogToFile("❌ Problème de connexion SQLite: " & ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds prefix followed by longueur characters drawn from a fixed 31-character alphabet of 21
    ''' letters and the ten digits. For example, prefix 'CD' with longueur 8 gives a 10-character
    ''' string. A longueur of 0 or less returns the prefix alone, because the loop body never runs.
    ''' </summary>
    Public Function GenererCodeMatricule(ByVal prefix As String, ByVal longueur As Integer) As String
        Dim caracteres As String = "BCDEFGHIJKLNOPRSTUVXY0123456789"
        Dim random As New Random()
        Dim sb As New StringBuilder()

        sb.Append(prefix)

        For i As Integer = 1 To longueur
            sb.Append(caracteres(random.Next(caracteres.Length))) ' Choisit un caractère aléatoire
        Next

        Return sb.ToString()
    End Function


    ''' <summary>
    ''' Builds a key as prefixe + 6-digit sequence + 'CD' + longueurRandom random characters + 3
    ''' GUID hex characters + the cached machine tag, all upper-cased. The sequence is one more than
    ''' the count of rows in table for idEcole, deleted rows included. Example: prefixe 'EL', 41
    ''' matching rows and longueurRandom 8 give 'EL000042CD', then 8 random, 3 GUID and 3 tag
    ''' characters: 24 characters in all.
    ''' </summary>
    Public Function create_ID(ByVal prefixe As String, ByVal table As String, ByVal longueurRandom As Integer, ByVal idEcole As String) As String
        Dim nbr As Integer = 0
        Dim nbr_id As String

        ' The tag is computed on the first call for this instance and reused on every later call.
        If cachedSignatureMachine Is Nothing Then
            Dim empreinte As String

            Try
                Dim nomMachine As String = Environment.MachineName
                Dim nbCoeurs As String = Environment.ProcessorCount.ToString()
                Dim combo As String = nomMachine & nbCoeurs

                ' Hashes machine name plus core count, renders the hash as hex, and pads or cuts
                ' it to three characters. A hash of 255 gives 'FF', padded to 'FF0'; 0x1A2B3C
                ' gives '1A2'. Math.Abs throws OverflowException for Integer.MinValue, which lands
                ' in the Catch and yields the fixed tag.
                Dim hash As Integer = Math.Abs(combo.GetHashCode())
                empreinte = hash.ToString("X").PadRight(3, "0"c).Substring(0, 3)
            Catch
                empreinte = "KIT"
            End Try
            cachedSignatureMachine = empreinte
        End If


        ' 🔹 Génération partie variable (caractères aléatoires)
        Dim racine As String = GenererCodeMatricule("CD", longueurRandom)

        ' 🔹 Génération de 3 caractères alphanumériques 
        Dim uniqueID As String = Guid.NewGuid().ToString("N").Substring(0, 3).ToUpper()

        Try
            ' Reconnects only when the connection is Closed. The Finally below closes the Shared
            ' connection after the count, so callers that need con afterwards must call Connect()
            ' themselves.
            If con.State = ConnectionState.Closed Then Call Connect()
            ' The table name goes directly into the SQL text. It must name an existing table that
            ' has an IdEcole column; otherwise the command fails and the GUID fallback below is
            ' returned.
            Dim selectQuery As String = $"SELECT COUNT(*) FROM {table} WHERE IdEcole = @IdEcole"
            Using cmd As New SQLiteCommand(selectQuery, con)
                cmd.Parameters.AddWithValue("@IdEcole", idEcole)
                nbr = Convert.ToInt32(cmd.ExecuteScalar())
            End Using
        Catch ex As Exception
            ' Fallback key when the count fails: 14 upper-case hex characters from a new GUID,
            ' with no prefix, sequence or tag.
            Return Guid.NewGuid().ToString("N").Substring(0, 14).ToUpper()
        Finally
            ' Runs on success, on failure and on the early Return in the Catch, so con is left
            ' closed after every call.
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        ' 🔹 Génération de la partie numérique (6 chiffres avec padding à gauche)
        nbr_id = (nbr + 1).ToString().PadLeft(6, "0"c)

        ' 🔹 Assemblage de la clé finale
        Dim code As String = prefixe & nbr_id & racine & uniqueID & cachedSignatureMachine

        ' 🔹 Retour de la clé finale en majuscules
        Return code.ToUpper()
    End Function


    ''' <summary>
    ''' Same key layout as create_ID, with two differences. The count covers every row of table,
    ''' with no school filter, and the machine tag is recomputed on each call instead of cached.
    ''' Example: prefixe 'PR', 9 rows in parent and longueurRandom 8 give 'PR000010CD', then eight
    ''' random, three GUID and three tag characters.
    ''' </summary>
    Public Function create_ID_parent(ByVal prefixe As String, ByVal table As String, ByVal longueurRandom As Integer) As String
        Dim Id As String = ""
        Dim nbr As Integer = 0

        Dim nbr_id As String
        Dim racine As String = GenererCodeMatricule("CD", longueurRandom)
        Dim uniqueID As String = Guid.NewGuid().ToString("N").Substring(0, 3).ToUpper() ' Génère 3 caractères à partir du GUID et les convertit en majuscules
        ' This initial value never survives: the Try sets the hashed tag, and the Catch sets a
        ' different fixed tag.
        Dim machine As String = "KIT"
        Try
            Dim nomMachine As String = Environment.MachineName
            Dim nbCoeurs As String = Environment.ProcessorCount.ToString()
            Dim combo As String = nomMachine & nbCoeurs
            Dim hash As Integer = Math.Abs(combo.GetHashCode())
            machine = hash.ToString("X").PadRight(3, "0"c).Substring(0, 3)
        Catch
            machine = "FIX"
        End Try

        Try
            ' Reconnects only if the Shared connection is Closed. The Finally closes it again,
            ' which is why Save_Inscription_Eleve and Update_Inscription_Eleve call this before
            ' their own Connect().
            If con.State = ConnectionState.Closed Then Call Connect()

            ' Compter le nombre d'entrées dans la table spécifiée
            Dim selectQuery As String = $"SELECT COUNT(*) FROM {table}"
            Using cmd As New SQLiteCommand(selectQuery, con)
                nbr = Convert.ToInt32(cmd.ExecuteScalar())
            End Using
        Catch ex As Exception
            MsgBox("Erreur lors de la génération de l'ID Parent : " & ex.Message, MsgBoxStyle.Critical, "Avertissement")
            ' On failure the user is warned and a 14-character GUID-based key without the PR
            ' prefix is returned. Enrolment carries on with that parent id.
            Return Guid.NewGuid().ToString("N").Substring(0, 14).ToUpper()
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try


        nbr_id = (nbr + 1).ToString().PadLeft(6, "0"c)  ' Commence par 1 et pad à 6 chiffres avec des zéros à gauche
        ' Générer l'ID final

        Dim code As String
        ' Concatenation order fixes the key format. The upper-casing that follows only affects the
        ' caller's prefix, since the other parts are upper-case already.
        Id = prefixe & nbr_id & racine & uniqueID & machine ' Concatène le préfixe, le numéro d'ID et l'ID unique
        code = Id.ToUpper() ' Convertir l'ID final en majuscules
        Return code
    End Function

    ''' <summary>
    ''' Registers a new pupil in one transaction: an optional new parent row, the eleve row and its
    ''' first admission row are committed together or not at all. The promotion head count is then
    ''' incremented outside the transaction. Dossier is a file path whose bytes are stored; Photo
    ''' and Qrcode are stored as given, or NULL.
    ''' </summary>
    Public Sub Save_Inscription_Eleve(ByVal idadmission As String, ByVal IdEleve As String, ByVal Nom As String, ByVal Postnom As String, ByVal Prenom As String,
                       ByVal Sexe As String, ByVal Lieu_nais As String, ByVal Date_nais As String, ByVal Nationalite As String,
                       ByVal Pere As String, ByVal Mere As String, ByVal id_parent_existant As String, ByVal Adresse As String, ByVal Email As String,
                       ByVal Contact1 As String, ByVal Contact2 As String, ByVal IdPromotion As String, ByVal Dossier As String,
                       ByVal Photo() As Byte, ByVal IdEcole As String, ByVal Date_ As String, ByVal Annee_scolaire As String, ByVal IdUtilisateur As String, ByVal Qrcode() As Byte)
        Try
            Dim Doss() As Byte = Nothing
            ' An empty path, a missing file or a file that cannot be read leaves Doss as Nothing.
            ' The Dossier column is then stored as NULL and the save still goes ahead.
            If Not String.IsNullOrEmpty(Dossier) AndAlso File.Exists(Dossier) Then
                Try
                    Doss = File.ReadAllBytes(Dossier)
                Catch ex As Exception
                    ' Ignorer l'erreur de lecture et continuer
                End Try
            End If
            Dim finalParentId As String = id_parent_existant
            Dim nouveauParent As Boolean = False

            ' An empty id_parent_existant means the parents are new. The PR key is generated here,
            ' before Connect(), because create_ID_parent closes the Shared connection when it
            ' finishes.
            If String.IsNullOrEmpty(finalParentId) Then
                finalParentId = create_ID_parent("PR", "parent", 8)
                nouveauParent = True
            End If

            ' Opens a fresh connection after key generation; the transaction below belongs to it.
            Connect()

            ' If any INSERT throws before Commit, the uncommitted transaction is disposed at the
            ' end of Using. That rolls back all three writes, so no parent or pupil row is left
            ' without its admission.
            Using transaction = con.BeginTransaction()
                Using cmd As New SQLiteCommand(con)
                    cmd.Transaction = transaction
                    If nouveauParent Then
                        ' The parent row takes the first contact number and the pupil's address.
                        ' It is written only for a newly generated id; an existing parent row is
                        ' left unchanged.
                        cmd.CommandText = "INSERT INTO parent (idparent, pere, mere, contact, adresse, updated_at, is_deleted) VALUES (@idp, @p, @m, @c, @adr, CURRENT_TIMESTAMP, 0)"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@idp", finalParentId)
                        cmd.Parameters.AddWithValue("@p", Pere)
                        cmd.Parameters.AddWithValue("@m", Mere)
                        cmd.Parameters.AddWithValue("@c", Contact1)
                        cmd.Parameters.AddWithValue("@adr", Adresse)
                        cmd.ExecuteNonQuery()
                    End If
                    cmd.Parameters.Clear()
                    ' 'Eleve' resolves to the eleve table because SQLite table names are
                    ' case-insensitive. Codecarte starts empty and synced keeps its default of 0.
                    cmd.CommandText = "INSERT INTO Eleve(IdEleve, Nom, Postnom, Prenom, Sexe, Lieu_nais, Date_nais, Nationalite, Pere, Mere, idparent, Adresse, Email, Contact1, Contact2, IdPromotion, Dossier, Photo, IdEcole, Date_, Annee_scolaire, IdUtilisateur, Qrcode, Codecarte, updated_at, is_deleted) VALUES (@IdEleve, @Nom, @Postnom, @Prenom, @Sexe, @Lieu_nais, @Date_nais, @Nationalite, @Pere, @Mere, @id_parent, @Adresse, @Email, @Contact1, @Contact2, @IdPromotion, @Dossier, @Photo, @IdEcole, @Date_, @Annee_scolaire, @IdUtilisateur, @Qrcode, @Codecarte, CURRENT_TIMESTAMP, 0)"

                    With cmd.Parameters
                        .AddWithValue("@IdEleve", IdEleve)
                        .AddWithValue("@Nom", Nom)
                        .AddWithValue("@Postnom", Postnom)
                        .AddWithValue("@Prenom", Prenom)
                        .AddWithValue("@Sexe", Sexe)
                        .AddWithValue("@Lieu_nais", Lieu_nais)
                        .AddWithValue("@Date_nais", Date_nais)
                        .AddWithValue("@Nationalite", Nationalite)
                        .AddWithValue("@Pere", Pere)
                        .AddWithValue("@Mere", Mere)
                        .AddWithValue("@id_parent", finalParentId)
                        .AddWithValue("@Adresse", Adresse)
                        .AddWithValue("@Email", Email)
                        .AddWithValue("@Contact1", Contact1)
                        .AddWithValue("@Contact2", Contact2)
                        .AddWithValue("@IdPromotion", IdPromotion)

                        ' Correction BLOB
                        If Doss IsNot Nothing Then
                            ' Binds the file bytes with an explicit binary type rather than
                            ' AddWithValue, so the provider stores them as a BLOB. Nothing is
                            ' bound as DBNull.
                            .Add("@Dossier", DbType.Binary).Value = Doss
                        Else
                            .Add("@Dossier", DbType.Binary).Value = DBNull.Value
                        End If

                        ' DBNull.Value stores NULL when no photo is given; otherwise the byte
                        ' array is stored as a BLOB. Qrcode below follows the same rule.
                        .AddWithValue("@Photo", If(Photo Is Nothing, DBNull.Value, Photo))
                        .AddWithValue("@IdEcole", IdEcole)
                        .AddWithValue("@Date_", Date_)
                        .AddWithValue("@Annee_scolaire", Annee_scolaire)
                        .AddWithValue("@IdUtilisateur", IdUtilisateur)
                        .AddWithValue("@Qrcode", If(Qrcode Is Nothing, DBNull.Value, Qrcode))
                        ' The card code starts as an empty string, not NULL. GetIdentiteParCode
                        ' finds pupils through carte_eleve, not through this column.
                        .AddWithValue("@Codecarte", "")
                    End With
                    cmd.ExecuteNonQuery()

                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO admission(IdAdmission, IdEleve, IdPromotion, IdEcole, Date_, Annee_scolaire, IdUtilisateur, Cycle, updated_at, is_deleted) VALUES (@IdAdmission, @IdEleve, @IdPromotion, @IdEcole, @Date_, @Annee_scolaire, @IdUtilisateur, @Cycle, CURRENT_TIMESTAMP, 0)"

                    With cmd.Parameters
                        ' The admission id comes from the caller and the cycle from Form1's cycle
                        ' label. That label must hold the current cycle before this runs.
                        .AddWithValue("@IdAdmission", idadmission)
                        .AddWithValue("@IdEleve", IdEleve)
                        .AddWithValue("@IdPromotion", IdPromotion)
                        .AddWithValue("@IdEcole", IdEcole)
                        .AddWithValue("@Date_", Date_)
                        .AddWithValue("@Annee_scolaire", Annee_scolaire)
                        .AddWithValue("@IdUtilisateur", IdUtilisateur)
                        .AddWithValue("@Cycle", Form1.Lab_Cycle.Text)
                    End With
                    cmd.ExecuteNonQuery()

                    ' Commit is the last statement inside the transaction. Everything before it is
                    ' durable from here on, even if the later steps fail.
                    transaction.Commit()
                End Using
            End Using

            ' The head-count update runs after commit, outside the transaction. If it throws, the
            ' pupil stays saved but the user sees the error message instead of the success one.
            Collecter_Effectif(IdPromotion, Sexe, Annee_scolaire, IdEcole, Form1.Lab_Cycle.Text)
            Form1.VoiceSpeak("Enregistrement effectué avec succès")
            MsgBox("Enregistrement effectué avec succès ✅", MsgBoxStyle.Information, "Succès")

        Catch ex As Exception
            ' Every failure ends here with a message box, a rolled-back transaction included.
            ' Nothing is rethrown, so callers cannot tell success from failure.
            MsgBox("Une erreur est survenue lors de l'enregistrement : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Creates a promotion, or updates the active one with the same IdPromotion, school and cycle.
    ''' A new promotion is refused when an active promotion of that school and cycle already has its
    ''' Denommination or its Sigle; updates skip that check. After saving,
    ''' Collecter_EffectifPar_Defaut makes sure a head-count row exists.
    ''' </summary>
    Public Sub Save_promotion(ByVal Idpromotion As String, ByVal Denom As String, ByVal sigle As String, ByVal date_ As String, ByVal idEcole As String,
                              ByVal Section As String, ByVal Option_ As String, ByVal Cycle As String, ByVal an_sc As String)
        Try
            Connect()

            ' 🔍 Vérifier si l'enregistrement existe déjà avec is_deleted = 0
            Dim resultat As Integer
            ' Counts active rows with this id, school and cycle: 0 selects INSERT and any other
            ' count selects UPDATE.
            Dim queryCheck As String = "SELECT COUNT(*) FROM Promotion 
                                             WHERE IdPromotion=@idpromotion 
                                             AND IdEcole=@IdEcole 
                                             AND Cycle=@Cycle 
                                             AND is_deleted=0"

            Using cmd As New SQLiteCommand(queryCheck, con)
                With cmd.Parameters
                    .Clear()
                    .AddWithValue("@idpromotion", Idpromotion)
                    .AddWithValue("@IdEcole", idEcole)
                    .AddWithValue("@Cycle", Cycle)
                End With
                resultat = Convert.ToInt32(cmd.ExecuteScalar())
            End Using

            ' 🔍 Vérifier si Dénomination ou Sigle existe déjà (avec cycle ET école)
            If resultat = 0 Then
                ' Example: a new promotion whose sigle equals an active promotion's sigle in the
                ' same school and cycle gives doublon = 1. The method then returns without
                ' writing, even if the names differ.
                Dim checkDoublon As String = "SELECT COUNT(*) FROM Promotion 
                                               WHERE (Denommination=@Denommination OR Sigle=@Sigle)
                                               AND IdEcole=@IdEcole 
                                               AND Cycle=@Cycle 
                                               AND is_deleted=0"

                Using cmdDoublon As New SQLiteCommand(checkDoublon, con)
                    With cmdDoublon.Parameters
                        .Clear()
                        .AddWithValue("@Denommination", Denom)
                        .AddWithValue("@Sigle", sigle)
                        .AddWithValue("@IdEcole", idEcole)
                        .AddWithValue("@Cycle", Cycle)
                    End With
                    Dim doublon As Integer = Convert.ToInt32(cmdDoublon.ExecuteScalar())
                    If doublon > 0 Then
                        MsgBox("Une promotion avec cette dénomination ou ce sigle existe déjà pour cette école et ce cycle." & vbCrLf &
                               "Veuillez utiliser un autre nom ou sigle.",
                               MsgBoxStyle.Critical, "Doublon détecté")
                        ' Return still runs the Finally, so the connection is closed.
                        Return
                    End If
                End Using
            End If

            ' ✅ Insertion ou mise à jour
            Dim query As String
            If resultat = 0 Then
                query = "INSERT INTO Promotion (IdPromotion, Denommination, Sigle, Date_, IdEcole, Section, Option_, Cycle, updated_at, is_deleted)
                   VALUES (@IdPromotion, @Denommination, @Sigle, @Date_, @IdEcole, @Section, @Option_, @Cycle, CURRENT_TIMESTAMP, 0)"
            Else
                ' The UPDATE never changes id, school or cycle, because those form its WHERE
                ' clause. Soft-deleted rows are neither counted nor updated.
                query = "UPDATE Promotion 
                   SET Denommination=@Denommination, Sigle=@Sigle, Date_=@Date_, 
                       Section=@Section, Option_=@Option_, updated_at=CURRENT_TIMESTAMP, synced=0  
                   WHERE IdPromotion=@IdPromotion AND IdEcole=@IdEcole AND Cycle=@Cycle AND is_deleted=0"
            End If

            Using cmdSave As New SQLiteCommand(query, con)
                With cmdSave.Parameters
                    .Clear()
                    .AddWithValue("@IdPromotion", Idpromotion)
                    .AddWithValue("@Denommination", Denom)
                    .AddWithValue("@Sigle", sigle)
                    .AddWithValue("@Date_", date_)
                    .AddWithValue("@IdEcole", idEcole)
                    .AddWithValue("@Section", Section)
                    .AddWithValue("@Option_", Option_)
                    .AddWithValue("@Cycle", Cycle)
                End With
                cmdSave.ExecuteNonQuery()
            End Using

            If resultat = 0 Then
                MsgBox("Nouvelle promotion enregistrée avec succès.", MsgBoxStyle.Information, "Sauvegarde")
            Else
                MsgBox("Promotion mise à jour avec succès.", MsgBoxStyle.Information, "Mise à jour")
            End If

            ' Runs after the success message. an_sc is used only here, to create a zero head-count
            ' row when Trouverclasse finds none.
            Collecter_EffectifPar_Defaut(Idpromotion, an_sc, idEcole, Cycle)

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur d'enregistrement")
        Finally
            ' Closes the Shared connection whether the save succeeded, returned early on a
            ' duplicate or failed.
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a course to a promotion unless an active course with the same name already exists there
    ''' for the same school. The new row gets a fresh GUID key and a DateTime.Now timestamp rather
    ''' than CURRENT_TIMESTAMP.
    ''' </summary>
    Public Sub Ajouter_cours(ByVal Cours As String, ByVal Idpromotion As String, ByVal Ponderation As Double, ByVal idEcole As String, ByVal idutilisateur As String, Categorie As String)
        Try
            Connect()

            ' Vérifier si le cours existe déjà pour cette promotion dans cette école
            Using checkCmd As New SQLiteCommand("SELECT Cours, Idpromotion,IdEcole FROM Cours  WHERE  Cours=@Cours AND Idpromotion=@Idpromotion AND IdEcole=@IdEcole AND is_deleted=0", con)

                checkCmd.Parameters.AddWithValue("@Idpromotion", Idpromotion)
                checkCmd.Parameters.AddWithValue("@Cours", Cours)
                checkCmd.Parameters.AddWithValue("@IdEcole", idEcole)

                ' Exécution de la commande et lecture du résultat
                Using lecteur As SQLiteDataReader = checkCmd.ExecuteReader()
                    ' SQLite's = compares TEXT case-sensitively by default, so the query returns
                    ' only exact-name matches and this comparison then always holds. 'Maths' is
                    ' therefore not treated as a duplicate of an existing 'maths'.
                    If lecteur.Read() Then
                        ' Vérification des noms de cours insensible à la casse
                        If lecteur("Cours").ToString().Equals(Cours, StringComparison.OrdinalIgnoreCase) Then
                            MsgBox("Ce Cours existe déjà dans cette classe." & vbCrLf & "Veuillez le renommer autrement.", MsgBoxStyle.Critical, "Avertissement")
                            ' Return inside the Using blocks disposes the reader and the command
                            ' before leaving; the connection stays open.
                            Return ' Empêcher l'ajout si le cours existe déjà
                        End If
                    End If
                End Using
            End Using

            ' Si le cours n'existe pas, procéder à l'ajout
            cmd.CommandText = "INSERT INTO Cours (Idcours, Cours, Categorie, Idpromotion, Ponderation, IdEcole, IdUtilisateur, updated_at, is_deleted) VALUES (@Idcours, @Cours, @Categorie, @Idpromotion, @Ponderation, @IdEcole, @IdUtilisateur, @updated_at, 0)"
            ' Reuses the instance field cmd and clears the parameters left from any earlier method
            ' that used it.
            cmd.Connection = con
            cmd.Parameters.Clear()
            With cmd.Parameters
                .AddWithValue("@Idcours", Guid.NewGuid.ToString)
                .AddWithValue("@Cours", Cours)
                .AddWithValue("@Categorie", Categorie)
                .AddWithValue("@Idpromotion", Idpromotion)
                .AddWithValue("@Ponderation", Ponderation)
                .AddWithValue("@IdEcole", idEcole)
                .AddWithValue("@IdUtilisateur", idutilisateur)
                ' DateTime.Now is local time, while CURRENT_TIMESTAMP gives UTC, so updated_at
                ' values in the same table can mix both.
                .AddWithValue("@updated_at", DateTime.Now)
            End With
            cmd.ExecuteNonQuery()

            ' Message de succès
            MsgBox("Cours ajouté ", MsgBoxStyle.Information, "Ajout")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a school, or updates the active school with the same id, and refuses a new school
    ''' whose name matches an active one. On success it clears Form1's inputs and check controls and
    ''' disables its validation button. The connection is closed in Finally.
    ''' </summary>
    Public Sub Save_Ecole(ByVal idEcole As String, ByVal Nom_Ecole As String, ByVal Gerant As String, ByVal Contact As String, ByVal Email As String, ByVal RCCM As String,
                     ByVal IDNAT As String, ByVal Ville As String, ByVal Province As String, ByVal Commune As String,
                     ByVal Code_Province As String, ByVal Num_perm As String, ByVal Agrement As String, ByVal Adresse As String,
                     ByVal Date_ As String, ByVal Logo As Byte(), ByVal IdUtilisateur As String, ByVal Etat As String)
        Try
            Connect()
            Dim resultat As Integer
            Dim query As String

            ' Vérifier si l'enregistrement existe déjà (actifs uniquement)
            Using checkCmd As New SQLiteCommand("SELECT COUNT(*) FROM Ecole 
                                             WHERE IdEcole=@IdEcole AND is_deleted=0", con)
                ' Counts only active schools with this id: 0 selects INSERT, anything else selects
                ' UPDATE.
                checkCmd.Parameters.AddWithValue("@IdEcole", idEcole)
                resultat = Convert.ToInt32(checkCmd.ExecuteScalar())
            End Using

            ' Vérifier si le nom de l'école existe déjà
            If resultat = 0 Then
                Using checkNomCmd As New SQLiteCommand("SELECT COUNT(*) FROM Ecole 
                                               WHERE Nom_Ecole=@Nom_Ecole 
                                               AND is_deleted=0", con)
                    checkNomCmd.Parameters.AddWithValue("@Nom_Ecole", Nom_Ecole)
                    ' As with promotions, the name check guards only new schools; the UPDATE path
                    ' can give a school the name of another one.
                    Dim doublon As Integer = Convert.ToInt32(checkNomCmd.ExecuteScalar())

                    If doublon > 0 Then
                        MsgBox("Une école portant ce nom existe déjà." & vbCrLf &
                           "Veuillez choisir un autre nom (par ex. : '" & Nom_Ecole & " 2').",
                           MsgBoxStyle.Critical, "Doublon détecté")
                        Return ' 👉 on arrête ici si doublon
                    End If
                End Using
            End If
            ' ✅ Insertion ou mise à jour
            If resultat = 0 Then
                ' The INSERT writes no Couverture. SaveInfo_Ecole is the method in this class that
                ' sets it.
                query = "INSERT INTO Ecole (IdEcole, Nom_Ecole, Gerant, Contact, Email, RCCM, IDNAT, Province, Ville, Commune, 
                                      Code, Num_perm, Agrement, Adresse, Date_, Logo, IdUtilisateur, Etat, updated_at, is_deleted)
                   VALUES (@IdEcole, @Nom_Ecole, @Gerant, @Contact, @Email, @RCCM, @IDNAT, @Province, @Ville, @Commune,
                           @Code, @Num_perm, @Agrement, @Adresse, @Date_, @Logo, @IdUtilisateur, @Etat, CURRENT_TIMESTAMP, 0)"
            Else
                query = "UPDATE Ecole 
                   SET Nom_Ecole=@Nom_Ecole, Gerant=@Gerant, Contact=@Contact, Email=@Email, RCCM=@RCCM, IDNAT=@IDNAT, 
                       Province=@Province, Ville=@Ville, Commune=@Commune, Code=@Code, Num_perm=@Num_perm, 
                       Agrement=@Agrement, Adresse=@Adresse, Date_=@Date_, Logo=@Logo, 
                       IdUtilisateur=@IdUtilisateur, Etat=@Etat, updated_at=CURRENT_TIMESTAMP, synced=0
                   WHERE IdEcole=@IdEcole AND is_deleted=0"
            End If

            Using cmdSave As New SQLiteCommand(query, con)
                With cmdSave.Parameters
                    .Clear()
                    .AddWithValue("@IdEcole", idEcole)
                    .AddWithValue("@Nom_Ecole", Nom_Ecole)
                    .AddWithValue("@Gerant", Gerant)
                    .AddWithValue("@Contact", Contact)
                    .AddWithValue("@Email", Email)
                    .AddWithValue("@RCCM", RCCM)
                    .AddWithValue("@IDNAT", IDNAT)
                    .AddWithValue("@Province", Province)
                    .AddWithValue("@Ville", Ville)
                    .AddWithValue("@Commune", Commune)
                    ' The Code column receives the caller's Code_Province value.
                    .AddWithValue("@Code", Code_Province)
                    .AddWithValue("@Num_perm", Num_perm)
                    .AddWithValue("@Agrement", Agrement)
                    .AddWithValue("@Adresse", Adresse)
                    .AddWithValue("@Date_", Date_)
                    ' Logo bytes are bound as given, and the UPDATE always rewrites this column.
                    .AddWithValue("@Logo", Logo)
                    .AddWithValue("@IdUtilisateur", IdUtilisateur)
                    .AddWithValue("@Etat", Etat)
                End With
                cmdSave.ExecuteNonQuery()
            End Using


            If resultat = 0 Then
                MsgBox("Nouvelle école enregistrée avec succès.", MsgBoxStyle.Information, "Insertion")
            Else
                MsgBox("Informations de l'école mises à jour avec succès.", MsgBoxStyle.Information, "Mise à jour")
            End If
            ' ✅ Réinitialisation des champs
            annuler(Form1)
            ' annuler(Form1) walks every nested control, but Annuler_checked visits only the
            ' form's direct children. Check boxes inside panels keep their state.
            Annuler_checked(Form1)
            Form1.btnValide_shop.Enabled = False
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Exception")
        Finally
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Updates the displayed fields of an existing active school, cover image included. Connect()
    ''' sits outside the Try, so a connection failure propagates to the caller. The success message
    ''' appears even when no row matched, because the affected-row count is not checked.
    ''' </summary>
    Public Sub SaveInfo_Ecole(ByVal idecole As String, ByVal Nom_ecole As String, ByVal contact As String, ByVal email As String, ByVal Adresse As String,
                              ByVal Logo As Byte(), couverture As Byte())
        Call Connect()

        Try
            ' 🛠️ Requête UPDATE, compatible SQLite, avec MAJ des colonnes concernées uniquement
            Dim query As String = "UPDATE Ecole 
                               SET Nom_Ecole=@Nom_Ecole,  Contact=@Contact, Email=@Email, Adresse=@Adresse,  
                                Logo=@Logo, Couverture=@Couverture, updated_at=CURRENT_TIMESTAMP, synced=0
                               WHERE IdEcole=@IdEcole AND is_deleted=0"

            Using cmdSave As New SQLiteCommand(query, con)
                With cmdSave.Parameters
                    .Clear()
                    .AddWithValue("@IdEcole", idecole)
                    .AddWithValue("@Nom_Ecole", Nom_ecole)
                    .AddWithValue("@Contact", contact)
                    .AddWithValue("@Email", email)
                    .AddWithValue("@Adresse", Adresse)
                    .AddWithValue("@Logo", Logo)
                    .AddWithValue("@Couverture", couverture)
                End With
                cmdSave.ExecuteNonQuery()

                ' 📝 Message de confirmation
                MsgBox("Informations de l'école mises à jour avec succès.", MsgBoxStyle.Information, "Mise à jour")
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the course by name, promotion and school: is_deleted becomes 1 and synced 0,
    ''' and the row stays in the table. Already-deleted rows also match, so calling twice only
    ''' restamps updated_at.
    ''' </summary>
    Public Sub Supprimer_cours(ByVal Cours As String, ByVal Idpromotion As String, ByVal idEcole As String)
        Try
            Call Connect()
            cmd.CommandText = "UPDATE  Cours SET updated_at=@updated_at, is_deleted=1, synced=0  WHERE Cours=@Cours AND idPromotion=@Idpromotion AND IdEcole=@IdEcole"
            cmd.Connection = con
            cmd.Parameters.Clear()
            With cmd.Parameters
                .AddWithValue("@Cours", Cours)
                .AddWithValue("@Idpromotion", Idpromotion)
                .AddWithValue("@IdEcole", idEcole)
                .AddWithValue("@updated_at", DateTime.Now)
            End With
            cmd.ExecuteNonQuery()
            MsgBox("Suppression effectuée ", MsgBoxStyle.Information, "Suppression")

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes every global course row with this name. No Try wraps it, so a connection or SQL
    ''' error reaches the caller.
    ''' </summary>
    Public Sub Supprimer_cours_global(ByVal Cours As String)
        Call Connect()
        cmd.CommandText = "UPDATE  Cours_Global SET updated_at=CURRENT_TIMESTAMP, is_deleted=1, synced=0  WHERE Cours=@Cours"
        cmd.Connection = con
        cmd.Parameters.Clear()
        With cmd.Parameters
            .Clear()
            .AddWithValue("@Cours", Cours)
        End With
        cmd.ExecuteNonQuery()
        MsgBox("Suppression effectuée ", MsgBoxStyle.Information, "Suppression")

    End Sub
    ' 🔹 Archive l'admission active éventuelle puis enregistre la nouvelle admission
    Public Sub Save_Admission_Eleve(ByVal idadmission As String, ByVal IdEleve As String, ByVal IdPromotion As String, ByVal IdEcole As String, ByVal Date_ As String, ByVal Annee_scolaire As String, ByVal IdUtilisateur As String, sexe As String)
        Try

            ' 🔍 Chercher une admission active avec ce couple Annee_scolaire / cycle
            Dim admActive As DataTable = ChercherAdmissionActive(IdEleve, Annee_scolaire, Form1.Lab_Cycle.Text)
            ' Only the first active admission found is archived and its promotion decremented. The
            ' decrement uses the sexe passed in for the new admission, since the admission row
            ' stores no sex.
            If admActive.Rows.Count > 0 Then
                Dim oldPromotion As String = admActive.Rows(0)("IdPromotion").ToString()
                Dim oldEcole As String = admActive.Rows(0)("IdEcole").ToString()
                Dim oldSexe As String = sexe

                ' 🔻 Diminuer l'effectif de l'ancienne promotion
                ReduireEffectif(oldPromotion, oldSexe, Annee_scolaire, oldEcole, Form1.Lab_Cycle.Text)

                ' Opens a fresh connection for the archive step, after ReduireEffectif has run its
                ' own Connect().
                Connect()
                ' 🗑 Archiver l'admission active
                Dim archiveQuery As String = "UPDATE admission SET is_deleted=1, updated_at=CURRENT_TIMESTAMP, Synced=0  
                                 WHERE IdAdmission=@id"
                Using archiveCmd As New SQLiteCommand(archiveQuery, con)
                    ' The archived row keeps all its values; only is_deleted, updated_at and the
                    ' sync flag change, so it remains as history.
                    archiveCmd.Parameters.AddWithValue("@id", admActive.Rows(0)("IdAdmission").ToString())
                    archiveCmd.ExecuteNonQuery()
                End Using
            End If
            ' The new admission is inserted whether or not one was archived. The steps share no
            ' transaction, so a failure here leaves the old admission archived and its head count
            ' already reduced.
            Connect()
            ' ✅ Ajouter la nouvelle admission
            cmd.CommandText = "INSERT INTO admission(IdAdmission,IdEleve, IdPromotion, IdEcole, Date_, Annee_scolaire, IdUtilisateur, Cycle, updated_at, is_deleted) 
                           VALUES (@Idadmission,@IdEleve, @IdPromotion, @IdEcole, @Date_, @Annee_scolaire, @IdUtilisateur, @Cycle, CURRENT_TIMESTAMP,0 )"
            cmd.Connection = con
            With cmd.Parameters
                .Clear()
                .AddWithValue("@Idadmission", idadmission)
                .AddWithValue("@IdEleve", IdEleve)
                .AddWithValue("@IdPromotion", IdPromotion)
                .AddWithValue("@IdEcole", IdEcole)
                .AddWithValue("@Date_", Date_)
                .AddWithValue("@Annee_scolaire", Annee_scolaire)
                .AddWithValue("@IdUtilisateur", IdUtilisateur)
                ' The cycle again comes from Form1's label, the same value used by the lookup
                ' above, so the archive and the insert agree on the cycle.
                .AddWithValue("@Cycle", Form1.Lab_Cycle.Text)
            End With

            cmd.ExecuteNonQuery()

            ' 🔺 Ajouter l'élève à la nouvelle promotion
            Collecter_Effectif(IdPromotion, sexe, Annee_scolaire, IdEcole, Form1.Lab_Cycle.Text)

            MsgBox("Admission enregistrée avec succès !", MsgBoxStyle.Information, "Saving")
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Saving")
        End Try
    End Sub

    ' Cherche une admission active pour un élève, une année et un cycle donné (IsDeleted=0)
    Public Function ChercherAdmissionActive(IdEleve As String, Annee As String, Cycle As String) As DataTable
        ' Returns every active admission of the pupil for that year and cycle, possibly none. On
        ' error the user is told and an empty table is returned, which callers treat as no
        ' admission.
        Dim dt As New DataTable
        Try
            Connect()
            Dim query As String = "SELECT * FROM admission 
                               WHERE IdEleve=@IdEleve 
                               AND Annee_scolaire=@Annee 
                               AND Cycle=@Cycle 
                               AND is_deleted=0"

            Using da As New SQLiteDataAdapter(query, con)
                da.SelectCommand.Parameters.AddWithValue("@IdEleve", IdEleve)
                da.SelectCommand.Parameters.AddWithValue("@Annee", Annee)
                da.SelectCommand.Parameters.AddWithValue("@Cycle", Cycle)
                da.Fill(dt)
            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message)
        End Try
        Return dt
    End Function


    ''' <summary>
    ''' Decrements the total and one sex count of a promotion's head count for one year, school and
    ''' cycle, without checking that the row exists; an unmatched WHERE changes nothing. Sexe must
    ''' be exactly 'M' or 'F', otherwise the query text stays empty. Nothing stops a count from
    ''' going below zero.
    ''' </summary>
    Public Sub ReduireEffectif(ByVal IdPromotion As String, ByVal Sexe As String, ByVal Annee As String, ByVal IdEcole As String, ByVal Cycle As String)
        Connect()

        ' Déterminer la colonne à décrémenter selon le sexe
        Dim query As String = ""
        If Sexe = "M" Then
            query = "UPDATE Effectif SET 
                    Frequence = Frequence - 1,
                    M = M - 1,
                    updated_at=CURRENT_TIMESTAMP, synced=0
                 WHERE IdPromotion=@p AND Annee_scolaire=@a AND IdEcole=@e AND Cycle=@c"
        ElseIf Sexe = "F" Then
            query = "UPDATE Effectif SET 
                    Frequence = Frequence - 1,
                    F = F - 1,
                    updated_at=CURRENT_TIMESTAMP, synced=0
                 WHERE IdPromotion=@p AND Annee_scolaire=@a AND IdEcole=@e AND Cycle=@c"
        End If

        Using cmdUpdate As New SQLiteCommand(query, con)
            cmdUpdate.Parameters.AddWithValue("@p", IdPromotion)
            cmdUpdate.Parameters.AddWithValue("@a", Annee)
            cmdUpdate.Parameters.AddWithValue("@e", IdEcole)
            cmdUpdate.Parameters.AddWithValue("@c", Cycle)
            cmdUpdate.ExecuteNonQuery()
        End Using
    End Sub


    ''' <summary>
    ''' Moves an existing active admission to IdPromotion1, then shifts one head from IdPromotion2
    ''' to IdPromotion1 in effectif. The admission must match id, pupil, school, year and the cycle
    ''' in Form1's label. The head counts move even if no admission row matched.
    ''' </summary>
    Public Sub forcer_Admission_Eleve(ByVal idadmission As String, ByVal IdEleve As String, ByVal IdPromotion1 As String, IdPromotion2 As String, ByVal IdEcole As String, ByVal Date_ As String, ByVal Annee_scolaire As String, ByVal IdUtilisateur As String, ByVal sexe As String)
        Try
            Connect()
            cmd.CommandText = "UPDATE  admission SET IdPromotion=@IdPromotion, updated_at=CURRENT_TIMESTAMP, IdUtilisateur=@IdUtilisateur, synced=0   " &
                 "WHERE Idadmission=@Idadmission AND IdEleve=@IdEleve AND IdEcole=@IdEcole AND Annee_scolaire=@Annee_scolaire AND Cycle=@Cycle AND is_deleted=0 "
            cmd.Connection = con
            With cmd.Parameters
                .Clear()
                .AddWithValue("@Idadmission", idadmission)
                .AddWithValue("@IdEleve", IdEleve)
                .AddWithValue("@IdPromotion", IdPromotion1)
                .AddWithValue("@IdEcole", IdEcole)
                .AddWithValue("@Date_", Date_)
                .AddWithValue("@Annee_scolaire", Annee_scolaire)
                .AddWithValue("@IdUtilisateur", IdUtilisateur)
                .AddWithValue("@Cycle", Form1.Lab_Cycle.Text)
            End With
            cmd.ExecuteNonQuery()

            ' The old promotion is decremented first, then the new one incremented. Each call runs
            ' Trouverclasse, so a promotion without an effectif row is skipped by Remove_Effectif
            ' but created with count 1 by Collecter_Effectif.
            Remove_Effectif(IdPromotion2, sexe, Annee_scolaire, IdEcole, Form1.Lab_Cycle.Text)
            Collecter_Effectif(IdPromotion1, sexe, Annee_scolaire, IdEcole, Form1.Lab_Cycle.Text)
            MsgBox("Enregistrement effectué ", MsgBoxStyle.Information, "Saving")
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Saving")
        End Try
    End Sub

    ''' <summary>
    ''' Stores one fingerprint template for a pupil under a new GUID key, so several templates per
    ''' pupil can coexist, each with its finger mask. The 1-second Sleep blocks the calling thread
    ''' before the confirmation appears.
    ''' </summary>
    Public Sub Enrollement_Eleve(ByVal idEleve As String, ByVal FPTemp As Byte(), ByVal Fingermask As Integer, ByVal IdEcole As String, ByVal IdUtilisateur As String)
        Try
            Call Connect()
            cmd.CommandText = "Insert into fp_eleve (IdFp,IdEleve,FTemp,Fingermask,IdEcole,IdUtilisateur,updated_at,is_deleted) Values (@IdFp,@IdEleve,@FP,@FM,@IdEcole,@IdUtilisateur,@updated_at,0)"
            cmd.Connection = con

            With cmd.Parameters
                .Clear()
                .AddWithValue("@IdFp", Guid.NewGuid.ToString)
                .AddWithValue("@IdEleve", idEleve)
                .AddWithValue("@FP", FPTemp)
                .AddWithValue("@FM", Fingermask)
                .AddWithValue("@IdEcole", IdEcole)
                .AddWithValue("@IdUtilisateur", IdUtilisateur)
                .AddWithValue("@updated_at", DateTime.Now)
            End With
            cmd.ExecuteNonQuery()
            System.Threading.Thread.Sleep(1000)
            MsgBox("Fingerprint Templates Save Successfully ", MsgBoxStyle.Information, "Saving")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Creates or updates a school user in utilisateur, matched by id and school among active rows.
    ''' For a new user it first inserts a previlege row with its flags False, before the user row
    ''' itself. An update leaves the privileges alone.
    ''' </summary>
    Public Sub Save_User(ByVal iduser As String, ByVal prenom As String, ByVal nom As String, ByVal sexe As String, ByVal contact As String, ByVal login_ As String, ByVal PW As String, ByVal Profil As String,
                         ByVal photo() As Byte, ByVal IdEcole As String, ByVal Date_ As String, ByVal etat As String, cycle As String)
        Dim resultat As Integer
        Dim query As String
        Try
            Connect()
            ' 🔹 Vérifier si l'utilisateur existe déjà (actifs uniquement)
            Using checkCycleCmd As New SQLiteCommand("SELECT COUNT(*) FROM Utilisateur WHERE IdUtilisateur=@Utilisateur AND IdEcole=@IdEcole  AND is_deleted=0", con)
                With checkCycleCmd.Parameters
                    .Clear()
                    .AddWithValue("@Utilisateur", iduser)
                    .AddWithValue("@IdEcole", IdEcole)
                End With

                ' A count of 0 selects the INSERT branch with its privilege row; any other count
                ' selects UPDATE.
                resultat = Convert.ToInt32(checkCycleCmd.ExecuteScalar())

                If resultat = 0 Then
                    ' 🔹 Nouvel enregistrement
                    query = "INSERT INTO Utilisateur(idUtilisateur, Prenom, Nom, Sexe, contact, Login_, Password_, Profil, Photo, IdEcole, Date_, Etat, Cycle, updated_at, is_deleted) VALUES (@iduser, @prenom, @nom, @sexe, @contact, @login_, @PW, @Profil, @photo, @IdEcole, @Date_, @etat, @Cycle, CURRENT_TIMESTAMP, 0)"

                    ' enregistrement previlege
                    Dim queryInsertPrivilege As String = "INSERT INTO previlege(idUser, Administration, Finance, Communication, Cotation, Deliberation,
                                 parametres, Rapport, inscription, Admission, Stat, Palmares,
                                 Discipline, IdEcole,updated_at,is_deleted) 

                                 VALUES (@IdUser, @Administration, @Finance, @Communication, @Cotation, @Deliberation,
                                 @parametres, @Rapport, @inscription, @Admission, @Stat, @Palmares, @Discipline, @IdEcole, @updated_at, @is_deleted)"

                    Connect()
                    ' Carte_E and Liste_P are not in the column list, so they start as NULL rather
                    ' than False.
                    Using cmdInsertPrivilege As New SQLiteCommand(queryInsertPrivilege, con)
                        With cmdInsertPrivilege.Parameters
                            .Clear()
                            .AddWithValue("@IdUser", iduser)
                            .AddWithValue("@Administration", False)
                            .AddWithValue("@Finance", False)
                            .AddWithValue("@Administration", False)
                            .AddWithValue("@Communication", False)
                            .AddWithValue("@Cotation", False)
                            .AddWithValue("@Deliberation", False)
                            .AddWithValue("@parametres", False)
                            .AddWithValue("@Rapport", False)
                            .AddWithValue("@inscription", False)
                            .AddWithValue("@Admission", False)
                            .AddWithValue("@Stat", False)
                            .AddWithValue("@Palmares", False)
                            .AddWithValue("@Discipline", False)
                            .AddWithValue("@IdEcole", IdEcole)
                            .AddWithValue("@updated_at", DateTime.Now)
                            .AddWithValue("@is_deleted", 0)
                        End With
                        cmdInsertPrivilege.ExecuteNonQuery()
                    End Using
                Else
                    ' 🔹 Mise à jour de l'utilisateur
                    query = "UPDATE Utilisateur SET prenom=@prenom, nom=@nom, sexe=@sexe, contact=@contact, login_=@login_, Password_=@PW, Profil=@Profil, photo=@photo, Date_=@Date_, Cycle=@Cycle, updated_at=CURRENT_TIMESTAMP, synced=0 WHERE IdEcole=@IdEcole AND IdUtilisateur=@iduser AND is_deleted=0"
                End If

                ' One parameter set serves both statements. The UPDATE leaves Etat and IdEcole
                ' unchanged, since @etat appears only in the INSERT and IdEcole only in its WHERE
                ' clause.
                Using cmdSave As New SQLiteCommand(query, con)
                    With cmdSave.Parameters
                        .Clear()
                        .AddWithValue("@iduser", iduser)
                        .AddWithValue("@prenom", prenom)
                        .AddWithValue("@nom", nom)
                        .AddWithValue("@sexe", sexe)
                        .AddWithValue("@contact", contact)
                        .AddWithValue("@login_", login_)
                        .AddWithValue("@PW", PW)
                        .AddWithValue("@Profil", Profil)
                        .AddWithValue("@photo", photo)
                        .AddWithValue("@IdEcole", IdEcole)
                        .AddWithValue("@Date_", Date_)
                        .AddWithValue("@etat", etat)
                        .AddWithValue("@Cycle", cycle)
                    End With

                    cmdSave.ExecuteNonQuery()
                    MsgBox("Enregistrement effectué avec succès", MsgBoxStyle.Information, "Saving")

                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Saving")
        End Try
    End Sub
    ''' <summary>
    ''' Same create-or-update pattern for users, stored in users with privileges in previlege_user
    ''' and matched by id only. The privilege statement runs on every call and always binds False,
    ''' so updating an existing user resets all eight of these privileges to False.
    ''' </summary>
    Public Sub Save_User_galrotia(ByVal iduser As String, ByVal prenom As String, ByVal nom As String, ByVal sexe As String, ByVal contact As String, ByVal login_ As String,
                                   ByVal PW As String, ByVal Profil As String, ByVal photo() As Byte, ByVal Date_ As String,
                                   ByVal etat As String)
        Dim resultat As Integer
        Dim query As String
        Dim queryPrivilege As String
        Try
            Connect()
            ' 🔹 Vérifier si l'utilisateur existe déjà (actifs uniquement)
            Using checkCmd As New SQLiteCommand("SELECT COUNT(*) FROM Users WHERE idUser=@IdUser  AND is_deleted=0", con)
                With checkCmd.Parameters
                    .Clear()
                    .AddWithValue("@IdUser", iduser)
                End With

                ' A count of 0 makes both the user and the privilege statements INSERTs; otherwise
                ' both are UPDATEs.
                resultat = Convert.ToInt32(checkCmd.ExecuteScalar())

                If resultat = 0 Then
                    ' 🔹 Nouvel enregistrement
                    query = "INSERT INTO Users(IdUser, Prenom, Nom, Sexe, contact, Login_, Password_, Profil, Photo, Date_, Etat, updated_at, is_deleted) VALUES (@IdUser, @prenom, @nom, @sexe, @contact, @login_, @PW, @Profil, @photo, @Date_, @etat, CURRENT_TIMESTAMP, 0)"

                    ' enregistrement previlege
                    queryPrivilege = "INSERT INTO previlege_user(IdUser, Recensement, F_User, Reabonnement, Reglage, Utilisateur,
                                 Acces, Historique, Programme,updated_at,is_deleted) 

                                 VALUES (@IdUser, @Recensement, @F_User, @Reabonnement, @Reglage, @Utilisateur,
                                 @Acces, @Historique, @Programme, CURRENT_TIMESTAMP, 0)"

                Else
                    ' 🔹 Mise à jour de l'utilisateur
                    query = "UPDATE Users SET prenom=@prenom, nom=@nom, sexe=@sexe, contact=@contact, login_=@login_, Password_=@PW, Profil=@Profil, photo=@photo, Date_=@Date_, etat=@etat, updated_at=CURRENT_TIMESTAMP, synced=0 WHERE  iduser=@IdUser AND is_deleted=0"
                    queryPrivilege = "UPDATE previlege_user SET Recensement=@Recensement, F_User=@F_User, Reabonnement=@Reabonnement, Reglage=@Reglage, Utilisateur=@Utilisateur,
                                Acces=@Acces, Historique=@Historique, Programme=@Programme,  updated_at=CURRENT_TIMESTAMP, synced=0   WHERE IdUser=@IdUser AND is_deleted=0"
                End If

                ' Déclaration de la commande pour insérer ou mettre à jour les privilèges
                Using cmdPrivilege As New SQLiteCommand(queryPrivilege, con)
                    With cmdPrivilege.Parameters
                        .Clear()
                        .AddWithValue("@IdUser", iduser)
                        .AddWithValue("@Recensement", False)
                        .AddWithValue("@F_User", False)
                        .AddWithValue("@Reabonnement", False)
                        .AddWithValue("@Reglage", False)
                        .AddWithValue("@Utilisateur", False)
                        .AddWithValue("@Acces", False)
                        .AddWithValue("@Historique", False)
                        .AddWithValue("@Programme", False)
                        .AddWithValue("@inscription", False)
                    End With
                    ' Privileges are written before the user row. If the user statement then
                    ' fails, the privilege row stays written.
                    cmdPrivilege.ExecuteNonQuery()
                End Using

                Using cmdSave As New SQLiteCommand(query, con)
                    With cmdSave.Parameters
                        .Clear()
                        .AddWithValue("@IdUser", iduser)
                        .AddWithValue("@prenom", prenom)
                        .AddWithValue("@nom", nom)
                        .AddWithValue("@sexe", sexe)
                        .AddWithValue("@contact", contact)
                        .AddWithValue("@login_", login_)
                        .AddWithValue("@PW", PW)
                        .AddWithValue("@Profil", Profil)
                        .AddWithValue("@photo", photo)
                        .AddWithValue("@Date_", Date_)
                        .AddWithValue("@etat", etat)
                    End With

                    cmdSave.ExecuteNonQuery()
                    MsgBox("Enregistrement effectué avec succès", MsgBoxStyle.Information, "Saving")

                End Using
            End Using

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Saving")
        End Try
    End Sub
    ''' <summary>
    ''' Grants the parametres privilege to one user in one school and resets synced. A user without
    ''' a previlege row is unaffected. No Try wraps it, so errors reach the caller.
    ''' </summary>
    Public Sub Definir_parametre(idutilisateur As String, IdEcole As String)
        Call Connect()
        Using cmdUpdate As New SQLiteCommand("UPDATE previlege SET parametres=@parametres, synced=0 WHERE IdUser=@IdUser AND IdEcole=@IdEcole", con)
            With cmdUpdate.Parameters
                .AddWithValue("@IdUser", idutilisateur)
                .AddWithValue("@IdEcole", IdEcole)
                .AddWithValue("@parametres", True)
            End With
            cmdUpdate.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Updates a pupil and the parent in one transaction. The parent id comes from the argument,
    ''' else from the pupil's stored idparent, else from a new PR key; an existing parent is updated
    ''' and a new one inserted. Dossier bytes come from the file path, else from Form1's temporary
    ''' PDF stream, else NULL, which then clears the stored dossier.
    ''' </summary>
    Public Sub Update_Inscription_Eleve(ByVal IdEleve As String, ByVal Nom As String, ByVal Postnom As String, ByVal Prenom As String, ByVal Sexe As String,
                                        ByVal Lieu_nais As String, ByVal Date_nais As String, ByVal Nationalite As String, ByVal Pere As String,
                                        ByVal Mere As String, ByVal id_parent_existant As String, ByVal Adresse As String, ByVal Email As String,
                                        ByVal Contact1 As String, ByVal Contact2 As String, ByVal IdPromotion As String, ByVal Dossier As String,
                                        ByVal Photo() As Byte, ByVal IdEcole As String, ByVal Date_ As String, ByVal Annee_scolaire As String,
                                        ByVal IdUtilisateur As String, ByVal Qrcode() As Byte)

        Try
            ' --- 1. Gestion du Dossier (PDF) ---
            Dim docPDF() As Byte = Nothing
            ' The file path takes priority. The in-memory PDF is used only when the path is empty
            ' or names no existing file; a read failure on an existing file leaves docPDF as
            ' Nothing.
            If Not String.IsNullOrEmpty(Dossier) AndAlso IO.File.Exists(Dossier) Then
                Try
                    docPDF = IO.File.ReadAllBytes(Dossier)
                Catch
                    ' Ignorer l'erreur de lecture et continuer
                End Try
            ElseIf Form1.pdfTempStream IsNot Nothing AndAlso Form1.pdfTempStream.Length > 0 Then
                docPDF = Form1.pdfTempStream.ToArray()
            End If

            ' --- 2. Récupération ou Création de l'ID Parent ---
            Dim finalParentId As String = id_parent_existant

            ' Si l'ID est vide, on tente d'abord de le récupérer de la DB pour l'élève actuel
            If String.IsNullOrEmpty(finalParentId) Then
                ' Looks up the current parent link by pupil id alone, with no school or is_deleted
                ' filter. DBNull or no row leaves the id empty.
                Connect()
                Using cmdGet As New SQLiteCommand("SELECT idparent FROM Eleve WHERE IdEleve = @idE", con)
                    cmdGet.Parameters.AddWithValue("@idE", IdEleve)
                    Dim res = cmdGet.ExecuteScalar()
                    If res IsNot Nothing AndAlso Not IsDBNull(res) Then
                        finalParentId = res.ToString()
                    End If
                End Using
            End If

            ' En dernier recours, on en crée un nouveau
            Dim nouveauParent As Boolean = False
            ' Reached only when no parent id exists anywhere. create_ID_parent closes the Shared
            ' connection, so the Connect() below must follow it.
            If String.IsNullOrEmpty(finalParentId) Then
                finalParentId = create_ID_parent("PR", "parent", 8)
                nouveauParent = True
            End If

            ' --- 3. LOGIQUE DE MISE A JOUR (Transaction) ---
            Connect()
            ' An exception before Commit disposes the transaction uncommitted, which rolls back
            ' both the parent change and the pupil change.
            Using transaction = con.BeginTransaction()
                Using cmd As New SQLiteCommand(con)
                    cmd.Transaction = transaction

                    ' 1. Mise à jour de la table 'parent'
                    If Not nouveauParent Then
                        cmd.CommandText = "UPDATE parent SET pere=@p, mere=@m, contact=@c, adresse=@adr, updated_at=CURRENT_TIMESTAMP, synced=0 WHERE idparent=@idp"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@idp", finalParentId)
                        cmd.Parameters.AddWithValue("@p", Pere)
                        cmd.Parameters.AddWithValue("@m", Mere)
                        cmd.Parameters.AddWithValue("@c", Contact1)
                        cmd.Parameters.AddWithValue("@adr", Adresse)
                        cmd.ExecuteNonQuery()
                    Else
                        cmd.CommandText = "INSERT INTO parent (idparent, pere, mere, contact, adresse, updated_at, is_deleted, synced) VALUES (@idp, @p, @m, @c, @adr, CURRENT_TIMESTAMP, 0, 0)"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@idp", finalParentId)
                        cmd.Parameters.AddWithValue("@p", Pere)
                        cmd.Parameters.AddWithValue("@m", Mere)
                        cmd.Parameters.AddWithValue("@c", Contact1)
                        cmd.Parameters.AddWithValue("@adr", Adresse)
                        cmd.ExecuteNonQuery()
                    End If

                    ' 2. Mise à jour de la table 'Eleve'
                    cmd.CommandText = "UPDATE Eleve SET Nom=@Nom, Postnom=@Postnom, Prenom=@Prenom, Sexe=@Sexe, Lieu_nais=@Lieu_nais, Date_nais=@Date_nais, " &
                                  "Nationalite=@Nationalite, Pere=@Pere, Mere=@Mere, idparent=@idp_eleve, Adresse=@Adresse, Email=@Email, Contact1=@Contact1, " &
                                  "Contact2=@Contact2, Idpromotion=@IdPromotion, Dossier=@Dossier, Photo=@Photo, IdEcole=@IdEcole, Date_=@Date_, " &
                                  "Annee_scolaire=@Annee_scolaire, IdUtilisateur=@IdUtilisateur, Qrcode=@Qrcode, updated_at=CURRENT_TIMESTAMP, synced=0 " &
                                  "WHERE IdEleve=@IdEleve AND is_deleted=0 AND IdEcole=@IdEcole"

                    ' The pupil row is matched by id, school and is_deleted = 0, with IdEcole
                    ' bound to the same value in SET and WHERE, so the school cannot change here.
                    ' Every other column is overwritten, Photo and Qrcode included.
                    cmd.Parameters.Clear()
                    With cmd.Parameters
                        .AddWithValue("@IdEleve", IdEleve)
                        .AddWithValue("@Nom", Nom)
                        .AddWithValue("@Postnom", Postnom)
                        .AddWithValue("@Prenom", Prenom)
                        .AddWithValue("@Sexe", Sexe)
                        .AddWithValue("@Lieu_nais", Lieu_nais)
                        .AddWithValue("@Date_nais", Date_nais)
                        .AddWithValue("@Nationalite", Nationalite)
                        .AddWithValue("@Pere", Pere)
                        .AddWithValue("@Mere", Mere)

                        ' ID parent
                        If String.IsNullOrEmpty(finalParentId) Then
                            .AddWithValue("@idp_eleve", DBNull.Value)
                        Else
                            .AddWithValue("@idp_eleve", finalParentId)
                        End If

                        .AddWithValue("@Adresse", Adresse)
                        .AddWithValue("@Email", Email)
                        .AddWithValue("@Contact1", Contact1)
                        .AddWithValue("@Contact2", Contact2)
                        .AddWithValue("@IdPromotion", IdPromotion)

                        ' Gestion du BLOB PDF
                        If docPDF IsNot Nothing Then
                            .Add("@Dossier", DbType.Binary).Value = docPDF
                        Else
                            .Add("@Dossier", DbType.Binary).Value = DBNull.Value
                        End If

                        .AddWithValue("@Photo", If(Photo Is Nothing, DBNull.Value, Photo))
                        .AddWithValue("@IdEcole", IdEcole)
                        .AddWithValue("@Date_", Date_)
                        .AddWithValue("@Annee_scolaire", Annee_scolaire)
                        .AddWithValue("@IdUtilisateur", IdUtilisateur)
                        .AddWithValue("@Qrcode", If(Qrcode Is Nothing, DBNull.Value, Qrcode))
                    End With

                    cmd.ExecuteNonQuery()
                    transaction.Commit()
                End Using
            End Using

            ' The voice message and the dialog run only after Commit.
            Form1.VoiceSpeak("Mise à jour effectué avec succès")
            MsgBox("Mise à jour effectuée avec succès ✅", MsgBoxStyle.Information, "Succès")

        Catch ex As Exception
            MsgBox("Erreur lors de la mise à jour : " & ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Records one mark and one conduct mark for a pupil in a course, for the period named by
    ''' periode. The first write for a pupil, course, promotion and year must be 'Période 1'; it
    ''' inserts a cotation row and a conduite row, with conduct weighted 10. Later calls update the
    ''' chosen column in both tables. No Try wraps it, so SQL errors reach the caller.
    ''' </summary>
    Public Sub Cotation(ByVal IdEleve As String, ByVal Cours As String, ByVal Idpromotion As String, ByVal IdEcole As String, ByVal Annee_scolaire As String,
                        ByVal IdUtilisateur As String, cote As Double, conduite As Double, ponderation As Double, periode As String)
        Call Connect()

        ' interprétation de la période
        Dim semestreperiode As String = ""

        ' Label parsing: 'Période 3' becomes P3, 'Examen 2' becomes Examen2, and 'Repêchage' alone
        ' or followed by 1 to 3 becomes Repechage. Out-of-range numbers, other text or other
        ' spellings leave the column empty and stop below. The column name interpolated into the
        ' SQL can only be one of these fixed values.
        If periode.StartsWith("Période") Then
            Dim numPeriode As Integer
            If Integer.TryParse(periode.Replace("Période", "").Trim(), numPeriode) AndAlso numPeriode >= 1 AndAlso numPeriode <= 9 Then
                semestreperiode = "P" & numPeriode
            End If
        ElseIf periode.StartsWith("Examen") Then
            Dim numExamen As Integer
            If Integer.TryParse(periode.Replace("Examen", "").Trim(), numExamen) AndAlso numExamen >= 1 AndAlso numExamen <= 3 Then
                semestreperiode = "Examen" & numExamen
            End If
        ElseIf periode.StartsWith("Repêchage") Then
            Dim numRepechage As Integer
            If periode.Trim() = "Repêchage" OrElse (Integer.TryParse(periode.Replace("Repêchage", "").Trim(), numRepechage) AndAlso numRepechage >= 1 AndAlso numRepechage <= 3) Then
                semestreperiode = "Repechage"
            End If
        End If
        If String.IsNullOrEmpty(semestreperiode) Then
            MsgBox("La période/examen '" & periode & "' n'est pas valide.", MsgBoxStyle.Critical, "Erreur")
            Return
        End If

        Dim countCotation As Integer
        ' The existence check ignores is_deleted, so a soft-deleted row counts as existing and is
        ' updated rather than recreated.
        Using checkCommand As New SQLiteCommand("SELECT COUNT(*) FROM Cotation WHERE IdEcole=@IdEcole AND Annee_scolaire=@An_sc AND Idpromotion=@Idpromotion AND IdEleve=@IdEleve AND cours=@cours", con)
            checkCommand.Parameters.AddWithValue("@IdEcole", IdEcole)
            checkCommand.Parameters.AddWithValue("@Idpromotion", Idpromotion)
            checkCommand.Parameters.AddWithValue("@An_sc", Annee_scolaire)
            checkCommand.Parameters.AddWithValue("@IdEleve", IdEleve)
            checkCommand.Parameters.AddWithValue("@cours", Cours)

            countCotation = Convert.ToInt32(checkCommand.ExecuteScalar())

            ' Example: a first call with 'Examen 1' finds no row and is refused with the warning.
            ' The same call after 'Période 1' has been saved updates Examen1.
            If countCotation = 0 Then
                'Verification de la periode
                If semestreperiode = "P1" Then
                    ' The INSERT writes the mark into P1 only; every other period column stays
                    ' NULL until a later update fills it.
                    Dim InsertQuery As String = "INSERT INTO Cotation (Idcotation, IdEleve, Cours, IdPromotion, Ponderation, IdEcole, IdUtilisateur, Annee_scolaire, " & semestreperiode & ", updated_at, is_deleted) VALUES (@Idcotation, @IdEleve, @Cours, @IdPromotion, @Ponderation, @IdEcole, @IdUtilisateur, @An_sc, @cote, @updated_at, 0)"
                    Using cmdInsertCotation As New SQLiteCommand(InsertQuery, con)
                        cmdInsertCotation.Parameters.AddWithValue("@Idcotation", Guid.NewGuid.ToString)
                        cmdInsertCotation.Parameters.AddWithValue("@IdEcole", IdEcole)
                        cmdInsertCotation.Parameters.AddWithValue("@IdPromotion", Idpromotion)
                        cmdInsertCotation.Parameters.AddWithValue("@An_sc", Annee_scolaire)
                        cmdInsertCotation.Parameters.AddWithValue("@IdEleve", IdEleve)
                        cmdInsertCotation.Parameters.AddWithValue("@Cours", Cours)
                        cmdInsertCotation.Parameters.AddWithValue("@IdUtilisateur", IdUtilisateur)
                        cmdInsertCotation.Parameters.AddWithValue("@Ponderation", ponderation)
                        cmdInsertCotation.Parameters.AddWithValue("@cote", cote)
                        cmdInsertCotation.Parameters.AddWithValue("@updated_at", DateTime.Now)

                        cmdInsertCotation.ExecuteNonQuery()
                    End Using
                    ' The conduct row copies the course and promotion but uses a fixed weight of
                    ' 10 rather than the course weighting.
                    Dim InsertconduiteQuery As String = "INSERT INTO Conduite (IdConduite, IdEleve, Cours, IdPromotion, Ponderation, IdEcole, IdUtilisateur, Annee_scolaire, " & semestreperiode & ", updated_at, is_deleted) VALUES (@Idconduite, @IdEleve, @Cours, @IdPromotion, @Ponderation, @IdEcole, @IdUtilisateur, @An_sc, @cote, @updated_at, 0)"
                    Using cmdInsertconduite As New SQLiteCommand(InsertconduiteQuery, con)
                        cmdInsertconduite.Parameters.AddWithValue("@Idconduite", Guid.NewGuid.ToString)
                        cmdInsertconduite.Parameters.AddWithValue("@IdEcole", IdEcole)
                        cmdInsertconduite.Parameters.AddWithValue("@IdPromotion", Idpromotion)
                        cmdInsertconduite.Parameters.AddWithValue("@An_sc", Annee_scolaire)
                        cmdInsertconduite.Parameters.AddWithValue("@IdEleve", IdEleve)
                        cmdInsertconduite.Parameters.AddWithValue("@Cours", Cours)
                        cmdInsertconduite.Parameters.AddWithValue("@IdUtilisateur", IdUtilisateur)
                        cmdInsertconduite.Parameters.AddWithValue("@Ponderation", 10)
                        cmdInsertconduite.Parameters.AddWithValue("@cote", conduite)
                        cmdInsertconduite.Parameters.AddWithValue("@updated_at", DateTime.Now)

                        cmdInsertconduite.ExecuteNonQuery()
                    End Using
                Else
                    MsgBox("Vous devez d'abord enregistrer la 'Période 1' avant de coter d'autres périodes.", MsgBoxStyle.Critical, "Avertissement")
                End If
            Else

                ' A repêchage mark is bound as a number, but the Repechage column has TEXT
                ' affinity, so SQLite stores it as text.
                Dim Updcota As String = $"UPDATE Cotation SET {semestreperiode}=@cote, updated_at=@updated_at, IdUtilisateur=@IdUtilisateur, synced=0 
                      WHERE IdEcole=@IdEcole AND Annee_scolaire=@An_sc AND Idpromotion=@Idpromotion AND IdEleve=@IdEleve AND cours=@cours"

                Using cmdInsertCotation As New SQLiteCommand(Updcota, con)
                    cmdInsertCotation.Parameters.AddWithValue("@IdEcole", IdEcole)
                    cmdInsertCotation.Parameters.AddWithValue("@Idpromotion", Idpromotion)
                    cmdInsertCotation.Parameters.AddWithValue("@An_sc", Annee_scolaire)
                    cmdInsertCotation.Parameters.AddWithValue("@IdEleve", IdEleve)
                    cmdInsertCotation.Parameters.AddWithValue("@cours", Cours)
                    cmdInsertCotation.Parameters.AddWithValue("@IdUtilisateur", IdUtilisateur)
                    cmdInsertCotation.Parameters.AddWithValue("@updated_at", DateTime.Now)
                    cmdInsertCotation.Parameters.AddWithValue("@cote", cote)

                    cmdInsertCotation.ExecuteNonQuery()
                End Using
                Dim Updcon As String = $"UPDATE Conduite SET {semestreperiode}=@cote, updated_at=@updated_at, IdUtilisateur=@IdUtilisateur, synced=0 
                      WHERE IdEcole=@IdEcole AND Annee_scolaire=@An_sc AND Idpromotion=@Idpromotion AND IdEleve=@IdEleve AND cours=@cours"

                Using cmdInsertconduite As New SQLiteCommand(Updcon, con)
                    cmdInsertconduite.Parameters.AddWithValue("@IdEcole", IdEcole)
                    cmdInsertconduite.Parameters.AddWithValue("@Idpromotion", Idpromotion)
                    cmdInsertconduite.Parameters.AddWithValue("@An_sc", Annee_scolaire)
                    cmdInsertconduite.Parameters.AddWithValue("@IdEleve", IdEleve)
                    cmdInsertconduite.Parameters.AddWithValue("@cours", Cours)
                    cmdInsertconduite.Parameters.AddWithValue("@IdUtilisateur", IdUtilisateur)
                    cmdInsertconduite.Parameters.AddWithValue("@updated_at", DateTime.Now)
                    cmdInsertconduite.Parameters.AddWithValue("@cote", conduite)

                    ' Conduite has no Repechage column: a repêchage mark leaves the conduct as it is.
                    If semestreperiode <> "Repechage" Then cmdInsertconduite.ExecuteNonQuery()
                End Using
            End If

        End Using
    End Sub

    ''' <summary>
    ''' Records a pupil's rank for a period in proclamation, with the same first-'Période 1' rule as
    ''' Cotation. Unlike Cotation, a bare 'Repêchage' without a number is rejected, and errors are
    ''' caught and shown.
    ''' </summary>
    Public Sub Proclamation_(ByVal IdEleve As String, ByVal Idpromotion As String, ByVal IdEcole As String, ByVal Annee_scolaire As String, ByVal IdUtilisateur As String, ByVal Place As String, ByVal periode As String)
        Try
            Connect()
            ' conversion de la periode

            Dim semestreperiode As String = ""

            If periode.StartsWith("Période") Then
                Dim numPeriode As Integer
                If Integer.TryParse(periode.Replace("Période", "").Trim(), numPeriode) AndAlso numPeriode >= 1 AndAlso numPeriode <= 9 Then
                    semestreperiode = "P" & numPeriode
                End If
            ElseIf periode.StartsWith("Examen") Then
                Dim numExamen As Integer
                If Integer.TryParse(periode.Replace("Examen", "").Trim(), numExamen) AndAlso numExamen >= 1 AndAlso numExamen <= 3 Then
                    semestreperiode = "Examen" & numExamen
                End If
            ElseIf periode.StartsWith("Repêchage") Then
                Dim numRepechage As Integer
                If Integer.TryParse(periode.Replace("Repêchage", "").Trim(), numRepechage) AndAlso numRepechage >= 1 AndAlso numRepechage <= 3 Then
                    semestreperiode = "Repechage"
                End If
            End If

            If String.IsNullOrEmpty(semestreperiode) Then
                MsgBox("La période/examen '" & periode & "' n'est pas valide.", MsgBoxStyle.Critical, "Erreur")
                Return
            End If

            Dim countdelib As Integer
            ' Existence is checked per pupil, promotion, year and school, with no course: one
            ' proclamation row holds the rank for every period.
            Using check As New SQLiteCommand("SELECT COUNT(*) FROM Proclamation WHERE IdEcole=@IdEcole AND Annee_scolaire=@An_sc AND Idpromotion=@Idpromotion AND IdEleve=@IdEleve ", con)
                check.Parameters.AddWithValue("@IdEcole", IdEcole)
                check.Parameters.AddWithValue("@Idpromotion", Idpromotion)
                check.Parameters.AddWithValue("@An_sc", Annee_scolaire)
                check.Parameters.AddWithValue("@IdEleve", IdEleve)
                countdelib = Convert.ToInt32(check.ExecuteScalar())
                If countdelib = 0 Then
                    If semestreperiode = "P1" Then
                        Dim InsertQuery As String = "INSERT INTO Proclamation (IdProclamation, IdEleve,  IdPromotion,  IdEcole, IdUtilisateur, Annee_scolaire, " & semestreperiode & ", updated_at, is_deleted) VALUES (@IdProclamation, @IdEleve,  @IdPromotion, @IdEcole, @IdUtilisateur, @An_sc, @Place, @updated_at, 0)"

                        Using InsertCmd As New SQLiteCommand(InsertQuery, con)
                            InsertCmd.Parameters.AddWithValue("@IdProclamation", Guid.NewGuid.ToString)
                            InsertCmd.Parameters.AddWithValue("@IdEcole", IdEcole)
                            InsertCmd.Parameters.AddWithValue("@IdPromotion", Idpromotion)
                            InsertCmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)
                            InsertCmd.Parameters.AddWithValue("@IdEleve", IdEleve)
                            InsertCmd.Parameters.AddWithValue("@IdUtilisateur", IdUtilisateur)
                            InsertCmd.Parameters.AddWithValue("@Place", Place)
                            InsertCmd.Parameters.AddWithValue("@updated_at", DateTime.Now)

                            InsertCmd.ExecuteNonQuery()
                        End Using
                    Else
                        MsgBox("Vous devez d'abord enregistrer la 'Période 1' avant de déliberer d'autres périodes.", MsgBoxStyle.Critical, "Avertissement")
                    End If
                Else
                    ' Place is written into the chosen period column as text.
                    Dim UpDateQuery As String = $"UPDATE Proclamation SET {semestreperiode}=@Place, updated_at=@updated_at, IdUtilisateur=@IdUtilisateur , synced=0
                      WHERE IdEcole=@IdEcole AND Annee_scolaire=@An_sc AND Idpromotion=@Idpromotion AND IdEleve=@IdEleve"
                    Using updateCmd As New SQLiteCommand(UpDateQuery, con)
                        updateCmd.Parameters.AddWithValue("@IdEcole", IdEcole)
                        updateCmd.Parameters.AddWithValue("@Idpromotion", Idpromotion)
                        updateCmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)
                        updateCmd.Parameters.AddWithValue("@IdEleve", IdEleve)
                        updateCmd.Parameters.AddWithValue("@IdUtilisateur", IdUtilisateur)
                        updateCmd.Parameters.AddWithValue("@updated_at", DateTime.Now)
                        updateCmd.Parameters.AddWithValue("@Place", Place)

                        updateCmd.ExecuteNonQuery()
                    End Using
                End If


            End Using
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Erreur")

        End Try
    End Sub

    ''' <summary>
    ''' Writes a conduct mark that is not tied to a course. The existence check and the UPDATE
    ''' ignore Cours, so an update writes the period column of every conduite row for the pupil,
    ''' promotion and year, including the per-course rows created by Cotation. A first write must
    ''' again be 'Période 1'.
    ''' </summary>
    Public Sub Cotation_conduite(ByVal IdEleve As String, ByVal Idpromotion As String, ByVal IdEcole As String, ByVal Annee_scolaire As String, ByVal IdUtilisateur As String, conduite As Double, periode As String)
        Call Connect()
        Dim semestreperiode As String = ""

        If periode.StartsWith("Période") Then
            Dim numPeriode As Integer
            If Integer.TryParse(periode.Replace("Période", "").Trim(), numPeriode) AndAlso numPeriode >= 1 AndAlso numPeriode <= 9 Then
                semestreperiode = "P" & numPeriode
            End If
        ElseIf periode.StartsWith("Examen") Then
            Dim numExamen As Integer
            If Integer.TryParse(periode.Replace("Examen", "").Trim(), numExamen) AndAlso numExamen >= 1 AndAlso numExamen <= 3 Then
                semestreperiode = "Examen" & numExamen
            End If
        ElseIf periode.StartsWith("Repêchage") Then
            Dim numRepechage As Integer
            ' Here 'Repêchage' needs a number from 1 to 3. conduite has no Repechage column, so
            ' even a valid repêchage label makes the UPDATE fail and the exception reaches the
            ' caller.
            If Integer.TryParse(periode.Replace("Repêchage", "").Trim(), numRepechage) AndAlso numRepechage >= 1 AndAlso numRepechage <= 3 Then
                semestreperiode = "Repechage"
            End If
        End If
        If String.IsNullOrEmpty(semestreperiode) Then
            MsgBox("La période/examen '" & periode & "' n'est pas valide.", MsgBoxStyle.Critical, "Erreur")
            Return
        End If
        Dim countCotation As Integer
        Using check As New SQLiteCommand("SELECT COUNT(*) FROM Conduite WHERE IdEcole=@IdEcole AND Annee_scolaire=@An_sc AND Idpromotion=@Idpromotion AND IdEleve=@IdEleve ", con)
            check.Parameters.AddWithValue("@IdEcole", IdEcole)
            check.Parameters.AddWithValue("@Idpromotion", Idpromotion)
            check.Parameters.AddWithValue("@An_sc", Annee_scolaire)
            check.Parameters.AddWithValue("@IdEleve", IdEleve)
            countCotation = Convert.ToInt32(check.ExecuteScalar())
            If countCotation = 0 Then
                ' Vérification de la "période"
                If semestreperiode = "P1" Then
                    ' This conduct row has no Cours value, unlike the rows Cotation creates.
                    Dim InsertQuery As String = "INSERT INTO Conduite (Idconduite, IdEleve, IdPromotion, Ponderation, IdEcole, IdUtilisateur, Annee_scolaire, " & semestreperiode & ", updated_at, is_deleted) VALUES (@Idconduite, @IdEleve,  @IdPromotion, @Ponderation, @IdEcole, @IdUtilisateur, @An_sc, @cote, @updated_at, 0)"

                    Using InsertCmd As New SQLiteCommand(InsertQuery, con)
                        InsertCmd.Parameters.AddWithValue("@Idconduite", Guid.NewGuid.ToString)
                        InsertCmd.Parameters.AddWithValue("@IdEcole", IdEcole)
                        InsertCmd.Parameters.AddWithValue("@IdPromotion", Idpromotion)
                        InsertCmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)
                        InsertCmd.Parameters.AddWithValue("@IdEleve", IdEleve)
                        InsertCmd.Parameters.AddWithValue("@IdUtilisateur", IdUtilisateur)
                        InsertCmd.Parameters.AddWithValue("@Ponderation", 10)
                        InsertCmd.Parameters.AddWithValue("@cote", conduite)
                        InsertCmd.Parameters.AddWithValue("@updated_at", DateTime.Now)

                        InsertCmd.ExecuteNonQuery()
                    End Using
                Else
                    MsgBox("Vous devez d'abord enregistrer la 'Période 1' avant de coter d'autres périodes.", MsgBoxStyle.Critical, "Avertissement")
                End If
            Else
                Dim UpDateQuery As String = $"UPDATE Conduite SET {semestreperiode}=@cote, updated_at=@updated_at, IdUtilisateur=@IdUtilisateur, synced=0 
                      WHERE IdEcole=@IdEcole AND Annee_scolaire=@An_sc AND Idpromotion=@Idpromotion AND IdEleve=@IdEleve "

                Using updateCmd As New SQLiteCommand(UpDateQuery, con)
                    updateCmd.Parameters.AddWithValue("@IdEcole", IdEcole)
                    updateCmd.Parameters.AddWithValue("@Idpromotion", Idpromotion)
                    updateCmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)
                    updateCmd.Parameters.AddWithValue("@IdEleve", IdEleve)
                    updateCmd.Parameters.AddWithValue("@IdUtilisateur", IdUtilisateur)
                    updateCmd.Parameters.AddWithValue("@updated_at", DateTime.Now)
                    updateCmd.Parameters.AddWithValue("@cote", conduite)

                    updateCmd.ExecuteNonQuery()
                End Using
            End If

        End Using
    End Sub


    Public Sub Deliberer_elever(ByVal IdEleve As String, ByVal Cours As String, ByVal Idpromotion As String, ByVal IdEcole As String, ByVal Annee_scolaire As String, ByVal IdUtilisateur As String,
                                ByVal P1 As Double, ByVal P2 As Double, ByVal P3 As Double, ByVal P4 As Double, ByVal Exam1 As Double, ByVal Exam2 As Double)
        Call Connect()
        Dim updatevaluescolum As New List(Of String)

        updatevaluescolum.Add($"P1={If(P1 > 0, "@P1", "NULL")}")
        updatevaluescolum.Add($"P2={If(P2 > 0, "@P2", "NULL")}")
        updatevaluescolum.Add($"P3={If(P3 > 0, "@P3", "NULL")}")
        updatevaluescolum.Add($"P4={If(P4 > 0, "@P4", "NULL")}")
        updatevaluescolum.Add($"Examen1={If(Exam1 > 0, "@Examen1", "NULL")}")
        updatevaluescolum.Add($"Examen2={If(Exam2 > 0, "@Examen2", "NULL")}")

        updatevaluescolum.Add("updated_at=@updated_at")
        updatevaluescolum.Add("IdUtilisateur=@IdUtilisateur")
        Dim updatecotation As String = $"UPDATE Cotation SET {String.Join(",", updatevaluescolum)}, synced=0" & " WHERE IdEcole=@IdEcole AND Annee_scolaire=@An_sc AND Idpromotion=@Idpromotion AND IdEleve=@IdEleve AND cours=@cours"


        Using updateCmd As New SQLiteCommand(updatecotation, con)
            ' Parameters are added only for placeholders present in the SQL, using the same > 0
            ' tests that built it.
            If P1 > 0 Then updateCmd.Parameters.AddWithValue("@P1", P1)
            If P2 > 0 Then updateCmd.Parameters.AddWithValue("@P2", P2)
            If P3 > 0 Then updateCmd.Parameters.AddWithValue("@P3", P3)
            If P4 > 0 Then updateCmd.Parameters.AddWithValue("@P4", P4)

            If Exam1 > 0 Then updateCmd.Parameters.AddWithValue("@Examen1", Exam1)
            If Exam2 > 0 Then updateCmd.Parameters.AddWithValue("@Examen2", Exam2)

            updateCmd.Parameters.AddWithValue("@updated_at", DateTime.Now)
            updateCmd.Parameters.AddWithValue("@IdUtilisateur", IdUtilisateur)
            updateCmd.Parameters.AddWithValue("@IdEcole", IdEcole)
            updateCmd.Parameters.AddWithValue("@Idpromotion", Idpromotion)
            updateCmd.Parameters.AddWithValue("@An_sc", Annee_scolaire)
            updateCmd.Parameters.AddWithValue("@IdEleve", IdEleve)
            updateCmd.Parameters.AddWithValue("@cours", Cours)

            updateCmd.ExecuteNonQuery()

        End Using
    End Sub

    ''' <summary>
    ''' Saves the end-of-year decision for a pupil. The first call inserts a deliberation row plus
    ''' an empty decision row; later calls update the deliberation row only. No Try wraps it.
    ''' </summary>
    Public Sub deliberation(ByVal IdEleve As String, ByVal Date_ As String, ByVal annees_scolaire As String, ByVal ecole As String, ByVal promotion As String, ByVal decision As String, ByVal qr As Byte())
        ' Vérifie si la délibération existe déjà
        Call Connect()
        Dim countQuery As String = "SELECT COUNT(*) FROM Deliberation WHERE IdEleve=@IdEleve AND IdEcole=@IdEcole AND IdPromotion=@IdPromotion AND Annee_scolaire=@An_sc AND is_deleted=0"

        Dim countDeliber As Integer = 0

        Using checkCmd As New SQLiteCommand(countQuery, con)
            With checkCmd.Parameters
                .AddWithValue("@IdEleve", IdEleve)
                .AddWithValue("@IdPromotion", promotion)
                .AddWithValue("@An_sc", annees_scolaire)
                .AddWithValue("@IdEcole", ecole)
            End With
            countDeliber = Convert.ToInt32(checkCmd.ExecuteScalar())
        End Using

        ' Counts active rows only. A count of 0 inserts; any other count updates every
        ' deliberation row for the pupil, promotion, school and year.
        If countDeliber = 0 Then
            ' Elève pas encore délibéré → INSERT
            Dim idDelib As String = Guid.NewGuid.ToString()

            ' Insert Deliberation
            Dim deliberInsertQuery As String = "INSERT INTO Deliberation(IdDelib, IdEleve, IdPromotion, Date_, Annee_scolaire, QR, IdEcole, Decision, updated_at, is_deleted, synced) VALUES (@IdDelib, @IdEleve, @IdPromotion, @Date_, @An_sc, @QR, @IdEcole, @Decision, @updated_at, 0, 0)"
            Using cmd As New SQLiteCommand(deliberInsertQuery, con)
                With cmd.Parameters
                    .AddWithValue("@IdDelib", idDelib)
                    .AddWithValue("@IdEleve", IdEleve)
                    .AddWithValue("@IdPromotion", promotion)
                    .AddWithValue("@Date_", Date_)
                    .AddWithValue("@An_sc", annees_scolaire)
                    .AddWithValue("@QR", qr)
                    .AddWithValue("@Decision", decision)
                    .AddWithValue("@IdEcole", ecole)
                    .AddWithValue("@updated_at", DateTime.Now)
                End With
                cmd.ExecuteNonQuery()
            End Using
            ' 📄 Insert Decision initiale (vide)
            Dim decisionInsertQuery As String = "INSERT INTO Decision(IdDec, IdEleve, IdEcole, Annee_scolaire, updated_at, is_deleted, synced) VALUES (@IdDec, @IdEleve, @IdEcole, @An_sc, @updated_at, 0, 0)"
            ' The decision row is tied to pupil, school and year only. Its Idpromotion, conduct
            ' and Application columns start as NULL.
            Using cmdDec As New SQLiteCommand(decisionInsertQuery, con)
                With cmdDec.Parameters
                    .AddWithValue("@IdDec", Guid.NewGuid.ToString())
                    .AddWithValue("@IdEleve", IdEleve)
                    .AddWithValue("@IdEcole", ecole)
                    .AddWithValue("@An_sc", annees_scolaire)
                    .AddWithValue("@updated_at", DateTime.Now)
                End With
                cmdDec.ExecuteNonQuery()
            End Using

        Else
            ' Elève déjà délibéré → UPDATE
            Dim updateQuery As String = "UPDATE Deliberation SET Date_=@Date_, Annee_scolaire=@An_sc, QR=@QR, Decision=@Decision, updated_at=@updated_at, synced=0 WHERE IdEleve=@IdEleve AND IdPromotion=@IdPromotion AND IdEcole=@IdEcole AND Annee_scolaire=@An_sc"

            Using cmd As New SQLiteCommand(updateQuery, con)
                With cmd.Parameters
                    .AddWithValue("@IdEleve", IdEleve)
                    .AddWithValue("@IdPromotion", promotion)
                    .AddWithValue("@Date_", Date_)
                    .AddWithValue("@An_sc", annees_scolaire)
                    .AddWithValue("@QR", qr)
                    .AddWithValue("@Decision", decision)
                    .AddWithValue("@IdEcole", ecole)
                    .AddWithValue("@updated_at", DateTime.Now)
                End With
                cmd.ExecuteNonQuery()
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Unchecks standard and Guna check boxes and radio buttons among source's direct children
    ''' only. Unlike annuler it does not recurse, so controls inside panels or group boxes keep
    ''' their state.
    ''' </summary>
    Public Sub Annuler_checked(ByVal source As Control)
        ' Parcourt tous les contrôles du formulaire 
        For Each controlItem As Control In source.Controls
            ' Vérifie si le contrôle est une CheckBox
            If TypeOf controlItem Is CheckBox Then
                CType(controlItem, CheckBox).Checked = False ' Vide le champ
            ElseIf TypeOf controlItem Is Guna.UI2.WinForms.Guna2CheckBox Then
                CType(controlItem, Guna.UI2.WinForms.Guna2CheckBox).Checked = False ' Vide le champ

            ElseIf TypeOf controlItem Is RadioButton Then
                CType(controlItem, RadioButton).Checked = False ' Vide le champ
            ElseIf TypeOf controlItem Is Guna.UI2.WinForms.Guna2RadioButton Then
                CType(controlItem, Guna.UI2.WinForms.Guna2RadioButton).Checked = False ' Vide le champ
            End If

        Next
    End Sub
    ''' <summary>
    ''' Recursively clears text boxes, deselects Guna combo boxes and sets both kinds of date picker
    ''' to today at midnight, across every nested container.
    ''' </summary>
    Public Sub annuler(ByVal Source As Control)
        For Each controlItem As Control In Source.Controls
            ' Vérifie si le contrôle est une TextBox ou un Guna2TextBox
            If TypeOf controlItem Is TextBox OrElse TypeOf controlItem Is Guna.UI2.WinForms.Guna2TextBox Then
                controlItem.Text = "" ' Vide le champ


            ElseIf TypeOf controlItem Is Guna.UI2.WinForms.Guna2ComboBox Then
                Dim TitleComboBox As Guna.UI2.WinForms.Guna2ComboBox = DirectCast(controlItem, Guna.UI2.WinForms.Guna2ComboBox)
                TitleComboBox.SelectedIndex = -1

            ElseIf TypeOf controlItem Is DateTimePicker Then
                ' Si vous avez un DateTimePicker, réinitialisez à une valeur par défaut si nécessaire
                CType(controlItem, DateTimePicker).Value = Now.Date ' Réinitialise à la date actuelle
            ElseIf TypeOf controlItem Is Guna.UI2.WinForms.Guna2DateTimePicker Then
                ' Si vous avez un DateTimePicker, réinitialisez à une valeur par défaut si nécessaire
                CType(controlItem, Guna.UI2.WinForms.Guna2DateTimePicker).Value = Now.Date ' Réinitialise à la date actuelle

            End If

            ' Si le contrôle a des enfants, appeler récursivement
            If controlItem.HasChildren Then
                ' Recursion is tested for every control, including ones just reset, so a text box
                ' that has children is also descended into.
                annuler(controlItem) ' Appel récursif pour traiter les contrôles enfants
            End If
        Next
    End Sub

    ''' <summary>
    ''' Enables text boxes, Guna combo boxes and both kinds of date picker throughout the control
    ''' tree. Containers and other controls keep their Enabled state, but their children are still
    ''' visited.
    ''' </summary>
    Public Sub Enabled_true(ByVal Source As Control)
        For Each controlItem As Control In Source.Controls
            If TypeOf controlItem Is TextBox OrElse TypeOf controlItem Is Guna.UI2.WinForms.Guna2TextBox Then
                controlItem.Enabled = True
            ElseIf TypeOf controlItem Is Guna.UI2.WinForms.Guna2ComboBox Then
                DirectCast(controlItem, Guna.UI2.WinForms.Guna2ComboBox).Enabled = True
            ElseIf TypeOf controlItem Is DateTimePicker Then
                CType(controlItem, DateTimePicker).Enabled = True
            ElseIf TypeOf controlItem Is Guna.UI2.WinForms.Guna2DateTimePicker Then
                CType(controlItem, Guna.UI2.WinForms.Guna2DateTimePicker).Enabled = True
            End If
            If controlItem.HasChildren Then Enabled_true(controlItem)
        Next
    End Sub
    ''' <summary>
    ''' Disables the same control types as Enabled_true, across the whole tree.
    ''' </summary>
    Public Sub Enabled_false(ByVal Source As Control)
        For Each controlItem As Control In Source.Controls
            If TypeOf controlItem Is TextBox OrElse TypeOf controlItem Is Guna.UI2.WinForms.Guna2TextBox Then
                controlItem.Enabled = False
            ElseIf TypeOf controlItem Is Guna.UI2.WinForms.Guna2ComboBox Then
                DirectCast(controlItem, Guna.UI2.WinForms.Guna2ComboBox).Enabled = False
            ElseIf TypeOf controlItem Is DateTimePicker Then
                CType(controlItem, DateTimePicker).Enabled = False
            ElseIf TypeOf controlItem Is Guna.UI2.WinForms.Guna2DateTimePicker Then
                CType(controlItem, Guna.UI2.WinForms.Guna2DateTimePicker).Enabled = False
            End If
            If controlItem.HasChildren Then Enabled_false(controlItem)
        Next
    End Sub
    ''' <summary>
    ''' Resets every ReportViewer found anywhere in the tree, clearing its loaded report.
    ''' </summary>
    Public Sub Reset_ReportViewer(ByVal Source As Control)
        For Each controlItem As Control In Source.Controls

            ' Réinitialiser ReportViewer
            If TypeOf controlItem Is Microsoft.Reporting.WinForms.ReportViewer Then
                CType(controlItem, Microsoft.Reporting.WinForms.ReportViewer).Reset()
            End If

            ' Vérifie s'il y a des contrôles enfants à traiter
            If controlItem.HasChildren Then
                Reset_ReportViewer(controlItem) ' Appel récursif pour traiter les enfants
            End If

        Next
    End Sub
    ''' <summary>
    ''' Clears the rows of every Guna and standard DataGridView in the tree. Rows.Clear applies to
    ''' unbound grids; WinForms throws InvalidOperationException for a grid that has a DataSource.
    ''' </summary>
    Public Sub Reset_datagridViewer(ByVal Source As Control)
        For Each controlItem As Control In Source.Controls

            ' Réinitialiser la liaison du DataGridView
            If TypeOf controlItem Is Guna.UI2.WinForms.Guna2DataGridView Then
                CType(controlItem, Guna.UI2.WinForms.Guna2DataGridView).Rows.Clear()
            End If
            ' Réinitialiser la liaison du DataGridView
            If TypeOf controlItem Is DataGridView Then
                CType(controlItem, DataGridView).Rows.Clear()
            End If


            ' Vérifie s'il y a des contrôles enfants à traiter
            If controlItem.HasChildren Then
                Reset_datagridViewer(controlItem) ' Appel récursif pour traiter les enfants
            End If

        Next
    End Sub
    ''' <summary>
    ''' Encodes texte as a QR code at error-correction level Q, which lets about 25% of the symbol
    ''' be recovered. The result is shown in pictureBox at 10 pixels per module. Errors are shown,
    ''' not rethrown.
    ''' </summary>
    Public Sub GenererQRCode(ByVal texte As String, ByVal pictureBox As PictureBox)
        Try
            Dim qrGenerator As New QRCoder.QRCodeGenerator()
            Dim qrData As QRCoder.QRCodeData = qrGenerator.CreateQrCode(texte, QRCoder.QRCodeGenerator.ECCLevel.Q)
            Dim qrCode As New QRCoder.QRCode(qrData)
            Dim qrBitmap As Bitmap = qrCode.GetGraphic(10)
            pictureBox.Image = qrBitmap
        Catch ex As Exception
            MessageBox.Show("Erreur lors de la génération du QR Code : " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when any effectif row for Form1's current year and school has an idpromotion
    ''' that starts with Promotion. The prefix test means 'PR1' also matches a row for 'PR10', and
    ''' an empty Promotion matches any row. Cycle, and the year and school passed to the callers,
    ''' play no part.
    ''' </summary>
    Public Function Trouverclasse(Promotion As String) As Boolean
        Call Connect()
        Dim retour As Boolean
        Dim Query As String = "Select * From  Effectif  where Annee_scolaire=@An_sc AND IdEcole=@IdEcole"
        Using cmd As New SQLiteCommand(Query, con)
            With cmd.Parameters
                .Clear()
                .AddWithValue("@An_sc", Form1.Lab_annee.Text)
                .AddWithValue("@IdEcole", Form1.lab_IdEcole.Text)
            End With
            Using lecteur As SQLiteDataReader = cmd.ExecuteReader
                While lecteur.Read
                    ' Column 0 is idpromotion, the first column of effectif. A NULL there would
                    ' make GetString throw.
                    If lecteur.GetString(0).StartsWith(Promotion) Then
                        retour = True
                    End If
                End While
            End Using
        End Using
        Return retour
    End Function

    ''' <summary>
    ''' Adds one pupil of sex 'M' or 'F' to a promotion's head count. When Trouverclasse finds the
    ''' promotion, Frequence and one sex count are incremented for the exact promotion, year, school
    ''' and cycle. Otherwise a row with Frequence 1 and the matching count at 1 is written. Any
    ''' other Sexe changes nothing.
    ''' </summary>
    Public Sub Collecter_Effectif(ByVal promotion As String, ByVal Sexe As String, ByVal an_sc As String, ByVal ecole As String, ByVal Cycle As String)
        Dim trouver As Boolean = Trouverclasse(promotion)
        If trouver = True Then
            If Sexe = "M" Then
                Call Connect()
                ' Garcon and Fille are rewritten with their fixed letters and F gains 0, so only
                ' Frequence and M change. If the row was found only through a longer id sharing
                ' the prefix, or the cycle differs, nothing matches.
                Dim UpdateQuery As String = "Update EFFECTIF set Frequence=Frequence+1, Garcon='M',
                                                            M=M+1, Fille='F', F=F+0, updated_at=CURRENT_TIMESTAMP, synced=0 
                                        WHERE IdPromotion=@Idpromotion AND Annee_scolaire=@An_sc AND IdEcole=@IdEcole AND Cycle=@Cycle"
                Using Cmdup As New SQLiteCommand(UpdateQuery, con)
                    With Cmdup.Parameters
                        .Clear()
                        .AddWithValue("@An_sc", an_sc)
                        .AddWithValue("@Idpromotion", promotion)
                        .AddWithValue("@IdEcole", ecole)
                        .AddWithValue("@Cycle", Cycle)
                    End With
                    Cmdup.ExecuteNonQuery()
                End Using

            ElseIf Sexe = "F" Then
                Call Connect()
                Dim UpdateQuery As String = " Update EFFECTIF Set Frequence=Frequence+1, Garcon='M',
                                                            M = M + 0, Fille='F', F=F+1, updated_at=CURRENT_TIMESTAMP, synced=0 
                                        WHERE IdPromotion =@Idpromotion And Annee_scolaire=@An_sc And IdEcole=@IdEcole And Cycle=@Cycle"
                Using Cmdup As New SQLiteCommand(UpdateQuery, con)
                    With Cmdup.Parameters
                        .Clear()
                        .AddWithValue("@An_sc", an_sc)
                        .AddWithValue("@Idpromotion", promotion)
                        .AddWithValue("@IdEcole", ecole)
                        .AddWithValue("@Cycle", Cycle)
                    End With
                    Cmdup.ExecuteNonQuery()
                End Using

            End If
        ElseIf trouver = False Then

            If Sexe = "M" Then
                Call Connect()
                ' The table is keyed by idpromotion alone. A row for this promotion stored under a
                ' year or school other than Form1's current ones is invisible to Trouverclasse, so
                ' it is replaced here and its counts start again at 1.
                Dim Insertion As String = "INSERT OR REPLACE INTO Effectif (
                                                               Idpromotion,Frequence, Garcon, M, Fille, F,
                                                                Annee_scolaire, IdEcole, Cycle, updated_at, is_deleted)
                                       VALUES (@Idpromotion, @Frequence, @Garcon, @M, @Fille, @F,
                                                                @An_sc, @IdEcole, @Cycle, CURRENT_TIMESTAMP, 0)
"
                Using Cmdup As New SQLiteCommand(Insertion, con)
                    With Cmdup.Parameters
                        .Clear()
                        .AddWithValue("@An_sc", an_sc)
                        .AddWithValue("@Fille", "F")
                        .AddWithValue("@Garcon", "M")
                        .AddWithValue("@Frequence", 1)
                        .AddWithValue("@F", 0)
                        .AddWithValue("@M", 1)
                        .AddWithValue("@Idpromotion", promotion)
                        .AddWithValue("@IdEcole", ecole)
                        .AddWithValue("@Cycle", Cycle)
                    End With

                    Cmdup.ExecuteNonQuery()
                End Using

            ElseIf Sexe = "F" Then
                Call Connect()
                Dim Insertion As String = "INSERT OR REPLACE INTO Effectif (Idpromotion,Frequence, Garcon, M, Fille, F,
                                                                Annee_scolaire, IdEcole, Cycle, updated_at, is_deleted)
                                       VALUES (@Idpromotion, @Frequence, @Garcon, @M, @Fille, @F,
                                                                @An_sc, @IdEcole, @Cycle, CURRENT_TIMESTAMP, 0)
"
                Using Cmdup As New SQLiteCommand(Insertion, con)
                    With Cmdup.Parameters
                        .Clear()
                        .AddWithValue("@An_sc", an_sc)
                        .AddWithValue("@Fille", "F")
                        .AddWithValue("@Garcon", "M")
                        .AddWithValue("@Frequence", 1)
                        .AddWithValue("@F", 1)
                        .AddWithValue("@M", 0)
                        .AddWithValue("@Idpromotion", promotion)
                        .AddWithValue("@IdEcole", ecole)
                        .AddWithValue("@Cycle", Cycle)
                    End With

                    Cmdup.ExecuteNonQuery()
                End Using

            End If
        End If
    End Sub

    ''' <summary>
    ''' Ensures a promotion has a head-count row. When Trouverclasse finds none for the current year
    ''' and school, a row with all counts at 0 is written; when one is found, nothing happens.
    ''' </summary>
    Public Sub Collecter_EffectifPar_Defaut(ByVal promotion As String, ByVal an_sc As String, ByVal ecole As String, ByVal Cycle As String)
        Dim trouver As Boolean = Trouverclasse(promotion)
        If trouver = True Then
        ElseIf trouver = False Then
            Call Connect()
            Call Connect()
            ' As in Collecter_Effectif, an existing row for this promotion under another year or
            ' school is replaced, here by zero counts.
            Dim Insertion As String = "INSERT OR REPLACE INTO Effectif (Idpromotion,Frequence, Garcon, M, Fille, F,
                                                                Annee_scolaire, IdEcole, Cycle, updated_at, is_deleted)
                                       VALUES (@Idpromotion, @Frequence, @Garcon, @M, @Fille, @F,
                                                                @An_sc, @IdEcole, @Cycle, CURRENT_TIMESTAMP, 0)
"
            Using Cmdup As New SQLiteCommand(Insertion, con)
                With Cmdup.Parameters
                    .Clear()
                    .AddWithValue("@An_sc", an_sc)
                    .AddWithValue("@Fille", "F")
                    .AddWithValue("@Garcon", "M")
                    .AddWithValue("@Frequence", 0)
                    .AddWithValue("@F", 0)
                    .AddWithValue("@M", 0)
                    .AddWithValue("@Idpromotion", promotion)
                    .AddWithValue("@IdEcole", ecole)
                    .AddWithValue("@Cycle", Cycle)
                End With

                Cmdup.ExecuteNonQuery()
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Inverse of Collecter_Effectif for an existing row: it decrements Frequence and the count of
    ''' the given sex. When Trouverclasse finds no row nothing is done. No lower bound applies, so a
    ''' count at 0 becomes -1.
    ''' </summary>
    Public Sub Remove_Effectif(ByVal promotion As String, ByVal Sexe As String, ByVal an_sc As String, ByVal ecole As String, ByVal Cycle As String)
        Dim trouver As Boolean = Trouverclasse(promotion)
        If trouver = True Then
            If Sexe = "M" Then
                Call Connect()
                Dim UpdateQuery As String = "Update EFFECTIF set Frequence=Frequence-1, Garcon='M',
                                                            M=M-1, Fille='F', F=F+0, updated_at=CURRENT_TIMESTAMP, synced=0 
                                        WHERE IdPromotion=@Idpromotion AND Annee_scolaire=@An_sc AND IdEcole=@IdEcole AND Cycle=@Cycle"
                Using Cmdup As New SQLiteCommand(UpdateQuery, con)
                    With Cmdup.Parameters
                        .Clear()
                        .AddWithValue("@An_sc", an_sc)
                        .AddWithValue("@Idpromotion", promotion)
                        .AddWithValue("@IdEcole", ecole)
                        .AddWithValue("@Cycle", Cycle)
                    End With
                    Cmdup.ExecuteNonQuery()
                End Using

            ElseIf Sexe = "F" Then
                Call Connect()
                Dim UpdateQuery As String = " Update EFFECTIF Set Frequence=Frequence-1, Garcon='M',
                                                            M = M + 0, Fille='F', F=F-1, updated_at=CURRENT_TIMESTAMP, synced=0 
                                        WHERE IdPromotion =@Idpromotion And Annee_scolaire=@An_sc And IdEcole=@IdEcole And Cycle=@Cycle"
                Using Cmdup As New SQLiteCommand(UpdateQuery, con)
                    With Cmdup.Parameters
                        .Clear()
                        .AddWithValue("@An_sc", an_sc)
                        .AddWithValue("@Idpromotion", promotion)
                        .AddWithValue("@IdEcole", ecole)
                        .AddWithValue("@Cycle", Cycle)
                    End With
                    Cmdup.ExecuteNonQuery()
                End Using

            End If
        End If
    End Sub
    ''' <summary>
    ''' Creates a fee definition unless an active fee with the same name already exists for that
    ''' cycle, year and school. The name check uses SQLite's default case-sensitive =. On success
    ''' Form1's fields are cleared.
    ''' </summary>
    Public Sub Save_Param_Frais(ByVal idFrais As String, ByVal Denom As String, ByVal Devise As String, ByVal Solde As Double, ByVal Annee_scolaire As String, ByVal IdEcole As String, ByVal Cycle As String)
        Try
            Call Connect()
            Using checkquery As New SQLiteCommand("SELECT COUNT(*) FROM Frais  WHERE Denom=@Denom AND cycle=@cycle AND Annee_scolaire=@An_sc  AND IdEcole=@IdEcole AND is_deleted=0", con)
                Dim resultat As Integer
                With checkquery.Parameters
                    .Clear()
                    .AddWithValue("@An_sc", Annee_scolaire)
                    .AddWithValue("@IdEcole", IdEcole)
                    .AddWithValue("@cycle", Cycle)
                    .AddWithValue("@Denom", Denom)
                End With
                ' ExecuteScalar returns the count as an object, which is converted implicitly to
                ' Integer here.
                resultat = checkquery.ExecuteScalar()

                If resultat = 0 Then
                Else
                    MsgBox("La denommination du frais existe Deja, prière de l'orthographier autrement", MsgBoxStyle.Critical, "Avertissement")
                    Exit Sub
                End If
            End Using
            Dim Insertion As String = "INSERT INTO Frais (IdFrais, Denom , Devise, Solde, Annee_scolaire, IdEcole, Cycle, updated_at, is_deleted )
                                       VALUES (@IdFrais, @Denom , @Devise, @Solde, @An_sc, @IdEcole, @Cycle, CURRENT_TIMESTAMP, 0)
"
            Using command As New SQLiteCommand(Insertion, con)
                With command.Parameters
                    .Clear()
                    .AddWithValue("@IdFrais", idFrais)
                    .AddWithValue("@Denom", Denom)
                    .AddWithValue("@Devise", Devise)
                    .AddWithValue("@Solde", Solde)
                    .AddWithValue("@An_sc", Annee_scolaire)
                    .AddWithValue("@IdEcole", IdEcole)
                    .AddWithValue("@Cycle", Cycle)
                End With

                command.ExecuteNonQuery()
                MsgBox("Operation effectuéé", MsgBoxStyle.Information, "Enregistrement")
                annuler(Form1)

            End Using
        Catch ex As Exception
            MsgBox("Erreur :" & ex.Message, MsgBoxStyle.Information, "Enregistrement")
        End Try
    End Sub
    ''' <summary>
    ''' Adds an instalment only if the fee's active instalments plus this one stay within its Solde.
    ''' Example: Solde 300 with instalments of 100 and 150 accepts 50, for exactly 300, and rejects
    ''' 60, for 310. A fee that cannot be found leaves Solde at 0, so any positive amount is
    ''' refused. No Try wraps it.
    ''' </summary>
    Public Sub Save_Param_Tranche8frais(ByVal IdTranche As String, ByVal Tranche As String, ByVal Idfrais As String, ByVal Montant As Double, ByVal Annee_scolaire As String, ByVal IdEcole As String, ByVal Cycle As String)
        Call Connect()
        Dim solde, sommeTranche As Double

        Using customercommand As New SQLiteCommand("SELECT Solde FROM Frais f WHERE f.IdFrais=@IdFrais AND f.cycle=@cycle AND f.Annee_scolaire=@An_sc  AND f.IdEcole=@IdEcole AND f.is_deleted=0", con)
            With customercommand.Parameters
                .Clear()
                .AddWithValue("@An_sc", Annee_scolaire)
                .AddWithValue("@IdEcole", IdEcole)
                .AddWithValue("@cycle", Cycle)
                .AddWithValue("@IdFrais", Idfrais)
            End With

            Using customerreader As SQLiteDataReader = customercommand.ExecuteReader
                If customerreader.Read = True Then
                    solde = SafeToDouble(customerreader.Item("solde"))
                End If
            End Using
        End Using

        Using commandtranche As New SQLiteCommand("SELECT SUM(Montant) AS Som FROM Tranche t WHERE t.idFrais=@IdFrais AND t.cycle=@cycle AND t.Annee_scolaire=@An_sc  AND t.IdEcole=@IdEcole AND t.is_deleted=0", con)
            With commandtranche.Parameters
                .Clear()
                .AddWithValue("@An_sc", Annee_scolaire)
                .AddWithValue("@IdEcole", IdEcole)
                .AddWithValue("@cycle", Cycle)
                .AddWithValue("@IdFrais", Idfrais)
            End With
            Using readertranche As SQLiteDataReader = commandtranche.ExecuteReader
                If readertranche.Read = True Then
                    ' SUM over no rows returns NULL, which SafeToDouble turns into 0, so the first
                    ' instalment is compared against Solde alone.
                    sommeTranche = SafeToDouble(readertranche.Item("Som"))
                End If
            End Using
        End Using
        If (sommeTranche + Montant) > solde Then
            MsgBox("Vous ne pouvez pas Créer des tranches de frais au de la du solde Predefini ", MsgBoxStyle.Critical, "Avertissement")
            Exit Sub
        Else
            Dim Insert_query As String = "INSERT INTO Tranche (IdTranche , Tranche , IdFrais, Montant, Annee_scolaire, IdEcole, Cycle, updated_at, is_deleted )
                                       VALUES (@IdTranche, @Tranche , @IdFrais, @Montant, @An_sc, @IdEcole, @Cycle, CURRENT_TIMESTAMP, 0)
"
            Using command As New SQLiteCommand(Insert_query, con)
                With command.Parameters
                    .Clear()
                    .AddWithValue("@IdTranche", IdTranche)
                    .AddWithValue("@Tranche", Tranche)
                    .AddWithValue("@IdFrais", Idfrais)
                    .AddWithValue("@Montant", Montant)
                    .AddWithValue("@An_sc", Annee_scolaire)
                    .AddWithValue("@IdEcole", IdEcole)
                    .AddWithValue("@Cycle", Cycle)
                End With

                command.ExecuteNonQuery()
                MsgBox("Operation effectuéé", MsgBoxStyle.Information, "Enregistrement")
                annuler(Form1)

            End Using

        End If
    End Sub
    ' Fonction helper pour convertir en double en toute sécurité
    Public Function SafeToDouble(value As Object) As Double
        ' Nothing, DBNull, blank text and text that Double.TryParse rejects all give 0. Other
        ' values are turned into text with ToString and parsed in the current culture, so a stored
        ' 12.5 comes back as 12.5.
        If value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso value.ToString().Trim() <> "" Then
            Dim result As Double = 0
            If Double.TryParse(value.ToString(), result) Then
                Return result
            End If
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Records a payment against the fee identified by name, year, school and cycle, looking the
    ''' fee id up first. If several active fees share the name, the last one read wins. The date is
    ''' stored as yyyy-MM-dd text and the QR bytes as given. No Try wraps it.
    ''' </summary>
    Public Sub Save_Paiement(ByVal IdPaiement As String, ByVal IdEleve As String, ByVal Denom As String, ByVal Description As String, ByVal Tranche As String, ByVal Montant As Double, ByVal Devise As String,
                             ByVal Date_ As Date, ByVal Annee_scolaire As String, ByVal IdEcole As String, ByVal Cycle As String, ByVal IdPromotion As String, ByVal IdUtilisateur As String,
                             ByVal Qr As Byte())
        Call Connect()
        Dim idfrais As String = Nothing
        Dim CheckQuery As String = "SELECT f.IdFrais, f.Devise 
                         FROM Frais f 
                         WHERE f.Denom=@Denom  
                           AND f.Annee_scolaire=@An_sc
                           AND f.IdEcole=@IdEcole 
                           AND f.cycle=@cycle 
                           AND f.is_deleted=0"

        Using checkCmd As New SQLiteCommand(CheckQuery, con)
            With checkCmd.Parameters
                .Clear()
                .AddWithValue("@An_sc", Annee_scolaire)
                .AddWithValue("@IdEcole", IdEcole)
                .AddWithValue("@cycle", Cycle)
                .AddWithValue("@Denom", Denom)
            End With

            Using lecteurFrais As SQLiteDataReader = checkCmd.ExecuteReader()
                While lecteurFrais.Read()
                    ' Reads every matching row and keeps the last IdFrais; with no match idfrais
                    ' stays Nothing.
                    idfrais = lecteurFrais("IdFrais").ToString()
                End While
            End Using
        End Using

        ' --- INSERTION DU PAIEMENT ---
        Dim saveQuery As String = "INSERT INTO Paiement 
                            (IdPaiement, IdEleve, IdFrais, Description, Tranche, Montant, Devise, Date_, 
                             Annee_scolaire, IdEcole, Cycle, IdPromotion, IdUtilisateur, Qr, updated_at, is_deleted)
                           VALUES 
                            (@IdPaiement, @IdEleve, @IdFrais, @Description, @Tranche, @Montant, @Devise, @Date_,
                             @Annee_scolaire, @IdEcole, @Cycle, @IdPromotion, @IdUtilisateur, @Qr, CURRENT_TIMESTAMP,0)"
        Using command As New SQLiteCommand(saveQuery, con)
            With command.Parameters
                .Clear()
                .AddWithValue("@IdPaiement", IdPaiement)
                .AddWithValue("@IdEleve", IdEleve)
                .AddWithValue("@IdFrais", idfrais)
                .AddWithValue("@Description", Description)
                .AddWithValue("@Tranche", Tranche)
                .AddWithValue("@Montant", Montant)
                .AddWithValue("@Devise", Devise)
                ' The ISO format keeps Date_ sortable and comparable as text, the same format
                ' trace and the attendance code write.
                .AddWithValue("@Date_", Date_.ToString("yyyy-MM-dd"))
                .AddWithValue("@Annee_scolaire", Annee_scolaire)
                .AddWithValue("@IdEcole", IdEcole)
                .AddWithValue("@Cycle", Cycle)
                .AddWithValue("@IdPromotion", IdPromotion)
                .AddWithValue("@IdUtilisateur", IdUtilisateur)
                .AddWithValue("@Qr", Qr)
            End With

            command.ExecuteNonQuery()
            MsgBox("Opération effectuée", MsgBoxStyle.Information, "Enregistrement")
        End Using

    End Sub

    ''' <summary>
    ''' Stores a generated report-card PDF, keyed by name, year, school, cycle and promotion among
    ''' active rows. The first save inserts it with Statut 0. Later saves replace the bytes, page
    ''' count, user and date and reset Statut to 0. No Try wraps it.
    ''' </summary>
    Public Sub SauvegarderBulletinPDF(ByVal IdBulletin As String, ByVal IdEcole As String, ByVal Annee_scolaire As String, ByVal Bulletin() As Byte,
                                      ByVal Nom As String, ByVal Page As Integer, ByVal Cycle As String, ByVal IdPromotion As String,
                                      ByVal IdUtilisateur As String, ByVal Date_ As String)
        Call Connect()
        ' Définir la requête SQL pour vérifier l'existence en excluant les éléments supprimés
        Dim checkQuery As String = "SELECT COUNT(*) FROM Bulletin
                                WHERE  Nom=@Nom  AND Annee_scolaire=@An_sc
                                            AND IdEcole=@IdEcole 
                                            AND cycle=@cycle 
                                            AND IdPromotion=@IdPromotion
                                            AND is_deleted=0
                                    "
        Using checkCmd As New SQLiteCommand(checkQuery, con)
            With checkCmd.Parameters
                .Clear()
                .AddWithValue("@An_sc", Annee_scolaire)
                .AddWithValue("@IdEcole", IdEcole)
                .AddWithValue("@cycle", Cycle)
                .AddWithValue("@Nom", Nom)
                .AddWithValue("@IdPromotion", IdPromotion)
            End With

            ' A count of 0 selects INSERT; any other count selects UPDATE.
            Dim resultat As Integer = Convert.ToInt32(checkCmd.ExecuteScalar())
            If resultat = 0 Then
                ' Définir la requête SQL pour insérer les données si elles n'existent pas
                Dim saveQuery As String = "INSERT INTO bulletin (IdBulletin , IdEcole , Annee_scolaire, Bulletin , Nom , Page , Cycle,
                                                   IdPromotion,  IdUtilisateur,  Date_ ,Statut, updated_at, is_deleted)

                             VALUES  (@IdBulletin , @IdEcole , @An_sc, @Bulletin , @Nom , @Page , @Cycle, 
                                                  @IdPromotion,  @IdUtilisateur,  @Date_,0 , CURRENT_TIMESTAMP, 0)"

                Using saveCommand As New SQLiteCommand(saveQuery, con)
                    With saveCommand.Parameters
                        .AddWithValue("@IdBulletin", IdBulletin)
                        .AddWithValue("@IdEcole", IdEcole)
                        .AddWithValue("@An_sc", Annee_scolaire)
                        ' The PDF bytes are bound with an explicit binary type, as with the pupil
                        ' dossier.
                        .Add("@Bulletin", DbType.Binary).Value = Bulletin
                        .AddWithValue("@Nom", Nom)
                        .AddWithValue("@Page", Page)
                        .AddWithValue("@Cycle", Cycle)
                        .AddWithValue("@IdPromotion", IdPromotion)
                        .AddWithValue("@IdUtilisateur", IdUtilisateur)
                        .AddWithValue("@Date_", Date_)
                    End With
                    saveCommand.ExecuteNonQuery()
                    MsgBox("Votre transfert a été effectué", MsgBoxStyle.Information, "Info")
                End Using
            Else
                Dim update As String = "UPDATE bulletin SET  Bulletin=@Bulletin , Page=@Page , IdUtilisateur=@IdUtilisateur,
                                                  Date_=@Date_, Statut=0, updated_at=CURRENT_TIMESTAMP, synced=0

                                          WHERE   IdEcole=@IdEcole 
                                                   AND Annee_scolaire=@An_sc                                                 
                                                     AND IdPromotion=@IdPromotion 
                                                     AND Nom=@Nom 
                                                    AND  cycle=@cycle  
                                                    AND is_deleted=0"

                Using updateCmd As New SQLiteCommand(update, con)
                    With updateCmd.Parameters
                        .Clear()
                        .AddWithValue("@IdEcole", IdEcole)
                        .AddWithValue("@An_sc", Annee_scolaire)
                        .Add("@Bulletin", DbType.Binary).Value = Bulletin
                        .AddWithValue("@Page", Page)
                        .AddWithValue("@IdPromotion", IdPromotion)
                        .AddWithValue("@IdUtilisateur", IdUtilisateur)
                        .AddWithValue("@Date_", Date_)
                        .AddWithValue("@Nom", Nom)
                        .AddWithValue("@cycle", Cycle)
                    End With
                    updateCmd.ExecuteNonQuery()
                    MsgBox("Votre transfert a été effectué", MsgBoxStyle.Information, "Info")
                End Using
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Sets one column of utilisateur on the rows where another column equals valcle_, within a
    ''' school and cycle. Champ and cle_ go into the SQL text and must be column names of
    ''' utilisateur; only the values are parameters. The statement also sets is_deleted to 0, which
    ''' brings a soft-deleted row back into use.
    ''' </summary>
    Public Sub Change_statut_user(ByVal Champ As String, ByVal valeur As String, ByVal cle_ As String, ByVal valcle_ As String, ByVal IdEcole As String, ByVal Cycle As String)
        Try
            Call Connect()

            Using cmd As New SQLiteCommand("Update Utilisateur  set " & Champ & "=@valeur, updated_at=CURRENT_TIMESTAMP, is_deleted=0, synced=0 where " & cle_ & "=@valcle_  AND IdEcole=@IdEcole AND Cycle=@Cycle", con)
                With cmd.Parameters
                    .AddWithValue("@valeur", valeur)
                    .AddWithValue("@valcle_", valcle_)
                    .AddWithValue("@IdEcole", IdEcole)
                    .AddWithValue("@Cycle", Cycle)
                End With
                cmd.ExecuteNonQuery()
                MsgBox("Operation effectuée", MsgBoxStyle.Information, "Execution")
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Changes Etat for an active row in users; a soft-deleted user is left as it is.
    ''' </summary>
    Public Sub Change_statut_user_ino(ByVal idUser As String, etat As String)
        Try
            Call Connect()

            Using cmd As New SQLiteCommand("UPDATE Users  SET Etat=@Etat, updated_at=CURRENT_TIMESTAMP, synced=0 WHERE is_deleted=0 AND IdUser=@IdUser", con)
                With cmd.Parameters
                    .AddWithValue("@IdUser", idUser)
                    .AddWithValue("@Etat", etat)
                End With
                cmd.ExecuteNonQuery()
                MsgBox("Operation effectuée", MsgBoxStyle.Information, "Execution")
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Saves a user's fingerprint template in users. An unknown id gets a bare user row and a bare
    ''' previlege_user row; a known id gets its template replaced. The privilege statement runs
    ''' first, and the existence check counts deleted rows too.
    ''' </summary>
    Public Sub Enrollement_User(ByVal IdUser As String, ByVal FPTemp As Byte())
        Try
            Call Connect()
            Dim Insert_query As String
            Dim insert_previlege_query As String
            Using checkCmd As New SQLiteCommand("SELECT COUNT(*) From Users WHERE IdUser=@IdUser", con)
                checkCmd.Parameters.AddWithValue("@IdUser", IdUser)
                Dim resultat As Integer = Convert.ToInt32(checkCmd.ExecuteScalar())

                If resultat = 0 Then
                    ' A new row holds only the id and template. Names, login and profile stay NULL
                    ' until Save_User_galrotia fills them.
                    Insert_query = "Insert into Users (IdUser,fp_user,updated_at,is_deleted) Values (@IdUser,@FP,CURRENT_TIMESTAMP,0)"
                    insert_previlege_query = "Insert into Previlege_user (IdUser, updated_at, is_deleted) Values (@IdUser, CURRENT_TIMESTAMP,0)"
                Else
                    Insert_query = "UPDATE Users SET fp_user=@FP,updated_at=CURRENT_TIMESTAMP, synced=0  WHERE IdUser=@IdUser"
                    insert_previlege_query = "UPDATE Previlege_user SET updated_at=CURRENT_TIMESTAMP, synced=0  WHERE IdUser=@IdUser"
                End If

                'Insertion du previlege 
                Using CmdPrevilege_ As New SQLiteCommand(insert_previlege_query, con)
                    With CmdPrevilege_.Parameters
                        .Clear()
                        .AddWithValue("@IdUser", IdUser)
                    End With
                    CmdPrevilege_.ExecuteNonQuery()

                End Using
                'Inscription de l'userAvec son empreinte
                Using cmd As New SQLiteCommand(Insert_query, con)
                    With cmd.Parameters
                        .Clear()
                        .AddWithValue("@IdUser", IdUser)
                        .AddWithValue("@FP", FPTemp)
                    End With
                    cmd.ExecuteNonQuery()
                    ' The half-second Sleep blocks the calling thread before the confirmation.
                    System.Threading.Thread.Sleep(500)
                    MsgBox("Fingerprint Templates Save Successfully ", MsgBoxStyle.Information, "Saving")
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one audit entry for a school user under a new GUID. The date is stored as yyyy-MM-dd
    ''' and the time as the text the caller passes.
    ''' </summary>
    Public Sub trace(idutilisateur As String, nom As String, action As String, heure As String,
                    Date_ As Date, idEcole As String, Cycle As String)
        Try
            Call Connect()
            Using commandTrace As New SQLiteCommand("INSERT INTO trace (idtrace, idutilisateur, nom, action, heure, date_, IdEcole, Cycle, updated_at, is_deleted) VALUES (@idtrace, @idutilisateur, @nom, @action, @heure, @date_, @IdEcole, @Cycle, CURRENT_TIMESTAMP, 0)", con)
                commandTrace.Parameters.Clear()
                commandTrace.Parameters.AddWithValue("@idtrace", Guid.NewGuid.ToString())
                commandTrace.Parameters.AddWithValue("@idutilisateur", idutilisateur)
                commandTrace.Parameters.AddWithValue("@nom", nom)
                commandTrace.Parameters.AddWithValue("@action", action)
                commandTrace.Parameters.AddWithValue("@heure", heure)
                commandTrace.Parameters.AddWithValue("@date_", Date_.ToString("yyyy-MM-dd"))
                commandTrace.Parameters.AddWithValue("@IdEcole", idEcole)
                commandTrace.Parameters.AddWithValue("@Cycle", Cycle)
                commandTrace.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub


    ''' <summary>
    ''' Same audit insert for users, with no school or cycle columns.
    ''' </summary>
    Public Sub trace_Users(ByVal IdUser As String, ByVal nom As String, ByVal action As String, ByVal heure As String, ByVal Date_ As Date)
        Try
            Call Connect()
            Using commandTrace As New SQLiteCommand("INSERT INTO trace_users (idtrace, IdUser, nom, action, heure, date_, updated_at, is_deleted) VALUES (@idtrace, @IdUser, @nom, @action, @heure, @date_, CURRENT_TIMESTAMP, 0)", con)
                commandTrace.Parameters.Clear()
                commandTrace.Parameters.AddWithValue("@idtrace", Guid.NewGuid.ToString())
                commandTrace.Parameters.AddWithValue("@IdUser", IdUser)
                commandTrace.Parameters.AddWithValue("@nom", nom)
                commandTrace.Parameters.AddWithValue("@action", action)
                commandTrace.Parameters.AddWithValue("@heure", heure)
                commandTrace.Parameters.AddWithValue("@date_", Date_.ToString("yyyy-MM-dd"))
                commandTrace.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Creates or renames a section. It reads rows whose id or name matches and stops if the first
    ''' such row has the same name, ignoring case. Otherwise it inserts when the id is unknown, or
    ''' updates the active row with that id. Re-saving an existing section under its unchanged name
    ''' is therefore refused as a duplicate.
    ''' </summary>
    Public Sub Save_Section_(ByVal idSection As String, ByVal section As String)
        Try
            ' 🔹 Connexion à la base de données
            Connect()

            ' 🔍 Vérifier si la section existe déjà
            Using checkCmd As New SQLiteCommand("SELECT IdSection, Section FROM Section WHERE IdSection=@IdSection OR Section=@Section", con)
                checkCmd.Parameters.AddWithValue("@IdSection", idSection)
                checkCmd.Parameters.AddWithValue("@Section", section)

                Using lecteur As SQLiteDataReader = checkCmd.ExecuteReader()
                    ' Only the first returned row is examined. If that row is the one matched by
                    ' id and another row holds the new name, the rename still goes ahead.
                    If lecteur.Read() Then
                        If lecteur("Section").ToString().Equals(section, StringComparison.OrdinalIgnoreCase) Then
                            MsgBox("Cette section existe déjà." & vbCrLf & "Veuillez la renommer autrement.", MsgBoxStyle.Critical, "Avertissement")
                            Exit Sub
                        End If
                    End If
                End Using
            End Using

            ' 🔍 Vérifier si l'identifiant de section existe déjà dans la table
            Dim resultat As Integer
            Using checkSectionCmd As New SQLiteCommand("SELECT COUNT(*) FROM Section WHERE IdSection=@IdSection", con)
                checkSectionCmd.Parameters.AddWithValue("@IdSection", idSection)
                resultat = Convert.ToInt32(checkSectionCmd.ExecuteScalar())
            End Using

            ' ✅ Détermination de la requête SQL adaptée
            Dim query As String
            ' The INSERT writes no id: section's key is AUTOINCREMENT, so SQLite assigns the next
            ' number and the idSection parameter goes unused by that statement.
            If resultat = 0 Then
                ' 🔹 Nouvelle section
                query = "INSERT INTO Section (Section, updated_at, is_deleted) VALUES (@Section, CURRENT_TIMESTAMP, 0)"
            Else
                ' 🔹 Mise à jour de la section existante
                query = "UPDATE Section SET Section=@Section, updated_at=CURRENT_TIMESTAMP, synced=0 WHERE IdSection=@IdSection AND is_deleted=0"
            End If

            ' 🔹 Effectuer l'insertion ou la mise à jour
            Using cmdSave As New SQLiteCommand(query, con)
                cmdSave.Parameters.AddWithValue("@IdSection", idSection)
                cmdSave.Parameters.AddWithValue("@Section", section)
                cmdSave.ExecuteNonQuery()
            End Using

            ' 📝 Message de confirmation
            MsgBox("Opération effectuée avec succès.", MsgBoxStyle.Information, "Sauvegarde")

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Exception")
        End Try
    End Sub


    ''' <summary>
    ''' Same flow as Save_Section_, for options in option_. The IdSection argument is written into
    ''' the Section column.
    ''' </summary>
    Public Sub Save_Option_(ByVal idOption_ As String, ByVal option_ As String, ByVal IdSection As String)
        Try
            ' 🔹 Connexion à la base de données
            Connect()

            ' 🔍 Vérifier si l'option existe déjà
            Using checkCmd As New SQLiteCommand("SELECT IdOption, Option_ FROM Option_ WHERE IdOption=@IdOption OR Option_=@Option_", con)
                checkCmd.Parameters.AddWithValue("@IdOption", idOption_)
                checkCmd.Parameters.AddWithValue("@Option_", option_)

                Using lecteur As SQLiteDataReader = checkCmd.ExecuteReader()
                    If lecteur.Read() Then
                        If lecteur("Option_").ToString().Equals(option_, StringComparison.OrdinalIgnoreCase) Then
                            MsgBox("Cette option existe déjà." & vbCrLf & "Veuillez la renommer autrement.", MsgBoxStyle.Critical, "Avertissement")
                            Exit Sub
                        End If
                    End If
                End Using
            End Using

            ' 🔍 Vérifier si l'identifiant d'option existe déjà dans la table
            Dim resultat As Integer
            Using checkOptionCmd As New SQLiteCommand("SELECT COUNT(*) FROM Option_ WHERE IdOption=@IdOption", con)
                checkOptionCmd.Parameters.AddWithValue("@IdOption", idOption_)
                resultat = Convert.ToInt32(checkOptionCmd.ExecuteScalar())
            End Using

            ' ✅ Détermination de la requête SQL adaptée
            Dim query As String
            ' As with sections, an insert lets SQLite assign the option key.
            If resultat = 0 Then
                ' 🔹 Nouvelle option
                query = "INSERT INTO Option_ (Option_, Section, updated_at, is_deleted) VALUES (@Option_, @Section, CURRENT_TIMESTAMP, 0)"
            Else
                ' 🔹 Mise à jour de l'option existante
                query = "UPDATE Option_ SET Option_=@Option_, Section=@Section, updated_at=CURRENT_TIMESTAMP, synced=0 WHERE IdOption=@IdOption AND is_deleted=0"
            End If

            ' 🔹 Effectuer l'insertion ou la mise à jour
            Using cmdSave As New SQLiteCommand(query, con)
                cmdSave.Parameters.AddWithValue("@Option_", option_)
                cmdSave.Parameters.AddWithValue("@Section", IdSection)
                cmdSave.Parameters.AddWithValue("@IdOption", idOption_)
                cmdSave.ExecuteNonQuery()
            End Using

            ' 📝 Message de confirmation
            MsgBox("Opération effectuée avec succès.", MsgBoxStyle.Information, "Sauvegarde")

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Exception")
        End Try
    End Sub


    ''' <summary>
    ''' Same create-or-rename flow for global courses, except that the INSERT writes the caller's
    ''' idCours, because cours_global has a TEXT key.
    ''' </summary>
    Public Sub Save_Cours_Global(ByVal idCours As String, ByVal Cours As String)
        Try
            ' 🔹 Connexion à la base de données
            Connect()

            ' 🔍 Vérifier si le cours existe déjà
            Using checkCmd As New SQLiteCommand("SELECT IdCours, Cours FROM Cours_Global WHERE IdCours=@IdCours OR Cours=@Cours AND is_deleted=0", con)
                ' In the query above AND binds tighter than OR. A row matches when its id equals
                ' idCours, deleted or not, or when it is an active course with that name.
                checkCmd.Parameters.AddWithValue("@IdCours", idCours)
                checkCmd.Parameters.AddWithValue("@Cours", Cours)

                Using lecteur As SQLiteDataReader = checkCmd.ExecuteReader()
                    If lecteur.Read() Then
                        If lecteur("Cours").ToString().Equals(Cours, StringComparison.OrdinalIgnoreCase) Then
                            MsgBox("Ce cours existe déjà." & vbCrLf & "Veuillez le renommer autrement.", MsgBoxStyle.Critical, "Avertissement")
                            Exit Sub
                        End If
                    End If
                End Using
            End Using

            ' 🔍 Vérifier si l'identifiant du cours existe déjà dans la table
            Dim resultat As Integer
            Using checkCoursCmd As New SQLiteCommand("SELECT COUNT(*) FROM Cours_Global WHERE IdCours=@IdCours", con)
                checkCoursCmd.Parameters.AddWithValue("@IdCours", idCours)
                resultat = Convert.ToInt32(checkCoursCmd.ExecuteScalar())
            End Using

            ' ✅ Détermination de la requête SQL adaptée
            Dim query As String
            If resultat = 0 Then
                ' 🔹 Nouveau cours
                query = "INSERT INTO Cours_Global (IdCours, Cours, updated_at, is_deleted) VALUES (@IdCours, @Cours, CURRENT_TIMESTAMP, 0)"
            Else
                ' 🔹 Mise à jour du cours existant
                query = "UPDATE Cours_Global SET Cours=@Cours, updated_at=CURRENT_TIMESTAMP, synced=0 WHERE IdCours=@IdCours AND is_deleted=0"
            End If
            ' 🔹 Effectuer l'insertion ou la mise à jour
            Using cmdSave As New SQLiteCommand(query, con)
                cmdSave.Parameters.AddWithValue("@IdCours", idCours)
                cmdSave.Parameters.AddWithValue("@Cours", Cours)
                cmdSave.ExecuteNonQuery()
            End Using

            ' 📝 Message de confirmation
            MsgBox("Opération effectuée avec succès.", MsgBoxStyle.Information, "Sauvegarde")

        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Critical, "Exception")
        End Try
    End Sub


    ' =========================================================================================
    ' MOTEUR DE PRÉSENCE RFID (ARRIVÉE/SORTIE & IDENTIFICATION)
    ' ========================================================================================

    ''' <summary>
    ''' Identifie un Élève ou un Agent via son code carte physique RFID/QR.
    ''' Retourne : Nom, Prénom, Photo, Type ("ELEVE" ou "AGENT")
    ''' Inclut une sécurité : L'élève doit avoir une admission active cette année.
    ''' </summary>
    Public Function GetIdentiteParCode(ByVal code As String, ByVal anneeScolaire As String, ByVal idEcoleCourante As String) As DataTable
        Dim dt As New DataTable()
        ' Two branches are combined with UNION. A pupil matches through an ACTIF card linked to a
        ' non-deleted admission in the given year and school; an agent matches through its own
        ' Codecarte in that school. Both sides are trimmed and upper-cased, so ' ab12 ' matches
        ' 'AB12'. UNION drops identical rows, and without ORDER BY the order is not fixed when
        ' both branches match.
        Dim query As String = "
        SELECT e.ideleve as ID, e.Nom, e.Postnom, e.Prenom, e.Photo, 'ELEVE' as TypePers, a.IdEcole 
        FROM eleve e
        INNER JOIN admission a ON e.ideleve = a.IdEleve
        INNER JOIN carte_eleve ce ON a.idadmission = ce.idadmission
        WHERE UPPER(TRIM(ce.idcarte)) = UPPER(TRIM(@code)) 
        AND ce.statut = 'ACTIF'
        AND a.Annee_scolaire = @annee 
        AND a.IdEcole = @idEcole
        AND e.is_deleted = 0 AND a.is_deleted = 0

        UNION

        SELECT ag.idagent as ID, ag.Nom, ag.Postnom, ag.Prenom, ag.Photo, 'AGENT' as TypePers, ag.IdEcole 
        FROM agent ag
        WHERE UPPER(TRIM(ag.Codecarte)) = UPPER(TRIM(@code)) 
        AND ag.IdEcole = @idEcole
        AND ag.is_deleted = 0"

        Try
            ' Uses the Shared connection as it is, without Connect(), so the caller must have
            ' opened it; EnregistrerPointage does. On error an empty table is returned after the
            ' message.
            Using cmd As New SQLiteCommand(query, con)
                cmd.Parameters.AddWithValue("@code", code)
                cmd.Parameters.AddWithValue("@annee", anneeScolaire)
                cmd.Parameters.AddWithValue("@idEcole", idEcoleCourante)

                Using da As New SQLiteDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Erreur d'identification RFID : " & ex.Message)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Étape centrale : Gère si c'est une ARRIVÉE ou une SORTIE et répercute l'affichage
    ''' </summary>
    Public Sub EnregistrerPointage(ByVal codeScanne As String, ByVal anneeEnCours As String, ByVal Ecole As String)
        ' Any exception, including a failed Connect(), is caught and discarded below, so a failed
        ' scan shows nothing at all.
        Try
            ' Opens the fresh connection that GetIdentiteParCode, InsertArrivee and UpdateSortie
            ' all run on.
            Connect()
            ' On récupère la fenêtre principale pour afficher les résultats
            Dim frm As Form1 = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()

            ' 1. Identification
            Dim dtIdent As DataTable = GetIdentiteParCode(codeScanne.Trim(), anneeEnCours, Ecole)

            ' Only the first identity row is used.
            If dtIdent IsNot Nothing AndAlso dtIdent.Rows.Count > 0 Then
                Dim row = dtIdent.Rows(0)
                Dim idPers As String = row("ID").ToString()
                Dim typePers As String = row("TypePers").ToString()
                Dim idEcolePersonne As String = row("IdEcole").ToString()
                Dim nomComplet As String = $"{row("Nom")} {row("Postnom")} {row("Prenom")}"
                Dim photo As Object = row("Photo")
                ' Date and time come from the local clock as yyyy-MM-dd and HH:mm:ss. These
                ' strings are the keys that later scans compare against.
                Dim dateJour As String = DateTime.Now.ToString("yyyy-MM-dd")
                Dim heureActuelle As String = DateTime.Now.ToString("HH:mm:ss")

                ' 2. Vérification Arrivée ou Sortie
                Dim sqlCheck As String = "SELECT idpresence, HeureArrivee, HeureSortie FROM presence WHERE Identifiant = @id AND Date_ = @date AND is_deleted = 0 AND IdEcole=@ecole"
                ' Looks for today's active row in the identified person's school, not the Ecole
                ' argument. Whether a row exists decides between arrival and exit.
                Using cmdC As New SQLiteCommand(sqlCheck, con)
                    cmdC.Parameters.AddWithValue("@id", idPers)
                    cmdC.Parameters.AddWithValue("@date", dateJour)
                    cmdC.Parameters.AddWithValue("@ecole", idEcolePersonne)

                    Using reader As SQLiteDataReader = cmdC.ExecuteReader()
                        If reader.Read() Then
                            ' Déjà entré, on vérifie s'il est déjà sorti
                            If reader("HeureSortie").ToString() = "" Then
                                UpdateSortie(reader("idpresence").ToString(), heureActuelle)
                                If frm IsNot Nothing Then
                                    frm.AfficherSucces(nomComplet, "SORTIE ENREGISTRÉE", photo)
                                End If
                            Else
                                If frm IsNot Nothing Then frm.AfficherSucces(nomComplet, "DÉJÀ POINTÉ (ARRIVÉE/SORTIE)", photo)
                            End If
                        Else
                            ' Pas encore entré : Insertion Arrivée
                            InsertArrivee(idPers, typePers, dateJour, heureActuelle, idEcolePersonne, anneeEnCours)
                            If frm IsNot Nothing Then
                                frm.AfficherSucces(nomComplet, "ARRIVÉE ENREGISTRÉE", photo)
                            End If
                        End If
                    End Using
                End Using
            Else
                ' An unknown card, a card that is not ACTIF, or a pupil without an admission for
                ' this year and school all end here.
                If frm IsNot Nothing Then frm.AfficherSucces("CARTE NON RECONNUE", "Identifiant inconnu ou hors admission.", Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Inserts the arrival row with status PRESENT, no exit time and a new GUID key. updated_at
    ''' uses SQLite's datetime('now'), which is UTC, and is_deleted takes its column default of 0.
    ''' It runs on the Shared connection the caller opened.
    ''' </summary>
    Private Sub InsertArrivee(ByVal id As String, ByVal typePers As String, ByVal date_ As String, ByVal heure As String, ByVal idEcole As String, ByVal annee As String)
        Dim q As String = "INSERT INTO presence (idpresence, Identifiant, TypePersonne, Date_, HeureArrivee, Annee_scolaire, IdEcole, Statut, updated_at, synced) 
                           VALUES (@idp, @ident, @type, @date, @heure, @annee, @idecole, 'PRESENT', datetime('now'), 0)"
        Using cmd As New SQLiteCommand(q, con)
            cmd.Parameters.AddWithValue("@idp", Guid.NewGuid().ToString())
            cmd.Parameters.AddWithValue("@ident", id)
            cmd.Parameters.AddWithValue("@type", typePers)
            cmd.Parameters.AddWithValue("@date", date_)
            cmd.Parameters.AddWithValue("@heure", heure)
            cmd.Parameters.AddWithValue("@annee", annee)
            cmd.Parameters.AddWithValue("@idecole", idEcole)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Fills the exit time on the given row, restamps updated_at in UTC and resets synced. The
    ''' caller has already checked that no exit was recorded.
    ''' </summary>
    Private Sub UpdateSortie(ByVal idPresence As String, ByVal heure As String)
        Dim q As String = "UPDATE presence SET HeureSortie = @heure, updated_at = datetime('now'), synced = 0 
                           WHERE idpresence = @idp"
        Using cmd As New SQLiteCommand(q, con)
            cmd.Parameters.AddWithValue("@heure", heure)
            cmd.Parameters.AddWithValue("@idp", idPresence)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Returns the highest Annee_scolaire among the school's admissions, deleted ones included,
    ''' compared as text. Values must share one format, such as '2024-2025', for the latest year to
    ''' come first. With no admissions, or only NULL years, the current calendar year and the next
    ''' are returned. Uses the Shared connection without Connect().
    ''' </summary>
    Public Function GetAnneeScolaireActive(ByVal idEcole As String) As String
        Dim annee As String = ""
        ' On cherche la dernière année scolaire enregistrée pour cette école dans la table admission
        Dim query As String = "SELECT Annee_scolaire FROM admission WHERE IdEcole = @idecole 
                           ORDER BY Annee_scolaire DESC LIMIT 1"

        Using cmd As New SQLiteCommand(query, con)
            cmd.Parameters.AddWithValue("@idecole", idEcole)
            Dim res = cmd.ExecuteScalar()
            If res IsNot Nothing Then annee = res.ToString()
        End Using

        ' Si aucune admission n'est dispo, on génère une année par défaut (ex: 2025-2026)
        If String.IsNullOrEmpty(annee) Then
            annee = DateTime.Now.Year & "-" & (DateTime.Now.Year + 1)
        End If

        Return annee
    End Function

    ''' <summary>
    ''' Récupère la liste des passages du jour pour l'école spécifiée 
    ''' en effectuant un JOIN sur les tables eleve et agent pour avoir les noms.
    ''' </summary>
    Public Function GetPresencesDuJour(ByVal idEcole As String, ByVal dateJour As String) As DataTable
        ' Lists the day's scans for one school, newest arrival first. Name, sex and class come
        ' from correlated subqueries chosen by TypePersonne; a pupil's class is the promotion of
        ' an admission in the scan's school year. HeureArrivee is HH:mm:ss text, so the descending
        ' text sort is also chronological.
        Dim dt As New DataTable()
        ' Requête combinée INCLUANT le Sexe
        Dim query As String = "
    SELECT 
    p.HeureArrivee as [Arrivée], 
    p.HeureSortie as [Sortie], 
    p.TypePersonne as [Type],
    -- Récupération du Nom
    CASE 
        WHEN p.TypePersonne = 'ELEVE' THEN (SELECT Nom || ' ' || IFNULL(Postnom,'') || ' ' || Prenom FROM eleve WHERE ideleve = p.Identifiant)
        WHEN p.TypePersonne = 'AGENT' THEN (SELECT Nom || ' ' || Postnom || ' ' || Prenom FROM agent WHERE idagent = p.Identifiant)
    END AS [Nom Complet],
    -- AJOUT INDISPENSABLE DU SEXE
    CASE 
        WHEN p.TypePersonne = 'ELEVE' THEN (SELECT Sexe FROM eleve WHERE ideleve = p.Identifiant)
        ELSE 'N/A' 
    END AS [Sexe],
        CASE 
            WHEN p.TypePersonne = 'ELEVE' THEN (
                SELECT pr.Denommination 
                FROM promotion pr 
                INNER JOIN admission ad ON pr.idpromotion = ad.IdPromotion 
                WHERE ad.IdEleve = p.Identifiant AND ad.Annee_scolaire = p.Annee_scolaire
                LIMIT 1
            )
            ELSE 'PERSONNEL' 
        END AS [Classe/Service],
        p.Statut
    FROM presence p
    WHERE p.IdEcole = @idEcole 
    AND p.Date_ = @date 
    AND p.is_deleted = 0
    ORDER BY p.HeureArrivee DESC"

        ' Errors are logged rather than shown, and the table is returned in whatever state the
        ' fill left it.
        Try
            Connect()
            ' Agent names join Postnom without IFNULL. In SQLite, || with NULL yields NULL, so an
            ' agent without a Postnom gets an empty name.
            Using cmd As New SQLiteCommand(query, con)
                cmd.Parameters.AddWithValue("@idEcole", idEcole)
                cmd.Parameters.AddWithValue("@date", dateJour)
                Using da As New SQLiteDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
        Catch ex As Exception
            SynchronisationManager.LogToFile("❌ Erreur SQL GetPresencesDuJour : " & ex.Message)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Génère une liste des personnes ayant accumulé 3 absences ou plus 
    ''' sur le mois en cours (La surveillance du mois).
    ''' </summary>
    Public Function GetMisesEnGardeDuMois(ByVal idEcole As String, ByVal typePers As String) As DataTable
        ' Lists pupils or agents of a school with at least three absences in the current month.
        ' School days are the distinct dates this month on which anyone at the school scanned;
        ' absences are those days with no scan by the person. Example: 18 scan days, pupil present
        ' on 14, gives 4 and the pupil is listed. Any typePers other than 'ELEVE' selects the
        ' agent query.
        Dim dt As New DataTable()
        Dim query As String = ""

        ' Requete pour les Élèves
        If typePers = "ELEVE" Then
            ' Pupils are limited to admissions in the highest Annee_scolaire of the whole
            ' admission table, across all schools. strftime with 'now' uses UTC, so near a month
            ' boundary the current month can differ from local time.
            query = "
            SELECT 
                e.ideleve as [ID], 
                e.Nom || ' ' || IFNULL(e.Postnom,'') || ' ' || e.Prenom as [Nom Complet], 
                p.Denommination as [Classe],
                (
                    SELECT COUNT(DISTINCT date_formatee) 
                    FROM (
                        -- Ici on simule les jours de l'école (jours où au moins 1 personne a badgé)
                        SELECT DISTINCT Date_ as date_formatee FROM presence WHERE IdEcole = @idEcole AND strftime('%Y-%m', Date_) = strftime('%Y-%m', 'now')
                    ) AS jours_ecole
                    WHERE date_formatee NOT IN (SELECT Date_ FROM presence WHERE Identifiant = e.ideleve)
                ) AS [Absences Mois]
            FROM eleve e
            INNER JOIN admission a ON e.ideleve = a.IdEleve
            INNER JOIN promotion p ON a.IdPromotion = p.idpromotion
            WHERE e.IdEcole = @idEcole AND e.is_deleted = 0 AND a.Annee_scolaire = (SELECT MAX(Annee_scolaire) FROM admission)
            GROUP BY e.ideleve
            HAVING [Absences Mois] >= 3"
        Else
            ' Requete pour les Agents / Personnel administratif
            query = "
            SELECT 
                ag.idagent as [ID], 
                ag.Nom || ' ' || ag.Postnom || ' ' || ag.Prenom as [Nom Complet], 
                ag.Fonction as [Classe/Service],
                (
                    SELECT COUNT(DISTINCT date_formatee) 
                    FROM (
                        SELECT DISTINCT Date_ as date_formatee FROM presence WHERE IdEcole = @idEcole AND strftime('%Y-%m', Date_) = strftime('%Y-%m', 'now')
                    ) AS jours_ecole
                    WHERE date_formatee NOT IN (SELECT Date_ FROM presence WHERE Identifiant = ag.idagent)
                ) AS [Absences Mois]
            FROM agent ag
            WHERE ag.IdEcole = @idEcole AND ag.is_deleted = 0
            GROUP BY ag.idagent
            HAVING [Absences Mois] >= 3"
        End If

        ' Runs on the Shared connection without Connect() or Try, so the caller must have it open
        ' and must handle any error.
        Using cmd As New SQLiteCommand(query, con)
            cmd.Parameters.AddWithValue("@idEcole", idEcole)
            Using da As New SQLiteDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Version Paramétrée par Calendrier : Génère une liste des personnes ayant accumulé 3 absences ou plus
    ''' sur le mois et l'année de la 'dateRef'.
    ''' </summary>
    Public Function GetMisesEnGardeParDate(ByVal idEcole As String, ByVal typePers As String, ByVal dateRef As DateTime) As DataTable
        ' Same absence rule as GetMisesEnGardeDuMois, but for the month and year of dateRef,
        ' passed as zero-padded text to match strftime('%m') and strftime('%Y'); a dateRef in
        ' March gives '03'. The pupil query has no school-year filter, so a pupil with several
        ' admissions forms one group whose class comes from one of those rows.
        Dim dt As New DataTable()
        Dim moisFiltre As String = dateRef.ToString("MM")
        Dim anneeFiltre = dateRef.ToString("yyyy")
        Dim query As String = ""

        If typePers = "ELEVE" Then
            query = "
            SELECT 
                e.ideleve as [ID], 
                e.Nom || ' ' || IFNULL(e.Postnom,'') || ' ' || e.Prenom as [Nom Complet], 
                p.Denommination as [Classe/Service],
                (
                    SELECT COUNT(DISTINCT Date_) 
                    FROM presence 
                    WHERE IdEcole = @idEcole 
                    AND strftime('%m', Date_) = @mois AND strftime('%Y', Date_) = @annee
                    AND Date_ NOT IN (SELECT Date_ FROM presence WHERE Identifiant = e.ideleve)
                ) AS [Absences Mois]
            FROM eleve e
            INNER JOIN admission a ON e.ideleve = a.IdEleve
            INNER JOIN promotion p ON a.IdPromotion = p.idpromotion
            WHERE e.IdEcole = @idEcole AND e.is_deleted = 0
            GROUP BY e.ideleve
            HAVING [Absences Mois] >= 3"
        Else
            query = "
            SELECT 
                ag.idagent as [ID], 
                ag.Nom || ' ' || ag.Postnom || ' ' || ag.Prenom as [Nom Complet], 
                ag.Fonction as [Classe/Service],
                (
                    SELECT COUNT(DISTINCT Date_) 
                    FROM presence 
                    WHERE IdEcole = @idEcole 
                    AND strftime('%m', Date_) = @mois AND strftime('%Y', Date_) = @annee
                    AND Date_ NOT IN (SELECT Date_ FROM presence WHERE Identifiant = ag.idagent)
                ) AS [Absences Mois]
            FROM agent ag
            WHERE ag.IdEcole = @idEcole AND ag.is_deleted = 0
            GROUP BY ag.idagent
            HAVING [Absences Mois] >= 3"
        End If

        Try
            ' Unlike the monthly version, this one connects first and logs errors, returning the
            ' table as filled so far.
            Connect()
            Using cmd As New SQLiteCommand(query, con)
                cmd.Parameters.AddWithValue("@idEcole", idEcole)
                cmd.Parameters.AddWithValue("@mois", moisFiltre)
                cmd.Parameters.AddWithValue("@annee", anneeFiltre)
                Using da As New SQLiteDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
        Catch ex As Exception
            SynchronisationManager.LogToFile("❌ Erreur GetMisesEnGardeParDate : " & ex.Message)
        End Try
        Return dt
    End Function
End Class
