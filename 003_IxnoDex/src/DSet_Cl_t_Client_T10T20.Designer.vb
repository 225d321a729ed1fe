Option Compare Text
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("DSet_Cl_t_Client_T10T20"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Public Class DSet_Cl_t_Client_T10T20
    Inherits Global.System.Data.DataSet

    Private tablet_Client_T10T20 As t_Client_T10T20DataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("t_Client_T10T20")) Is Nothing) Then
                MyBase.Tables.Add(New t_Client_T10T20DataTable(ds.Tables("t_Client_T10T20")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property t_Client_T10T20() As t_Client_T10T20DataTable
        Get
            Return Me.tablet_Client_T10T20
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DSet_Cl_t_Client_T10T20 = CType(MyBase.Clone, DSet_Cl_t_Client_T10T20)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("t_Client_T10T20")) Is Nothing) Then
                MyBase.Tables.Add(New t_Client_T10T20DataTable(ds.Tables("t_Client_T10T20")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablet_Client_T10T20 = CType(MyBase.Tables("t_Client_T10T20"), t_Client_T10T20DataTable)
        If (initTable = True) Then
            If (Not (Me.tablet_Client_T10T20) Is Nothing) Then
                Me.tablet_Client_T10T20.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "DSet_Cl_t_Client_T10T20"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSet_Cl_t_Client_T10T20.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablet_Client_T10T20 = New t_Client_T10T20DataTable()
        MyBase.Tables.Add(Me.tablet_Client_T10T20)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializet_Client_T10T20() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DSet_Cl_t_Client_T10T20 = New DSet_Cl_t_Client_T10T20()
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
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function

    Public Delegate Sub t_Client_T10T20RowChangeEventHandler(ByVal sender As Object, ByVal e As t_Client_T10T20RowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "t_Client_T10T20"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_NoClientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_NoClient
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_TitulaireNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_TitulaireNom
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_AgeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_Age
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_SexeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_Sexe
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_FumeurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_Fumeur
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_T10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_T10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_T10_CapAssColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_T10_CapAss
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_T20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_T20
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_T20_CapAssColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_T20_CapAss
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_ExoPrimesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_ExoPrimes
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_DMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_DMA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_DMA_CapAssColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_DMA_CapAss
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_CapAss1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_CapAss1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_CapAss2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_CapAss2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property T10T20_CapAss3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10T20_CapAss3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_Client_T10T20Row
            Get
                Return CType(Me.Rows(index), t_Client_T10T20Row)
            End Get
        End Property

        Public Event t_Client_T10T20RowChanging As t_Client_T10T20RowChangeEventHandler

        Public Event t_Client_T10T20RowChanged As t_Client_T10T20RowChangeEventHandler

        Public Event t_Client_T10T20RowDeleting As t_Client_T10T20RowChangeEventHandler

        Public Event t_Client_T10T20RowDeleted As t_Client_T10T20RowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub Addt_Client_T10T20Row(ByVal row As t_Client_T10T20Row)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function Addt_Client_T10T20Row(ByVal T10T20_NoClient As Integer, ByVal T10T20_TitulaireNom As String, ByVal T10T20_Age As Short, ByVal T10T20_Sexe As String, ByVal T10T20_Fumeur As String, ByVal T10T20_T10 As Boolean, ByVal T10T20_T10_CapAss As Decimal, ByVal T10T20_T20 As Boolean, ByVal T10T20_T20_CapAss As Decimal, ByVal T10T20_ExoPrimes As Boolean, ByVal T10T20_DMA As Boolean, ByVal T10T20_DMA_CapAss As Decimal, ByVal T10T20_CapAss1 As Decimal, ByVal T10T20_CapAss2 As Decimal, ByVal T10T20_CapAss3 As Decimal) As t_Client_T10T20Row
            Dim rowt_Client_T10T20Row As t_Client_T10T20Row = CType(Me.NewRow, t_Client_T10T20Row)
            Dim columnValuesArray() As Object = New Object() {T10T20_NoClient, T10T20_TitulaireNom, T10T20_Age, T10T20_Sexe, T10T20_Fumeur, T10T20_T10, T10T20_T10_CapAss, T10T20_T20, T10T20_T20_CapAss, T10T20_ExoPrimes, T10T20_DMA, T10T20_DMA_CapAss, T10T20_CapAss1, T10T20_CapAss2, T10T20_CapAss3}
            rowt_Client_T10T20Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowt_Client_T10T20Row)
            Return rowt_Client_T10T20Row
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByT10T20_NoClient(ByVal T10T20_NoClient As Integer) As t_Client_T10T20Row
            Return CType(Me.Rows.Find(New Object() {T10T20_NoClient}), t_Client_T10T20Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_Client_T10T20DataTable = CType(MyBase.Clone, t_Client_T10T20DataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_Client_T10T20DataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnT10T20_NoClient}, True))
            Me.columnT10T20_NoClient.AllowDBNull = False
            Me.columnT10T20_NoClient.Unique = True
            Me.columnT10T20_TitulaireNom.MaxLength = 100
            Me.columnT10T20_Sexe.MaxLength = 1
            Me.columnT10T20_Fumeur.MaxLength = 3
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Newt_Client_T10T20Row() As t_Client_T10T20Row
            Return CType(Me.NewRow, t_Client_T10T20Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New t_Client_T10T20Row(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_Client_T10T20Row)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.t_Client_T10T20RowChangedEvent) Is Nothing) Then
                RaiseEvent t_Client_T10T20RowChanged(Me, New t_Client_T10T20RowChangeEvent(CType(e.Row, t_Client_T10T20Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.t_Client_T10T20RowChangingEvent) Is Nothing) Then
                RaiseEvent t_Client_T10T20RowChanging(Me, New t_Client_T10T20RowChangeEvent(CType(e.Row, t_Client_T10T20Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.t_Client_T10T20RowDeletedEvent) Is Nothing) Then
                RaiseEvent t_Client_T10T20RowDeleted(Me, New t_Client_T10T20RowChangeEvent(CType(e.Row, t_Client_T10T20Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.t_Client_T10T20RowDeletingEvent) Is Nothing) Then
                RaiseEvent t_Client_T10T20RowDeleting(Me, New t_Client_T10T20RowChangeEvent(CType(e.Row, t_Client_T10T20Row), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Removet_Client_T10T20Row(ByVal row As t_Client_T10T20Row)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSet_Cl_t_Client_T10T20 = New DSet_Cl_t_Client_T10T20()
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class t_Client_T10T20Row
        Inherits Global.System.Data.DataRow

        Private tablet_Client_T10T20 As t_Client_T10T20DataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_Client_T10T20 = CType(Me.Table, t_Client_T10T20DataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_NoClient() As Integer
            Get
                Return CType(Me(Me.tablet_Client_T10T20.T10T20_NoClientColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablet_Client_T10T20.T10T20_NoClientColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_TitulaireNom() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_TitulaireNomColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_TitulaireNom' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_T10T20.T10T20_TitulaireNomColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_Age() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_AgeColumn), Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_Age' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tablet_Client_T10T20.T10T20_AgeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_Sexe() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_SexeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_Sexe' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_T10T20.T10T20_SexeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_Fumeur() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_FumeurColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_Fumeur' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_T10T20.T10T20_FumeurColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_T10() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_T10Column), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_T10' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_T10T20.T10T20_T10Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_T10_CapAss() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_T10_CapAssColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_T10_CapAss' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_T10T20.T10T20_T10_CapAssColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_T20() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_T20Column), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_T20' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_T10T20.T10T20_T20Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_T20_CapAss() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_T20_CapAssColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_T20_CapAss' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_T10T20.T10T20_T20_CapAssColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_ExoPrimes() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_ExoPrimesColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_ExoPrimes' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_T10T20.T10T20_ExoPrimesColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_DMA() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_DMAColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_DMA' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_T10T20.T10T20_DMAColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_DMA_CapAss() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_DMA_CapAssColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_DMA_CapAss' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_T10T20.T10T20_DMA_CapAssColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_CapAss1() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_CapAss1Column), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_CapAss1' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_T10T20.T10T20_CapAss1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_CapAss2() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_CapAss2Column), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_CapAss2' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_T10T20.T10T20_CapAss2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property T10T20_CapAss3() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_T10T20.T10T20_CapAss3Column), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10T20_CapAss3' in table 't_Client_T10T20' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_T10T20.T10T20_CapAss3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsT10T20_TitulaireNomNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_TitulaireNomColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetT10T20_TitulaireNomNull()
            Me(Me.tablet_Client_T10T20.T10T20_TitulaireNomColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsT10T20_AgeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_AgeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetT10T20_AgeNull()
            Me(Me.tablet_Client_T10T20.T10T20_AgeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsT10T20_SexeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_SexeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetT10T20_SexeNull()
            Me(Me.tablet_Client_T10T20.T10T20_SexeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsT10T20_FumeurNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_FumeurColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetT10T20_FumeurNull()
            Me(Me.tablet_Client_T10T20.T10T20_FumeurColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsT10T20_T10Null() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_T10Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetT10T20_T10Null()
            Me(Me.tablet_Client_T10T20.T10T20_T10Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsT10T20_T10_CapAssNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_T10_CapAssColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetT10T20_T10_CapAssNull()
            Me(Me.tablet_Client_T10T20.T10T20_T10_CapAssColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsT10T20_T20Null() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_T20Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetT10T20_T20Null()
            Me(Me.tablet_Client_T10T20.T10T20_T20Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsT10T20_T20_CapAssNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_T20_CapAssColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetT10T20_T20_CapAssNull()
            Me(Me.tablet_Client_T10T20.T10T20_T20_CapAssColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsT10T20_ExoPrimesNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_ExoPrimesColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetT10T20_ExoPrimesNull()
            Me(Me.tablet_Client_T10T20.T10T20_ExoPrimesColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsT10T20_DMANull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_DMAColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetT10T20_DMANull()
            Me(Me.tablet_Client_T10T20.T10T20_DMAColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsT10T20_DMA_CapAssNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_DMA_CapAssColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetT10T20_DMA_CapAssNull()
            Me(Me.tablet_Client_T10T20.T10T20_DMA_CapAssColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsT10T20_CapAss1Null() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_CapAss1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetT10T20_CapAss1Null()
            Me(Me.tablet_Client_T10T20.T10T20_CapAss1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsT10T20_CapAss2Null() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_CapAss2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetT10T20_CapAss2Null()
            Me(Me.tablet_Client_T10T20.T10T20_CapAss2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsT10T20_CapAss3Null() As Boolean
            Return Me.IsNull(Me.tablet_Client_T10T20.T10T20_CapAss3Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetT10T20_CapAss3Null()
            Me(Me.tablet_Client_T10T20.T10T20_CapAss3Column) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class t_Client_T10T20RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As t_Client_T10T20Row

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As t_Client_T10T20Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As t_Client_T10T20Row
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
