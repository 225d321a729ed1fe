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
 Global.System.Xml.Serialization.XmlRootAttribute("DSet_Cl_t_Multi_MG"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DSet_Cl_t_Multi_MG
    Inherits Global.System.Data.DataSet
    
    Private tablet_Multi_MG As t_Multi_MGDataTable
    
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
            If (Not (ds.Tables("t_Multi_MG")) Is Nothing) Then
                MyBase.Tables.Add(New t_Multi_MGDataTable(ds.Tables("t_Multi_MG")))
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
    Public ReadOnly Property t_Multi_MG() As t_Multi_MGDataTable
        Get
            Return Me.tablet_Multi_MG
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
        Dim cln As DSet_Cl_t_Multi_MG = CType(MyBase.Clone,DSet_Cl_t_Multi_MG)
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
            If (Not (ds.Tables("t_Multi_MG")) Is Nothing) Then
                MyBase.Tables.Add(New t_Multi_MGDataTable(ds.Tables("t_Multi_MG")))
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
        Me.tablet_Multi_MG = CType(MyBase.Tables("t_Multi_MG"),t_Multi_MGDataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_Multi_MG) Is Nothing) Then
                Me.tablet_Multi_MG.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSet_Cl_t_Multi_MG"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSet_Cl_t_Multi_MG.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablet_Multi_MG = New t_Multi_MGDataTable()
        MyBase.Tables.Add(Me.tablet_Multi_MG)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializet_Multi_MG() As Boolean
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
        Dim ds As DSet_Cl_t_Multi_MG = New DSet_Cl_t_Multi_MG()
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
    
    Public Delegate Sub t_Multi_MGRowChangeEventHandler(ByVal sender As Object, ByVal e As t_Multi_MGRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class t_Multi_MGDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnNoClient As Global.System.Data.DataColumn
        
        Private columnTitulaireNom As Global.System.Data.DataColumn
        
        Private columnAge As Global.System.Data.DataColumn
        
        Private columnSexe As Global.System.Data.DataColumn
        
        Private columnFumeur As Global.System.Data.DataColumn
        
        Private columnMG_Cd_NbMaladie As Global.System.Data.DataColumn
        
        Private columnDtCree As Global.System.Data.DataColumn
        
        Private columnDtDerniereMaj As Global.System.Data.DataColumn
        
        Private columnMG_GAR_MG_Reg As Global.System.Data.DataColumn
        
        Private columnMG_GAR_MG_VIE As Global.System.Data.DataColumn
        
        Private columnMG_GAR_MG_RPD As Global.System.Data.DataColumn
        
        Private columnT10 As Global.System.Data.DataColumn
        
        Private columnT15 As Global.System.Data.DataColumn
        
        Private columnT20 As Global.System.Data.DataColumn
        
        Private columnT25 As Global.System.Data.DataColumn
        
        Private columnT30 As Global.System.Data.DataColumn
        
        Private columnT75 As Global.System.Data.DataColumn
        
        Private columnCapAss1 As Global.System.Data.DataColumn
        
        Private columnCapAss2 As Global.System.Data.DataColumn
        
        Private columnExoPrimes As Global.System.Data.DataColumn
        
        Private columnDMA As Global.System.Data.DataColumn
        
        Private columnDMA_CapAss As Global.System.Data.DataColumn
        
        Private columnRetourPrimes As Global.System.Data.DataColumn
        
        Private columnRetourPrimesOption As Global.System.Data.DataColumn
        
        Private columnSelectLigne As Global.System.Data.DataColumn
        
        Private columnSelectColonne As Global.System.Data.DataColumn
        
        Private columnSelectCapAss As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "t_Multi_MG"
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
        Public ReadOnly Property MG_Cd_NbMaladieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMG_Cd_NbMaladie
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MG_GAR_MG_RegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMG_GAR_MG_Reg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MG_GAR_MG_VIEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMG_GAR_MG_VIE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MG_GAR_MG_RPDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMG_GAR_MG_RPD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T75Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT75
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CapAss1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapAss1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CapAss2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapAss2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExoPrimesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExoPrimes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDMA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DMA_CapAssColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDMA_CapAss
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RetourPrimesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRetourPrimes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RetourPrimesOptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRetourPrimesOption
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SelectLigneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelectLigne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SelectColonneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelectColonne
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SelectCapAssColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelectCapAss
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_Multi_MGRow
            Get
                Return CType(Me.Rows(index),t_Multi_MGRow)
            End Get
        End Property
        
        Public Event t_Multi_MGRowChanging As t_Multi_MGRowChangeEventHandler
        
        Public Event t_Multi_MGRowChanged As t_Multi_MGRowChangeEventHandler
        
        Public Event t_Multi_MGRowDeleting As t_Multi_MGRowChangeEventHandler
        
        Public Event t_Multi_MGRowDeleted As t_Multi_MGRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addt_Multi_MGRow(ByVal row As t_Multi_MGRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addt_Multi_MGRow( _
                    ByVal NoClient As Integer,  _
                    ByVal TitulaireNom As String,  _
                    ByVal Age As Short,  _
                    ByVal Sexe As String,  _
                    ByVal Fumeur As String,  _
                    ByVal MG_Cd_NbMaladie As String,  _
                    ByVal DtCree As Date,  _
                    ByVal DtDerniereMaj As Date,  _
                    ByVal MG_GAR_MG_Reg As Boolean,  _
                    ByVal MG_GAR_MG_VIE As Boolean,  _
                    ByVal MG_GAR_MG_RPD As Boolean,  _
                    ByVal T10 As Boolean,  _
                    ByVal T15 As Boolean,  _
                    ByVal T20 As Boolean,  _
                    ByVal T25 As Boolean,  _
                    ByVal T30 As Boolean,  _
                    ByVal T75 As Boolean,  _
                    ByVal CapAss1 As Decimal,  _
                    ByVal CapAss2 As Decimal,  _
                    ByVal ExoPrimes As Boolean,  _
                    ByVal DMA As Boolean,  _
                    ByVal DMA_CapAss As Decimal,  _
                    ByVal RetourPrimes As Boolean,  _
                    ByVal RetourPrimesOption As String,  _
                    ByVal SelectLigne As Short,  _
                    ByVal SelectColonne As Short,  _
                    ByVal SelectCapAss As Short) As t_Multi_MGRow
            Dim rowt_Multi_MGRow As t_Multi_MGRow = CType(Me.NewRow,t_Multi_MGRow)
            Dim columnValuesArray() As Object = New Object() {NoClient, TitulaireNom, Age, Sexe, Fumeur, MG_Cd_NbMaladie, DtCree, DtDerniereMaj, MG_GAR_MG_Reg, MG_GAR_MG_VIE, MG_GAR_MG_RPD, T10, T15, T20, T25, T30, T75, CapAss1, CapAss2, ExoPrimes, DMA, DMA_CapAss, RetourPrimes, RetourPrimesOption, SelectLigne, SelectColonne, SelectCapAss}
            rowt_Multi_MGRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowt_Multi_MGRow)
            Return rowt_Multi_MGRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByNoClient(ByVal NoClient As Integer) As t_Multi_MGRow
            Return CType(Me.Rows.Find(New Object() {NoClient}),t_Multi_MGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_Multi_MGDataTable = CType(MyBase.Clone,t_Multi_MGDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_Multi_MGDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnNoClient = MyBase.Columns("NoClient")
            Me.columnTitulaireNom = MyBase.Columns("TitulaireNom")
            Me.columnAge = MyBase.Columns("Age")
            Me.columnSexe = MyBase.Columns("Sexe")
            Me.columnFumeur = MyBase.Columns("Fumeur")
            Me.columnMG_Cd_NbMaladie = MyBase.Columns("MG_Cd_NbMaladie")
            Me.columnDtCree = MyBase.Columns("DtCree")
            Me.columnDtDerniereMaj = MyBase.Columns("DtDerniereMaj")
            Me.columnMG_GAR_MG_Reg = MyBase.Columns("MG_GAR_MG_Reg")
            Me.columnMG_GAR_MG_VIE = MyBase.Columns("MG_GAR_MG_VIE")
            Me.columnMG_GAR_MG_RPD = MyBase.Columns("MG_GAR_MG_RPD")
            Me.columnT10 = MyBase.Columns("T10")
            Me.columnT15 = MyBase.Columns("T15")
            Me.columnT20 = MyBase.Columns("T20")
            Me.columnT25 = MyBase.Columns("T25")
            Me.columnT30 = MyBase.Columns("T30")
            Me.columnT75 = MyBase.Columns("T75")
            Me.columnCapAss1 = MyBase.Columns("CapAss1")
            Me.columnCapAss2 = MyBase.Columns("CapAss2")
            Me.columnExoPrimes = MyBase.Columns("ExoPrimes")
            Me.columnDMA = MyBase.Columns("DMA")
            Me.columnDMA_CapAss = MyBase.Columns("DMA_CapAss")
            Me.columnRetourPrimes = MyBase.Columns("RetourPrimes")
            Me.columnRetourPrimesOption = MyBase.Columns("RetourPrimesOption")
            Me.columnSelectLigne = MyBase.Columns("SelectLigne")
            Me.columnSelectColonne = MyBase.Columns("SelectColonne")
            Me.columnSelectCapAss = MyBase.Columns("SelectCapAss")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnNoClient = New Global.System.Data.DataColumn("NoClient", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoClient)
            Me.columnTitulaireNom = New Global.System.Data.DataColumn("TitulaireNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitulaireNom)
            Me.columnAge = New Global.System.Data.DataColumn("Age", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAge)
            Me.columnSexe = New Global.System.Data.DataColumn("Sexe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSexe)
            Me.columnFumeur = New Global.System.Data.DataColumn("Fumeur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFumeur)
            Me.columnMG_Cd_NbMaladie = New Global.System.Data.DataColumn("MG_Cd_NbMaladie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMG_Cd_NbMaladie)
            Me.columnDtCree = New Global.System.Data.DataColumn("DtCree", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtCree)
            Me.columnDtDerniereMaj = New Global.System.Data.DataColumn("DtDerniereMaj", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtDerniereMaj)
            Me.columnMG_GAR_MG_Reg = New Global.System.Data.DataColumn("MG_GAR_MG_Reg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMG_GAR_MG_Reg)
            Me.columnMG_GAR_MG_VIE = New Global.System.Data.DataColumn("MG_GAR_MG_VIE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMG_GAR_MG_VIE)
            Me.columnMG_GAR_MG_RPD = New Global.System.Data.DataColumn("MG_GAR_MG_RPD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMG_GAR_MG_RPD)
            Me.columnT10 = New Global.System.Data.DataColumn("T10", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10)
            Me.columnT15 = New Global.System.Data.DataColumn("T15", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT15)
            Me.columnT20 = New Global.System.Data.DataColumn("T20", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT20)
            Me.columnT25 = New Global.System.Data.DataColumn("T25", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT25)
            Me.columnT30 = New Global.System.Data.DataColumn("T30", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT30)
            Me.columnT75 = New Global.System.Data.DataColumn("T75", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT75)
            Me.columnCapAss1 = New Global.System.Data.DataColumn("CapAss1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapAss1)
            Me.columnCapAss2 = New Global.System.Data.DataColumn("CapAss2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapAss2)
            Me.columnExoPrimes = New Global.System.Data.DataColumn("ExoPrimes", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExoPrimes)
            Me.columnDMA = New Global.System.Data.DataColumn("DMA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDMA)
            Me.columnDMA_CapAss = New Global.System.Data.DataColumn("DMA_CapAss", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDMA_CapAss)
            Me.columnRetourPrimes = New Global.System.Data.DataColumn("RetourPrimes", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRetourPrimes)
            Me.columnRetourPrimesOption = New Global.System.Data.DataColumn("RetourPrimesOption", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRetourPrimesOption)
            Me.columnSelectLigne = New Global.System.Data.DataColumn("SelectLigne", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectLigne)
            Me.columnSelectColonne = New Global.System.Data.DataColumn("SelectColonne", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectColonne)
            Me.columnSelectCapAss = New Global.System.Data.DataColumn("SelectCapAss", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectCapAss)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNoClient}, true))
            Me.columnNoClient.AllowDBNull = false
            Me.columnNoClient.Unique = true
            Me.columnTitulaireNom.MaxLength = 100
            Me.columnSexe.MaxLength = 1
            Me.columnFumeur.MaxLength = 3
            Me.columnMG_Cd_NbMaladie.MaxLength = 3
            Me.columnRetourPrimesOption.MaxLength = 6
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newt_Multi_MGRow() As t_Multi_MGRow
            Return CType(Me.NewRow,t_Multi_MGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New t_Multi_MGRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_Multi_MGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.t_Multi_MGRowChangedEvent) Is Nothing) Then
                RaiseEvent t_Multi_MGRowChanged(Me, New t_Multi_MGRowChangeEvent(CType(e.Row,t_Multi_MGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.t_Multi_MGRowChangingEvent) Is Nothing) Then
                RaiseEvent t_Multi_MGRowChanging(Me, New t_Multi_MGRowChangeEvent(CType(e.Row,t_Multi_MGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.t_Multi_MGRowDeletedEvent) Is Nothing) Then
                RaiseEvent t_Multi_MGRowDeleted(Me, New t_Multi_MGRowChangeEvent(CType(e.Row,t_Multi_MGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.t_Multi_MGRowDeletingEvent) Is Nothing) Then
                RaiseEvent t_Multi_MGRowDeleting(Me, New t_Multi_MGRowChangeEvent(CType(e.Row,t_Multi_MGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removet_Multi_MGRow(ByVal row As t_Multi_MGRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSet_Cl_t_Multi_MG = New DSet_Cl_t_Multi_MG()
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
            attribute2.FixedValue = "t_Multi_MGDataTable"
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
    Public Class t_Multi_MGRow
        Inherits Global.System.Data.DataRow
        
        Private tablet_Multi_MG As t_Multi_MGDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_Multi_MG = CType(Me.Table,t_Multi_MGDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoClient() As Integer
            Get
                Return CType(Me(Me.tablet_Multi_MG.NoClientColumn),Integer)
            End Get
            Set
                Me(Me.tablet_Multi_MG.NoClientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TitulaireNom() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.TitulaireNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TitulaireNom' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.TitulaireNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Age() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.AgeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Age' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.AgeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sexe() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.SexeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sexe' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.SexeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fumeur() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.FumeurColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fumeur' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.FumeurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MG_Cd_NbMaladie() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.MG_Cd_NbMaladieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MG_Cd_NbMaladie' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.MG_Cd_NbMaladieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtCree() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.DtCreeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtCree' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.DtCreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtDerniereMaj() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.DtDerniereMajColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtDerniereMaj' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.DtDerniereMajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MG_GAR_MG_Reg() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.MG_GAR_MG_RegColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MG_GAR_MG_Reg' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.MG_GAR_MG_RegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MG_GAR_MG_VIE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.MG_GAR_MG_VIEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MG_GAR_MG_VIE' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.MG_GAR_MG_VIEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MG_GAR_MG_RPD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.MG_GAR_MG_RPDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MG_GAR_MG_RPD' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.MG_GAR_MG_RPDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.T10Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.T10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T15() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.T15Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T15' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.T15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T20() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.T20Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T20' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.T20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T25() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.T25Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T25' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.T25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T30() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.T30Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T30' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.T30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T75() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.T75Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T75' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.T75Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CapAss1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.CapAss1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CapAss1' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.CapAss1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CapAss2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.CapAss2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CapAss2' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.CapAss2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExoPrimes() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.ExoPrimesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExoPrimes' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.ExoPrimesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DMA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.DMAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DMA' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.DMAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DMA_CapAss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.DMA_CapAssColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DMA_CapAss' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.DMA_CapAssColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RetourPrimes() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.RetourPrimesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RetourPrimes' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.RetourPrimesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RetourPrimesOption() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.RetourPrimesOptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RetourPrimesOption' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.RetourPrimesOptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SelectLigne() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.SelectLigneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SelectLigne' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.SelectLigneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SelectColonne() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.SelectColonneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SelectColonne' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.SelectColonneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SelectCapAss() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Multi_MG.SelectCapAssColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SelectCapAss' in table 't_Multi_MG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_MG.SelectCapAssColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitulaireNomNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.TitulaireNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitulaireNomNull()
            Me(Me.tablet_Multi_MG.TitulaireNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAgeNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.AgeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAgeNull()
            Me(Me.tablet_Multi_MG.AgeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSexeNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.SexeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSexeNull()
            Me(Me.tablet_Multi_MG.SexeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFumeurNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.FumeurColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFumeurNull()
            Me(Me.tablet_Multi_MG.FumeurColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMG_Cd_NbMaladieNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.MG_Cd_NbMaladieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMG_Cd_NbMaladieNull()
            Me(Me.tablet_Multi_MG.MG_Cd_NbMaladieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtCreeNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.DtCreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtCreeNull()
            Me(Me.tablet_Multi_MG.DtCreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtDerniereMajNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.DtDerniereMajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtDerniereMajNull()
            Me(Me.tablet_Multi_MG.DtDerniereMajColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMG_GAR_MG_RegNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.MG_GAR_MG_RegColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMG_GAR_MG_RegNull()
            Me(Me.tablet_Multi_MG.MG_GAR_MG_RegColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMG_GAR_MG_VIENull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.MG_GAR_MG_VIEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMG_GAR_MG_VIENull()
            Me(Me.tablet_Multi_MG.MG_GAR_MG_VIEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMG_GAR_MG_RPDNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.MG_GAR_MG_RPDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMG_GAR_MG_RPDNull()
            Me(Me.tablet_Multi_MG.MG_GAR_MG_RPDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.T10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10Null()
            Me(Me.tablet_Multi_MG.T10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT15Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.T15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT15Null()
            Me(Me.tablet_Multi_MG.T15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT20Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.T20Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT20Null()
            Me(Me.tablet_Multi_MG.T20Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT25Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.T25Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT25Null()
            Me(Me.tablet_Multi_MG.T25Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT30Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.T30Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT30Null()
            Me(Me.tablet_Multi_MG.T30Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT75Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.T75Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT75Null()
            Me(Me.tablet_Multi_MG.T75Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCapAss1Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.CapAss1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCapAss1Null()
            Me(Me.tablet_Multi_MG.CapAss1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCapAss2Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.CapAss2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCapAss2Null()
            Me(Me.tablet_Multi_MG.CapAss2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExoPrimesNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.ExoPrimesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExoPrimesNull()
            Me(Me.tablet_Multi_MG.ExoPrimesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDMANull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.DMAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDMANull()
            Me(Me.tablet_Multi_MG.DMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDMA_CapAssNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.DMA_CapAssColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDMA_CapAssNull()
            Me(Me.tablet_Multi_MG.DMA_CapAssColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRetourPrimesNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.RetourPrimesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRetourPrimesNull()
            Me(Me.tablet_Multi_MG.RetourPrimesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRetourPrimesOptionNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.RetourPrimesOptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRetourPrimesOptionNull()
            Me(Me.tablet_Multi_MG.RetourPrimesOptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSelectLigneNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.SelectLigneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSelectLigneNull()
            Me(Me.tablet_Multi_MG.SelectLigneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSelectColonneNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.SelectColonneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSelectColonneNull()
            Me(Me.tablet_Multi_MG.SelectColonneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSelectCapAssNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_MG.SelectCapAssColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSelectCapAssNull()
            Me(Me.tablet_Multi_MG.SelectCapAssColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_Multi_MGRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As t_Multi_MGRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As t_Multi_MGRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As t_Multi_MGRow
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
