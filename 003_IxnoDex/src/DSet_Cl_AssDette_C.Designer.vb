Option Compare Text
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("DSet_Cl_AssDette_C"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
Public Class DSet_Cl_AssDette_C
    Inherits Global.System.Data.DataSet

    Private tablet_Client_AssDette As t_Client_AssDetteDataTable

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
        Dim strSchema As String
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Exit Sub
        End If
        strSchema = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("t_Client_AssDette")) Is Nothing) Then
                MyBase.Tables.Add(New t_Client_AssDetteDataTable(ds.Tables("t_Client_AssDette")))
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
    Public ReadOnly Property t_Client_AssDette() As t_Client_AssDetteDataTable
        Get
            Return Me.tablet_Client_AssDette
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
        Dim cln As DSet_Cl_AssDette_C = CType(MyBase.Clone, DSet_Cl_AssDette_C)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("t_Client_AssDette")) Is Nothing) Then
                MyBase.Tables.Add(New t_Client_AssDetteDataTable(ds.Tables("t_Client_AssDette")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tablet_Client_AssDette = CType(MyBase.Tables("t_Client_AssDette"), t_Client_AssDetteDataTable)
        If (initTable = True) Then
            If (Not (Me.tablet_Client_AssDette) Is Nothing) Then
                Me.tablet_Client_AssDette.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "DSet_Cl_AssDette_C"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSet_Cl_AssDette_C.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablet_Client_AssDette = New t_Client_AssDetteDataTable
        MyBase.Tables.Add(Me.tablet_Client_AssDette)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializet_Client_AssDette() As Boolean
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
        Dim ds As DSet_Cl_AssDette_C = New DSet_Cl_AssDette_C
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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

    Public Delegate Sub t_Client_AssDetteRowChangeEventHandler(ByVal sender As Object, ByVal e As t_Client_AssDetteRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
     Public Class t_Client_AssDetteDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnASDET_NoClient As Global.System.Data.DataColumn

        Private columnASDET_bTitulaire As Global.System.Data.DataColumn

        Private columnASDET_TitulaireNom As Global.System.Data.DataColumn

        Private columnASDET_Age As Global.System.Data.DataColumn

        Private columnASDET_Sexe As Global.System.Data.DataColumn

        Private columnASDET_Fumeur As Global.System.Data.DataColumn

        Private columnASDET_Classe As Global.System.Data.DataColumn

        Private columnASDET_MtSalaireAnn As Global.System.Data.DataColumn

        Private columnASDET_bTravailDomicile As Global.System.Data.DataColumn

        Private columnASDET_SurprimAsInval_Pc As Global.System.Data.DataColumn

        Private columnASDET_SurprimAsVie_Pc As Global.System.Data.DataColumn

        Private columnASDET_StructPrime As Global.System.Data.DataColumn

        Private columnASDET_L1_MtInval As Global.System.Data.DataColumn

        Private columnASDET_L1_Carence As Global.System.Data.DataColumn

        Private columnASDET_L1_Car_Rang As Global.System.Data.DataColumn

        Private columnASDET_L1_Periode As Global.System.Data.DataColumn

        Private columnASDET_L1_Per_Rang As Global.System.Data.DataColumn

        Private columnASDET_L1_MtAss_Vie As Global.System.Data.DataColumn

        Private columnASDET_L2_MtInval As Global.System.Data.DataColumn

        Private columnASDET_L2_Carence As Global.System.Data.DataColumn

        Private columnASDET_L2_Car_Rang As Global.System.Data.DataColumn

        Private columnASDET_L2_Periode As Global.System.Data.DataColumn

        Private columnASDET_L2_Per_Rang As Global.System.Data.DataColumn

        Private columnASDET_L2_MtAss_Vie As Global.System.Data.DataColumn

        Private columnASDET_L3_MtInval As Global.System.Data.DataColumn

        Private columnASDET_L3_Carence As Global.System.Data.DataColumn

        Private columnASDET_L3_Car_Rang As Global.System.Data.DataColumn

        Private columnASDET_L3_Periode As Global.System.Data.DataColumn

        Private columnASDET_L3_Per_Rang As Global.System.Data.DataColumn

        Private columnASDET_L3_MtAss_Vie As Global.System.Data.DataColumn

        Private columnASDET_bGar_Assurabil As Global.System.Data.DataColumn

        Private columnASDET_Mt_Gar_Assurabil As Global.System.Data.DataColumn

        Private columnASDET_bGar_ProfHabit As Global.System.Data.DataColumn

        Private columnASDET_Gar_ProfHabit_Periode As Global.System.Data.DataColumn

        Private columnASDET_bGar_InvalPartiel As Global.System.Data.DataColumn

        Private columnASDET_Gar_InvalPartiel_Periode As Global.System.Data.DataColumn

        Private columnASDET_bGar_Rdp_Chosen As Global.System.Data.DataColumn

        Private columnASDET_bGar_IndemRetro As Global.System.Data.DataColumn

        Private columnASDET_bGar_VIH_Prof As Global.System.Data.DataColumn

        Private columnASDET_bGar_ProlongInv As Global.System.Data.DataColumn

        Private columnASDET_Gar_ProlongInv_Mt As Global.System.Data.DataColumn

        Private columnASDET_DtCree As Global.System.Data.DataColumn

        Private columnASDET_DtDerniereMaj As Global.System.Data.DataColumn

        Private columnASDET_bProtPerso As Global.System.Data.DataColumn

        Private columnASDET_bProtCom As Global.System.Data.DataColumn

        Private columnASDET_bProtMulti As Global.System.Data.DataColumn

        Private columnASDET_bGar_CreanceConj As Global.System.Data.DataColumn

        Private columnASDET_bDroit_Transform As Global.System.Data.DataColumn

        Private columnASDET_bProtMedecin As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "t_Client_AssDette"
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
        Public ReadOnly Property ASDET_NoClientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_NoClient
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bTitulaireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bTitulaire
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_TitulaireNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_TitulaireNom
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_AgeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_Age
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_SexeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_Sexe
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_FumeurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_Fumeur
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_ClasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_Classe
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_MtSalaireAnnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_MtSalaireAnn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bTravailDomicileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bTravailDomicile
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_SurprimAsInval_PcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_SurprimAsInval_Pc
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_SurprimAsVie_PcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_SurprimAsVie_Pc
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_StructPrimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_StructPrime
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L1_MtInvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L1_MtInval
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L1_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L1_Carence
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L1_Car_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L1_Car_Rang
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L1_PeriodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L1_Periode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L1_Per_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L1_Per_Rang
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L1_MtAss_VieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L1_MtAss_Vie
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L2_MtInvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L2_MtInval
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L2_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L2_Carence
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L2_Car_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L2_Car_Rang
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L2_PeriodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L2_Periode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L2_Per_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L2_Per_Rang
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L2_MtAss_VieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L2_MtAss_Vie
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L3_MtInvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L3_MtInval
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L3_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L3_Carence
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L3_Car_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L3_Car_Rang
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L3_PeriodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L3_Periode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L3_Per_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L3_Per_Rang
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_L3_MtAss_VieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_L3_MtAss_Vie
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bGar_AssurabilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bGar_Assurabil
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_Mt_Gar_AssurabilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_Mt_Gar_Assurabil
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bGar_ProfHabitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bGar_ProfHabit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_Gar_ProfHabit_PeriodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_Gar_ProfHabit_Periode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bGar_InvalPartielColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bGar_InvalPartiel
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_Gar_InvalPartiel_PeriodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_Gar_InvalPartiel_Periode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bGar_Rdp_ChosenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bGar_Rdp_Chosen
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bGar_IndemRetroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bGar_IndemRetro
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bGar_VIH_ProfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bGar_VIH_Prof
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bGar_ProlongInvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bGar_ProlongInv
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_Gar_ProlongInv_MtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_Gar_ProlongInv_Mt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_DtCreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_DtCree
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_DtDerniereMajColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_DtDerniereMaj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bProtPersoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bProtPerso
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bProtComColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bProtCom
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bProtMultiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bProtMulti
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bGar_CreanceConjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bGar_CreanceConj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bDroit_TransformColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bDroit_Transform
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ASDET_bProtMedecinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDET_bProtMedecin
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_Client_AssDetteRow
            Get
                Return CType(Me.Rows(index), t_Client_AssDetteRow)
            End Get
        End Property

        Public Event t_Client_AssDetteRowChanging As t_Client_AssDetteRowChangeEventHandler

        Public Event t_Client_AssDetteRowChanged As t_Client_AssDetteRowChangeEventHandler

        Public Event t_Client_AssDetteRowDeleting As t_Client_AssDetteRowChangeEventHandler

        Public Event t_Client_AssDetteRowDeleted As t_Client_AssDetteRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub Addt_Client_AssDetteRow(ByVal row As t_Client_AssDetteRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function Addt_Client_AssDetteRow(ByVal ASDET_NoClient As Integer, ByVal ASDET_bTitulaire As Boolean, ByVal ASDET_TitulaireNom As String, ByVal ASDET_Age As Short, ByVal ASDET_Sexe As String, ByVal ASDET_Fumeur As String, ByVal ASDET_Classe As String, ByVal ASDET_MtSalaireAnn As Decimal, ByVal ASDET_bTravailDomicile As Boolean, ByVal ASDET_SurprimAsInval_Pc As Short, ByVal ASDET_SurprimAsVie_Pc As Short, ByVal ASDET_StructPrime As String, ByVal ASDET_L1_MtInval As Decimal, ByVal ASDET_L1_Carence As String, ByVal ASDET_L1_Car_Rang As Short, ByVal ASDET_L1_Periode As String, ByVal ASDET_L1_Per_Rang As Short, ByVal ASDET_L1_MtAss_Vie As Decimal, ByVal ASDET_L2_MtInval As Decimal, ByVal ASDET_L2_Carence As String, ByVal ASDET_L2_Car_Rang As Short, ByVal ASDET_L2_Periode As String, ByVal ASDET_L2_Per_Rang As Short, ByVal ASDET_L2_MtAss_Vie As Decimal, ByVal ASDET_L3_MtInval As Decimal, ByVal ASDET_L3_Carence As String, ByVal ASDET_L3_Car_Rang As Short, ByVal ASDET_L3_Periode As String, ByVal ASDET_L3_Per_Rang As Short, ByVal ASDET_L3_MtAss_Vie As Decimal, ByVal ASDET_bGar_Assurabil As Boolean, ByVal ASDET_Mt_Gar_Assurabil As Decimal, ByVal ASDET_bGar_ProfHabit As Boolean, ByVal ASDET_Gar_ProfHabit_Periode As String, ByVal ASDET_bGar_InvalPartiel As Boolean, ByVal ASDET_Gar_InvalPartiel_Periode As String, ByVal ASDET_bGar_Rdp_Chosen As String, ByVal ASDET_bGar_IndemRetro As Boolean, ByVal ASDET_bGar_VIH_Prof As Boolean, ByVal ASDET_bGar_ProlongInv As Boolean, ByVal ASDET_Gar_ProlongInv_Mt As Decimal, ByVal ASDET_DtCree As Date, ByVal ASDET_DtDerniereMaj As Date, ByVal ASDET_bProtPerso As Boolean, ByVal ASDET_bProtCom As Boolean, ByVal ASDET_bProtMulti As Boolean, ByVal ASDET_bGar_CreanceConj As Boolean, ByVal ASDET_bDroit_Transform As Boolean, ByVal ASDET_bProtMedecin As Boolean) As t_Client_AssDetteRow
            Dim rowt_Client_AssDetteRow As t_Client_AssDetteRow = CType(Me.NewRow, t_Client_AssDetteRow)
            Dim columnValuesArray() As Object = New Object() {ASDET_NoClient, ASDET_bTitulaire, ASDET_TitulaireNom, ASDET_Age, ASDET_Sexe, ASDET_Fumeur, ASDET_Classe, ASDET_MtSalaireAnn, ASDET_bTravailDomicile, ASDET_SurprimAsInval_Pc, ASDET_SurprimAsVie_Pc, ASDET_StructPrime, ASDET_L1_MtInval, ASDET_L1_Carence, ASDET_L1_Car_Rang, ASDET_L1_Periode, ASDET_L1_Per_Rang, ASDET_L1_MtAss_Vie, ASDET_L2_MtInval, ASDET_L2_Carence, ASDET_L2_Car_Rang, ASDET_L2_Periode, ASDET_L2_Per_Rang, ASDET_L2_MtAss_Vie, ASDET_L3_MtInval, ASDET_L3_Carence, ASDET_L3_Car_Rang, ASDET_L3_Periode, ASDET_L3_Per_Rang, ASDET_L3_MtAss_Vie, ASDET_bGar_Assurabil, ASDET_Mt_Gar_Assurabil, ASDET_bGar_ProfHabit, ASDET_Gar_ProfHabit_Periode, ASDET_bGar_InvalPartiel, ASDET_Gar_InvalPartiel_Periode, ASDET_bGar_Rdp_Chosen, ASDET_bGar_IndemRetro, ASDET_bGar_VIH_Prof, ASDET_bGar_ProlongInv, ASDET_Gar_ProlongInv_Mt, ASDET_DtCree, ASDET_DtDerniereMaj, ASDET_bProtPerso, ASDET_bProtCom, ASDET_bProtMulti, ASDET_bGar_CreanceConj, ASDET_bDroit_Transform, ASDET_bProtMedecin}
            rowt_Client_AssDetteRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowt_Client_AssDetteRow)
            Return rowt_Client_AssDetteRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByASDET_NoClient(ByVal ASDET_NoClient As Integer) As t_Client_AssDetteRow
            Return CType(Me.Rows.Find(New Object() {ASDET_NoClient}), t_Client_AssDetteRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_Client_AssDetteDataTable = CType(MyBase.Clone, t_Client_AssDetteDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_Client_AssDetteDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnASDET_NoClient = Me.Columns("ASDET_NoClient")
            Me.columnASDET_bTitulaire = Me.Columns("ASDET_bTitulaire")
            Me.columnASDET_TitulaireNom = Me.Columns("ASDET_TitulaireNom")
            Me.columnASDET_Age = Me.Columns("ASDET_Age")
            Me.columnASDET_Sexe = Me.Columns("ASDET_Sexe")
            Me.columnASDET_Fumeur = Me.Columns("ASDET_Fumeur")
            Me.columnASDET_Classe = Me.Columns("ASDET_Classe")
            Me.columnASDET_MtSalaireAnn = Me.Columns("ASDET_MtSalaireAnn")
            Me.columnASDET_bTravailDomicile = Me.Columns("ASDET_bTravailDomicile")
            Me.columnASDET_SurprimAsInval_Pc = Me.Columns("ASDET_SurprimAsInval_Pc")
            Me.columnASDET_SurprimAsVie_Pc = Me.Columns("ASDET_SurprimAsVie_Pc")
            Me.columnASDET_StructPrime = Me.Columns("ASDET_StructPrime")
            Me.columnASDET_L1_MtInval = Me.Columns("ASDET_L1_MtInval")
            Me.columnASDET_L1_Carence = Me.Columns("ASDET_L1_Carence")
            Me.columnASDET_L1_Car_Rang = Me.Columns("ASDET_L1_Car_Rang")
            Me.columnASDET_L1_Periode = Me.Columns("ASDET_L1_Periode")
            Me.columnASDET_L1_Per_Rang = Me.Columns("ASDET_L1_Per_Rang")
            Me.columnASDET_L1_MtAss_Vie = Me.Columns("ASDET_L1_MtAss_Vie")
            Me.columnASDET_L2_MtInval = Me.Columns("ASDET_L2_MtInval")
            Me.columnASDET_L2_Carence = Me.Columns("ASDET_L2_Carence")
            Me.columnASDET_L2_Car_Rang = Me.Columns("ASDET_L2_Car_Rang")
            Me.columnASDET_L2_Periode = Me.Columns("ASDET_L2_Periode")
            Me.columnASDET_L2_Per_Rang = Me.Columns("ASDET_L2_Per_Rang")
            Me.columnASDET_L2_MtAss_Vie = Me.Columns("ASDET_L2_MtAss_Vie")
            Me.columnASDET_L3_MtInval = Me.Columns("ASDET_L3_MtInval")
            Me.columnASDET_L3_Carence = Me.Columns("ASDET_L3_Carence")
            Me.columnASDET_L3_Car_Rang = Me.Columns("ASDET_L3_Car_Rang")
            Me.columnASDET_L3_Periode = Me.Columns("ASDET_L3_Periode")
            Me.columnASDET_L3_Per_Rang = Me.Columns("ASDET_L3_Per_Rang")
            Me.columnASDET_L3_MtAss_Vie = Me.Columns("ASDET_L3_MtAss_Vie")
            Me.columnASDET_bGar_Assurabil = Me.Columns("ASDET_bGar_Assurabil")
            Me.columnASDET_Mt_Gar_Assurabil = Me.Columns("ASDET_Mt_Gar_Assurabil")
            Me.columnASDET_bGar_ProfHabit = Me.Columns("ASDET_bGar_ProfHabit")
            Me.columnASDET_Gar_ProfHabit_Periode = Me.Columns("ASDET_Gar_ProfHabit_Periode")
            Me.columnASDET_bGar_InvalPartiel = Me.Columns("ASDET_bGar_InvalPartiel")
            Me.columnASDET_Gar_InvalPartiel_Periode = Me.Columns("ASDET_Gar_InvalPartiel_Periode")
            Me.columnASDET_bGar_Rdp_Chosen = Me.Columns("ASDET_bGar_Rdp_Chosen")
            Me.columnASDET_bGar_IndemRetro = Me.Columns("ASDET_bGar_IndemRetro")
            Me.columnASDET_bGar_VIH_Prof = Me.Columns("ASDET_bGar_VIH_Prof")
            Me.columnASDET_bGar_ProlongInv = Me.Columns("ASDET_bGar_ProlongInv")
            Me.columnASDET_Gar_ProlongInv_Mt = Me.Columns("ASDET_Gar_ProlongInv_Mt")
            Me.columnASDET_DtCree = Me.Columns("ASDET_DtCree")
            Me.columnASDET_DtDerniereMaj = Me.Columns("ASDET_DtDerniereMaj")
            Me.columnASDET_bProtPerso = Me.Columns("ASDET_bProtPerso")
            Me.columnASDET_bProtCom = Me.Columns("ASDET_bProtCom")
            Me.columnASDET_bProtMulti = Me.Columns("ASDET_bProtMulti")
            Me.columnASDET_bGar_CreanceConj = Me.Columns("ASDET_bGar_CreanceConj")
            Me.columnASDET_bDroit_Transform = Me.Columns("ASDET_bDroit_Transform")
            Me.columnASDET_bProtMedecin = Me.Columns("ASDET_bProtMedecin")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnASDET_NoClient = New Global.System.Data.DataColumn("ASDET_NoClient", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_NoClient)
            Me.columnASDET_bTitulaire = New Global.System.Data.DataColumn("ASDET_bTitulaire", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bTitulaire)
            Me.columnASDET_TitulaireNom = New Global.System.Data.DataColumn("ASDET_TitulaireNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_TitulaireNom)
            Me.columnASDET_Age = New Global.System.Data.DataColumn("ASDET_Age", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_Age)
            Me.columnASDET_Sexe = New Global.System.Data.DataColumn("ASDET_Sexe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_Sexe)
            Me.columnASDET_Fumeur = New Global.System.Data.DataColumn("ASDET_Fumeur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_Fumeur)
            Me.columnASDET_Classe = New Global.System.Data.DataColumn("ASDET_Classe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_Classe)
            Me.columnASDET_MtSalaireAnn = New Global.System.Data.DataColumn("ASDET_MtSalaireAnn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_MtSalaireAnn)
            Me.columnASDET_bTravailDomicile = New Global.System.Data.DataColumn("ASDET_bTravailDomicile", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bTravailDomicile)
            Me.columnASDET_SurprimAsInval_Pc = New Global.System.Data.DataColumn("ASDET_SurprimAsInval_Pc", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_SurprimAsInval_Pc)
            Me.columnASDET_SurprimAsVie_Pc = New Global.System.Data.DataColumn("ASDET_SurprimAsVie_Pc", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_SurprimAsVie_Pc)
            Me.columnASDET_StructPrime = New Global.System.Data.DataColumn("ASDET_StructPrime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_StructPrime)
            Me.columnASDET_L1_MtInval = New Global.System.Data.DataColumn("ASDET_L1_MtInval", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L1_MtInval)
            Me.columnASDET_L1_Carence = New Global.System.Data.DataColumn("ASDET_L1_Carence", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L1_Carence)
            Me.columnASDET_L1_Car_Rang = New Global.System.Data.DataColumn("ASDET_L1_Car_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L1_Car_Rang)
            Me.columnASDET_L1_Periode = New Global.System.Data.DataColumn("ASDET_L1_Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L1_Periode)
            Me.columnASDET_L1_Per_Rang = New Global.System.Data.DataColumn("ASDET_L1_Per_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L1_Per_Rang)
            Me.columnASDET_L1_MtAss_Vie = New Global.System.Data.DataColumn("ASDET_L1_MtAss_Vie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L1_MtAss_Vie)
            Me.columnASDET_L2_MtInval = New Global.System.Data.DataColumn("ASDET_L2_MtInval", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L2_MtInval)
            Me.columnASDET_L2_Carence = New Global.System.Data.DataColumn("ASDET_L2_Carence", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L2_Carence)
            Me.columnASDET_L2_Car_Rang = New Global.System.Data.DataColumn("ASDET_L2_Car_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L2_Car_Rang)
            Me.columnASDET_L2_Periode = New Global.System.Data.DataColumn("ASDET_L2_Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L2_Periode)
            Me.columnASDET_L2_Per_Rang = New Global.System.Data.DataColumn("ASDET_L2_Per_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L2_Per_Rang)
            Me.columnASDET_L2_MtAss_Vie = New Global.System.Data.DataColumn("ASDET_L2_MtAss_Vie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L2_MtAss_Vie)
            Me.columnASDET_L3_MtInval = New Global.System.Data.DataColumn("ASDET_L3_MtInval", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L3_MtInval)
            Me.columnASDET_L3_Carence = New Global.System.Data.DataColumn("ASDET_L3_Carence", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L3_Carence)
            Me.columnASDET_L3_Car_Rang = New Global.System.Data.DataColumn("ASDET_L3_Car_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L3_Car_Rang)
            Me.columnASDET_L3_Periode = New Global.System.Data.DataColumn("ASDET_L3_Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L3_Periode)
            Me.columnASDET_L3_Per_Rang = New Global.System.Data.DataColumn("ASDET_L3_Per_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L3_Per_Rang)
            Me.columnASDET_L3_MtAss_Vie = New Global.System.Data.DataColumn("ASDET_L3_MtAss_Vie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_L3_MtAss_Vie)
            Me.columnASDET_bGar_Assurabil = New Global.System.Data.DataColumn("ASDET_bGar_Assurabil", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bGar_Assurabil)
            Me.columnASDET_Mt_Gar_Assurabil = New Global.System.Data.DataColumn("ASDET_Mt_Gar_Assurabil", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_Mt_Gar_Assurabil)
            Me.columnASDET_bGar_ProfHabit = New Global.System.Data.DataColumn("ASDET_bGar_ProfHabit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bGar_ProfHabit)
            Me.columnASDET_Gar_ProfHabit_Periode = New Global.System.Data.DataColumn("ASDET_Gar_ProfHabit_Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_Gar_ProfHabit_Periode)
            Me.columnASDET_bGar_InvalPartiel = New Global.System.Data.DataColumn("ASDET_bGar_InvalPartiel", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bGar_InvalPartiel)
            Me.columnASDET_Gar_InvalPartiel_Periode = New Global.System.Data.DataColumn("ASDET_Gar_InvalPartiel_Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_Gar_InvalPartiel_Periode)
            Me.columnASDET_bGar_Rdp_Chosen = New Global.System.Data.DataColumn("ASDET_bGar_Rdp_Chosen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bGar_Rdp_Chosen)
            Me.columnASDET_bGar_IndemRetro = New Global.System.Data.DataColumn("ASDET_bGar_IndemRetro", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bGar_IndemRetro)
            Me.columnASDET_bGar_VIH_Prof = New Global.System.Data.DataColumn("ASDET_bGar_VIH_Prof", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bGar_VIH_Prof)
            Me.columnASDET_bGar_ProlongInv = New Global.System.Data.DataColumn("ASDET_bGar_ProlongInv", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bGar_ProlongInv)
            Me.columnASDET_Gar_ProlongInv_Mt = New Global.System.Data.DataColumn("ASDET_Gar_ProlongInv_Mt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_Gar_ProlongInv_Mt)
            Me.columnASDET_DtCree = New Global.System.Data.DataColumn("ASDET_DtCree", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_DtCree)
            Me.columnASDET_DtDerniereMaj = New Global.System.Data.DataColumn("ASDET_DtDerniereMaj", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_DtDerniereMaj)
            Me.columnASDET_bProtPerso = New Global.System.Data.DataColumn("ASDET_bProtPerso", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bProtPerso)
            Me.columnASDET_bProtCom = New Global.System.Data.DataColumn("ASDET_bProtCom", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bProtCom)
            Me.columnASDET_bProtMulti = New Global.System.Data.DataColumn("ASDET_bProtMulti", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bProtMulti)
            Me.columnASDET_bGar_CreanceConj = New Global.System.Data.DataColumn("ASDET_bGar_CreanceConj", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bGar_CreanceConj)
            Me.columnASDET_bDroit_Transform = New Global.System.Data.DataColumn("ASDET_bDroit_Transform", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bDroit_Transform)
            Me.columnASDET_bProtMedecin = New Global.System.Data.DataColumn("ASDET_bProtMedecin", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDET_bProtMedecin)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnASDET_NoClient}, True))
            Me.columnASDET_NoClient.AllowDBNull = False
            Me.columnASDET_NoClient.Unique = True
            Me.columnASDET_TitulaireNom.MaxLength = 100
            Me.columnASDET_Sexe.MaxLength = 1
            Me.columnASDET_Fumeur.MaxLength = 3
            Me.columnASDET_Classe.MaxLength = 2
            Me.columnASDET_StructPrime.MaxLength = 3
            Me.columnASDET_L1_Carence.MaxLength = 3
            Me.columnASDET_L1_Periode.MaxLength = 2
            Me.columnASDET_L2_Carence.MaxLength = 3
            Me.columnASDET_L2_Periode.MaxLength = 2
            Me.columnASDET_L3_Carence.MaxLength = 3
            Me.columnASDET_L3_Periode.MaxLength = 2
            Me.columnASDET_Gar_ProfHabit_Periode.MaxLength = 2
            Me.columnASDET_Gar_InvalPartiel_Periode.MaxLength = 3
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Newt_Client_AssDetteRow() As t_Client_AssDetteRow
            Return CType(Me.NewRow, t_Client_AssDetteRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New t_Client_AssDetteRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_Client_AssDetteRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.t_Client_AssDetteRowChangedEvent) Is Nothing) Then
                RaiseEvent t_Client_AssDetteRowChanged(Me, New t_Client_AssDetteRowChangeEvent(CType(e.Row, t_Client_AssDetteRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.t_Client_AssDetteRowChangingEvent) Is Nothing) Then
                RaiseEvent t_Client_AssDetteRowChanging(Me, New t_Client_AssDetteRowChangeEvent(CType(e.Row, t_Client_AssDetteRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.t_Client_AssDetteRowDeletedEvent) Is Nothing) Then
                RaiseEvent t_Client_AssDetteRowDeleted(Me, New t_Client_AssDetteRowChangeEvent(CType(e.Row, t_Client_AssDetteRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.t_Client_AssDetteRowDeletingEvent) Is Nothing) Then
                RaiseEvent t_Client_AssDetteRowDeleting(Me, New t_Client_AssDetteRowChangeEvent(CType(e.Row, t_Client_AssDetteRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Removet_Client_AssDetteRow(ByVal row As t_Client_AssDetteRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DSet_Cl_AssDette_C = New DSet_Cl_AssDette_C
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "t_Client_AssDetteDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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

        Private Sub t_Client_AssDetteDataTable_t_Client_AssDetteRowChanging(ByVal sender As Object, ByVal e As t_Client_AssDetteRowChangeEvent) Handles Me.t_Client_AssDetteRowChanging

        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
     Public Class t_Client_AssDetteRow
        Inherits Global.System.Data.DataRow

        Private tablet_Client_AssDette As t_Client_AssDetteDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_Client_AssDette = CType(Me.Table, t_Client_AssDetteDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_NoClient() As Integer
            Get
                Return CType(Me(Me.tablet_Client_AssDette.ASDET_NoClientColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablet_Client_AssDette.ASDET_NoClientColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bTitulaire() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bTitulaireColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bTitulaire' in table 't_Client_AssDette' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_AssDette.ASDET_bTitulaireColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_TitulaireNom() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_TitulaireNomColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_TitulaireNom' in table 't_Client_AssDette' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_AssDette.ASDET_TitulaireNomColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_Age() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_AgeColumn), Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_Age' in table 't_Client_AssDette' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tablet_Client_AssDette.ASDET_AgeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_Sexe() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_SexeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_Sexe' in table 't_Client_AssDette' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_AssDette.ASDET_SexeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_Fumeur() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_FumeurColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_Fumeur' in table 't_Client_AssDette' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_AssDette.ASDET_FumeurColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_Classe() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_ClasseColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_Classe' in table 't_Client_AssDette' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_AssDette.ASDET_ClasseColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_MtSalaireAnn() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_MtSalaireAnnColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_MtSalaireAnn' in table 't_Client_AssDette' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_AssDette.ASDET_MtSalaireAnnColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bTravailDomicile() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bTravailDomicileColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bTravailDomicile' in table 't_Client_AssDette' is D" & _
                            "BNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_AssDette.ASDET_bTravailDomicileColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_SurprimAsInval_Pc() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_SurprimAsInval_PcColumn), Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_SurprimAsInval_Pc' in table 't_Client_AssDette' is D" & _
                            "BNull.", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tablet_Client_AssDette.ASDET_SurprimAsInval_PcColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_SurprimAsVie_Pc() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_SurprimAsVie_PcColumn), Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_SurprimAsVie_Pc' in table 't_Client_AssDette' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tablet_Client_AssDette.ASDET_SurprimAsVie_PcColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_StructPrime() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_StructPrimeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_StructPrime' in table 't_Client_AssDette' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_AssDette.ASDET_StructPrimeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L1_MtInval() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L1_MtInvalColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L1_MtInval' in table 't_Client_AssDette' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_AssDette.ASDET_L1_MtInvalColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L1_Carence() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L1_CarenceColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L1_Carence' in table 't_Client_AssDette' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_AssDette.ASDET_L1_CarenceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L1_Car_Rang() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L1_Car_RangColumn), Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L1_Car_Rang' in table 't_Client_AssDette' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tablet_Client_AssDette.ASDET_L1_Car_RangColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L1_Periode() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L1_PeriodeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L1_Periode' in table 't_Client_AssDette' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_AssDette.ASDET_L1_PeriodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L1_Per_Rang() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L1_Per_RangColumn), Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L1_Per_Rang' in table 't_Client_AssDette' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tablet_Client_AssDette.ASDET_L1_Per_RangColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L1_MtAss_Vie() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L1_MtAss_VieColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L1_MtAss_Vie' in table 't_Client_AssDette' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_AssDette.ASDET_L1_MtAss_VieColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L2_MtInval() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L2_MtInvalColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L2_MtInval' in table 't_Client_AssDette' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_AssDette.ASDET_L2_MtInvalColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L2_Carence() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L2_CarenceColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L2_Carence' in table 't_Client_AssDette' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_AssDette.ASDET_L2_CarenceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L2_Car_Rang() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L2_Car_RangColumn), Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L2_Car_Rang' in table 't_Client_AssDette' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tablet_Client_AssDette.ASDET_L2_Car_RangColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L2_Periode() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L2_PeriodeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L2_Periode' in table 't_Client_AssDette' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_AssDette.ASDET_L2_PeriodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L2_Per_Rang() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L2_Per_RangColumn), Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L2_Per_Rang' in table 't_Client_AssDette' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tablet_Client_AssDette.ASDET_L2_Per_RangColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L2_MtAss_Vie() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L2_MtAss_VieColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L2_MtAss_Vie' in table 't_Client_AssDette' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_AssDette.ASDET_L2_MtAss_VieColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L3_MtInval() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L3_MtInvalColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L3_MtInval' in table 't_Client_AssDette' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_AssDette.ASDET_L3_MtInvalColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L3_Carence() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L3_CarenceColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L3_Carence' in table 't_Client_AssDette' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_AssDette.ASDET_L3_CarenceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L3_Car_Rang() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L3_Car_RangColumn), Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L3_Car_Rang' in table 't_Client_AssDette' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tablet_Client_AssDette.ASDET_L3_Car_RangColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L3_Periode() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L3_PeriodeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L3_Periode' in table 't_Client_AssDette' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_AssDette.ASDET_L3_PeriodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L3_Per_Rang() As Short
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L3_Per_RangColumn), Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L3_Per_Rang' in table 't_Client_AssDette' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tablet_Client_AssDette.ASDET_L3_Per_RangColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_L3_MtAss_Vie() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_L3_MtAss_VieColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_L3_MtAss_Vie' in table 't_Client_AssDette' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_AssDette.ASDET_L3_MtAss_VieColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bGar_Assurabil() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bGar_AssurabilColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bGar_Assurabil' in table 't_Client_AssDette' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_AssDette.ASDET_bGar_AssurabilColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_Mt_Gar_Assurabil() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_Mt_Gar_AssurabilColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_Mt_Gar_Assurabil' in table 't_Client_AssDette' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_AssDette.ASDET_Mt_Gar_AssurabilColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bGar_ProfHabit() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bGar_ProfHabitColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bGar_ProfHabit' in table 't_Client_AssDette' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_AssDette.ASDET_bGar_ProfHabitColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_Gar_ProfHabit_Periode() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_Gar_ProfHabit_PeriodeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_Gar_ProfHabit_Periode' in table 't_Client_AssDette' i" & _
                            "s DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_AssDette.ASDET_Gar_ProfHabit_PeriodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bGar_InvalPartiel() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bGar_InvalPartielColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bGar_InvalPartiel' in table 't_Client_AssDette' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_AssDette.ASDET_bGar_InvalPartielColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_Gar_InvalPartiel_Periode() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_Gar_InvalPartiel_PeriodeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_Gar_InvalPartiel_Periode' in table 't_Client_AssDette" & _
                            "' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_AssDette.ASDET_Gar_InvalPartiel_PeriodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bGar_Rdp_Chosen() As String
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bGar_Rdp_ChosenColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bGar_Rdp_Chosen' in table 't_Client_AssDette' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablet_Client_AssDette.ASDET_bGar_Rdp_ChosenColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bGar_IndemRetro() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bGar_IndemRetroColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bGar_IndemRetro' in table 't_Client_AssDette' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_AssDette.ASDET_bGar_IndemRetroColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bGar_VIH_Prof() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bGar_VIH_ProfColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bGar_VIH_Prof' in table 't_Client_AssDette' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_AssDette.ASDET_bGar_VIH_ProfColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bGar_ProlongInv() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bGar_ProlongInvColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bGar_ProlongInv' in table 't_Client_AssDette' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_AssDette.ASDET_bGar_ProlongInvColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_Gar_ProlongInv_Mt() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_Gar_ProlongInv_MtColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_Gar_ProlongInv_Mt' in table 't_Client_AssDette' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablet_Client_AssDette.ASDET_Gar_ProlongInv_MtColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_DtCree() As Date
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_DtCreeColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_DtCree' in table 't_Client_AssDette' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablet_Client_AssDette.ASDET_DtCreeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_DtDerniereMaj() As Date
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_DtDerniereMajColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_DtDerniereMaj' in table 't_Client_AssDette' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablet_Client_AssDette.ASDET_DtDerniereMajColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bProtPerso() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bProtPersoColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bProtPerso' in table 't_Client_AssDette' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_AssDette.ASDET_bProtPersoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bProtCom() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bProtComColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bProtCom' in table 't_Client_AssDette' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_AssDette.ASDET_bProtComColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bProtMulti() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bProtMultiColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bProtMulti' in table 't_Client_AssDette' is DBNull." & _
                            "", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_AssDette.ASDET_bProtMultiColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bGar_CreanceConj() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bGar_CreanceConjColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bGar_CreanceConj' in table 't_Client_AssDette' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_AssDette.ASDET_bGar_CreanceConjColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bDroit_Transform() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bDroit_TransformColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bDroit_Transform' in table 't_Client_AssDette' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_AssDette.ASDET_bDroit_TransformColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ASDET_bProtMedecin() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablet_Client_AssDette.ASDET_bProtMedecinColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDET_bProtMedecin' in table 't_Client_AssDette' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tablet_Client_AssDette.ASDET_bProtMedecinColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bTitulaireNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bTitulaireColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bTitulaireNull()
            Me(Me.tablet_Client_AssDette.ASDET_bTitulaireColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_TitulaireNomNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_TitulaireNomColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_TitulaireNomNull()
            Me(Me.tablet_Client_AssDette.ASDET_TitulaireNomColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_AgeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_AgeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_AgeNull()
            Me(Me.tablet_Client_AssDette.ASDET_AgeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_SexeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_SexeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_SexeNull()
            Me(Me.tablet_Client_AssDette.ASDET_SexeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_FumeurNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_FumeurColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_FumeurNull()
            Me(Me.tablet_Client_AssDette.ASDET_FumeurColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_ClasseNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_ClasseColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_ClasseNull()
            Me(Me.tablet_Client_AssDette.ASDET_ClasseColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_MtSalaireAnnNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_MtSalaireAnnColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_MtSalaireAnnNull()
            Me(Me.tablet_Client_AssDette.ASDET_MtSalaireAnnColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bTravailDomicileNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bTravailDomicileColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bTravailDomicileNull()
            Me(Me.tablet_Client_AssDette.ASDET_bTravailDomicileColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_SurprimAsInval_PcNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_SurprimAsInval_PcColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_SurprimAsInval_PcNull()
            Me(Me.tablet_Client_AssDette.ASDET_SurprimAsInval_PcColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_SurprimAsVie_PcNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_SurprimAsVie_PcColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_SurprimAsVie_PcNull()
            Me(Me.tablet_Client_AssDette.ASDET_SurprimAsVie_PcColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_StructPrimeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_StructPrimeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_StructPrimeNull()
            Me(Me.tablet_Client_AssDette.ASDET_StructPrimeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L1_MtInvalNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L1_MtInvalColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L1_MtInvalNull()
            Me(Me.tablet_Client_AssDette.ASDET_L1_MtInvalColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L1_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L1_CarenceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L1_CarenceNull()
            Me(Me.tablet_Client_AssDette.ASDET_L1_CarenceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L1_Car_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L1_Car_RangColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L1_Car_RangNull()
            Me(Me.tablet_Client_AssDette.ASDET_L1_Car_RangColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L1_PeriodeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L1_PeriodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L1_PeriodeNull()
            Me(Me.tablet_Client_AssDette.ASDET_L1_PeriodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L1_Per_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L1_Per_RangColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L1_Per_RangNull()
            Me(Me.tablet_Client_AssDette.ASDET_L1_Per_RangColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L1_MtAss_VieNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L1_MtAss_VieColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L1_MtAss_VieNull()
            Me(Me.tablet_Client_AssDette.ASDET_L1_MtAss_VieColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L2_MtInvalNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L2_MtInvalColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L2_MtInvalNull()
            Me(Me.tablet_Client_AssDette.ASDET_L2_MtInvalColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L2_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L2_CarenceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L2_CarenceNull()
            Me(Me.tablet_Client_AssDette.ASDET_L2_CarenceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L2_Car_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L2_Car_RangColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L2_Car_RangNull()
            Me(Me.tablet_Client_AssDette.ASDET_L2_Car_RangColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L2_PeriodeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L2_PeriodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L2_PeriodeNull()
            Me(Me.tablet_Client_AssDette.ASDET_L2_PeriodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L2_Per_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L2_Per_RangColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L2_Per_RangNull()
            Me(Me.tablet_Client_AssDette.ASDET_L2_Per_RangColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L2_MtAss_VieNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L2_MtAss_VieColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L2_MtAss_VieNull()
            Me(Me.tablet_Client_AssDette.ASDET_L2_MtAss_VieColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L3_MtInvalNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L3_MtInvalColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L3_MtInvalNull()
            Me(Me.tablet_Client_AssDette.ASDET_L3_MtInvalColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L3_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L3_CarenceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L3_CarenceNull()
            Me(Me.tablet_Client_AssDette.ASDET_L3_CarenceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L3_Car_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L3_Car_RangColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L3_Car_RangNull()
            Me(Me.tablet_Client_AssDette.ASDET_L3_Car_RangColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L3_PeriodeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L3_PeriodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L3_PeriodeNull()
            Me(Me.tablet_Client_AssDette.ASDET_L3_PeriodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L3_Per_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L3_Per_RangColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L3_Per_RangNull()
            Me(Me.tablet_Client_AssDette.ASDET_L3_Per_RangColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_L3_MtAss_VieNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_L3_MtAss_VieColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_L3_MtAss_VieNull()
            Me(Me.tablet_Client_AssDette.ASDET_L3_MtAss_VieColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bGar_AssurabilNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bGar_AssurabilColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bGar_AssurabilNull()
            Me(Me.tablet_Client_AssDette.ASDET_bGar_AssurabilColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_Mt_Gar_AssurabilNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_Mt_Gar_AssurabilColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_Mt_Gar_AssurabilNull()
            Me(Me.tablet_Client_AssDette.ASDET_Mt_Gar_AssurabilColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bGar_ProfHabitNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bGar_ProfHabitColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bGar_ProfHabitNull()
            Me(Me.tablet_Client_AssDette.ASDET_bGar_ProfHabitColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_Gar_ProfHabit_PeriodeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_Gar_ProfHabit_PeriodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_Gar_ProfHabit_PeriodeNull()
            Me(Me.tablet_Client_AssDette.ASDET_Gar_ProfHabit_PeriodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bGar_InvalPartielNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bGar_InvalPartielColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bGar_InvalPartielNull()
            Me(Me.tablet_Client_AssDette.ASDET_bGar_InvalPartielColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_Gar_InvalPartiel_PeriodeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_Gar_InvalPartiel_PeriodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_Gar_InvalPartiel_PeriodeNull()
            Me(Me.tablet_Client_AssDette.ASDET_Gar_InvalPartiel_PeriodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bGar_Rdp_ChosenNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bGar_Rdp_ChosenColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bGar_Rdp_ChosenNull()
            Me(Me.tablet_Client_AssDette.ASDET_bGar_Rdp_ChosenColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bGar_IndemRetroNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bGar_IndemRetroColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bGar_IndemRetroNull()
            Me(Me.tablet_Client_AssDette.ASDET_bGar_IndemRetroColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bGar_VIH_ProfNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bGar_VIH_ProfColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bGar_VIH_ProfNull()
            Me(Me.tablet_Client_AssDette.ASDET_bGar_VIH_ProfColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bGar_ProlongInvNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bGar_ProlongInvColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bGar_ProlongInvNull()
            Me(Me.tablet_Client_AssDette.ASDET_bGar_ProlongInvColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_Gar_ProlongInv_MtNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_Gar_ProlongInv_MtColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_Gar_ProlongInv_MtNull()
            Me(Me.tablet_Client_AssDette.ASDET_Gar_ProlongInv_MtColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_DtCreeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_DtCreeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_DtCreeNull()
            Me(Me.tablet_Client_AssDette.ASDET_DtCreeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_DtDerniereMajNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_DtDerniereMajColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_DtDerniereMajNull()
            Me(Me.tablet_Client_AssDette.ASDET_DtDerniereMajColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bProtPersoNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bProtPersoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bProtPersoNull()
            Me(Me.tablet_Client_AssDette.ASDET_bProtPersoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bProtComNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bProtComColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bProtComNull()
            Me(Me.tablet_Client_AssDette.ASDET_bProtComColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bProtMultiNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bProtMultiColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bProtMultiNull()
            Me(Me.tablet_Client_AssDette.ASDET_bProtMultiColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bGar_CreanceConjNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bGar_CreanceConjColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bGar_CreanceConjNull()
            Me(Me.tablet_Client_AssDette.ASDET_bGar_CreanceConjColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bDroit_TransformNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bDroit_TransformColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bDroit_TransformNull()
            Me(Me.tablet_Client_AssDette.ASDET_bDroit_TransformColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsASDET_bProtMedecinNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_AssDette.ASDET_bProtMedecinColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetASDET_bProtMedecinNull()
            Me(Me.tablet_Client_AssDette.ASDET_bProtMedecinColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class t_Client_AssDetteRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As t_Client_AssDetteRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As t_Client_AssDetteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As t_Client_AssDetteRow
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
