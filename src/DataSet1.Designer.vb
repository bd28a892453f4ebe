Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Proclamation_DataTable
        Inherits Global.System.Data.TypedTableBase(Of Proclamation_Row)
        
        Private columnIdProclamation As Global.System.Data.DataColumn
        
        Private columnNomEleve As Global.System.Data.DataColumn
        
        Private columnPlace As Global.System.Data.DataColumn
        
        Private columnDate_ As Global.System.Data.DataColumn
        
        Private columnPeriode As Global.System.Data.DataColumn
        
        Private columnPromotion As Global.System.Data.DataColumn
        
        Private columnNom_Ecole As Global.System.Data.DataColumn
        
        Private columnProvince As Global.System.Data.DataColumn
        
        Private columnVille As Global.System.Data.DataColumn
        
        Private columnCommune As Global.System.Data.DataColumn
        
        Private columnAdresse As Global.System.Data.DataColumn
        
        Private columnLogo As Global.System.Data.DataColumn
        
        Private columnAnnee_scolaire As Global.System.Data.DataColumn
        
        Private columnIdEleve As Global.System.Data.DataColumn
        
        Private columnRCCM As Global.System.Data.DataColumn
        
        Private columnIDNAT As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnContact As Global.System.Data.DataColumn
        
        Private columnPourcentage As Global.System.Data.DataColumn
        
        Private columnReussite As Global.System.Data.DataColumn
        
        Private columnEchec As Global.System.Data.DataColumn
        
        Private columnTauxR As Global.System.Data.DataColumn
        
        Private columnTauxE As Global.System.Data.DataColumn
        
        Private columnEchec_E As Global.System.Data.DataColumn
        
        Private columnReussite_E As Global.System.Data.DataColumn
        
        Private columnTauxE_E As Global.System.Data.DataColumn
        
        Private columnTauxR_E As Global.System.Data.DataColumn
        
        Private columnTotalEleves As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ContactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PourcentageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPourcentage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ReussiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReussite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EchecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEchec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TauxRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTauxR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TauxEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTauxE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Echec_EColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEchec_E
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Reussite_EColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReussite_E
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TauxE_EColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTauxE_E
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TauxR_EColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTauxR_E
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TotalElevesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalEleves
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Proclamation_Row
            Get
                Return CType(Me.Rows(index),Proclamation_Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event Proclamation_RowChanging As Proclamation_RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event Proclamation_RowChanged As Proclamation_RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event Proclamation_RowDeleting As Proclamation_RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event Proclamation_RowDeleted As Proclamation_RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddProclamation_Row(ByVal row As Proclamation_Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddProclamation_Row( _
                    ByVal IdProclamation As String,  _
                    ByVal NomEleve As String,  _
                    ByVal Place As String,  _
                    ByVal Date_ As String,  _
                    ByVal Periode As String,  _
                    ByVal Promotion As String,  _
                    ByVal Nom_Ecole As String,  _
                    ByVal Province As String,  _
                    ByVal Ville As String,  _
                    ByVal Commune As String,  _
                    ByVal Adresse As String,  _
                    ByVal Logo As Byte(),  _
                    ByVal Annee_scolaire As String,  _
                    ByVal IdEleve As String,  _
                    ByVal RCCM As String,  _
                    ByVal IDNAT As String,  _
                    ByVal Email As String,  _
                    ByVal Contact As String,  _
                    ByVal Pourcentage As Double,  _
                    ByVal Reussite As String,  _
                    ByVal Echec As String,  _
                    ByVal TauxR As Double,  _
                    ByVal TauxE As Double,  _
                    ByVal Echec_E As Double,  _
                    ByVal Reussite_E As Double,  _
                    ByVal TauxE_E As Double,  _
                    ByVal TauxR_E As Double,  _
                    ByVal TotalEleves As Integer) As Proclamation_Row
            Dim rowProclamation_Row As Proclamation_Row = CType(Me.NewRow,Proclamation_Row)
            Dim columnValuesArray() As Object = New Object() {IdProclamation, NomEleve, Place, Date_, Periode, Promotion, Nom_Ecole, Province, Ville, Commune, Adresse, Logo, Annee_scolaire, IdEleve, RCCM, IDNAT, Email, Contact, Pourcentage, Reussite, Echec, TauxR, TauxE, Echec_E, Reussite_E, TauxE_E, TauxR_E, TotalEleves}
            rowProclamation_Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowProclamation_Row)
            Return rowProclamation_Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Proclamation_DataTable = CType(MyBase.Clone,Proclamation_DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Proclamation_DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIdProclamation = MyBase.Columns("IdProclamation")
            Me.columnNomEleve = MyBase.Columns("NomEleve")
            Me.columnPlace = MyBase.Columns("Place")
            Me.columnDate_ = MyBase.Columns("Date_")
            Me.columnPeriode = MyBase.Columns("Periode")
            Me.columnPromotion = MyBase.Columns("Promotion")
            Me.columnNom_Ecole = MyBase.Columns("Nom_Ecole")
            Me.columnProvince = MyBase.Columns("Province")
            Me.columnVille = MyBase.Columns("Ville")
            Me.columnCommune = MyBase.Columns("Commune")
            Me.columnAdresse = MyBase.Columns("Adresse")
            Me.columnLogo = MyBase.Columns("Logo")
            Me.columnAnnee_scolaire = MyBase.Columns("Annee_scolaire")
            Me.columnIdEleve = MyBase.Columns("IdEleve")
            Me.columnRCCM = MyBase.Columns("RCCM")
            Me.columnIDNAT = MyBase.Columns("IDNAT")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnContact = MyBase.Columns("Contact")
            Me.columnPourcentage = MyBase.Columns("Pourcentage")
            Me.columnReussite = MyBase.Columns("Reussite")
            Me.columnEchec = MyBase.Columns("Echec")
            Me.columnTauxR = MyBase.Columns("TauxR")
            Me.columnTauxE = MyBase.Columns("TauxE")
            Me.columnEchec_E = MyBase.Columns("Echec_E")
            Me.columnReussite_E = MyBase.Columns("Reussite_E")
            Me.columnTauxE_E = MyBase.Columns("TauxE_E")
            Me.columnTauxR_E = MyBase.Columns("TauxR_E")
            Me.columnTotalEleves = MyBase.Columns("TotalEleves")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIdProclamation = New Global.System.Data.DataColumn("IdProclamation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdProclamation)
            Me.columnNomEleve = New Global.System.Data.DataColumn("NomEleve", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomEleve)
            Me.columnPlace = New Global.System.Data.DataColumn("Place", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlace)
            Me.columnDate_ = New Global.System.Data.DataColumn("Date_", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate_)
            Me.columnPeriode = New Global.System.Data.DataColumn("Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriode)
            Me.columnPromotion = New Global.System.Data.DataColumn("Promotion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPromotion)
            Me.columnNom_Ecole = New Global.System.Data.DataColumn("Nom_Ecole", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNom_Ecole)
            Me.columnProvince = New Global.System.Data.DataColumn("Province", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvince)
            Me.columnVille = New Global.System.Data.DataColumn("Ville", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVille)
            Me.columnCommune = New Global.System.Data.DataColumn("Commune", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommune)
            Me.columnAdresse = New Global.System.Data.DataColumn("Adresse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdresse)
            Me.columnLogo = New Global.System.Data.DataColumn("Logo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo)
            Me.columnAnnee_scolaire = New Global.System.Data.DataColumn("Annee_scolaire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnnee_scolaire)
            Me.columnIdEleve = New Global.System.Data.DataColumn("IdEleve", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEleve)
            Me.columnRCCM = New Global.System.Data.DataColumn("RCCM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRCCM)
            Me.columnIDNAT = New Global.System.Data.DataColumn("IDNAT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDNAT)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnContact = New Global.System.Data.DataColumn("Contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContact)
            Me.columnPourcentage = New Global.System.Data.DataColumn("Pourcentage", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPourcentage)
            Me.columnReussite = New Global.System.Data.DataColumn("Reussite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReussite)
            Me.columnEchec = New Global.System.Data.DataColumn("Echec", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEchec)
            Me.columnTauxR = New Global.System.Data.DataColumn("TauxR", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTauxR)
            Me.columnTauxE = New Global.System.Data.DataColumn("TauxE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTauxE)
            Me.columnEchec_E = New Global.System.Data.DataColumn("Echec_E", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEchec_E)
            Me.columnReussite_E = New Global.System.Data.DataColumn("Reussite_E", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReussite_E)
            Me.columnTauxE_E = New Global.System.Data.DataColumn("TauxE_E", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTauxE_E)
            Me.columnTauxR_E = New Global.System.Data.DataColumn("TauxR_E", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTauxR_E)
            Me.columnTotalEleves = New Global.System.Data.DataColumn("TotalEleves", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalEleves)
            Me.columnIdProclamation.Caption = "IdPaiement"
            Me.columnPlace.Caption = "Description"
            Me.columnPeriode.Caption = "Tranche"
            Me.columnPromotion.Caption = "TypeFrais"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewProclamation_Row() As Proclamation_Row
            Return CType(Me.NewRow,Proclamation_Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Proclamation_Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Proclamation_Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Proclamation_RowChangedEvent) Is Nothing) Then
                RaiseEvent Proclamation_RowChanged(Me, New Proclamation_RowChangeEvent(CType(e.Row,Proclamation_Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Proclamation_RowChangingEvent) Is Nothing) Then
                RaiseEvent Proclamation_RowChanging(Me, New Proclamation_RowChangeEvent(CType(e.Row,Proclamation_Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Proclamation_RowDeletedEvent) Is Nothing) Then
                RaiseEvent Proclamation_RowDeleted(Me, New Proclamation_RowChangeEvent(CType(e.Row,Proclamation_Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Proclamation_RowDeletingEvent) Is Nothing) Then
                RaiseEvent Proclamation_RowDeleting(Me, New Proclamation_RowChangeEvent(CType(e.Row,Proclamation_Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveProclamation_Row(ByVal row As Proclamation_Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet1 = New DataSet1()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Proclamation_DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Cotation_DataTable
        Inherits Global.System.Data.TypedTableBase(Of Cotation_Row)
        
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
        
        Private columnTotEx1 As Global.System.Data.DataColumn
        
        Private columnTotEx2 As Global.System.Data.DataColumn
        
        Private columnTG As Global.System.Data.DataColumn
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Cotation_"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
