Option Compare Text
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSet_Cl_Paire_C"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DSet_Cl_Paire_C
    Inherits Global.System.Data.DataSet
    
    Private tablet_Client_Paire As t_Client_PaireDataTable
    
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
            If (Not (ds.Tables("t_Client_Paire")) Is Nothing) Then
                MyBase.Tables.Add(New t_Client_PaireDataTable(ds.Tables("t_Client_Paire")))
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
    Public ReadOnly Property t_Client_Paire() As t_Client_PaireDataTable
        Get
            Return Me.tablet_Client_Paire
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
        Dim cln As DSet_Cl_Paire_C = CType(MyBase.Clone,DSet_Cl_Paire_C)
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
            If (Not (ds.Tables("t_Client_Paire")) Is Nothing) Then
                MyBase.Tables.Add(New t_Client_PaireDataTable(ds.Tables("t_Client_Paire")))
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
        Me.tablet_Client_Paire = CType(MyBase.Tables("t_Client_Paire"),t_Client_PaireDataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_Client_Paire) Is Nothing) Then
                Me.tablet_Client_Paire.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSet_Cl_Paire_C"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSet_Cl_Paire_C.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablet_Client_Paire = New t_Client_PaireDataTable()
        MyBase.Tables.Add(Me.tablet_Client_Paire)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializet_Client_Paire() As Boolean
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
        Dim ds As DSet_Cl_Paire_C = New DSet_Cl_Paire_C()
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
    
    Public Delegate Sub t_Client_PaireRowChangeEventHandler(ByVal sender As Object, ByVal e As t_Client_PaireRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class t_Client_PaireDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnPAIR_NoClient As Global.System.Data.DataColumn
        
        Private columnPAIR_bTitulaire As Global.System.Data.DataColumn
        
        Private columnPAIR_TitulaireNom As Global.System.Data.DataColumn
        
        Private columnPAIR_Age As Global.System.Data.DataColumn
        
        Private columnPAIR_Sexe As Global.System.Data.DataColumn
        
        Private columnPAIR_Fumeur As Global.System.Data.DataColumn
        
        Private columnPAIR_Classe As Global.System.Data.DataColumn
        
        Private columnPAIR_MtSalaireAnn As Global.System.Data.DataColumn
        
        Private columnPAIR_bTravailDomicile As Global.System.Data.DataColumn
        
        Private columnPAIR_SurprimAsInval_Pc As Global.System.Data.DataColumn
        
        Private columnPAIR_SurprimAsVie_Pc As Global.System.Data.DataColumn
        
        Private columnPAIR_Rabais_Groupe As Global.System.Data.DataColumn
        
        Private columnPAIR_Rabais_Pc As Global.System.Data.DataColumn
        
        Private columnPAIR_A_RIG As Global.System.Data.DataColumn
        
        Private columnPAIR_A_StructPrime As Global.System.Data.DataColumn
        
        Private columnPAIR_A_bPrestImposable As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L1_MtInval_Integre_N As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L1_Carence As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L1_Car_Rang As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L1_Periode As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L1_Per_Rang As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L1_MtAss_Vie As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L2_MtInval_Integre_N As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L2_Carence As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L2_Car_Rang As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L2_Periode As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L2_Per_Rang As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L2_MtAss_Vie As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L3_MtInval_Integre_O As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L3_Carence As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L3_Car_Rang As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L3_Periode As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L3_Per_Rang As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L3_MtAss_Vie As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L4_MtInval_Integre_O As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L4_Carence As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L4_Car_Rang As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L4_Periode As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L4_Per_Rang As Global.System.Data.DataColumn
        
        Private columnPAIR_A_L4_MtAss_Vie As Global.System.Data.DataColumn
        
        Private columnPAIR_A_bGar_Assurabil As Global.System.Data.DataColumn
        
        Private columnPAIR_A_Mt_Gar_Assurabil As Global.System.Data.DataColumn
        
        Private columnPAIR_A_bGar_ProfHabit As Global.System.Data.DataColumn
        
        Private columnPAIR_A_Gar_ProfHabit_Periode As Global.System.Data.DataColumn
        
        Private columnPAIR_A_bGar_InvalPartiel As Global.System.Data.DataColumn
        
        Private columnPAIR_A_Gar_InvalPartiel_Periode As Global.System.Data.DataColumn
        
        Private columnPAIR_A_bGar_InvalResiduel As Global.System.Data.DataColumn
        
        Private columnPAIRE_A_bGar_Rdp_Chosen As Global.System.Data.DataColumn
        
        Private columnPAIR_A_bGar_Indexation As Global.System.Data.DataColumn
        
        Private columnPAIR_A_bGar_IndemRetro As Global.System.Data.DataColumn
        
        Private columnPAIR_A_bGar_AssMalComp As Global.System.Data.DataColumn
        
        Private columnPAIR_A_bGar_VIH_Prof As Global.System.Data.DataColumn
        
        Private columnPAIR_A_bGar_DMA As Global.System.Data.DataColumn
        
        Private columnPAIR_A_Gar_DMA_Mt As Global.System.Data.DataColumn
        
        Private columnPAIR_B_L1_MtInval_Integre_N As Global.System.Data.DataColumn
        
        Private columnPAIR_B_bPrestImposable As Global.System.Data.DataColumn
        
        Private columnPAIR_C_StructPrime As Global.System.Data.DataColumn
        
        Private columnPAIR_C_FGE_MtIndem As Global.System.Data.DataColumn
        
        Private columnPAIR_C_FGE_Carence As Global.System.Data.DataColumn
        
        Private columnPAIR_C_bGar_InvalPartiel As Global.System.Data.DataColumn
        
        Private columnPAIR_C_Gar_InvalPartiel_Periode As Global.System.Data.DataColumn
        
        Private columnPAIR_C_bGar_Assurabil As Global.System.Data.DataColumn
        
        Private columnPAIR_C_Mt_Gar_Assurabil As Global.System.Data.DataColumn
        
        Private columnPAIR_C_bGar_VIH_Prof As Global.System.Data.DataColumn
        
        Private columnPAIR_C_FGE_Periode_Indem As Global.System.Data.DataColumn
        
        Private columnPAIR_C_RestoCD As Global.System.Data.DataColumn
        
        Private columnPAIR_DtCree As Global.System.Data.DataColumn
        
        Private columnPAIR_DtDerniereMaj As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "t_Client_Paire"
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
        Public ReadOnly Property PAIR_NoClientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_NoClient
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_bTitulaireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_bTitulaire
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_TitulaireNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_TitulaireNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_AgeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_Age
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_SexeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_Sexe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_FumeurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_Fumeur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_ClasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_Classe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_MtSalaireAnnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_MtSalaireAnn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_bTravailDomicileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_bTravailDomicile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_SurprimAsInval_PcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_SurprimAsInval_Pc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_SurprimAsVie_PcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_SurprimAsVie_Pc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_Rabais_GroupeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_Rabais_Groupe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_Rabais_PcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_Rabais_Pc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_RIGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_RIG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_StructPrimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_StructPrime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_bPrestImposableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_bPrestImposable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L1_MtInval_Integre_NColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L1_MtInval_Integre_N
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L1_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L1_Carence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L1_Car_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L1_Car_Rang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L1_PeriodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L1_Periode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L1_Per_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L1_Per_Rang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L1_MtAss_VieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L1_MtAss_Vie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L2_MtInval_Integre_NColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L2_MtInval_Integre_N
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L2_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L2_Carence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L2_Car_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L2_Car_Rang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L2_PeriodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L2_Periode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L2_Per_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L2_Per_Rang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L2_MtAss_VieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L2_MtAss_Vie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L3_MtInval_Integre_OColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L3_MtInval_Integre_O
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L3_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L3_Carence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L3_Car_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L3_Car_Rang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L3_PeriodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L3_Periode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L3_Per_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L3_Per_Rang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L3_MtAss_VieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L3_MtAss_Vie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L4_MtInval_Integre_OColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L4_MtInval_Integre_O
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L4_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L4_Carence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L4_Car_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L4_Car_Rang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L4_PeriodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L4_Periode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L4_Per_RangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L4_Per_Rang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_L4_MtAss_VieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_L4_MtAss_Vie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_bGar_AssurabilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_bGar_Assurabil
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_Mt_Gar_AssurabilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_Mt_Gar_Assurabil
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_bGar_ProfHabitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_bGar_ProfHabit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_Gar_ProfHabit_PeriodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_Gar_ProfHabit_Periode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_bGar_InvalPartielColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_bGar_InvalPartiel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_Gar_InvalPartiel_PeriodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_Gar_InvalPartiel_Periode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_bGar_InvalResiduelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_bGar_InvalResiduel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIRE_A_bGar_Rdp_ChosenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIRE_A_bGar_Rdp_Chosen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_bGar_IndexationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_bGar_Indexation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_bGar_IndemRetroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_bGar_IndemRetro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_bGar_AssMalCompColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_bGar_AssMalComp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_bGar_VIH_ProfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_bGar_VIH_Prof
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_bGar_DMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_bGar_DMA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_A_Gar_DMA_MtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_A_Gar_DMA_Mt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_B_L1_MtInval_Integre_NColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_B_L1_MtInval_Integre_N
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_B_bPrestImposableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_B_bPrestImposable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_C_StructPrimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_C_StructPrime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_C_FGE_MtIndemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_C_FGE_MtIndem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_C_FGE_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_C_FGE_Carence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_C_bGar_InvalPartielColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_C_bGar_InvalPartiel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_C_Gar_InvalPartiel_PeriodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_C_Gar_InvalPartiel_Periode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_C_bGar_AssurabilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_C_bGar_Assurabil
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_C_Mt_Gar_AssurabilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_C_Mt_Gar_Assurabil
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_C_bGar_VIH_ProfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_C_bGar_VIH_Prof
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_C_FGE_Periode_IndemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_C_FGE_Periode_Indem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_C_RestoCDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_C_RestoCD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_DtCreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_DtCree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PAIR_DtDerniereMajColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAIR_DtDerniereMaj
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_Client_PaireRow
            Get
                Return CType(Me.Rows(index),t_Client_PaireRow)
            End Get
        End Property
        
        Public Event t_Client_PaireRowChanging As t_Client_PaireRowChangeEventHandler
        
        Public Event t_Client_PaireRowChanged As t_Client_PaireRowChangeEventHandler
        
        Public Event t_Client_PaireRowDeleting As t_Client_PaireRowChangeEventHandler
        
        Public Event t_Client_PaireRowDeleted As t_Client_PaireRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addt_Client_PaireRow(ByVal row As t_Client_PaireRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addt_Client_PaireRow( _
                    ByVal PAIR_NoClient As Integer,  _
                    ByVal PAIR_bTitulaire As Boolean,  _
                    ByVal PAIR_TitulaireNom As String,  _
                    ByVal PAIR_Age As Short,  _
                    ByVal PAIR_Sexe As String,  _
                    ByVal PAIR_Fumeur As String,  _
                    ByVal PAIR_Classe As String,  _
                    ByVal PAIR_MtSalaireAnn As Decimal,  _
                    ByVal PAIR_bTravailDomicile As Boolean,  _
                    ByVal PAIR_SurprimAsInval_Pc As Short,  _
                    ByVal PAIR_SurprimAsVie_Pc As Short,  _
                    ByVal PAIR_Rabais_Groupe As String,  _
                    ByVal PAIR_Rabais_Pc As Short,  _
                    ByVal PAIR_A_RIG As Boolean,  _
                    ByVal PAIR_A_StructPrime As String,  _
                    ByVal PAIR_A_bPrestImposable As Boolean,  _
                    ByVal PAIR_A_L1_MtInval_Integre_N As Decimal,  _
                    ByVal PAIR_A_L1_Carence As String,  _
                    ByVal PAIR_A_L1_Car_Rang As Short,  _
                    ByVal PAIR_A_L1_Periode As String,  _
                    ByVal PAIR_A_L1_Per_Rang As Short,  _
                    ByVal PAIR_A_L1_MtAss_Vie As Decimal,  _
                    ByVal PAIR_A_L2_MtInval_Integre_N As Decimal,  _
                    ByVal PAIR_A_L2_Carence As String,  _
                    ByVal PAIR_A_L2_Car_Rang As Short,  _
                    ByVal PAIR_A_L2_Periode As String,  _
                    ByVal PAIR_A_L2_Per_Rang As Short,  _
                    ByVal PAIR_A_L2_MtAss_Vie As Decimal,  _
                    ByVal PAIR_A_L3_MtInval_Integre_O As Decimal,  _
                    ByVal PAIR_A_L3_Carence As String,  _
                    ByVal PAIR_A_L3_Car_Rang As Short,  _
                    ByVal PAIR_A_L3_Periode As String,  _
                    ByVal PAIR_A_L3_Per_Rang As Short,  _
                    ByVal PAIR_A_L3_MtAss_Vie As Decimal,  _
                    ByVal PAIR_A_L4_MtInval_Integre_O As Decimal,  _
                    ByVal PAIR_A_L4_Carence As String,  _
                    ByVal PAIR_A_L4_Car_Rang As Short,  _
                    ByVal PAIR_A_L4_Periode As String,  _
                    ByVal PAIR_A_L4_Per_Rang As Short,  _
                    ByVal PAIR_A_L4_MtAss_Vie As Decimal,  _
                    ByVal PAIR_A_bGar_Assurabil As Boolean,  _
                    ByVal PAIR_A_Mt_Gar_Assurabil As Decimal,  _
                    ByVal PAIR_A_bGar_ProfHabit As Boolean,  _
                    ByVal PAIR_A_Gar_ProfHabit_Periode As String,  _
                    ByVal PAIR_A_bGar_InvalPartiel As Boolean,  _
                    ByVal PAIR_A_Gar_InvalPartiel_Periode As String,  _
                    ByVal PAIR_A_bGar_InvalResiduel As Boolean,  _
                    ByVal PAIRE_A_bGar_Rdp_Chosen As String,  _
                    ByVal PAIR_A_bGar_Indexation As Boolean,  _
                    ByVal PAIR_A_bGar_IndemRetro As Boolean,  _
                    ByVal PAIR_A_bGar_AssMalComp As Boolean,  _
                    ByVal PAIR_A_bGar_VIH_Prof As Boolean,  _
                    ByVal PAIR_A_bGar_DMA As Boolean,  _
                    ByVal PAIR_A_Gar_DMA_Mt As Decimal,  _
                    ByVal PAIR_B_L1_MtInval_Integre_N As Decimal,  _
                    ByVal PAIR_B_bPrestImposable As Boolean,  _
                    ByVal PAIR_C_StructPrime As String,  _
                    ByVal PAIR_C_FGE_MtIndem As Decimal,  _
                    ByVal PAIR_C_FGE_Carence As String,  _
                    ByVal PAIR_C_bGar_InvalPartiel As Boolean,  _
                    ByVal PAIR_C_Gar_InvalPartiel_Periode As String,  _
                    ByVal PAIR_C_bGar_Assurabil As Boolean,  _
                    ByVal PAIR_C_Mt_Gar_Assurabil As Decimal,  _
                    ByVal PAIR_C_bGar_VIH_Prof As Boolean,  _
                    ByVal PAIR_C_FGE_Periode_Indem As String,  _
                    ByVal PAIR_C_RestoCD As Boolean,  _
                    ByVal PAIR_DtCree As Date,  _
                    ByVal PAIR_DtDerniereMaj As Date) As t_Client_PaireRow
            Dim rowt_Client_PaireRow As t_Client_PaireRow = CType(Me.NewRow,t_Client_PaireRow)
            Dim columnValuesArray() As Object = New Object() {PAIR_NoClient, PAIR_bTitulaire, PAIR_TitulaireNom, PAIR_Age, PAIR_Sexe, PAIR_Fumeur, PAIR_Classe, PAIR_MtSalaireAnn, PAIR_bTravailDomicile, PAIR_SurprimAsInval_Pc, PAIR_SurprimAsVie_Pc, PAIR_Rabais_Groupe, PAIR_Rabais_Pc, PAIR_A_RIG, PAIR_A_StructPrime, PAIR_A_bPrestImposable, PAIR_A_L1_MtInval_Integre_N, PAIR_A_L1_Carence, PAIR_A_L1_Car_Rang, PAIR_A_L1_Periode, PAIR_A_L1_Per_Rang, PAIR_A_L1_MtAss_Vie, PAIR_A_L2_MtInval_Integre_N, PAIR_A_L2_Carence, PAIR_A_L2_Car_Rang, PAIR_A_L2_Periode, PAIR_A_L2_Per_Rang, PAIR_A_L2_MtAss_Vie, PAIR_A_L3_MtInval_Integre_O, PAIR_A_L3_Carence, PAIR_A_L3_Car_Rang, PAIR_A_L3_Periode, PAIR_A_L3_Per_Rang, PAIR_A_L3_MtAss_Vie, PAIR_A_L4_MtInval_Integre_O, PAIR_A_L4_Carence, PAIR_A_L4_Car_Rang, PAIR_A_L4_Periode, PAIR_A_L4_Per_Rang, PAIR_A_L4_MtAss_Vie, PAIR_A_bGar_Assurabil, PAIR_A_Mt_Gar_Assurabil, PAIR_A_bGar_ProfHabit, PAIR_A_Gar_ProfHabit_Periode, PAIR_A_bGar_InvalPartiel, PAIR_A_Gar_InvalPartiel_Periode, PAIR_A_bGar_InvalResiduel, PAIRE_A_bGar_Rdp_Chosen, PAIR_A_bGar_Indexation, PAIR_A_bGar_IndemRetro, PAIR_A_bGar_AssMalComp, PAIR_A_bGar_VIH_Prof, PAIR_A_bGar_DMA, PAIR_A_Gar_DMA_Mt, PAIR_B_L1_MtInval_Integre_N, PAIR_B_bPrestImposable, PAIR_C_StructPrime, PAIR_C_FGE_MtIndem, PAIR_C_FGE_Carence, PAIR_C_bGar_InvalPartiel, PAIR_C_Gar_InvalPartiel_Periode, PAIR_C_bGar_Assurabil, PAIR_C_Mt_Gar_Assurabil, PAIR_C_bGar_VIH_Prof, PAIR_C_FGE_Periode_Indem, PAIR_C_RestoCD, PAIR_DtCree, PAIR_DtDerniereMaj}
            rowt_Client_PaireRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowt_Client_PaireRow)
            Return rowt_Client_PaireRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByPAIR_NoClient(ByVal PAIR_NoClient As Integer) As t_Client_PaireRow
            Return CType(Me.Rows.Find(New Object() {PAIR_NoClient}),t_Client_PaireRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_Client_PaireDataTable = CType(MyBase.Clone,t_Client_PaireDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_Client_PaireDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPAIR_NoClient = MyBase.Columns("PAIR_NoClient")
            Me.columnPAIR_bTitulaire = MyBase.Columns("PAIR_bTitulaire")
            Me.columnPAIR_TitulaireNom = MyBase.Columns("PAIR_TitulaireNom")
            Me.columnPAIR_Age = MyBase.Columns("PAIR_Age")
            Me.columnPAIR_Sexe = MyBase.Columns("PAIR_Sexe")
            Me.columnPAIR_Fumeur = MyBase.Columns("PAIR_Fumeur")
            Me.columnPAIR_Classe = MyBase.Columns("PAIR_Classe")
            Me.columnPAIR_MtSalaireAnn = MyBase.Columns("PAIR_MtSalaireAnn")
            Me.columnPAIR_bTravailDomicile = MyBase.Columns("PAIR_bTravailDomicile")
            Me.columnPAIR_SurprimAsInval_Pc = MyBase.Columns("PAIR_SurprimAsInval_Pc")
            Me.columnPAIR_SurprimAsVie_Pc = MyBase.Columns("PAIR_SurprimAsVie_Pc")
            Me.columnPAIR_Rabais_Groupe = MyBase.Columns("PAIR_Rabais_Groupe")
            Me.columnPAIR_Rabais_Pc = MyBase.Columns("PAIR_Rabais_Pc")
            Me.columnPAIR_A_RIG = MyBase.Columns("PAIR_A_RIG")
            Me.columnPAIR_A_StructPrime = MyBase.Columns("PAIR_A_StructPrime")
            Me.columnPAIR_A_bPrestImposable = MyBase.Columns("PAIR_A_bPrestImposable")
            Me.columnPAIR_A_L1_MtInval_Integre_N = MyBase.Columns("PAIR_A_L1_MtInval_Integre_N")
            Me.columnPAIR_A_L1_Carence = MyBase.Columns("PAIR_A_L1_Carence")
            Me.columnPAIR_A_L1_Car_Rang = MyBase.Columns("PAIR_A_L1_Car_Rang")
            Me.columnPAIR_A_L1_Periode = MyBase.Columns("PAIR_A_L1_Periode")
            Me.columnPAIR_A_L1_Per_Rang = MyBase.Columns("PAIR_A_L1_Per_Rang")
            Me.columnPAIR_A_L1_MtAss_Vie = MyBase.Columns("PAIR_A_L1_MtAss_Vie")
            Me.columnPAIR_A_L2_MtInval_Integre_N = MyBase.Columns("PAIR_A_L2_MtInval_Integre_N")
            Me.columnPAIR_A_L2_Carence = MyBase.Columns("PAIR_A_L2_Carence")
            Me.columnPAIR_A_L2_Car_Rang = MyBase.Columns("PAIR_A_L2_Car_Rang")
            Me.columnPAIR_A_L2_Periode = MyBase.Columns("PAIR_A_L2_Periode")
            Me.columnPAIR_A_L2_Per_Rang = MyBase.Columns("PAIR_A_L2_Per_Rang")
            Me.columnPAIR_A_L2_MtAss_Vie = MyBase.Columns("PAIR_A_L2_MtAss_Vie")
            Me.columnPAIR_A_L3_MtInval_Integre_O = MyBase.Columns("PAIR_A_L3_MtInval_Integre_O")
            Me.columnPAIR_A_L3_Carence = MyBase.Columns("PAIR_A_L3_Carence")
            Me.columnPAIR_A_L3_Car_Rang = MyBase.Columns("PAIR_A_L3_Car_Rang")
            Me.columnPAIR_A_L3_Periode = MyBase.Columns("PAIR_A_L3_Periode")
            Me.columnPAIR_A_L3_Per_Rang = MyBase.Columns("PAIR_A_L3_Per_Rang")
            Me.columnPAIR_A_L3_MtAss_Vie = MyBase.Columns("PAIR_A_L3_MtAss_Vie")
            Me.columnPAIR_A_L4_MtInval_Integre_O = MyBase.Columns("PAIR_A_L4_MtInval_Integre_O")
            Me.columnPAIR_A_L4_Carence = MyBase.Columns("PAIR_A_L4_Carence")
            Me.columnPAIR_A_L4_Car_Rang = MyBase.Columns("PAIR_A_L4_Car_Rang")
            Me.columnPAIR_A_L4_Periode = MyBase.Columns("PAIR_A_L4_Periode")
            Me.columnPAIR_A_L4_Per_Rang = MyBase.Columns("PAIR_A_L4_Per_Rang")
            Me.columnPAIR_A_L4_MtAss_Vie = MyBase.Columns("PAIR_A_L4_MtAss_Vie")
            Me.columnPAIR_A_bGar_Assurabil = MyBase.Columns("PAIR_A_bGar_Assurabil")
            Me.columnPAIR_A_Mt_Gar_Assurabil = MyBase.Columns("PAIR_A_Mt_Gar_Assurabil")
            Me.columnPAIR_A_bGar_ProfHabit = MyBase.Columns("PAIR_A_bGar_ProfHabit")
            Me.columnPAIR_A_Gar_ProfHabit_Periode = MyBase.Columns("PAIR_A_Gar_ProfHabit_Periode")
            Me.columnPAIR_A_bGar_InvalPartiel = MyBase.Columns("PAIR_A_bGar_InvalPartiel")
            Me.columnPAIR_A_Gar_InvalPartiel_Periode = MyBase.Columns("PAIR_A_Gar_InvalPartiel_Periode")
            Me.columnPAIR_A_bGar_InvalResiduel = MyBase.Columns("PAIR_A_bGar_InvalResiduel")
            Me.columnPAIRE_A_bGar_Rdp_Chosen = MyBase.Columns("PAIRE_A_bGar_Rdp_Chosen")
            Me.columnPAIR_A_bGar_Indexation = MyBase.Columns("PAIR_A_bGar_Indexation")
            Me.columnPAIR_A_bGar_IndemRetro = MyBase.Columns("PAIR_A_bGar_IndemRetro")
            Me.columnPAIR_A_bGar_AssMalComp = MyBase.Columns("PAIR_A_bGar_AssMalComp")
            Me.columnPAIR_A_bGar_VIH_Prof = MyBase.Columns("PAIR_A_bGar_VIH_Prof")
            Me.columnPAIR_A_bGar_DMA = MyBase.Columns("PAIR_A_bGar_DMA")
            Me.columnPAIR_A_Gar_DMA_Mt = MyBase.Columns("PAIR_A_Gar_DMA_Mt")
            Me.columnPAIR_B_L1_MtInval_Integre_N = MyBase.Columns("PAIR_B_L1_MtInval_Integre_N")
            Me.columnPAIR_B_bPrestImposable = MyBase.Columns("PAIR_B_bPrestImposable")
            Me.columnPAIR_C_StructPrime = MyBase.Columns("PAIR_C_StructPrime")
            Me.columnPAIR_C_FGE_MtIndem = MyBase.Columns("PAIR_C_FGE_MtIndem")
            Me.columnPAIR_C_FGE_Carence = MyBase.Columns("PAIR_C_FGE_Carence")
            Me.columnPAIR_C_bGar_InvalPartiel = MyBase.Columns("PAIR_C_bGar_InvalPartiel")
            Me.columnPAIR_C_Gar_InvalPartiel_Periode = MyBase.Columns("PAIR_C_Gar_InvalPartiel_Periode")
            Me.columnPAIR_C_bGar_Assurabil = MyBase.Columns("PAIR_C_bGar_Assurabil")
            Me.columnPAIR_C_Mt_Gar_Assurabil = MyBase.Columns("PAIR_C_Mt_Gar_Assurabil")
            Me.columnPAIR_C_bGar_VIH_Prof = MyBase.Columns("PAIR_C_bGar_VIH_Prof")
            Me.columnPAIR_C_FGE_Periode_Indem = MyBase.Columns("PAIR_C_FGE_Periode_Indem")
            Me.columnPAIR_C_RestoCD = MyBase.Columns("PAIR_C_RestoCD")
            Me.columnPAIR_DtCree = MyBase.Columns("PAIR_DtCree")
            Me.columnPAIR_DtDerniereMaj = MyBase.Columns("PAIR_DtDerniereMaj")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPAIR_NoClient = New Global.System.Data.DataColumn("PAIR_NoClient", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_NoClient)
            Me.columnPAIR_bTitulaire = New Global.System.Data.DataColumn("PAIR_bTitulaire", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_bTitulaire)
            Me.columnPAIR_TitulaireNom = New Global.System.Data.DataColumn("PAIR_TitulaireNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_TitulaireNom)
            Me.columnPAIR_Age = New Global.System.Data.DataColumn("PAIR_Age", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_Age)
            Me.columnPAIR_Sexe = New Global.System.Data.DataColumn("PAIR_Sexe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_Sexe)
            Me.columnPAIR_Fumeur = New Global.System.Data.DataColumn("PAIR_Fumeur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_Fumeur)
            Me.columnPAIR_Classe = New Global.System.Data.DataColumn("PAIR_Classe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_Classe)
            Me.columnPAIR_MtSalaireAnn = New Global.System.Data.DataColumn("PAIR_MtSalaireAnn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_MtSalaireAnn)
            Me.columnPAIR_bTravailDomicile = New Global.System.Data.DataColumn("PAIR_bTravailDomicile", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_bTravailDomicile)
            Me.columnPAIR_SurprimAsInval_Pc = New Global.System.Data.DataColumn("PAIR_SurprimAsInval_Pc", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_SurprimAsInval_Pc)
            Me.columnPAIR_SurprimAsVie_Pc = New Global.System.Data.DataColumn("PAIR_SurprimAsVie_Pc", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_SurprimAsVie_Pc)
            Me.columnPAIR_Rabais_Groupe = New Global.System.Data.DataColumn("PAIR_Rabais_Groupe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_Rabais_Groupe)
            Me.columnPAIR_Rabais_Pc = New Global.System.Data.DataColumn("PAIR_Rabais_Pc", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_Rabais_Pc)
            Me.columnPAIR_A_RIG = New Global.System.Data.DataColumn("PAIR_A_RIG", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_RIG)
            Me.columnPAIR_A_StructPrime = New Global.System.Data.DataColumn("PAIR_A_StructPrime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_StructPrime)
            Me.columnPAIR_A_bPrestImposable = New Global.System.Data.DataColumn("PAIR_A_bPrestImposable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_bPrestImposable)
            Me.columnPAIR_A_L1_MtInval_Integre_N = New Global.System.Data.DataColumn("PAIR_A_L1_MtInval_Integre_N", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L1_MtInval_Integre_N)
            Me.columnPAIR_A_L1_Carence = New Global.System.Data.DataColumn("PAIR_A_L1_Carence", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L1_Carence)
            Me.columnPAIR_A_L1_Car_Rang = New Global.System.Data.DataColumn("PAIR_A_L1_Car_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L1_Car_Rang)
            Me.columnPAIR_A_L1_Periode = New Global.System.Data.DataColumn("PAIR_A_L1_Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L1_Periode)
            Me.columnPAIR_A_L1_Per_Rang = New Global.System.Data.DataColumn("PAIR_A_L1_Per_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L1_Per_Rang)
            Me.columnPAIR_A_L1_MtAss_Vie = New Global.System.Data.DataColumn("PAIR_A_L1_MtAss_Vie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L1_MtAss_Vie)
            Me.columnPAIR_A_L2_MtInval_Integre_N = New Global.System.Data.DataColumn("PAIR_A_L2_MtInval_Integre_N", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L2_MtInval_Integre_N)
            Me.columnPAIR_A_L2_Carence = New Global.System.Data.DataColumn("PAIR_A_L2_Carence", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L2_Carence)
            Me.columnPAIR_A_L2_Car_Rang = New Global.System.Data.DataColumn("PAIR_A_L2_Car_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L2_Car_Rang)
            Me.columnPAIR_A_L2_Periode = New Global.System.Data.DataColumn("PAIR_A_L2_Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L2_Periode)
            Me.columnPAIR_A_L2_Per_Rang = New Global.System.Data.DataColumn("PAIR_A_L2_Per_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L2_Per_Rang)
            Me.columnPAIR_A_L2_MtAss_Vie = New Global.System.Data.DataColumn("PAIR_A_L2_MtAss_Vie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L2_MtAss_Vie)
            Me.columnPAIR_A_L3_MtInval_Integre_O = New Global.System.Data.DataColumn("PAIR_A_L3_MtInval_Integre_O", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L3_MtInval_Integre_O)
            Me.columnPAIR_A_L3_Carence = New Global.System.Data.DataColumn("PAIR_A_L3_Carence", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L3_Carence)
            Me.columnPAIR_A_L3_Car_Rang = New Global.System.Data.DataColumn("PAIR_A_L3_Car_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L3_Car_Rang)
            Me.columnPAIR_A_L3_Periode = New Global.System.Data.DataColumn("PAIR_A_L3_Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L3_Periode)
            Me.columnPAIR_A_L3_Per_Rang = New Global.System.Data.DataColumn("PAIR_A_L3_Per_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L3_Per_Rang)
            Me.columnPAIR_A_L3_MtAss_Vie = New Global.System.Data.DataColumn("PAIR_A_L3_MtAss_Vie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L3_MtAss_Vie)
            Me.columnPAIR_A_L4_MtInval_Integre_O = New Global.System.Data.DataColumn("PAIR_A_L4_MtInval_Integre_O", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L4_MtInval_Integre_O)
            Me.columnPAIR_A_L4_Carence = New Global.System.Data.DataColumn("PAIR_A_L4_Carence", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L4_Carence)
            Me.columnPAIR_A_L4_Car_Rang = New Global.System.Data.DataColumn("PAIR_A_L4_Car_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L4_Car_Rang)
            Me.columnPAIR_A_L4_Periode = New Global.System.Data.DataColumn("PAIR_A_L4_Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L4_Periode)
            Me.columnPAIR_A_L4_Per_Rang = New Global.System.Data.DataColumn("PAIR_A_L4_Per_Rang", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L4_Per_Rang)
            Me.columnPAIR_A_L4_MtAss_Vie = New Global.System.Data.DataColumn("PAIR_A_L4_MtAss_Vie", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_L4_MtAss_Vie)
            Me.columnPAIR_A_bGar_Assurabil = New Global.System.Data.DataColumn("PAIR_A_bGar_Assurabil", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_bGar_Assurabil)
            Me.columnPAIR_A_Mt_Gar_Assurabil = New Global.System.Data.DataColumn("PAIR_A_Mt_Gar_Assurabil", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_Mt_Gar_Assurabil)
            Me.columnPAIR_A_bGar_ProfHabit = New Global.System.Data.DataColumn("PAIR_A_bGar_ProfHabit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_bGar_ProfHabit)
            Me.columnPAIR_A_Gar_ProfHabit_Periode = New Global.System.Data.DataColumn("PAIR_A_Gar_ProfHabit_Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_Gar_ProfHabit_Periode)
            Me.columnPAIR_A_bGar_InvalPartiel = New Global.System.Data.DataColumn("PAIR_A_bGar_InvalPartiel", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_bGar_InvalPartiel)
            Me.columnPAIR_A_Gar_InvalPartiel_Periode = New Global.System.Data.DataColumn("PAIR_A_Gar_InvalPartiel_Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_Gar_InvalPartiel_Periode)
            Me.columnPAIR_A_bGar_InvalResiduel = New Global.System.Data.DataColumn("PAIR_A_bGar_InvalResiduel", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_bGar_InvalResiduel)
            Me.columnPAIRE_A_bGar_Rdp_Chosen = New Global.System.Data.DataColumn("PAIRE_A_bGar_Rdp_Chosen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIRE_A_bGar_Rdp_Chosen)
            Me.columnPAIR_A_bGar_Indexation = New Global.System.Data.DataColumn("PAIR_A_bGar_Indexation", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_bGar_Indexation)
            Me.columnPAIR_A_bGar_IndemRetro = New Global.System.Data.DataColumn("PAIR_A_bGar_IndemRetro", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_bGar_IndemRetro)
            Me.columnPAIR_A_bGar_AssMalComp = New Global.System.Data.DataColumn("PAIR_A_bGar_AssMalComp", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_bGar_AssMalComp)
            Me.columnPAIR_A_bGar_VIH_Prof = New Global.System.Data.DataColumn("PAIR_A_bGar_VIH_Prof", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_bGar_VIH_Prof)
            Me.columnPAIR_A_bGar_DMA = New Global.System.Data.DataColumn("PAIR_A_bGar_DMA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_bGar_DMA)
            Me.columnPAIR_A_Gar_DMA_Mt = New Global.System.Data.DataColumn("PAIR_A_Gar_DMA_Mt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_A_Gar_DMA_Mt)
            Me.columnPAIR_B_L1_MtInval_Integre_N = New Global.System.Data.DataColumn("PAIR_B_L1_MtInval_Integre_N", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_B_L1_MtInval_Integre_N)
            Me.columnPAIR_B_bPrestImposable = New Global.System.Data.DataColumn("PAIR_B_bPrestImposable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_B_bPrestImposable)
            Me.columnPAIR_C_StructPrime = New Global.System.Data.DataColumn("PAIR_C_StructPrime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_C_StructPrime)
            Me.columnPAIR_C_FGE_MtIndem = New Global.System.Data.DataColumn("PAIR_C_FGE_MtIndem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_C_FGE_MtIndem)
            Me.columnPAIR_C_FGE_Carence = New Global.System.Data.DataColumn("PAIR_C_FGE_Carence", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_C_FGE_Carence)
            Me.columnPAIR_C_bGar_InvalPartiel = New Global.System.Data.DataColumn("PAIR_C_bGar_InvalPartiel", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_C_bGar_InvalPartiel)
            Me.columnPAIR_C_Gar_InvalPartiel_Periode = New Global.System.Data.DataColumn("PAIR_C_Gar_InvalPartiel_Periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_C_Gar_InvalPartiel_Periode)
            Me.columnPAIR_C_bGar_Assurabil = New Global.System.Data.DataColumn("PAIR_C_bGar_Assurabil", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_C_bGar_Assurabil)
            Me.columnPAIR_C_Mt_Gar_Assurabil = New Global.System.Data.DataColumn("PAIR_C_Mt_Gar_Assurabil", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_C_Mt_Gar_Assurabil)
            Me.columnPAIR_C_bGar_VIH_Prof = New Global.System.Data.DataColumn("PAIR_C_bGar_VIH_Prof", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_C_bGar_VIH_Prof)
            Me.columnPAIR_C_FGE_Periode_Indem = New Global.System.Data.DataColumn("PAIR_C_FGE_Periode_Indem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_C_FGE_Periode_Indem)
            Me.columnPAIR_C_RestoCD = New Global.System.Data.DataColumn("PAIR_C_RestoCD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_C_RestoCD)
            Me.columnPAIR_DtCree = New Global.System.Data.DataColumn("PAIR_DtCree", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_DtCree)
            Me.columnPAIR_DtDerniereMaj = New Global.System.Data.DataColumn("PAIR_DtDerniereMaj", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIR_DtDerniereMaj)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPAIR_NoClient}, true))
            Me.columnPAIR_NoClient.AllowDBNull = false
            Me.columnPAIR_NoClient.Unique = true
            Me.columnPAIR_TitulaireNom.MaxLength = 100
            Me.columnPAIR_Sexe.MaxLength = 1
            Me.columnPAIR_Fumeur.MaxLength = 3
            Me.columnPAIR_Classe.MaxLength = 2
            Me.columnPAIR_Rabais_Groupe.MaxLength = 50
            Me.columnPAIR_A_StructPrime.MaxLength = 3
            Me.columnPAIR_A_L1_Carence.MaxLength = 3
            Me.columnPAIR_A_L1_Periode.MaxLength = 2
            Me.columnPAIR_A_L2_Carence.MaxLength = 3
            Me.columnPAIR_A_L2_Periode.MaxLength = 2
            Me.columnPAIR_A_L3_Carence.MaxLength = 3
            Me.columnPAIR_A_L3_Periode.MaxLength = 2
            Me.columnPAIR_A_L4_Carence.MaxLength = 3
            Me.columnPAIR_A_L4_Periode.MaxLength = 2
            Me.columnPAIR_A_Gar_ProfHabit_Periode.MaxLength = 2
            Me.columnPAIR_A_Gar_InvalPartiel_Periode.MaxLength = 3
            Me.columnPAIRE_A_bGar_Rdp_Chosen.MaxLength = 3
            Me.columnPAIR_C_StructPrime.MaxLength = 3
            Me.columnPAIR_C_FGE_Carence.MaxLength = 3
            Me.columnPAIR_C_Gar_InvalPartiel_Periode.MaxLength = 3
            Me.columnPAIR_C_FGE_Periode_Indem.MaxLength = 3
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newt_Client_PaireRow() As t_Client_PaireRow
            Return CType(Me.NewRow,t_Client_PaireRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New t_Client_PaireRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_Client_PaireRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent t_Client_PaireRowChanged(Me, New t_Client_PaireRowChangeEvent(CType(e.Row,t_Client_PaireRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent t_Client_PaireRowChanging(Me, New t_Client_PaireRowChangeEvent(CType(e.Row,t_Client_PaireRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent t_Client_PaireRowDeleted(Me, New t_Client_PaireRowChangeEvent(CType(e.Row,t_Client_PaireRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent t_Client_PaireRowDeleting(Me, New t_Client_PaireRowChangeEvent(CType(e.Row,t_Client_PaireRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removet_Client_PaireRow(ByVal row As t_Client_PaireRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSet_Cl_Paire_C = New DSet_Cl_Paire_C()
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
            attribute2.FixedValue = "t_Client_PaireDataTable"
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
    Public Class t_Client_PaireRow
        Inherits Global.System.Data.DataRow
        
        Private tablet_Client_Paire As t_Client_PaireDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_Client_Paire = CType(Me.Table,t_Client_PaireDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_NoClient() As Integer
            Get
                Return CType(Me(Me.tablet_Client_Paire.PAIR_NoClientColumn),Integer)
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_NoClientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_bTitulaire() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_bTitulaireColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_bTitulaire' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_bTitulaireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_TitulaireNom() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_TitulaireNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_TitulaireNom' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_TitulaireNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_Age() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_AgeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_Age' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_AgeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_Sexe() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_SexeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_Sexe' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_SexeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_Fumeur() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_FumeurColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_Fumeur' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_FumeurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_Classe() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_ClasseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_Classe' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_ClasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_MtSalaireAnn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_MtSalaireAnnColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_MtSalaireAnn' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_MtSalaireAnnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_bTravailDomicile() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_bTravailDomicileColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_bTravailDomicile' in table 't_Client_Paire' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_bTravailDomicileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_SurprimAsInval_Pc() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_SurprimAsInval_PcColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_SurprimAsInval_Pc' in table 't_Client_Paire' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_SurprimAsInval_PcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_SurprimAsVie_Pc() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_SurprimAsVie_PcColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_SurprimAsVie_Pc' in table 't_Client_Paire' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_SurprimAsVie_PcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_Rabais_Groupe() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_Rabais_GroupeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_Rabais_Groupe' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_Rabais_GroupeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_Rabais_Pc() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_Rabais_PcColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_Rabais_Pc' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_Rabais_PcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_RIG() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_RIGColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_RIG' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_RIGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_StructPrime() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_StructPrimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_StructPrime' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_StructPrimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_bPrestImposable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_bPrestImposableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_bPrestImposable' in table 't_Client_Paire' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_bPrestImposableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L1_MtInval_Integre_N() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L1_MtInval_Integre_NColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L1_MtInval_Integre_N' in table 't_Client_Paire' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L1_MtInval_Integre_NColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L1_Carence() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L1_CarenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L1_Carence' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L1_CarenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L1_Car_Rang() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L1_Car_RangColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L1_Car_Rang' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L1_Car_RangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L1_Periode() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L1_PeriodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L1_Periode' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L1_PeriodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L1_Per_Rang() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L1_Per_RangColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L1_Per_Rang' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L1_Per_RangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L1_MtAss_Vie() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L1_MtAss_VieColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L1_MtAss_Vie' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L1_MtAss_VieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L2_MtInval_Integre_N() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L2_MtInval_Integre_NColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L2_MtInval_Integre_N' in table 't_Client_Paire' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L2_MtInval_Integre_NColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L2_Carence() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L2_CarenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L2_Carence' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L2_CarenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L2_Car_Rang() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L2_Car_RangColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L2_Car_Rang' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L2_Car_RangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L2_Periode() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L2_PeriodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L2_Periode' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L2_PeriodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L2_Per_Rang() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L2_Per_RangColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L2_Per_Rang' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L2_Per_RangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L2_MtAss_Vie() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L2_MtAss_VieColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L2_MtAss_Vie' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L2_MtAss_VieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L3_MtInval_Integre_O() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L3_MtInval_Integre_OColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L3_MtInval_Integre_O' in table 't_Client_Paire' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L3_MtInval_Integre_OColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L3_Carence() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L3_CarenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L3_Carence' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L3_CarenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L3_Car_Rang() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L3_Car_RangColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L3_Car_Rang' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L3_Car_RangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L3_Periode() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L3_PeriodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L3_Periode' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L3_PeriodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L3_Per_Rang() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L3_Per_RangColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L3_Per_Rang' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L3_Per_RangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L3_MtAss_Vie() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L3_MtAss_VieColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L3_MtAss_Vie' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L3_MtAss_VieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L4_MtInval_Integre_O() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L4_MtInval_Integre_OColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L4_MtInval_Integre_O' in table 't_Client_Paire' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L4_MtInval_Integre_OColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L4_Carence() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L4_CarenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L4_Carence' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L4_CarenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L4_Car_Rang() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L4_Car_RangColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L4_Car_Rang' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L4_Car_RangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L4_Periode() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L4_PeriodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L4_Periode' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L4_PeriodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L4_Per_Rang() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L4_Per_RangColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L4_Per_Rang' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L4_Per_RangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_L4_MtAss_Vie() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_L4_MtAss_VieColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_L4_MtAss_Vie' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_L4_MtAss_VieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_bGar_Assurabil() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_bGar_AssurabilColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_bGar_Assurabil' in table 't_Client_Paire' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_bGar_AssurabilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_Mt_Gar_Assurabil() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_Mt_Gar_AssurabilColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_Mt_Gar_Assurabil' in table 't_Client_Paire' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_Mt_Gar_AssurabilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_bGar_ProfHabit() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_bGar_ProfHabitColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_bGar_ProfHabit' in table 't_Client_Paire' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_bGar_ProfHabitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_Gar_ProfHabit_Periode() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_Gar_ProfHabit_PeriodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_Gar_ProfHabit_Periode' in table 't_Client_Paire' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_Gar_ProfHabit_PeriodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_bGar_InvalPartiel() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_bGar_InvalPartielColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_bGar_InvalPartiel' in table 't_Client_Paire' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_bGar_InvalPartielColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_Gar_InvalPartiel_Periode() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_Gar_InvalPartiel_PeriodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_Gar_InvalPartiel_Periode' in table 't_Client_Paire' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_Gar_InvalPartiel_PeriodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_bGar_InvalResiduel() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_bGar_InvalResiduelColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_bGar_InvalResiduel' in table 't_Client_Paire' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_bGar_InvalResiduelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIRE_A_bGar_Rdp_Chosen() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIRE_A_bGar_Rdp_ChosenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIRE_A_bGar_Rdp_Chosen' in table 't_Client_Paire' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIRE_A_bGar_Rdp_ChosenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_bGar_Indexation() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_bGar_IndexationColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_bGar_Indexation' in table 't_Client_Paire' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_bGar_IndexationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_bGar_IndemRetro() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_bGar_IndemRetroColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_bGar_IndemRetro' in table 't_Client_Paire' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_bGar_IndemRetroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_bGar_AssMalComp() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_bGar_AssMalCompColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_bGar_AssMalComp' in table 't_Client_Paire' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_bGar_AssMalCompColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_bGar_VIH_Prof() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_bGar_VIH_ProfColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_bGar_VIH_Prof' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_bGar_VIH_ProfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_bGar_DMA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_bGar_DMAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_bGar_DMA' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_bGar_DMAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_A_Gar_DMA_Mt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_A_Gar_DMA_MtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_A_Gar_DMA_Mt' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_A_Gar_DMA_MtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_B_L1_MtInval_Integre_N() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_B_L1_MtInval_Integre_NColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_B_L1_MtInval_Integre_N' in table 't_Client_Paire' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_B_L1_MtInval_Integre_NColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_B_bPrestImposable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_B_bPrestImposableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_B_bPrestImposable' in table 't_Client_Paire' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_B_bPrestImposableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_C_StructPrime() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_C_StructPrimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_C_StructPrime' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_C_StructPrimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_C_FGE_MtIndem() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_C_FGE_MtIndemColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_C_FGE_MtIndem' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_C_FGE_MtIndemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_C_FGE_Carence() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_C_FGE_CarenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_C_FGE_Carence' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_C_FGE_CarenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_C_bGar_InvalPartiel() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_C_bGar_InvalPartielColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_C_bGar_InvalPartiel' in table 't_Client_Paire' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_C_bGar_InvalPartielColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_C_Gar_InvalPartiel_Periode() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_C_Gar_InvalPartiel_PeriodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_C_Gar_InvalPartiel_Periode' in table 't_Client_Paire' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_C_Gar_InvalPartiel_PeriodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_C_bGar_Assurabil() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_C_bGar_AssurabilColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_C_bGar_Assurabil' in table 't_Client_Paire' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_C_bGar_AssurabilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_C_Mt_Gar_Assurabil() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_C_Mt_Gar_AssurabilColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_C_Mt_Gar_Assurabil' in table 't_Client_Paire' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_C_Mt_Gar_AssurabilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_C_bGar_VIH_Prof() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_C_bGar_VIH_ProfColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_C_bGar_VIH_Prof' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_C_bGar_VIH_ProfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_C_FGE_Periode_Indem() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_C_FGE_Periode_IndemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_C_FGE_Periode_Indem' in table 't_Client_Paire' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_C_FGE_Periode_IndemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_C_RestoCD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_C_RestoCDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_C_RestoCD' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_C_RestoCDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_DtCree() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_DtCreeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_DtCree' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_DtCreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAIR_DtDerniereMaj() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Paire.PAIR_DtDerniereMajColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAIR_DtDerniereMaj' in table 't_Client_Paire' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Paire.PAIR_DtDerniereMajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_bTitulaireNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_bTitulaireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_bTitulaireNull()
            Me(Me.tablet_Client_Paire.PAIR_bTitulaireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_TitulaireNomNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_TitulaireNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_TitulaireNomNull()
            Me(Me.tablet_Client_Paire.PAIR_TitulaireNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_AgeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_AgeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_AgeNull()
            Me(Me.tablet_Client_Paire.PAIR_AgeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_SexeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_SexeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_SexeNull()
            Me(Me.tablet_Client_Paire.PAIR_SexeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_FumeurNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_FumeurColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_FumeurNull()
            Me(Me.tablet_Client_Paire.PAIR_FumeurColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_ClasseNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_ClasseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_ClasseNull()
            Me(Me.tablet_Client_Paire.PAIR_ClasseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_MtSalaireAnnNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_MtSalaireAnnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_MtSalaireAnnNull()
            Me(Me.tablet_Client_Paire.PAIR_MtSalaireAnnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_bTravailDomicileNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_bTravailDomicileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_bTravailDomicileNull()
            Me(Me.tablet_Client_Paire.PAIR_bTravailDomicileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_SurprimAsInval_PcNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_SurprimAsInval_PcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_SurprimAsInval_PcNull()
            Me(Me.tablet_Client_Paire.PAIR_SurprimAsInval_PcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_SurprimAsVie_PcNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_SurprimAsVie_PcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_SurprimAsVie_PcNull()
            Me(Me.tablet_Client_Paire.PAIR_SurprimAsVie_PcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_Rabais_GroupeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_Rabais_GroupeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_Rabais_GroupeNull()
            Me(Me.tablet_Client_Paire.PAIR_Rabais_GroupeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_Rabais_PcNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_Rabais_PcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_Rabais_PcNull()
            Me(Me.tablet_Client_Paire.PAIR_Rabais_PcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_RIGNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_RIGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_RIGNull()
            Me(Me.tablet_Client_Paire.PAIR_A_RIGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_StructPrimeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_StructPrimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_StructPrimeNull()
            Me(Me.tablet_Client_Paire.PAIR_A_StructPrimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_bPrestImposableNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_bPrestImposableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_bPrestImposableNull()
            Me(Me.tablet_Client_Paire.PAIR_A_bPrestImposableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L1_MtInval_Integre_NNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L1_MtInval_Integre_NColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L1_MtInval_Integre_NNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L1_MtInval_Integre_NColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L1_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L1_CarenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L1_CarenceNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L1_CarenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L1_Car_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L1_Car_RangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L1_Car_RangNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L1_Car_RangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L1_PeriodeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L1_PeriodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L1_PeriodeNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L1_PeriodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L1_Per_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L1_Per_RangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L1_Per_RangNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L1_Per_RangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L1_MtAss_VieNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L1_MtAss_VieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L1_MtAss_VieNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L1_MtAss_VieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L2_MtInval_Integre_NNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L2_MtInval_Integre_NColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L2_MtInval_Integre_NNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L2_MtInval_Integre_NColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L2_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L2_CarenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L2_CarenceNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L2_CarenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L2_Car_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L2_Car_RangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L2_Car_RangNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L2_Car_RangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L2_PeriodeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L2_PeriodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L2_PeriodeNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L2_PeriodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L2_Per_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L2_Per_RangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L2_Per_RangNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L2_Per_RangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L2_MtAss_VieNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L2_MtAss_VieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L2_MtAss_VieNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L2_MtAss_VieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L3_MtInval_Integre_ONull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L3_MtInval_Integre_OColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L3_MtInval_Integre_ONull()
            Me(Me.tablet_Client_Paire.PAIR_A_L3_MtInval_Integre_OColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L3_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L3_CarenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L3_CarenceNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L3_CarenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L3_Car_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L3_Car_RangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L3_Car_RangNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L3_Car_RangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L3_PeriodeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L3_PeriodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L3_PeriodeNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L3_PeriodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L3_Per_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L3_Per_RangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L3_Per_RangNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L3_Per_RangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L3_MtAss_VieNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L3_MtAss_VieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L3_MtAss_VieNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L3_MtAss_VieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L4_MtInval_Integre_ONull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L4_MtInval_Integre_OColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L4_MtInval_Integre_ONull()
            Me(Me.tablet_Client_Paire.PAIR_A_L4_MtInval_Integre_OColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L4_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L4_CarenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L4_CarenceNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L4_CarenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L4_Car_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L4_Car_RangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L4_Car_RangNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L4_Car_RangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L4_PeriodeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L4_PeriodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L4_PeriodeNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L4_PeriodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L4_Per_RangNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L4_Per_RangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L4_Per_RangNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L4_Per_RangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_L4_MtAss_VieNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_L4_MtAss_VieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_L4_MtAss_VieNull()
            Me(Me.tablet_Client_Paire.PAIR_A_L4_MtAss_VieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_bGar_AssurabilNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_bGar_AssurabilColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_bGar_AssurabilNull()
            Me(Me.tablet_Client_Paire.PAIR_A_bGar_AssurabilColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_Mt_Gar_AssurabilNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_Mt_Gar_AssurabilColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_Mt_Gar_AssurabilNull()
            Me(Me.tablet_Client_Paire.PAIR_A_Mt_Gar_AssurabilColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_bGar_ProfHabitNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_bGar_ProfHabitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_bGar_ProfHabitNull()
            Me(Me.tablet_Client_Paire.PAIR_A_bGar_ProfHabitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_Gar_ProfHabit_PeriodeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_Gar_ProfHabit_PeriodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_Gar_ProfHabit_PeriodeNull()
            Me(Me.tablet_Client_Paire.PAIR_A_Gar_ProfHabit_PeriodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_bGar_InvalPartielNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_bGar_InvalPartielColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_bGar_InvalPartielNull()
            Me(Me.tablet_Client_Paire.PAIR_A_bGar_InvalPartielColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_Gar_InvalPartiel_PeriodeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_Gar_InvalPartiel_PeriodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_Gar_InvalPartiel_PeriodeNull()
            Me(Me.tablet_Client_Paire.PAIR_A_Gar_InvalPartiel_PeriodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_bGar_InvalResiduelNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_bGar_InvalResiduelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_bGar_InvalResiduelNull()
            Me(Me.tablet_Client_Paire.PAIR_A_bGar_InvalResiduelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIRE_A_bGar_Rdp_ChosenNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIRE_A_bGar_Rdp_ChosenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIRE_A_bGar_Rdp_ChosenNull()
            Me(Me.tablet_Client_Paire.PAIRE_A_bGar_Rdp_ChosenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_bGar_IndexationNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_bGar_IndexationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_bGar_IndexationNull()
            Me(Me.tablet_Client_Paire.PAIR_A_bGar_IndexationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_bGar_IndemRetroNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_bGar_IndemRetroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_bGar_IndemRetroNull()
            Me(Me.tablet_Client_Paire.PAIR_A_bGar_IndemRetroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_bGar_AssMalCompNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_bGar_AssMalCompColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_bGar_AssMalCompNull()
            Me(Me.tablet_Client_Paire.PAIR_A_bGar_AssMalCompColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_bGar_VIH_ProfNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_bGar_VIH_ProfColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_bGar_VIH_ProfNull()
            Me(Me.tablet_Client_Paire.PAIR_A_bGar_VIH_ProfColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_bGar_DMANull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_bGar_DMAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_bGar_DMANull()
            Me(Me.tablet_Client_Paire.PAIR_A_bGar_DMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_A_Gar_DMA_MtNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_A_Gar_DMA_MtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_A_Gar_DMA_MtNull()
            Me(Me.tablet_Client_Paire.PAIR_A_Gar_DMA_MtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_B_L1_MtInval_Integre_NNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_B_L1_MtInval_Integre_NColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_B_L1_MtInval_Integre_NNull()
            Me(Me.tablet_Client_Paire.PAIR_B_L1_MtInval_Integre_NColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_B_bPrestImposableNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_B_bPrestImposableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_B_bPrestImposableNull()
            Me(Me.tablet_Client_Paire.PAIR_B_bPrestImposableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_C_StructPrimeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_C_StructPrimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_C_StructPrimeNull()
            Me(Me.tablet_Client_Paire.PAIR_C_StructPrimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_C_FGE_MtIndemNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_C_FGE_MtIndemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_C_FGE_MtIndemNull()
            Me(Me.tablet_Client_Paire.PAIR_C_FGE_MtIndemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_C_FGE_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_C_FGE_CarenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_C_FGE_CarenceNull()
            Me(Me.tablet_Client_Paire.PAIR_C_FGE_CarenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_C_bGar_InvalPartielNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_C_bGar_InvalPartielColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_C_bGar_InvalPartielNull()
            Me(Me.tablet_Client_Paire.PAIR_C_bGar_InvalPartielColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_C_Gar_InvalPartiel_PeriodeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_C_Gar_InvalPartiel_PeriodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_C_Gar_InvalPartiel_PeriodeNull()
            Me(Me.tablet_Client_Paire.PAIR_C_Gar_InvalPartiel_PeriodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_C_bGar_AssurabilNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_C_bGar_AssurabilColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_C_bGar_AssurabilNull()
            Me(Me.tablet_Client_Paire.PAIR_C_bGar_AssurabilColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_C_Mt_Gar_AssurabilNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_C_Mt_Gar_AssurabilColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_C_Mt_Gar_AssurabilNull()
            Me(Me.tablet_Client_Paire.PAIR_C_Mt_Gar_AssurabilColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_C_bGar_VIH_ProfNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_C_bGar_VIH_ProfColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_C_bGar_VIH_ProfNull()
            Me(Me.tablet_Client_Paire.PAIR_C_bGar_VIH_ProfColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_C_FGE_Periode_IndemNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_C_FGE_Periode_IndemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_C_FGE_Periode_IndemNull()
            Me(Me.tablet_Client_Paire.PAIR_C_FGE_Periode_IndemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_C_RestoCDNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_C_RestoCDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_C_RestoCDNull()
            Me(Me.tablet_Client_Paire.PAIR_C_RestoCDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_DtCreeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_DtCreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_DtCreeNull()
            Me(Me.tablet_Client_Paire.PAIR_DtCreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAIR_DtDerniereMajNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Paire.PAIR_DtDerniereMajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAIR_DtDerniereMajNull()
            Me(Me.tablet_Client_Paire.PAIR_DtDerniereMajColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_Client_PaireRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As t_Client_PaireRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As t_Client_PaireRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As t_Client_PaireRow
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
