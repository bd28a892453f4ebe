Option Strict Off
Option Explicit On

' Fourth part of the typed DataSet1 (with DataSet1.Designer.vb, DataSet1.2.Designer.vb and
' DataSet1.3.Designer.vb): the DataSet's constructor and the tables it holds, the members of each
' typed table that the other parts or the forms call and no part holds, the typed rows, and the
' row-change event types. Recu_, Lettre_, Eleve_ and Rang_Proclamation are plain tables: the
' adapters that fill them create their columns from their SELECTs.
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tableEleve As EleveDataTable
    
    Private tableAgent As AgentDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property Eleve() As EleveDataTable
        Get
            Return Me.tableEleve
        End Get
    End Property
    
    Public ReadOnly Property Agent() As AgentDataTable
        Get
            Return Me.tableAgent
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "DataSet1"
        MyBase.Tables.Add(New Proclamation_DataTable())
        MyBase.Tables.Add(New Cotation_DataTable())
        MyBase.Tables.Add(New Cotation_primaireDataTable())
        Me.tableEleve = New EleveDataTable()
        MyBase.Tables.Add(Me.tableEleve)
        Me.tableAgent = New AgentDataTable()
        MyBase.Tables.Add(Me.tableAgent)
        MyBase.Tables.Add(New Global.System.Data.DataTable("Recu_"))
        MyBase.Tables.Add(New Global.System.Data.DataTable("Lettre_"))
        MyBase.Tables.Add(New Global.System.Data.DataTable("Eleve_"))
        MyBase.Tables.Add(New Global.System.Data.DataTable("Rang_Proclamation"))
    End Sub
    
    Partial Public Class Proclamation_DataTable
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Proclamation_"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
    Partial Public Class Cotation_DataTable
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As Cotation_Row
            Get
                Return CType(Me.Rows(index),Cotation_Row)
            End Get
        End Property
        
        Public Event Cotation_RowChanging As Cotation_RowChangeEventHandler
        
        Public Event Cotation_RowChanged As Cotation_RowChangeEventHandler
        
        Public Event Cotation_RowDeleting As Cotation_RowChangeEventHandler
        
        Public Event Cotation_RowDeleted As Cotation_RowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Cotation_DataTable = CType(MyBase.Clone,Cotation_DataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Cotation_DataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnIdEleve = MyBase.Columns("IdEleve")
            Me.columnNom = MyBase.Columns("Nom")
            Me.columnPostnom = MyBase.Columns("Postnom")
            Me.columnPrenom = MyBase.Columns("Prenom")
            Me.columnPromotion = MyBase.Columns("Promotion")
            Me.columnDate_nais = MyBase.Columns("Date_nais")
            Me.columnLieu_nais = MyBase.Columns("Lieu_nais")
            Me.columnSexe = MyBase.Columns("Sexe")
            Me.columnCours = MyBase.Columns("Cours")
            Me.columnponderation = MyBase.Columns("ponderation")
            Me.columnP1 = MyBase.Columns("P1")
            Me.columnP2 = MyBase.Columns("P2")
            Me.columnP3 = MyBase.Columns("P3")
            Me.columnP4 = MyBase.Columns("P4")
            Me.columnP5 = MyBase.Columns("P5")
            Me.columnP6 = MyBase.Columns("P6")
            Me.columnP7 = MyBase.Columns("P7")
            Me.columnP8 = MyBase.Columns("P8")
            Me.columnP9 = MyBase.Columns("P9")
            Me.columnExamen1 = MyBase.Columns("Examen1")
            Me.columnExamen2 = MyBase.Columns("Examen2")
            Me.columnExamen3 = MyBase.Columns("Examen3")
            Me.columnEcole = MyBase.Columns("Ecole")
            Me.columnProvince = MyBase.Columns("Province")
            Me.columnVille = MyBase.Columns("Ville")
            Me.columnCommune = MyBase.Columns("Commune")
            Me.columnAnnee_scolaire = MyBase.Columns("Annee_scolaire")
            Me.columnUtilisateur = MyBase.Columns("Utilisateur")
            Me.columnApplication = MyBase.Columns("Application")
            Me.columnConduite = MyBase.Columns("Conduite")
            Me.columnQR = MyBase.Columns("QR")
            Me.columnRepechage_cours = MyBase.Columns("Repechage_cours")
            Me.columnPourcentage_Rep = MyBase.Columns("Pourcentage_Rep")
            Me.columnDate_ = MyBase.Columns("Date_")
            Me.columnMaxE = MyBase.Columns("MaxE")
            Me.columnMaxTot = MyBase.Columns("MaxTot")
            Me.columnMaxTG = MyBase.Columns("MaxTG")
            Me.columnTotEx1 = MyBase.Columns("TotEx1")
            Me.columnTotEx2 = MyBase.Columns("TotEx2")
            Me.columnTG = MyBase.Columns("TG")
            Me.columnDenommination = MyBase.Columns("Denommination")
            Me.columnCond1 = MyBase.Columns("Cond1")
            Me.columnCond2 = MyBase.Columns("Cond2")
            Me.columnCond3 = MyBase.Columns("Cond3")
            Me.columnCond4 = MyBase.Columns("Cond4")
            Me.columnCond5 = MyBase.Columns("Cond5")
            Me.columnCond6 = MyBase.Columns("Cond6")
            Me.columnTotCond = MyBase.Columns("TotCond")
            Me.columnRang = MyBase.Columns("Rang")
            Me.columnTotalEleves = MyBase.Columns("TotalEleves")
        End Sub
        
    End Class
    
    Partial Public Class Cotation_primaireDataTable
        
        Private columnIdEleve As Global.System.Data.DataColumn
        
        Private columnNom As Global.System.Data.DataColumn
        
        Private columnPostnom As Global.System.Data.DataColumn
        
        Private columnPrenom As Global.System.Data.DataColumn
        
        Private columnPromotion As Global.System.Data.DataColumn
        
        Private columnDate_nais As Global.System.Data.DataColumn
        
        Private columnLieu_nais As Global.System.Data.DataColumn
        
        Private columnSexe As Global.System.Data.DataColumn
        
        Private columnCours As Global.System.Data.DataColumn
        
        Private columnponderation As Global.System.Data.DataColumn
        
        Private columnP1 As Global.System.Data.DataColumn
        
        Private columnP2 As Global.System.Data.DataColumn
        
        Private columnP3 As Global.System.Data.DataColumn
        
        Private columnP4 As Global.System.Data.DataColumn
        
        Private columnP5 As Global.System.Data.DataColumn
        
        Private columnP6 As Global.System.Data.DataColumn
        
        Private columnP7 As Global.System.Data.DataColumn
        
        Private columnP8 As Global.System.Data.DataColumn
        
        Private columnP9 As Global.System.Data.DataColumn
        
        Private columnExamen1 As Global.System.Data.DataColumn
        
        Private columnExamen2 As Global.System.Data.DataColumn
        
        Private columnExamen3 As Global.System.Data.DataColumn
        
        Private columnEcole As Global.System.Data.DataColumn
        
        Private columnProvince As Global.System.Data.DataColumn
        
        Private columnVille As Global.System.Data.DataColumn
        
        Private columnCommune As Global.System.Data.DataColumn
        
        Private columnAnnee_scolaire As Global.System.Data.DataColumn
        
        Private columnUtilisateur As Global.System.Data.DataColumn
        
        Private columnApplication As Global.System.Data.DataColumn
        
        Private columnConduite As Global.System.Data.DataColumn
        
        Private columnQR As Global.System.Data.DataColumn
        
        Private columnRepechage_cours As Global.System.Data.DataColumn
        
        Private columnPourcentage_Rep As Global.System.Data.DataColumn
        
        Private columnDate_ As Global.System.Data.DataColumn
        
        Private columnMaxE As Global.System.Data.DataColumn
        
        Private columnMaxTot As Global.System.Data.DataColumn
        
        Private columnMaxTG As Global.System.Data.DataColumn
        
        Private columnDenommination As Global.System.Data.DataColumn
        
        Private columnCond1 As Global.System.Data.DataColumn
        
        Private columnCond2 As Global.System.Data.DataColumn
        
        Private columnCond3 As Global.System.Data.DataColumn
        
        Private columnCond4 As Global.System.Data.DataColumn
        
        Private columnCond5 As Global.System.Data.DataColumn
        
        Private columnCond6 As Global.System.Data.DataColumn
        
        Private columnTotCond As Global.System.Data.DataColumn
        
        Private columnRang As Global.System.Data.DataColumn
        
        Private columnTotalEleves As Global.System.Data.DataColumn
        
        Private columnCategorie As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Cotation_primaire"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
    Partial Public Class EleveDataTable
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EleveDataTable = CType(MyBase.Clone,EleveDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EleveDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnIdEleve = MyBase.Columns("IdEleve")
            Me.columnNom = MyBase.Columns("Nom")
            Me.columnPostnom = MyBase.Columns("Postnom")
            Me.columnPrenom = MyBase.Columns("Prenom")
            Me.columnSexe = MyBase.Columns("Sexe")
            Me.columnPromotion = MyBase.Columns("Promotion")
            Me.columnLieuNaissance = MyBase.Columns("LieuNaissance")
            Me.columnDateNaissance = MyBase.Columns("DateNaissance")
            Me.columnAnneeScolaire = MyBase.Columns("AnneeScolaire")
            Me.columnPhoto = MyBase.Columns("Photo")
            Me.columnFilgrane = MyBase.Columns("Filgrane")
            Me.columnDateEmission = MyBase.Columns("DateEmission")
            Me.columnDateExpiration = MyBase.Columns("DateExpiration")
            Me.columnQrCode = MyBase.Columns("QrCode")
            Me.columnLogo = MyBase.Columns("Logo")
            Me.columnNom_Ecole = MyBase.Columns("Nom_Ecole")
        End Sub
        
        Private Sub InitClass()
            Me.columnIdEleve = New Global.System.Data.DataColumn("IdEleve", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEleve)
            Me.columnNom = New Global.System.Data.DataColumn("Nom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNom)
            Me.columnPostnom = New Global.System.Data.DataColumn("Postnom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostnom)
            Me.columnPrenom = New Global.System.Data.DataColumn("Prenom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrenom)
            Me.columnSexe = New Global.System.Data.DataColumn("Sexe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSexe)
            Me.columnPromotion = New Global.System.Data.DataColumn("Promotion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPromotion)
            Me.columnLieuNaissance = New Global.System.Data.DataColumn("LieuNaissance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLieuNaissance)
            Me.columnDateNaissance = New Global.System.Data.DataColumn("DateNaissance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateNaissance)
            Me.columnAnneeScolaire = New Global.System.Data.DataColumn("AnneeScolaire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnneeScolaire)
            Me.columnPhoto = New Global.System.Data.DataColumn("Photo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhoto)
            Me.columnFilgrane = New Global.System.Data.DataColumn("Filgrane", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilgrane)
            Me.columnDateEmission = New Global.System.Data.DataColumn("DateEmission", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateEmission)
            Me.columnDateExpiration = New Global.System.Data.DataColumn("DateExpiration", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateExpiration)
            Me.columnQrCode = New Global.System.Data.DataColumn("QrCode", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQrCode)
            Me.columnLogo = New Global.System.Data.DataColumn("Logo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo)
            Me.columnNom_Ecole = New Global.System.Data.DataColumn("Nom_Ecole", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNom_Ecole)
        End Sub
        
        Public Function NewEleveRow() As EleveRow
            Return CType(Me.NewRow,EleveRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EleveRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EleveRow)
        End Function
        
    End Class
    
    Partial Public Class AgentDataTable
        
        Public ReadOnly Property idagentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidagent
            End Get
        End Property
        
        Public ReadOnly Property NomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNom
            End Get
        End Property
        
        Public ReadOnly Property PostnomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostnom
            End Get
        End Property
        
        Public ReadOnly Property PrenomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrenom
            End Get
        End Property
        
        Public ReadOnly Property Fonction_Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFonction_
            End Get
        End Property
        
        Public ReadOnly Property GradeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade
            End Get
        End Property
        
        Public ReadOnly Property PhotoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhoto
            End Get
        End Property
        
        Public ReadOnly Property QrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQr
            End Get
        End Property
        
        Public ReadOnly Property EcoleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEcole
            End Get
        End Property
        
        Public ReadOnly Property SexeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSexe
            End Get
        End Property
        
        Public ReadOnly Property AdresseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdresse
            End Get
        End Property
        
        Public ReadOnly Property VilleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVille
            End Get
        End Property
        
        Public ReadOnly Property Date_Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate_
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As AgentRow
            Get
                Return CType(Me.Rows(index),AgentRow)
            End Get
        End Property
        
        Public Overloads Sub AddAgentRow(ByVal row As AgentRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AgentDataTable = CType(MyBase.Clone,AgentDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AgentDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnidagent = MyBase.Columns("idagent")
            Me.columnNom = MyBase.Columns("Nom")
            Me.columnPostnom = MyBase.Columns("Postnom")
            Me.columnPrenom = MyBase.Columns("Prenom")
            Me.columnFonction_ = MyBase.Columns("Fonction_")
            Me.columnGrade = MyBase.Columns("Grade")
            Me.columnPhoto = MyBase.Columns("Photo")
            Me.columnQr = MyBase.Columns("Qr")
            Me.columnEcole = MyBase.Columns("Ecole")
            Me.columnSexe = MyBase.Columns("Sexe")
            Me.columnAdresse = MyBase.Columns("Adresse")
            Me.columnVille = MyBase.Columns("Ville")
            Me.columnDate_ = MyBase.Columns("Date_")
        End Sub
        
        Private Sub InitClass()
            Me.columnidagent = New Global.System.Data.DataColumn("idagent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidagent)
            Me.columnNom = New Global.System.Data.DataColumn("Nom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNom)
            Me.columnPostnom = New Global.System.Data.DataColumn("Postnom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostnom)
            Me.columnPrenom = New Global.System.Data.DataColumn("Prenom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrenom)
            Me.columnFonction_ = New Global.System.Data.DataColumn("Fonction_", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFonction_)
            Me.columnGrade = New Global.System.Data.DataColumn("Grade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade)
            Me.columnPhoto = New Global.System.Data.DataColumn("Photo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhoto)
            Me.columnQr = New Global.System.Data.DataColumn("Qr", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQr)
            Me.columnEcole = New Global.System.Data.DataColumn("Ecole", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEcole)
            Me.columnSexe = New Global.System.Data.DataColumn("Sexe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSexe)
            Me.columnAdresse = New Global.System.Data.DataColumn("Adresse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdresse)
            Me.columnVille = New Global.System.Data.DataColumn("Ville", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVille)
            Me.columnDate_ = New Global.System.Data.DataColumn("Date_", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate_)
        End Sub
        
        Public Function NewAgentRow() As AgentRow
            Return CType(Me.NewRow,AgentRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AgentRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AgentRow)
        End Function
        
    End Class
    
    Partial Public Class Proclamation_Row
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        
    End Class
    
    Partial Public Class Cotation_Row
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        
    End Class
    
    Partial Public Class Cotation_primaireRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        
    End Class
    
    Partial Public Class EleveRow
        Inherits Global.System.Data.DataRow
        
        Private tableEleve As EleveDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEleve = CType(Me.Table,EleveDataTable)
        End Sub
        
        Public Property IdEleve() As String
            Get
                Try 
                    Return CType(Me(Me.tableEleve.IdEleveColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdEleve' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.IdEleveColumn) = value
            End Set
        End Property
        
        Public Property Nom() As String
            Get
                Try 
                    Return CType(Me(Me.tableEleve.NomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nom' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.NomColumn) = value
            End Set
        End Property
        
        Public Property Postnom() As String
            Get
                Try 
                    Return CType(Me(Me.tableEleve.PostnomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Postnom' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.PostnomColumn) = value
            End Set
        End Property
        
        Public Property Prenom() As String
            Get
                Try 
                    Return CType(Me(Me.tableEleve.PrenomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prenom' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.PrenomColumn) = value
            End Set
        End Property
        
        Public Property Sexe() As String
            Get
                Try 
                    Return CType(Me(Me.tableEleve.SexeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sexe' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.SexeColumn) = value
            End Set
        End Property
        
        Public Property Promotion() As String
            Get
                Try 
                    Return CType(Me(Me.tableEleve.PromotionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Promotion' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.PromotionColumn) = value
            End Set
        End Property
        
        Public Property LieuNaissance() As String
            Get
                Try 
                    Return CType(Me(Me.tableEleve.LieuNaissanceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LieuNaissance' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.LieuNaissanceColumn) = value
            End Set
        End Property
        
        Public Property DateNaissance() As String
            Get
                Try 
                    Return CType(Me(Me.tableEleve.DateNaissanceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateNaissance' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.DateNaissanceColumn) = value
            End Set
        End Property
        
        Public Property AnneeScolaire() As String
            Get
                Try 
                    Return CType(Me(Me.tableEleve.AnneeScolaireColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AnneeScolaire' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.AnneeScolaireColumn) = value
            End Set
        End Property
        
        Public Property Photo() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableEleve.PhotoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Photo' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.PhotoColumn) = value
            End Set
        End Property
        
        Public Property Filgrane() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableEleve.FilgraneColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Filgrane' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.FilgraneColumn) = value
            End Set
        End Property
        
        Public Property DateEmission() As String
            Get
                Try 
                    Return CType(Me(Me.tableEleve.DateEmissionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateEmission' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.DateEmissionColumn) = value
            End Set
        End Property
        
        Public Property DateExpiration() As String
            Get
                Try 
                    Return CType(Me(Me.tableEleve.DateExpirationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateExpiration' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.DateExpirationColumn) = value
            End Set
        End Property
        
        Public Property QrCode() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableEleve.QrCodeColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QrCode' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.QrCodeColumn) = value
            End Set
        End Property
        
        Public Property Logo() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableEleve.LogoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Logo' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.LogoColumn) = value
            End Set
        End Property
        
        Public Property Nom_Ecole() As String
            Get
                Try 
                    Return CType(Me(Me.tableEleve.Nom_EcoleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nom_Ecole' in table 'Eleve' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEleve.Nom_EcoleColumn) = value
            End Set
        End Property
        
    End Class
    
    Partial Public Class AgentRow
        Inherits Global.System.Data.DataRow
        
        Private tableAgent As AgentDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAgent = CType(Me.Table,AgentDataTable)
        End Sub
        
        Public Property idagent() As String
            Get
                Try 
                    Return CType(Me(Me.tableAgent.idagentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'idagent' in table 'Agent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAgent.idagentColumn) = value
            End Set
        End Property
        
        Public Property Nom() As String
            Get
                Try 
                    Return CType(Me(Me.tableAgent.NomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nom' in table 'Agent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAgent.NomColumn) = value
            End Set
        End Property
        
        Public Property Postnom() As String
            Get
                Try 
                    Return CType(Me(Me.tableAgent.PostnomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Postnom' in table 'Agent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAgent.PostnomColumn) = value
            End Set
        End Property
        
        Public Property Prenom() As String
            Get
                Try 
                    Return CType(Me(Me.tableAgent.PrenomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prenom' in table 'Agent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAgent.PrenomColumn) = value
            End Set
        End Property
        
        Public Property Fonction_() As String
            Get
                Try 
                    Return CType(Me(Me.tableAgent.Fonction_Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fonction_' in table 'Agent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAgent.Fonction_Column) = value
            End Set
        End Property
        
        Public Property Grade() As String
            Get
                Try 
                    Return CType(Me(Me.tableAgent.GradeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Grade' in table 'Agent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAgent.GradeColumn) = value
            End Set
        End Property
        
        Public Property Photo() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableAgent.PhotoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Photo' in table 'Agent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAgent.PhotoColumn) = value
            End Set
        End Property
        
        Public Property Qr() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableAgent.QrColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qr' in table 'Agent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAgent.QrColumn) = value
            End Set
        End Property
        
        Public Property Ecole() As String
            Get
                Try 
                    Return CType(Me(Me.tableAgent.EcoleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ecole' in table 'Agent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAgent.EcoleColumn) = value
            End Set
        End Property
        
        Public Property Sexe() As String
            Get
                Try 
                    Return CType(Me(Me.tableAgent.SexeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sexe' in table 'Agent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAgent.SexeColumn) = value
            End Set
        End Property
        
        Public Property Adresse() As String
            Get
                Try 
                    Return CType(Me(Me.tableAgent.AdresseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adresse' in table 'Agent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAgent.AdresseColumn) = value
            End Set
        End Property
        
        Public Property Ville() As String
            Get
                Try 
                    Return CType(Me(Me.tableAgent.VilleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ville' in table 'Agent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAgent.VilleColumn) = value
            End Set
        End Property
        
        Public Property Date_() As String
            Get
                Try 
                    Return CType(Me(Me.tableAgent.Date_Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_' in table 'Agent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAgent.Date_Column) = value
            End Set
        End Property
        
    End Class
    
    Public Class Proclamation_RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Proclamation_Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As Proclamation_Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As Proclamation_Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
        
    End Class
    
    Public Class Cotation_RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Cotation_Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As Cotation_Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As Cotation_Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
        
    End Class
    
    Public Class Cotation_primaireRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Cotation_primaireRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As Cotation_primaireRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As Cotation_primaireRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
        
    End Class
    
    Public Class EleveRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EleveRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As EleveRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As EleveRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
        
    End Class
    
    Public Class AgentRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AgentRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As AgentRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As AgentRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
        
    End Class
    
    Public Delegate Sub Proclamation_RowChangeEventHandler(ByVal sender As Object, ByVal e As Proclamation_RowChangeEvent)
    
    Public Delegate Sub Cotation_RowChangeEventHandler(ByVal sender As Object, ByVal e As Cotation_RowChangeEvent)
    
    Public Delegate Sub Cotation_primaireRowChangeEventHandler(ByVal sender As Object, ByVal e As Cotation_primaireRowChangeEvent)
    
    Public Delegate Sub EleveRowChangeEventHandler(ByVal sender As Object, ByVal e As EleveRowChangeEvent)
    
    Public Delegate Sub AgentRowChangeEventHandler(ByVal sender As Object, ByVal e As AgentRowChangeEvent)
    
End Class
