Option Compare Text
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSet_Cl_t_Multi_AssDet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class DSet_Cl_t_Multi_AssDet
    Inherits Global.System.Data.DataSet
    
    Private tablet_Multi_AssDet As t_Multi_AssDetDataTable
    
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
            If (Not (ds.Tables("t_Multi_AssDet")) Is Nothing) Then
                MyBase.Tables.Add(New t_Multi_AssDetDataTable(ds.Tables("t_Multi_AssDet")))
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
    Public ReadOnly Property t_Multi_AssDet() As t_Multi_AssDetDataTable
        Get
            Return Me.tablet_Multi_AssDet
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
        Dim cln As DSet_Cl_t_Multi_AssDet = CType(MyBase.Clone,DSet_Cl_t_Multi_AssDet)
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
            If (Not (ds.Tables("t_Multi_AssDet")) Is Nothing) Then
                MyBase.Tables.Add(New t_Multi_AssDetDataTable(ds.Tables("t_Multi_AssDet")))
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
        Me.tablet_Multi_AssDet = CType(MyBase.Tables("t_Multi_AssDet"),t_Multi_AssDetDataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_Multi_AssDet) Is Nothing) Then
                Me.tablet_Multi_AssDet.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSet_Cl_t_Multi_AssDet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSet_Cl_t_Multi_AssDet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablet_Multi_AssDet = New t_Multi_AssDetDataTable()
        MyBase.Tables.Add(Me.tablet_Multi_AssDet)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializet_Multi_AssDet() As Boolean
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
        Dim ds As DSet_Cl_t_Multi_AssDet = New DSet_Cl_t_Multi_AssDet()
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
    
    Public Delegate Sub t_Multi_AssDetRowChangeEventHandler(ByVal sender As Object, ByVal e As t_Multi_AssDetRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class t_Multi_AssDetDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnNoClient As Global.System.Data.DataColumn
        
        Private columnTitulaire As Global.System.Data.DataColumn
        
        Private columnTitulaireNom As Global.System.Data.DataColumn
        
        Private columnAge As Global.System.Data.DataColumn
        
        Private columnSexe As Global.System.Data.DataColumn
        
        Private columnFumeur As Global.System.Data.DataColumn
        
        Private columnClasse As Global.System.Data.DataColumn
        
        Private columnMtSalaireAnn As Global.System.Data.DataColumn
        
        Private columnStructPrime As Global.System.Data.DataColumn
        
        Private columnL1_MtInval As Global.System.Data.DataColumn
        
        Private columnL1_Carence As Global.System.Data.DataColumn
        
        Private columnL1_Car_Rang As Global.System.Data.DataColumn
        
        Private columnL1_Periode As Global.System.Data.DataColumn
        
        Private columnL1_Per_Rang As Global.System.Data.DataColumn
        
        Private columnL2_MtInval As Global.System.Data.DataColumn
        
        Private columnL2_Carence As Global.System.Data.DataColumn
        
        Private columnL2_Car_Rang As Global.System.Data.DataColumn
        
        Private columnL2_Periode As Global.System.Data.DataColumn
        
        Private columnL2_Per_Rang As Global.System.Data.DataColumn
        
        Private columnDtCree As Global.System.Data.DataColumn
        
        Private columnDtDerniereMaj As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "t_Multi_AssDet"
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
        Public ReadOnly Property NoClientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoClient
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TitulaireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitulaire
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TitulaireNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitulaireNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AgeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAge
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SexeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSexe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FumeurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFumeur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClasse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MtSalaireAnnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMtSalaireAnn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StructPrimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStructPrime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L1_MtInvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL1_MtInval
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L1_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL1_Carence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L1_Car_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL1_Car_Rang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L1_PeriodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL1_Periode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L1_Per_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL1_Per_Rang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L2_MtInvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL2_MtInval
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L2_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL2_Carence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L2_Car_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL2_Car_Rang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L2_PeriodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL2_Periode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property L2_Per_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL2_Per_Rang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtCreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtCree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DtDerniereMajColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDtDerniereMaj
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_Multi_AssDetRow
            Get
                Return CType(Me.Rows(index),t_Multi_AssDetRow)
            End Get
        End Property
        
        Public Event t_Multi_AssDetRowChanging As t_Multi_AssDetRowChangeEventHandler
        
        Public Event t_Multi_AssDetRowChanged As t_Multi_AssDetRowChangeEventHandler
        
        Public Event t_Multi_AssDetRowDeleting As t_Multi_AssDetRowChangeEventHandler
        
        Public Event t_Multi_AssDetRowDeleted As t_Multi_AssDetRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addt_Multi_AssDetRow(ByVal row As t_Multi_AssDetRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addt_Multi_AssDetRow( _
                    ByVal NoClient As Integer,  _
                    ByVal Titulaire As Boolean,  _
                    ByVal TitulaireNom As String,  _
                    ByVal Age As Short,  _
                    ByVal Sexe As String,  _
                    ByVal Fumeur As String,  _
                    ByVal Classe As String,  _
                    ByVal MtSalaireAnn As Decimal,  _
                    ByVal StructPrime As String,  _
                    ByVal L1_MtInval As Decimal,  _
                    ByVal L1_Carence As String,  _
                    ByVal L1_Car_Rang As Short,  _
                    ByVal L1_Periode As String,  _
                    ByVal L1_Per_Rang As Short,  _
                    ByVal L2_MtInval As Decimal,  _
                    ByVal L2_Carence As String,  _
                    ByVal L2_Car_Rang As Short,  _
                    ByVal L2_Periode As String,  _
                    ByVal L2_Per_Rang As Short,  _
                    ByVal DtCree As Date,  _
                    ByVal DtDerniereMaj As Date) As t_Multi_AssDetRow
            Dim rowt_Multi_AssDetRow As t_Multi_AssDetRow = CType(Me.NewRow,t_Multi_AssDetRow)
            Dim columnValuesArray() As Object = New Object() {NoClient, Titulaire, TitulaireNom, Age, Sexe, Fumeur, Classe, MtSalaireAnn, StructPrime, L1_MtInval, L1_Carence, L1_Car_Rang, L1_Periode, L1_Per_Rang, L2_MtInval, L2_Carence, L2_Car_Rang, L2_Periode, L2_Per_Rang, DtCree, DtDerniereMaj}
            rowt_Multi_AssDetRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowt_Multi_AssDetRow)
            Return rowt_Multi_AssDetRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByNoClient(ByVal NoClient As Integer) As t_Multi_AssDetRow
            Return CType(Me.Rows.Find(New Object() {NoClient}),t_Multi_AssDetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_Multi_AssDetDataTable = CType(MyBase.Clone,t_Multi_AssDetDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_Multi_AssDetDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnNoClient = MyBase.Columns("NoClient")
            Me.columnTitulaire = MyBase.Columns("Titulaire")
            Me.columnTitulaireNom = MyBase.Columns("TitulaireNom")
            Me.columnAge = MyBase.Columns("Age")
            Me.columnSexe = MyBase.Columns("Sexe")
            Me.columnFumeur = MyBase.Columns("Fumeur")
            Me.columnClasse = MyBase.Columns("Classe")
            Me.columnMtSalaireAnn = MyBase.Columns("MtSalaireAnn")
            Me.columnStructPrime = MyBase.Columns("StructPrime")
            Me.columnL1_MtInval = MyBase.Columns("L1_MtInval")
            Me.columnL1_Carence = MyBase.Columns("L1_Carence")
            Me.columnL1_Car_Rang = MyBase.Columns("L1_Car_Rang")
            Me.columnL1_Periode = MyBase.Columns("L1_Periode")
            Me.columnL1_Per_Rang = MyBase.Columns("L1_Per_Rang")
            Me.columnL2_MtInval = MyBase.Columns("L2_MtInval")
            Me.columnL2_Carence = MyBase.Columns("L2_Carence")
            Me.columnL2_Car_Rang = MyBase.Columns("L2_Car_Rang")
            Me.columnL2_Periode = MyBase.Columns("L2_Periode")
            Me.columnL2_Per_Rang = MyBase.Columns("L2_Per_Rang")
            Me.columnDtCree = MyBase.Columns("DtCree")
            Me.columnDtDerniereMaj = MyBase.Columns("DtDerniereMaj")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnNoClient = New Global.System.Data.DataColumn("NoClient", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoClient)
            Me.columnTitulaire = New Global.System.Data.DataColumn("Titulaire", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitulaire)
            Me.columnTitulaireNom = New Global.System.Data.DataColumn("TitulaireNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitulaireNom)
            Me.columnAge = New Global.System.Data.DataColumn("Age", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAge)
            Me.columnSexe = New Global.System.Data.DataColumn("Sexe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSexe)
            Me.columnFumeur = New Global.System.Data.DataColumn("Fumeur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFumeur)
            Me.columnClasse = New Global.System.Data.DataColumn("Classe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClasse)
            Me.columnMtSalaireAnn = New Global.System.Data.DataColumn("MtSalaireAnn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMtSalaireAnn)
            Me.columnStructPrime = New Global.System.Data.DataColumn("StructPrime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStructPrime)
            Me.columnL1_MtInval = New Global.System.Data.DataColumn("L1_MtInval", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL1_MtInval)
            Me.columnL1_Carence = New Global.System.Data.DataColumn("L1_Carence", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL1_Carence)
            Me.columnL1_Car_Rang = New Global.System.Data.DataColumn("L1_Car_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL1_Car_Rang)
            Me.columnL1_Periode = New Global.System.Data.DataColumn("L1_Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL1_Periode)
            Me.columnL1_Per_Rang = New Global.System.Data.DataColumn("L1_Per_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL1_Per_Rang)
            Me.columnL2_MtInval = New Global.System.Data.DataColumn("L2_MtInval", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL2_MtInval)
            Me.columnL2_Carence = New Global.System.Data.DataColumn("L2_Carence", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL2_Carence)
            Me.columnL2_Car_Rang = New Global.System.Data.DataColumn("L2_Car_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL2_Car_Rang)
            Me.columnL2_Periode = New Global.System.Data.DataColumn("L2_Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL2_Periode)
            Me.columnL2_Per_Rang = New Global.System.Data.DataColumn("L2_Per_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL2_Per_Rang)
            Me.columnDtCree = New Global.System.Data.DataColumn("DtCree", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtCree)
            Me.columnDtDerniereMaj = New Global.System.Data.DataColumn("DtDerniereMaj", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtDerniereMaj)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNoClient}, true))
            Me.columnNoClient.AllowDBNull = false
            Me.columnNoClient.Unique = true
            Me.columnTitulaireNom.MaxLength = 100
            Me.columnSexe.MaxLength = 1
            Me.columnFumeur.MaxLength = 3
            Me.columnClasse.MaxLength = 2
            Me.columnStructPrime.MaxLength = 5
            Me.columnL1_Carence.MaxLength = 3
            Me.columnL1_Periode.MaxLength = 2
            Me.columnL2_Carence.MaxLength = 3
            Me.columnL2_Periode.MaxLength = 2
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newt_Multi_AssDetRow() As t_Multi_AssDetRow
            Return CType(Me.NewRow,t_Multi_AssDetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New t_Multi_AssDetRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_Multi_AssDetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.t_Multi_AssDetRowChangedEvent) Is Nothing) Then
                RaiseEvent t_Multi_AssDetRowChanged(Me, New t_Multi_AssDetRowChangeEvent(CType(e.Row,t_Multi_AssDetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.t_Multi_AssDetRowChangingEvent) Is Nothing) Then
                RaiseEvent t_Multi_AssDetRowChanging(Me, New t_Multi_AssDetRowChangeEvent(CType(e.Row,t_Multi_AssDetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.t_Multi_AssDetRowDeletedEvent) Is Nothing) Then
                RaiseEvent t_Multi_AssDetRowDeleted(Me, New t_Multi_AssDetRowChangeEvent(CType(e.Row,t_Multi_AssDetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.t_Multi_AssDetRowDeletingEvent) Is Nothing) Then
                RaiseEvent t_Multi_AssDetRowDeleting(Me, New t_Multi_AssDetRowChangeEvent(CType(e.Row,t_Multi_AssDetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removet_Multi_AssDetRow(ByVal row As t_Multi_AssDetRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSet_Cl_t_Multi_AssDet = New DSet_Cl_t_Multi_AssDet()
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
            attribute2.FixedValue = "t_Multi_AssDetDataTable"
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
    Partial Public Class t_Multi_AssDetRow
        Inherits Global.System.Data.DataRow
        
        Private tablet_Multi_AssDet As t_Multi_AssDetDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_Multi_AssDet = CType(Me.Table,t_Multi_AssDetDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoClient() As Integer
            Get
                Return CType(Me(Me.tablet_Multi_AssDet.NoClientColumn),Integer)
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.NoClientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Titulaire() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.TitulaireColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Titulaire' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.TitulaireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TitulaireNom() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.TitulaireNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TitulaireNom' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.TitulaireNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Age() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.AgeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Age' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.AgeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sexe() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.SexeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sexe' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.SexeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fumeur() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.FumeurColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fumeur' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.FumeurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Classe() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.ClasseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Classe' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.ClasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MtSalaireAnn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.MtSalaireAnnColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MtSalaireAnn' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.MtSalaireAnnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StructPrime() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.StructPrimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StructPrime' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.StructPrimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L1_MtInval() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.L1_MtInvalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L1_MtInval' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.L1_MtInvalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L1_Carence() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.L1_CarenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L1_Carence' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.L1_CarenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L1_Car_Rang() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.L1_Car_RangColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L1_Car_Rang' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.L1_Car_RangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L1_Periode() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.L1_PeriodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L1_Periode' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.L1_PeriodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L1_Per_Rang() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.L1_Per_RangColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L1_Per_Rang' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.L1_Per_RangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L2_MtInval() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.L2_MtInvalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L2_MtInval' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.L2_MtInvalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L2_Carence() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.L2_CarenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L2_Carence' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.L2_CarenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L2_Car_Rang() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.L2_Car_RangColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L2_Car_Rang' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.L2_Car_RangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L2_Periode() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.L2_PeriodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L2_Periode' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.L2_PeriodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L2_Per_Rang() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.L2_Per_RangColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'L2_Per_Rang' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.L2_Per_RangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtCree() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.DtCreeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtCree' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.DtCreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtDerniereMaj() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_AssDet.DtDerniereMajColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtDerniereMaj' in table 't_Multi_AssDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_AssDet.DtDerniereMajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitulaireNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.TitulaireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitulaireNull()
            Me(Me.tablet_Multi_AssDet.TitulaireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitulaireNomNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.TitulaireNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitulaireNomNull()
            Me(Me.tablet_Multi_AssDet.TitulaireNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAgeNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.AgeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAgeNull()
            Me(Me.tablet_Multi_AssDet.AgeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSexeNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.SexeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSexeNull()
            Me(Me.tablet_Multi_AssDet.SexeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFumeurNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.FumeurColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFumeurNull()
            Me(Me.tablet_Multi_AssDet.FumeurColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClasseNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.ClasseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClasseNull()
            Me(Me.tablet_Multi_AssDet.ClasseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMtSalaireAnnNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.MtSalaireAnnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMtSalaireAnnNull()
            Me(Me.tablet_Multi_AssDet.MtSalaireAnnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStructPrimeNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.StructPrimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStructPrimeNull()
            Me(Me.tablet_Multi_AssDet.StructPrimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsL1_MtInvalNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.L1_MtInvalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetL1_MtInvalNull()
            Me(Me.tablet_Multi_AssDet.L1_MtInvalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsL1_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.L1_CarenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetL1_CarenceNull()
            Me(Me.tablet_Multi_AssDet.L1_CarenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsL1_Car_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.L1_Car_RangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetL1_Car_RangNull()
            Me(Me.tablet_Multi_AssDet.L1_Car_RangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsL1_PeriodeNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.L1_PeriodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetL1_PeriodeNull()
            Me(Me.tablet_Multi_AssDet.L1_PeriodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsL1_Per_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.L1_Per_RangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetL1_Per_RangNull()
            Me(Me.tablet_Multi_AssDet.L1_Per_RangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsL2_MtInvalNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.L2_MtInvalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetL2_MtInvalNull()
            Me(Me.tablet_Multi_AssDet.L2_MtInvalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsL2_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.L2_CarenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetL2_CarenceNull()
            Me(Me.tablet_Multi_AssDet.L2_CarenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsL2_Car_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.L2_Car_RangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetL2_Car_RangNull()
            Me(Me.tablet_Multi_AssDet.L2_Car_RangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsL2_PeriodeNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.L2_PeriodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetL2_PeriodeNull()
            Me(Me.tablet_Multi_AssDet.L2_PeriodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsL2_Per_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.L2_Per_RangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetL2_Per_RangNull()
            Me(Me.tablet_Multi_AssDet.L2_Per_RangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtCreeNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.DtCreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtCreeNull()
            Me(Me.tablet_Multi_AssDet.DtCreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtDerniereMajNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_AssDet.DtDerniereMajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtDerniereMajNull()
            Me(Me.tablet_Multi_AssDet.DtDerniereMajColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_Multi_AssDetRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As t_Multi_AssDetRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As t_Multi_AssDetRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As t_Multi_AssDetRow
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
