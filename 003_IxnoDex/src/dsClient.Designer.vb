Option Compare Text

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsClient"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsClient
    Inherits Global.System.Data.DataSet
    
    Private tablet_Client As t_ClientDataTable
    
    Private tablet_Client_T10T20 As t_Client_T10T20DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("t_Client")) Is Nothing) Then
                MyBase.Tables.Add(New t_ClientDataTable(ds.Tables("t_Client")))
            End If
            If (Not (ds.Tables("t_Client_T10T20")) Is Nothing) Then
                MyBase.Tables.Add(New t_Client_T10T20DataTable(ds.Tables("t_Client_T10T20")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_Client() As t_ClientDataTable
        Get
            Return Me.tablet_Client
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_Client_T10T20() As t_Client_T10T20DataTable
        Get
            Return Me.tablet_Client_T10T20
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsClient = CType(MyBase.Clone,dsClient)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("t_Client")) Is Nothing) Then
                MyBase.Tables.Add(New t_ClientDataTable(ds.Tables("t_Client")))
            End If
            If (Not (ds.Tables("t_Client_T10T20")) Is Nothing) Then
                MyBase.Tables.Add(New t_Client_T10T20DataTable(ds.Tables("t_Client_T10T20")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablet_Client = CType(MyBase.Tables("t_Client"),t_ClientDataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_Client) Is Nothing) Then
                Me.tablet_Client.InitVars
            End If
        End If
        Me.tablet_Client_T10T20 = CType(MyBase.Tables("t_Client_T10T20"),t_Client_T10T20DataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_Client_T10T20) Is Nothing) Then
                Me.tablet_Client_T10T20.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsClient"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsClient.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablet_Client = New t_ClientDataTable()
        MyBase.Tables.Add(Me.tablet_Client)
        Me.tablet_Client_T10T20 = New t_Client_T10T20DataTable()
        MyBase.Tables.Add(Me.tablet_Client_T10T20)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializet_Client() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializet_Client_T10T20() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsClient = New dsClient()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    Public Delegate Sub t_ClientRowChangeEventHandler(ByVal sender As Object, ByVal e As t_ClientRowChangeEvent)
    
    Public Delegate Sub t_Client_T10T20RowChangeEventHandler(ByVal sender As Object, ByVal e As t_Client_T10T20RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class t_ClientDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCl_NoClient As Global.System.Data.DataColumn
        
        Private columnCl_Nom As Global.System.Data.DataColumn
        
        Private columnCl_Prenom As Global.System.Data.DataColumn
        
        Private columnCl_Adresse As Global.System.Data.DataColumn
        
        Private columnCl_Ville As Global.System.Data.DataColumn
        
        Private columnCl_Province As Global.System.Data.DataColumn
        
        Private columnCl_CdPostal As Global.System.Data.DataColumn
        
        Private columnCl_Notel As Global.System.Data.DataColumn
        
        Private columnCl_NoRep As Global.System.Data.DataColumn
        
        Private columnCl_DtNais As Global.System.Data.DataColumn
        
        Private columnCl_Sexe As Global.System.Data.DataColumn
        
        Private columnCl_Fumeur As Global.System.Data.DataColumn
        
        Private columnCl_NbProduits As Global.System.Data.DataColumn
        
        Private columnCl_DtCree As Global.System.Data.DataColumn
        
        Private columnCl_DtDerniereMaj As Global.System.Data.DataColumn
        
        Private columnCl_Notes As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "t_Client"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_NoClientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_NoClient
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_NomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_Nom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_PrenomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_Prenom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_AdresseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_Adresse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_VilleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_Ville
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_ProvinceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_Province
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_CdPostalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_CdPostal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_NotelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_Notel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_NoRepColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_NoRep
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_DtNaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_DtNais
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_SexeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_Sexe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_FumeurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_Fumeur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_NbProduitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_NbProduits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_DtCreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_DtCree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_DtDerniereMajColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_DtDerniereMaj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cl_NotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCl_Notes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_ClientRow
            Get
                Return CType(Me.Rows(index),t_ClientRow)
            End Get
        End Property
        
        Public Event t_ClientRowChanging As t_ClientRowChangeEventHandler
        
        Public Event t_ClientRowChanged As t_ClientRowChangeEventHandler
        
        Public Event t_ClientRowDeleting As t_ClientRowChangeEventHandler
        
        Public Event t_ClientRowDeleted As t_ClientRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addt_ClientRow(ByVal row As t_ClientRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addt_ClientRow(ByVal Cl_NoClient As Integer, ByVal Cl_Nom As String, ByVal Cl_Prenom As String, ByVal Cl_Adresse As String, ByVal Cl_Ville As String, ByVal Cl_Province As String, ByVal Cl_CdPostal As String, ByVal Cl_Notel As String, ByVal Cl_NoRep As Integer, ByVal Cl_DtNais As Date, ByVal Cl_Sexe As String, ByVal Cl_Fumeur As String, ByVal Cl_NbProduits As Short, ByVal Cl_DtCree As Date, ByVal Cl_DtDerniereMaj As Date, ByVal Cl_Notes As String) As t_ClientRow
            Dim rowt_ClientRow As t_ClientRow = CType(Me.NewRow,t_ClientRow)
            Dim columnValuesArray() As Object = New Object() {Cl_NoClient, Cl_Nom, Cl_Prenom, Cl_Adresse, Cl_Ville, Cl_Province, Cl_CdPostal, Cl_Notel, Cl_NoRep, Cl_DtNais, Cl_Sexe, Cl_Fumeur, Cl_NbProduits, Cl_DtCree, Cl_DtDerniereMaj, Cl_Notes}
            rowt_ClientRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowt_ClientRow)
            Return rowt_ClientRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByCl_NoClient(ByVal Cl_NoClient As Integer) As t_ClientRow
            Return CType(Me.Rows.Find(New Object() {Cl_NoClient}),t_ClientRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_ClientDataTable = CType(MyBase.Clone,t_ClientDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_ClientDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCl_NoClient = MyBase.Columns("Cl_NoClient")
            Me.columnCl_Nom = MyBase.Columns("Cl_Nom")
            Me.columnCl_Prenom = MyBase.Columns("Cl_Prenom")
            Me.columnCl_Adresse = MyBase.Columns("Cl_Adresse")
            Me.columnCl_Ville = MyBase.Columns("Cl_Ville")
            Me.columnCl_Province = MyBase.Columns("Cl_Province")
            Me.columnCl_CdPostal = MyBase.Columns("Cl_CdPostal")
            Me.columnCl_Notel = MyBase.Columns("Cl_Notel")
            Me.columnCl_NoRep = MyBase.Columns("Cl_NoRep")
            Me.columnCl_DtNais = MyBase.Columns("Cl_DtNais")
            Me.columnCl_Sexe = MyBase.Columns("Cl_Sexe")
            Me.columnCl_Fumeur = MyBase.Columns("Cl_Fumeur")
            Me.columnCl_NbProduits = MyBase.Columns("Cl_NbProduits")
            Me.columnCl_DtCree = MyBase.Columns("Cl_DtCree")
            Me.columnCl_DtDerniereMaj = MyBase.Columns("Cl_DtDerniereMaj")
            Me.columnCl_Notes = MyBase.Columns("Cl_Notes")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCl_NoClient = New Global.System.Data.DataColumn("Cl_NoClient", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_NoClient)
            Me.columnCl_Nom = New Global.System.Data.DataColumn("Cl_Nom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_Nom)
            Me.columnCl_Prenom = New Global.System.Data.DataColumn("Cl_Prenom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_Prenom)
            Me.columnCl_Adresse = New Global.System.Data.DataColumn("Cl_Adresse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_Adresse)
            Me.columnCl_Ville = New Global.System.Data.DataColumn("Cl_Ville", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_Ville)
            Me.columnCl_Province = New Global.System.Data.DataColumn("Cl_Province", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_Province)
            Me.columnCl_CdPostal = New Global.System.Data.DataColumn("Cl_CdPostal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_CdPostal)
            Me.columnCl_Notel = New Global.System.Data.DataColumn("Cl_Notel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_Notel)
            Me.columnCl_NoRep = New Global.System.Data.DataColumn("Cl_NoRep", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_NoRep)
            Me.columnCl_DtNais = New Global.System.Data.DataColumn("Cl_DtNais", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_DtNais)
            Me.columnCl_Sexe = New Global.System.Data.DataColumn("Cl_Sexe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_Sexe)
            Me.columnCl_Fumeur = New Global.System.Data.DataColumn("Cl_Fumeur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_Fumeur)
            Me.columnCl_NbProduits = New Global.System.Data.DataColumn("Cl_NbProduits", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_NbProduits)
            Me.columnCl_DtCree = New Global.System.Data.DataColumn("Cl_DtCree", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_DtCree)
            Me.columnCl_DtDerniereMaj = New Global.System.Data.DataColumn("Cl_DtDerniereMaj", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_DtDerniereMaj)
            Me.columnCl_Notes = New Global.System.Data.DataColumn("Cl_Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCl_Notes)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCl_NoClient}, true))
            Me.columnCl_NoClient.AllowDBNull = false
            Me.columnCl_NoClient.Unique = true
            Me.columnCl_Nom.MaxLength = 50
            Me.columnCl_Prenom.MaxLength = 50
            Me.columnCl_Adresse.MaxLength = 50
            Me.columnCl_Ville.MaxLength = 50
            Me.columnCl_Province.MaxLength = 50
            Me.columnCl_CdPostal.MaxLength = 7
            Me.columnCl_Notel.MaxLength = 30
            Me.columnCl_Sexe.MaxLength = 1
            Me.columnCl_Fumeur.MaxLength = 3
            Me.columnCl_Notes.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newt_ClientRow() As t_ClientRow
            Return CType(Me.NewRow,t_ClientRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New t_ClientRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_ClientRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent t_ClientRowChanged(Me, New t_ClientRowChangeEvent(CType(e.Row,t_ClientRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent t_ClientRowChanging(Me, New t_ClientRowChangeEvent(CType(e.Row,t_ClientRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent t_ClientRowDeleted(Me, New t_ClientRowChangeEvent(CType(e.Row,t_ClientRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent t_ClientRowDeleting(Me, New t_ClientRowChangeEvent(CType(e.Row,t_ClientRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removet_ClientRow(ByVal row As t_ClientRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsClient = New dsClient()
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
            attribute2.FixedValue = "t_ClientDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class t_Client_T10T20DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnT10T20_NoClient As Global.System.Data.DataColumn
        
        Private columnT10T20_TitulaireNom As Global.System.Data.DataColumn
        
        Private columnT10T20_Age As Global.System.Data.DataColumn
        
        Private columnT10T20_Sexe As Global.System.Data.DataColumn
        
        Private columnT10T20_Fumeur As Global.System.Data.DataColumn
        
        Private columnT10T20_T10 As Global.System.Data.DataColumn
        
        Private columnT10T20_T10_CapAss As Global.System.Data.DataColumn
        
        Private columnT10T20_T20 As Global.System.Data.DataColumn
        
        Private columnT10T20_T20_CapAss As Global.System.Data.DataColumn
        
        Private columnT10T20_ExoPrimes As Global.System.Data.DataColumn
        
        Private columnT10T20_DMA As Global.System.Data.DataColumn
        
        Private columnT10T20_DMA_CapAss As Global.System.Data.DataColumn
        
        Private columnT10T20_CapAss1 As Global.System.Data.DataColumn
        
        Private columnT10T20_CapAss2 As Global.System.Data.DataColumn
        
        Private columnT10T20_CapAss3 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "t_Client_T10T20"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_NoClientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_NoClient
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_TitulaireNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_TitulaireNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_AgeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_Age
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_SexeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_Sexe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_FumeurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_Fumeur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_T10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_T10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_T10_CapAssColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_T10_CapAss
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_T20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_T20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_T20_CapAssColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_T20_CapAss
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_ExoPrimesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_ExoPrimes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_DMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_DMA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_DMA_CapAssColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_DMA_CapAss
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_CapAss1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_CapAss1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_CapAss2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_CapAss2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10T20_CapAss3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_CapAss3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_Client_T10T20Row
            Get
                Return CType(Me.Rows(index),t_Client_T10T20Row)
            End Get
        End Property
        
        Public Event t_Client_T10T20RowChanging As t_Client_T10T20RowChangeEventHandler
        
        Public Event t_Client_T10T20RowChanged As t_Client_T10T20RowChangeEventHandler
        
        Public Event t_Client_T10T20RowDeleting As t_Client_T10T20RowChangeEventHandler
        
        Public Event t_Client_T10T20RowDeleted As t_Client_T10T20RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addt_Client_T10T20Row(ByVal row As t_Client_T10T20Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addt_Client_T10T20Row(ByVal T10T20_NoClient As Integer, ByVal T10T20_TitulaireNom As String, ByVal T10T20_Age As Short, ByVal T10T20_Sexe As String, ByVal T10T20_Fumeur As String, ByVal T10T20_T10 As Boolean, ByVal T10T20_T10_CapAss As Decimal, ByVal T10T20_T20 As Boolean, ByVal T10T20_T20_CapAss As Decimal, ByVal T10T20_ExoPrimes As Boolean, ByVal T10T20_DMA As Boolean, ByVal T10T20_DMA_CapAss As Decimal, ByVal T10T20_CapAss1 As Decimal, ByVal T10T20_CapAss2 As Decimal, ByVal T10T20_CapAss3 As Decimal) As t_Client_T10T20Row
            Dim rowt_Client_T10T20Row As t_Client_T10T20Row = CType(Me.NewRow,t_Client_T10T20Row)
            Dim columnValuesArray() As Object = New Object() {T10T20_NoClient, T10T20_TitulaireNom, T10T20_Age, T10T20_Sexe, T10T20_Fumeur, T10T20_T10, T10T20_T10_CapAss, T10T20_T20, T10T20_T20_CapAss, T10T20_ExoPrimes, T10T20_DMA, T10T20_DMA_CapAss, T10T20_CapAss1, T10T20_CapAss2, T10T20_CapAss3}
            rowt_Client_T10T20Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowt_Client_T10T20Row)
            Return rowt_Client_T10T20Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByT10T20_NoClient(ByVal T10T20_NoClient As Integer) As t_Client_T10T20Row
            Return CType(Me.Rows.Find(New Object() {T10T20_NoClient}),t_Client_T10T20Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_Client_T10T20DataTable = CType(MyBase.Clone,t_Client_T10T20DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_Client_T10T20DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnT10T20_NoClient = MyBase.Columns("T10T20_NoClient")
            Me.columnT10T20_TitulaireNom = MyBase.Columns("T10T20_TitulaireNom")
            Me.columnT10T20_Age = MyBase.Columns("T10T20_Age")
            Me.columnT10T20_Sexe = MyBase.Columns("T10T20_Sexe")
            Me.columnT10T20_Fumeur = MyBase.Columns("T10T20_Fumeur")
            Me.columnT10T20_T10 = MyBase.Columns("T10T20_T10")
            Me.columnT10T20_T10_CapAss = MyBase.Columns("T10T20_T10_CapAss")
            Me.columnT10T20_T20 = MyBase.Columns("T10T20_T20")
            Me.columnT10T20_T20_CapAss = MyBase.Columns("T10T20_T20_CapAss")
            Me.columnT10T20_ExoPrimes = MyBase.Columns("T10T20_ExoPrimes")
            Me.columnT10T20_DMA = MyBase.Columns("T10T20_DMA")
            Me.columnT10T20_DMA_CapAss = MyBase.Columns("T10T20_DMA_CapAss")
            Me.columnT10T20_CapAss1 = MyBase.Columns("T10T20_CapAss1")
            Me.columnT10T20_CapAss2 = MyBase.Columns("T10T20_CapAss2")
            Me.columnT10T20_CapAss3 = MyBase.Columns("T10T20_CapAss3")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnT10T20_NoClient = New Global.System.Data.DataColumn("T10T20_NoClient", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_NoClient)
            Me.columnT10T20_TitulaireNom = New Global.System.Data.DataColumn("T10T20_TitulaireNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_TitulaireNom)
            Me.columnT10T20_Age = New Global.System.Data.DataColumn("T10T20_Age", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_Age)
            Me.columnT10T20_Sexe = New Global.System.Data.DataColumn("T10T20_Sexe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_Sexe)
            Me.columnT10T20_Fumeur = New Global.System.Data.DataColumn("T10T20_Fumeur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_Fumeur)
            Me.columnT10T20_T10 = New Global.System.Data.DataColumn("T10T20_T10", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_T10)
            Me.columnT10T20_T10_CapAss = New Global.System.Data.DataColumn("T10T20_T10_CapAss", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_T10_CapAss)
            Me.columnT10T20_T20 = New Global.System.Data.DataColumn("T10T20_T20", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_T20)
            Me.columnT10T20_T20_CapAss = New Global.System.Data.DataColumn("T10T20_T20_CapAss", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_T20_CapAss)
            Me.columnT10T20_ExoPrimes = New Global.System.Data.DataColumn("T10T20_ExoPrimes", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_ExoPrimes)
            Me.columnT10T20_DMA = New Global.System.Data.DataColumn("T10T20_DMA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_DMA)
            Me.columnT10T20_DMA_CapAss = New Global.System.Data.DataColumn("T10T20_DMA_CapAss", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_DMA_CapAss)
            Me.columnT10T20_CapAss1 = New Global.System.Data.DataColumn("T10T20_CapAss1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_CapAss1)
            Me.columnT10T20_CapAss2 = New Global.System.Data.DataColumn("T10T20_CapAss2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_CapAss2)
            Me.columnT10T20_CapAss3 = New Global.System.Data.DataColumn("T10T20_CapAss3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10T20_CapAss3)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnT10T20_NoClient}, true))
            Me.columnT10T20_NoClient.AllowDBNull = false
            Me.columnT10T20_NoClient.Unique = true
            Me.columnT10T20_TitulaireNom.MaxLength = 100
            Me.columnT10T20_Sexe.MaxLength = 1
            Me.columnT10T20_Fumeur.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newt_Client_T10T20Row() As t_Client_T10T20Row
            Return CType(Me.NewRow,t_Client_T10T20Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New t_Client_T10T20Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_Client_T10T20Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent t_Client_T10T20RowChanged(Me, New t_Client_T10T20RowChangeEvent(CType(e.Row,t_Client_T10T20Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent t_Client_T10T20RowChanging(Me, New t_Client_T10T20RowChangeEvent(CType(e.Row,t_Client_T10T20Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent t_Client_T10T20RowDeleted(Me, New t_Client_T10T20RowChangeEvent(CType(e.Row,t_Client_T10T20Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent t_Client_T10T20RowDeleting(Me, New t_Client_T10T20RowChangeEvent(CType(e.Row,t_Client_T10T20Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removet_Client_T10T20Row(ByVal row As t_Client_T10T20Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsClient = New dsClient()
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
            attribute2.FixedValue = "t_Client_T10T20DataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_ClientRow
        Inherits Global.System.Data.DataRow
        
        Private tablet_Client As t_ClientDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_Client = CType(Me.Table,t_ClientDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_NoClient() As Integer
            Get
                Return CType(Me(Me.tablet_Client.Cl_NoClientColumn),Integer)
            End Get
            Set
                Me(Me.tablet_Client.Cl_NoClientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_Nom() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_NomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_Nom' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_NomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_Prenom() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_PrenomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_Prenom' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_PrenomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_Adresse() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_AdresseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_Adresse' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_AdresseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_Ville() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_VilleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_Ville' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_VilleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_Province() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_ProvinceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_Province' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_ProvinceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_CdPostal() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_CdPostalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_CdPostal' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_CdPostalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_Notel() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_NotelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_Notel' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_NotelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_NoRep() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_NoRepColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_NoRep' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_NoRepColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_DtNais() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_DtNaisColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_DtNais' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_DtNaisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_Sexe() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_SexeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_Sexe' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_SexeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_Fumeur() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_FumeurColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_Fumeur' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_FumeurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_NbProduits() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_NbProduitsColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_NbProduits' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_NbProduitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_DtCree() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_DtCreeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_DtCree' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_DtCreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_DtDerniereMaj() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_DtDerniereMajColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_DtDerniereMaj' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_DtDerniereMajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cl_Notes() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client.Cl_NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cl_Notes' in table 't_Client' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client.Cl_NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_NomNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_NomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_NomNull()
            Me(Me.tablet_Client.Cl_NomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_PrenomNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_PrenomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_PrenomNull()
            Me(Me.tablet_Client.Cl_PrenomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_AdresseNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_AdresseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_AdresseNull()
            Me(Me.tablet_Client.Cl_AdresseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_VilleNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_VilleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_VilleNull()
            Me(Me.tablet_Client.Cl_VilleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_ProvinceNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_ProvinceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_ProvinceNull()
            Me(Me.tablet_Client.Cl_ProvinceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_CdPostalNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_CdPostalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_CdPostalNull()
            Me(Me.tablet_Client.Cl_CdPostalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_NotelNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_NotelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_NotelNull()
            Me(Me.tablet_Client.Cl_NotelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_NoRepNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_NoRepColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_NoRepNull()
            Me(Me.tablet_Client.Cl_NoRepColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_DtNaisNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_DtNaisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_DtNaisNull()
            Me(Me.tablet_Client.Cl_DtNaisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_SexeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_SexeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_SexeNull()
            Me(Me.tablet_Client.Cl_SexeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_FumeurNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_FumeurColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_FumeurNull()
            Me(Me.tablet_Client.Cl_FumeurColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_NbProduitsNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_NbProduitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_NbProduitsNull()
            Me(Me.tablet_Client.Cl_NbProduitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_DtCreeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_DtCreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_DtCreeNull()
            Me(Me.tablet_Client.Cl_DtCreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_DtDerniereMajNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_DtDerniereMajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_DtDerniereMajNull()
            Me(Me.tablet_Client.Cl_DtDerniereMajColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCl_NotesNull() As Boolean
            Return Me.IsNull(Me.tablet_Client.Cl_NotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCl_NotesNull()
            Me(Me.tablet_Client.Cl_NotesColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_Client_T10T20Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_Client_T10T20 As t_Client_T10T20DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_Client_T10T20 = CType(Me.Table,t_Client_T10T20DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_NoClient() As Integer
            Get
                Return CType(Me(Me.tablet_Client_T10T20.T10T20_NoClientColumn),Integer)
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_NoClientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_TitulaireNom() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_TitulaireNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_TitulaireNom' in table 't_Client_T10T20' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_TitulaireNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_Age() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_AgeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_Age' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_AgeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_Sexe() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_SexeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_Sexe' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_SexeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_Fumeur() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_FumeurColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_Fumeur' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_FumeurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_T10() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_T10Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_T10' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_T10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_T10_CapAss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_T10_CapAssColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_T10_CapAss' in table 't_Client_T10T20' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_T10_CapAssColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_T20() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_T20Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_T20' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_T20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_T20_CapAss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_T20_CapAssColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_T20_CapAss' in table 't_Client_T10T20' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_T20_CapAssColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_ExoPrimes() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_ExoPrimesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_ExoPrimes' in table 't_Client_T10T20' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_ExoPrimesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_DMA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_DMAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_DMA' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_DMAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_DMA_CapAss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_DMA_CapAssColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_DMA_CapAss' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_DMA_CapAssColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_CapAss1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_CapAss1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_CapAss1' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_CapAss1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_CapAss2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_CapAss2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_CapAss2' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_CapAss2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10T20_CapAss3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_CapAss3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_CapAss3' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_T10T20.T10T20_CapAss3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10T20_TitulaireNomNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_TitulaireNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10T20_TitulaireNomNull()
            Me(Me.tablet_Client_T10T20.T10T20_TitulaireNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10T20_AgeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_AgeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10T20_AgeNull()
            Me(Me.tablet_Client_T10T20.T10T20_AgeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10T20_SexeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_SexeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10T20_SexeNull()
            Me(Me.tablet_Client_T10T20.T10T20_SexeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10T20_FumeurNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_FumeurColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10T20_FumeurNull()
            Me(Me.tablet_Client_T10T20.T10T20_FumeurColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10T20_T10Null() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_T10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10T20_T10Null()
            Me(Me.tablet_Client_T10T20.T10T20_T10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10T20_T10_CapAssNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_T10_CapAssColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10T20_T10_CapAssNull()
            Me(Me.tablet_Client_T10T20.T10T20_T10_CapAssColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10T20_T20Null() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_T20Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10T20_T20Null()
            Me(Me.tablet_Client_T10T20.T10T20_T20Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10T20_T20_CapAssNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_T20_CapAssColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10T20_T20_CapAssNull()
            Me(Me.tablet_Client_T10T20.T10T20_T20_CapAssColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10T20_ExoPrimesNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_ExoPrimesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10T20_ExoPrimesNull()
            Me(Me.tablet_Client_T10T20.T10T20_ExoPrimesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10T20_DMANull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_DMAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10T20_DMANull()
            Me(Me.tablet_Client_T10T20.T10T20_DMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10T20_DMA_CapAssNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_DMA_CapAssColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10T20_DMA_CapAssNull()
            Me(Me.tablet_Client_T10T20.T10T20_DMA_CapAssColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10T20_CapAss1Null() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_CapAss1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10T20_CapAss1Null()
            Me(Me.tablet_Client_T10T20.T10T20_CapAss1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10T20_CapAss2Null() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_CapAss2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10T20_CapAss2Null()
            Me(Me.tablet_Client_T10T20.T10T20_CapAss2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10T20_CapAss3Null() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_CapAss3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10T20_CapAss3Null()
            Me(Me.tablet_Client_T10T20.T10T20_CapAss3Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_ClientRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As t_ClientRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As t_ClientRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As t_ClientRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_Client_T10T20RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As t_Client_T10T20Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As t_Client_T10T20Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As t_Client_T10T20Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
