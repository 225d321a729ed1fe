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
 Global.System.Xml.Serialization.XmlRootAttribute("DSet_CL_Page_C"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DSet_CL_Page_C
    Inherits Global.System.Data.DataSet
    
    Private tablet_Client_Page As t_Client_PageDataTable
    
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
            If (Not (ds.Tables("t_Client_Page")) Is Nothing) Then
                MyBase.Tables.Add(New t_Client_PageDataTable(ds.Tables("t_Client_Page")))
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
    Public ReadOnly Property t_Client_Page() As t_Client_PageDataTable
        Get
            Return Me.tablet_Client_Page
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
        Dim cln As DSet_CL_Page_C = CType(MyBase.Clone,DSet_CL_Page_C)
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
            If (Not (ds.Tables("t_Client_Page")) Is Nothing) Then
                MyBase.Tables.Add(New t_Client_PageDataTable(ds.Tables("t_Client_Page")))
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
        Me.tablet_Client_Page = CType(MyBase.Tables("t_Client_Page"),t_Client_PageDataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_Client_Page) Is Nothing) Then
                Me.tablet_Client_Page.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSet_CL_Page_C"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSet_CL_Page_C.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablet_Client_Page = New t_Client_PageDataTable()
        MyBase.Tables.Add(Me.tablet_Client_Page)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializet_Client_Page() As Boolean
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
        Dim ds As DSet_CL_Page_C = New DSet_CL_Page_C()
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
    
    Public Delegate Sub t_Client_PageRowChangeEventHandler(ByVal sender As Object, ByVal e As t_Client_PageRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class t_Client_PageDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnP_NoClient As Global.System.Data.DataColumn
        
        Private columnP_TitulaireNom As Global.System.Data.DataColumn
        
        Private columnP_Age As Global.System.Data.DataColumn
        
        Private columnP_Sexe As Global.System.Data.DataColumn
        
        Private columnP_Fumeur As Global.System.Data.DataColumn
        
        Private columnP_MG_Cd_NbMaladie As Global.System.Data.DataColumn
        
        Private columnP_MG_Montant_1 As Global.System.Data.DataColumn
        
        Private columnP_MG_1_GAR_MG_Reg As Global.System.Data.DataColumn
        
        Private columnP_MG_1_T10_20_MG_Reg As Global.System.Data.DataColumn
        
        Private columnP_MG_1_GAR_MG_VIE As Global.System.Data.DataColumn
        
        Private columnP_MG_1_T10_20_MG_VIE As Global.System.Data.DataColumn
        
        Private columnP_MG_1_GAR_MG_RPD As Global.System.Data.DataColumn
        
        Private columnP_MG_1_T10_20_MG_RPD As Global.System.Data.DataColumn
        
        Private columnP_MG_Montant_2 As Global.System.Data.DataColumn
        
        Private columnP_MG_2_GAR_MG_Reg As Global.System.Data.DataColumn
        
        Private columnP_MG_2_T10_20_MG_Reg As Global.System.Data.DataColumn
        
        Private columnP_MG_2_GAR_MG_VIE As Global.System.Data.DataColumn
        
        Private columnP_MG_2_T10_20_MG_VIE As Global.System.Data.DataColumn
        
        Private columnP_MG_2_GAR_MG_RPD As Global.System.Data.DataColumn
        
        Private columnP_MG_2_T10_20_MG_RPD As Global.System.Data.DataColumn
        
        Private columnP_MG_GAR_FraisPol_Reduit As Global.System.Data.DataColumn
        
        Private columnP_MG_Alter_Rap_Mt_1 As Global.System.Data.DataColumn
        
        Private columnP_MG_Alter_Rap_Mt_2 As Global.System.Data.DataColumn
        
        Private columnP_INV_Emploi_Remun_ON As Global.System.Data.DataColumn
        
        Private columnP_INV_Emploi_40_Sem As Global.System.Data.DataColumn
        
        Private columnP_INV_Emploi_Impot_Src As Global.System.Data.DataColumn
        
        Private columnP_INV_SalaireMt As Global.System.Data.DataColumn
        
        Private columnP_INV_B_GAR_ON As Global.System.Data.DataColumn
        
        Private columnP_INV_B_MtInval As Global.System.Data.DataColumn
        
        Private columnP_INV_B_Carence As Global.System.Data.DataColumn
        
        Private columnP_INV_B_Duree As Global.System.Data.DataColumn
        
        Private columnP_INV_C_GAR_ON As Global.System.Data.DataColumn
        
        Private columnP_INV_C_MtInval As Global.System.Data.DataColumn
        
        Private columnP_INV_C_Carence As Global.System.Data.DataColumn
        
        Private columnP_INV_C_Duree As Global.System.Data.DataColumn
        
        Private columnP_INV_D_GAR_ON As Global.System.Data.DataColumn
        
        Private columnP_INV_D_MtInval As Global.System.Data.DataColumn
        
        Private columnP_INV_D_Carence As Global.System.Data.DataColumn
        
        Private columnP_INV_D_Duree As Global.System.Data.DataColumn
        
        Private columnP_INV_E_GAR_ON As Global.System.Data.DataColumn
        
        Private columnP_INV_E_MtInval As Global.System.Data.DataColumn
        
        Private columnP_INV_E_Carence As Global.System.Data.DataColumn
        
        Private columnP_INV_E_Duree As Global.System.Data.DataColumn
        
        Private columnP_INV_F_GAR_ON As Global.System.Data.DataColumn
        
        Private columnP_INV_F_MtInval As Global.System.Data.DataColumn
        
        Private columnP_INV_F_Carence As Global.System.Data.DataColumn
        
        Private columnP_INV_F_Duree As Global.System.Data.DataColumn
        
        Private columnP_INV_Inv_Part_ON As Global.System.Data.DataColumn
        
        Private columnP_HOS_J_GAR_ON As Global.System.Data.DataColumn
        
        Private columnP_HOS_J_Hosp_Indem_Jour As Global.System.Data.DataColumn
        
        Private columnP_HOS_I_GAR_ON As Global.System.Data.DataColumn
        
        Private columnP_HOS_I_Hosp_Indem_Jour As Global.System.Data.DataColumn
        
        Private columnP_HOS_H_GAR_ON As Global.System.Data.DataColumn
        
        Private columnP_HOS_H_RembF_Protect As Global.System.Data.DataColumn
        
        Private columnP_HOS_G_GAR_ON As Global.System.Data.DataColumn
        
        Private columnP_HOS_G_RembF_Protect As Global.System.Data.DataColumn
        
        Private columnP_HOS_K_GAR_ON As Global.System.Data.DataColumn
        
        Private columnP_HOS_K_Deces_Indem As Global.System.Data.DataColumn
        
        Private columnP_HOS_K_Mutil_Indem As Global.System.Data.DataColumn
        
        Private columnP_HOS_L_GAR_ON As Global.System.Data.DataColumn
        
        Private columnP_HOS_L_Ass_Vie_Indem As Global.System.Data.DataColumn
        
        Private columnP_HOS_M_GAR_ON As Global.System.Data.DataColumn
        
        Private columnP_HOS_M_Fracture_CdIndem As Global.System.Data.DataColumn
        
        Private columnP_HOS_M_Fracture_Protect As Global.System.Data.DataColumn
        
        Private columnP_AUT_A_GAR_Exo_ON As Global.System.Data.DataColumn
        
        Private columnP_AUT_N_GAR_Ret_Prime_ON As Global.System.Data.DataColumn
        
        Private columnP_AUT_N_Ret_Prime_Option As Global.System.Data.DataColumn
        
        Private columnP_Sprime_INVAL As Global.System.Data.DataColumn
        
        Private columnP_Sprime_VIE As Global.System.Data.DataColumn
        
        Private columnP_Sprime_M_G As Global.System.Data.DataColumn
        
        Private columnP_Sprime_EXO As Global.System.Data.DataColumn
        
        Private columnP_Sprime_FIXE_VIE As Global.System.Data.DataColumn
        
        Private columnP_Sprime_FIXE_M_G As Global.System.Data.DataColumn
        
        Private columnP_DtCree As Global.System.Data.DataColumn
        
        Private columnP_DtDerniereMaj As Global.System.Data.DataColumn
        
        Private columnP_Sprime_INVAL_MAL As Global.System.Data.DataColumn
        
        Private columnP_Sprime_HOSP_REMB As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "t_Client_Page"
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
        Public ReadOnly Property P_NoClientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_NoClient
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_TitulaireNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_TitulaireNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_AgeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_Age
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_SexeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_Sexe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_FumeurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_Fumeur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_Cd_NbMaladieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_Cd_NbMaladie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_Montant_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_Montant_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_1_GAR_MG_RegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_1_GAR_MG_Reg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_1_T10_20_MG_RegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_1_T10_20_MG_Reg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_1_GAR_MG_VIEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_1_GAR_MG_VIE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_1_T10_20_MG_VIEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_1_T10_20_MG_VIE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_1_GAR_MG_RPDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_1_GAR_MG_RPD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_1_T10_20_MG_RPDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_1_T10_20_MG_RPD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_Montant_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_Montant_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_2_GAR_MG_RegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_2_GAR_MG_Reg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_2_T10_20_MG_RegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_2_T10_20_MG_Reg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_2_GAR_MG_VIEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_2_GAR_MG_VIE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_2_T10_20_MG_VIEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_2_T10_20_MG_VIE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_2_GAR_MG_RPDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_2_GAR_MG_RPD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_2_T10_20_MG_RPDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_2_T10_20_MG_RPD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_GAR_FraisPol_ReduitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_GAR_FraisPol_Reduit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_Alter_Rap_Mt_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_Alter_Rap_Mt_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_MG_Alter_Rap_Mt_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_MG_Alter_Rap_Mt_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_Emploi_Remun_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_Emploi_Remun_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_Emploi_40_SemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_Emploi_40_Sem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_Emploi_Impot_SrcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_Emploi_Impot_Src
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_SalaireMtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_SalaireMt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_B_GAR_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_B_GAR_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_B_MtInvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_B_MtInval
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_B_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_B_Carence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_B_DureeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_B_Duree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_C_GAR_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_C_GAR_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_C_MtInvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_C_MtInval
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_C_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_C_Carence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_C_DureeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_C_Duree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_D_GAR_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_D_GAR_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_D_MtInvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_D_MtInval
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_D_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_D_Carence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_D_DureeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_D_Duree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_E_GAR_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_E_GAR_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_E_MtInvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_E_MtInval
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_E_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_E_Carence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_E_DureeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_E_Duree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_F_GAR_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_F_GAR_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_F_MtInvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_F_MtInval
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_F_CarenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_F_Carence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_F_DureeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_F_Duree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_INV_Inv_Part_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_INV_Inv_Part_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_J_GAR_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_J_GAR_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_J_Hosp_Indem_JourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_J_Hosp_Indem_Jour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_I_GAR_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_I_GAR_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_I_Hosp_Indem_JourColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_I_Hosp_Indem_Jour
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_H_GAR_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_H_GAR_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_H_RembF_ProtectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_H_RembF_Protect
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_G_GAR_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_G_GAR_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_G_RembF_ProtectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_G_RembF_Protect
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_K_GAR_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_K_GAR_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_K_Deces_IndemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_K_Deces_Indem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_K_Mutil_IndemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_K_Mutil_Indem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_L_GAR_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_L_GAR_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_L_Ass_Vie_IndemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_L_Ass_Vie_Indem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_M_GAR_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_M_GAR_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_M_Fracture_CdIndemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_M_Fracture_CdIndem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_HOS_M_Fracture_ProtectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_HOS_M_Fracture_Protect
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_AUT_A_GAR_Exo_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_AUT_A_GAR_Exo_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_AUT_N_GAR_Ret_Prime_ONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_AUT_N_GAR_Ret_Prime_ON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_AUT_N_Ret_Prime_OptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_AUT_N_Ret_Prime_Option
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_Sprime_INVALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_Sprime_INVAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_Sprime_VIEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_Sprime_VIE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_Sprime_M_GColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_Sprime_M_G
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_Sprime_EXOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_Sprime_EXO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_Sprime_FIXE_VIEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_Sprime_FIXE_VIE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_Sprime_FIXE_M_GColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_Sprime_FIXE_M_G
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_DtCreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_DtCree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_DtDerniereMajColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_DtDerniereMaj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_Sprime_INVAL_MALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_Sprime_INVAL_MAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P_Sprime_HOSP_REMBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnP_Sprime_HOSP_REMB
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_Client_PageRow
            Get
                Return CType(Me.Rows(index),t_Client_PageRow)
            End Get
        End Property
        
        Public Event t_Client_PageRowChanging As t_Client_PageRowChangeEventHandler
        
        Public Event t_Client_PageRowChanged As t_Client_PageRowChangeEventHandler
        
        Public Event t_Client_PageRowDeleting As t_Client_PageRowChangeEventHandler
        
        Public Event t_Client_PageRowDeleted As t_Client_PageRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addt_Client_PageRow(ByVal row As t_Client_PageRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addt_Client_PageRow( _
                    ByVal P_NoClient As Integer,  _
                    ByVal P_TitulaireNom As String,  _
                    ByVal P_Age As Short,  _
                    ByVal P_Sexe As String,  _
                    ByVal P_Fumeur As String,  _
                    ByVal P_MG_Cd_NbMaladie As String,  _
                    ByVal P_MG_Montant_1 As Decimal,  _
                    ByVal P_MG_1_GAR_MG_Reg As Boolean,  _
                    ByVal P_MG_1_T10_20_MG_Reg As String,  _
                    ByVal P_MG_1_GAR_MG_VIE As Boolean,  _
                    ByVal P_MG_1_T10_20_MG_VIE As String,  _
                    ByVal P_MG_1_GAR_MG_RPD As Boolean,  _
                    ByVal P_MG_1_T10_20_MG_RPD As String,  _
                    ByVal P_MG_Montant_2 As Decimal,  _
                    ByVal P_MG_2_GAR_MG_Reg As Boolean,  _
                    ByVal P_MG_2_T10_20_MG_Reg As String,  _
                    ByVal P_MG_2_GAR_MG_VIE As Boolean,  _
                    ByVal P_MG_2_T10_20_MG_VIE As String,  _
                    ByVal P_MG_2_GAR_MG_RPD As Boolean,  _
                    ByVal P_MG_2_T10_20_MG_RPD As String,  _
                    ByVal P_MG_GAR_FraisPol_Reduit As Boolean,  _
                    ByVal P_MG_Alter_Rap_Mt_1 As Decimal,  _
                    ByVal P_MG_Alter_Rap_Mt_2 As Decimal,  _
                    ByVal P_INV_Emploi_Remun_ON As Boolean,  _
                    ByVal P_INV_Emploi_40_Sem As Boolean,  _
                    ByVal P_INV_Emploi_Impot_Src As Boolean,  _
                    ByVal P_INV_SalaireMt As Integer,  _
                    ByVal P_INV_B_GAR_ON As Boolean,  _
                    ByVal P_INV_B_MtInval As Decimal,  _
                    ByVal P_INV_B_Carence As Integer,  _
                    ByVal P_INV_B_Duree As Integer,  _
                    ByVal P_INV_C_GAR_ON As Boolean,  _
                    ByVal P_INV_C_MtInval As Decimal,  _
                    ByVal P_INV_C_Carence As Integer,  _
                    ByVal P_INV_C_Duree As Integer,  _
                    ByVal P_INV_D_GAR_ON As Boolean,  _
                    ByVal P_INV_D_MtInval As Decimal,  _
                    ByVal P_INV_D_Carence As Integer,  _
                    ByVal P_INV_D_Duree As Integer,  _
                    ByVal P_INV_E_GAR_ON As Boolean,  _
                    ByVal P_INV_E_MtInval As Decimal,  _
                    ByVal P_INV_E_Carence As Integer,  _
                    ByVal P_INV_E_Duree As Integer,  _
                    ByVal P_INV_F_GAR_ON As Boolean,  _
                    ByVal P_INV_F_MtInval As Decimal,  _
                    ByVal P_INV_F_Carence As Integer,  _
                    ByVal P_INV_F_Duree As Integer,  _
                    ByVal P_INV_Inv_Part_ON As Boolean,  _
                    ByVal P_HOS_J_GAR_ON As Boolean,  _
                    ByVal P_HOS_J_Hosp_Indem_Jour As Integer,  _
                    ByVal P_HOS_I_GAR_ON As Boolean,  _
                    ByVal P_HOS_I_Hosp_Indem_Jour As Integer,  _
                    ByVal P_HOS_H_GAR_ON As Boolean,  _
                    ByVal P_HOS_H_RembF_Protect As String,  _
                    ByVal P_HOS_G_GAR_ON As Boolean,  _
                    ByVal P_HOS_G_RembF_Protect As String,  _
                    ByVal P_HOS_K_GAR_ON As Boolean,  _
                    ByVal P_HOS_K_Deces_Indem As Integer,  _
                    ByVal P_HOS_K_Mutil_Indem As Integer,  _
                    ByVal P_HOS_L_GAR_ON As Boolean,  _
                    ByVal P_HOS_L_Ass_Vie_Indem As Integer,  _
                    ByVal P_HOS_M_GAR_ON As Boolean,  _
                    ByVal P_HOS_M_Fracture_CdIndem As String,  _
                    ByVal P_HOS_M_Fracture_Protect As String,  _
                    ByVal P_AUT_A_GAR_Exo_ON As Boolean,  _
                    ByVal P_AUT_N_GAR_Ret_Prime_ON As Boolean,  _
                    ByVal P_AUT_N_Ret_Prime_Option As String,  _
                    ByVal P_Sprime_INVAL As Integer,  _
                    ByVal P_Sprime_VIE As Integer,  _
                    ByVal P_Sprime_M_G As Integer,  _
                    ByVal P_Sprime_EXO As Integer,  _
                    ByVal P_Sprime_FIXE_VIE As Decimal,  _
                    ByVal P_Sprime_FIXE_M_G As Decimal,  _
                    ByVal P_DtCree As Date,  _
                    ByVal P_DtDerniereMaj As Date,  _
                    ByVal P_Sprime_INVAL_MAL As Integer,  _
                    ByVal P_Sprime_HOSP_REMB As Integer) As t_Client_PageRow
            Dim rowt_Client_PageRow As t_Client_PageRow = CType(Me.NewRow,t_Client_PageRow)
            Dim columnValuesArray() As Object = New Object() {P_NoClient, P_TitulaireNom, P_Age, P_Sexe, P_Fumeur, P_MG_Cd_NbMaladie, P_MG_Montant_1, P_MG_1_GAR_MG_Reg, P_MG_1_T10_20_MG_Reg, P_MG_1_GAR_MG_VIE, P_MG_1_T10_20_MG_VIE, P_MG_1_GAR_MG_RPD, P_MG_1_T10_20_MG_RPD, P_MG_Montant_2, P_MG_2_GAR_MG_Reg, P_MG_2_T10_20_MG_Reg, P_MG_2_GAR_MG_VIE, P_MG_2_T10_20_MG_VIE, P_MG_2_GAR_MG_RPD, P_MG_2_T10_20_MG_RPD, P_MG_GAR_FraisPol_Reduit, P_MG_Alter_Rap_Mt_1, P_MG_Alter_Rap_Mt_2, P_INV_Emploi_Remun_ON, P_INV_Emploi_40_Sem, P_INV_Emploi_Impot_Src, P_INV_SalaireMt, P_INV_B_GAR_ON, P_INV_B_MtInval, P_INV_B_Carence, P_INV_B_Duree, P_INV_C_GAR_ON, P_INV_C_MtInval, P_INV_C_Carence, P_INV_C_Duree, P_INV_D_GAR_ON, P_INV_D_MtInval, P_INV_D_Carence, P_INV_D_Duree, P_INV_E_GAR_ON, P_INV_E_MtInval, P_INV_E_Carence, P_INV_E_Duree, P_INV_F_GAR_ON, P_INV_F_MtInval, P_INV_F_Carence, P_INV_F_Duree, P_INV_Inv_Part_ON, P_HOS_J_GAR_ON, P_HOS_J_Hosp_Indem_Jour, P_HOS_I_GAR_ON, P_HOS_I_Hosp_Indem_Jour, P_HOS_H_GAR_ON, P_HOS_H_RembF_Protect, P_HOS_G_GAR_ON, P_HOS_G_RembF_Protect, P_HOS_K_GAR_ON, P_HOS_K_Deces_Indem, P_HOS_K_Mutil_Indem, P_HOS_L_GAR_ON, P_HOS_L_Ass_Vie_Indem, P_HOS_M_GAR_ON, P_HOS_M_Fracture_CdIndem, P_HOS_M_Fracture_Protect, P_AUT_A_GAR_Exo_ON, P_AUT_N_GAR_Ret_Prime_ON, P_AUT_N_Ret_Prime_Option, P_Sprime_INVAL, P_Sprime_VIE, P_Sprime_M_G, P_Sprime_EXO, P_Sprime_FIXE_VIE, P_Sprime_FIXE_M_G, P_DtCree, P_DtDerniereMaj, P_Sprime_INVAL_MAL, P_Sprime_HOSP_REMB}
            rowt_Client_PageRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowt_Client_PageRow)
            Return rowt_Client_PageRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByP_NoClient(ByVal P_NoClient As Integer) As t_Client_PageRow
            Return CType(Me.Rows.Find(New Object() {P_NoClient}),t_Client_PageRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_Client_PageDataTable = CType(MyBase.Clone,t_Client_PageDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_Client_PageDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnP_NoClient = MyBase.Columns("P_NoClient")
            Me.columnP_TitulaireNom = MyBase.Columns("P_TitulaireNom")
            Me.columnP_Age = MyBase.Columns("P_Age")
            Me.columnP_Sexe = MyBase.Columns("P_Sexe")
            Me.columnP_Fumeur = MyBase.Columns("P_Fumeur")
            Me.columnP_MG_Cd_NbMaladie = MyBase.Columns("P_MG_Cd_NbMaladie")
            Me.columnP_MG_Montant_1 = MyBase.Columns("P_MG_Montant_1")
            Me.columnP_MG_1_GAR_MG_Reg = MyBase.Columns("P_MG_1_GAR_MG_Reg")
            Me.columnP_MG_1_T10_20_MG_Reg = MyBase.Columns("P_MG_1_T10_20_MG_Reg")
            Me.columnP_MG_1_GAR_MG_VIE = MyBase.Columns("P_MG_1_GAR_MG_VIE")
            Me.columnP_MG_1_T10_20_MG_VIE = MyBase.Columns("P_MG_1_T10_20_MG_VIE")
            Me.columnP_MG_1_GAR_MG_RPD = MyBase.Columns("P_MG_1_GAR_MG_RPD")
            Me.columnP_MG_1_T10_20_MG_RPD = MyBase.Columns("P_MG_1_T10_20_MG_RPD")
            Me.columnP_MG_Montant_2 = MyBase.Columns("P_MG_Montant_2")
            Me.columnP_MG_2_GAR_MG_Reg = MyBase.Columns("P_MG_2_GAR_MG_Reg")
            Me.columnP_MG_2_T10_20_MG_Reg = MyBase.Columns("P_MG_2_T10_20_MG_Reg")
            Me.columnP_MG_2_GAR_MG_VIE = MyBase.Columns("P_MG_2_GAR_MG_VIE")
            Me.columnP_MG_2_T10_20_MG_VIE = MyBase.Columns("P_MG_2_T10_20_MG_VIE")
            Me.columnP_MG_2_GAR_MG_RPD = MyBase.Columns("P_MG_2_GAR_MG_RPD")
            Me.columnP_MG_2_T10_20_MG_RPD = MyBase.Columns("P_MG_2_T10_20_MG_RPD")
            Me.columnP_MG_GAR_FraisPol_Reduit = MyBase.Columns("P_MG_GAR_FraisPol_Reduit")
            Me.columnP_MG_Alter_Rap_Mt_1 = MyBase.Columns("P_MG_Alter_Rap_Mt_1")
            Me.columnP_MG_Alter_Rap_Mt_2 = MyBase.Columns("P_MG_Alter_Rap_Mt_2")
            Me.columnP_INV_Emploi_Remun_ON = MyBase.Columns("P_INV_Emploi_Remun_ON")
            Me.columnP_INV_Emploi_40_Sem = MyBase.Columns("P_INV_Emploi_40_Sem")
            Me.columnP_INV_Emploi_Impot_Src = MyBase.Columns("P_INV_Emploi_Impot_Src")
            Me.columnP_INV_SalaireMt = MyBase.Columns("P_INV_SalaireMt")
            Me.columnP_INV_B_GAR_ON = MyBase.Columns("P_INV_B_GAR_ON")
            Me.columnP_INV_B_MtInval = MyBase.Columns("P_INV_B_MtInval")
            Me.columnP_INV_B_Carence = MyBase.Columns("P_INV_B_Carence")
            Me.columnP_INV_B_Duree = MyBase.Columns("P_INV_B_Duree")
            Me.columnP_INV_C_GAR_ON = MyBase.Columns("P_INV_C_GAR_ON")
            Me.columnP_INV_C_MtInval = MyBase.Columns("P_INV_C_MtInval")
            Me.columnP_INV_C_Carence = MyBase.Columns("P_INV_C_Carence")
            Me.columnP_INV_C_Duree = MyBase.Columns("P_INV_C_Duree")
            Me.columnP_INV_D_GAR_ON = MyBase.Columns("P_INV_D_GAR_ON")
            Me.columnP_INV_D_MtInval = MyBase.Columns("P_INV_D_MtInval")
            Me.columnP_INV_D_Carence = MyBase.Columns("P_INV_D_Carence")
            Me.columnP_INV_D_Duree = MyBase.Columns("P_INV_D_Duree")
            Me.columnP_INV_E_GAR_ON = MyBase.Columns("P_INV_E_GAR_ON")
            Me.columnP_INV_E_MtInval = MyBase.Columns("P_INV_E_MtInval")
            Me.columnP_INV_E_Carence = MyBase.Columns("P_INV_E_Carence")
            Me.columnP_INV_E_Duree = MyBase.Columns("P_INV_E_Duree")
            Me.columnP_INV_F_GAR_ON = MyBase.Columns("P_INV_F_GAR_ON")
            Me.columnP_INV_F_MtInval = MyBase.Columns("P_INV_F_MtInval")
            Me.columnP_INV_F_Carence = MyBase.Columns("P_INV_F_Carence")
            Me.columnP_INV_F_Duree = MyBase.Columns("P_INV_F_Duree")
            Me.columnP_INV_Inv_Part_ON = MyBase.Columns("P_INV_Inv_Part_ON")
            Me.columnP_HOS_J_GAR_ON = MyBase.Columns("P_HOS_J_GAR_ON")
            Me.columnP_HOS_J_Hosp_Indem_Jour = MyBase.Columns("P_HOS_J_Hosp_Indem_Jour")
            Me.columnP_HOS_I_GAR_ON = MyBase.Columns("P_HOS_I_GAR_ON")
            Me.columnP_HOS_I_Hosp_Indem_Jour = MyBase.Columns("P_HOS_I_Hosp_Indem_Jour")
            Me.columnP_HOS_H_GAR_ON = MyBase.Columns("P_HOS_H_GAR_ON")
            Me.columnP_HOS_H_RembF_Protect = MyBase.Columns("P_HOS_H_RembF_Protect")
            Me.columnP_HOS_G_GAR_ON = MyBase.Columns("P_HOS_G_GAR_ON")
            Me.columnP_HOS_G_RembF_Protect = MyBase.Columns("P_HOS_G_RembF_Protect")
            Me.columnP_HOS_K_GAR_ON = MyBase.Columns("P_HOS_K_GAR_ON")
            Me.columnP_HOS_K_Deces_Indem = MyBase.Columns("P_HOS_K_Deces_Indem")
            Me.columnP_HOS_K_Mutil_Indem = MyBase.Columns("P_HOS_K_Mutil_Indem")
            Me.columnP_HOS_L_GAR_ON = MyBase.Columns("P_HOS_L_GAR_ON")
            Me.columnP_HOS_L_Ass_Vie_Indem = MyBase.Columns("P_HOS_L_Ass_Vie_Indem")
            Me.columnP_HOS_M_GAR_ON = MyBase.Columns("P_HOS_M_GAR_ON")
            Me.columnP_HOS_M_Fracture_CdIndem = MyBase.Columns("P_HOS_M_Fracture_CdIndem")
            Me.columnP_HOS_M_Fracture_Protect = MyBase.Columns("P_HOS_M_Fracture_Protect")
            Me.columnP_AUT_A_GAR_Exo_ON = MyBase.Columns("P_AUT_A_GAR_Exo_ON")
            Me.columnP_AUT_N_GAR_Ret_Prime_ON = MyBase.Columns("P_AUT_N_GAR_Ret_Prime_ON")
            Me.columnP_AUT_N_Ret_Prime_Option = MyBase.Columns("P_AUT_N_Ret_Prime_Option")
            Me.columnP_Sprime_INVAL = MyBase.Columns("P_Sprime_INVAL")
            Me.columnP_Sprime_VIE = MyBase.Columns("P_Sprime_VIE")
            Me.columnP_Sprime_M_G = MyBase.Columns("P_Sprime_M_G")
            Me.columnP_Sprime_EXO = MyBase.Columns("P_Sprime_EXO")
            Me.columnP_Sprime_FIXE_VIE = MyBase.Columns("P_Sprime_FIXE_VIE")
            Me.columnP_Sprime_FIXE_M_G = MyBase.Columns("P_Sprime_FIXE_M_G")
            Me.columnP_DtCree = MyBase.Columns("P_DtCree")
            Me.columnP_DtDerniereMaj = MyBase.Columns("P_DtDerniereMaj")
            Me.columnP_Sprime_INVAL_MAL = MyBase.Columns("P_Sprime_INVAL_MAL")
            Me.columnP_Sprime_HOSP_REMB = MyBase.Columns("P_Sprime_HOSP_REMB")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnP_NoClient = New Global.System.Data.DataColumn("P_NoClient", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_NoClient)
            Me.columnP_TitulaireNom = New Global.System.Data.DataColumn("P_TitulaireNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_TitulaireNom)
            Me.columnP_Age = New Global.System.Data.DataColumn("P_Age", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_Age)
            Me.columnP_Sexe = New Global.System.Data.DataColumn("P_Sexe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_Sexe)
            Me.columnP_Fumeur = New Global.System.Data.DataColumn("P_Fumeur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_Fumeur)
            Me.columnP_MG_Cd_NbMaladie = New Global.System.Data.DataColumn("P_MG_Cd_NbMaladie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_Cd_NbMaladie)
            Me.columnP_MG_Montant_1 = New Global.System.Data.DataColumn("P_MG_Montant_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_Montant_1)
            Me.columnP_MG_1_GAR_MG_Reg = New Global.System.Data.DataColumn("P_MG_1_GAR_MG_Reg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_1_GAR_MG_Reg)
            Me.columnP_MG_1_T10_20_MG_Reg = New Global.System.Data.DataColumn("P_MG_1_T10_20_MG_Reg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_1_T10_20_MG_Reg)
            Me.columnP_MG_1_GAR_MG_VIE = New Global.System.Data.DataColumn("P_MG_1_GAR_MG_VIE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_1_GAR_MG_VIE)
            Me.columnP_MG_1_T10_20_MG_VIE = New Global.System.Data.DataColumn("P_MG_1_T10_20_MG_VIE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_1_T10_20_MG_VIE)
            Me.columnP_MG_1_GAR_MG_RPD = New Global.System.Data.DataColumn("P_MG_1_GAR_MG_RPD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_1_GAR_MG_RPD)
            Me.columnP_MG_1_T10_20_MG_RPD = New Global.System.Data.DataColumn("P_MG_1_T10_20_MG_RPD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_1_T10_20_MG_RPD)
            Me.columnP_MG_Montant_2 = New Global.System.Data.DataColumn("P_MG_Montant_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_Montant_2)
            Me.columnP_MG_2_GAR_MG_Reg = New Global.System.Data.DataColumn("P_MG_2_GAR_MG_Reg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_2_GAR_MG_Reg)
            Me.columnP_MG_2_T10_20_MG_Reg = New Global.System.Data.DataColumn("P_MG_2_T10_20_MG_Reg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_2_T10_20_MG_Reg)
            Me.columnP_MG_2_GAR_MG_VIE = New Global.System.Data.DataColumn("P_MG_2_GAR_MG_VIE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_2_GAR_MG_VIE)
            Me.columnP_MG_2_T10_20_MG_VIE = New Global.System.Data.DataColumn("P_MG_2_T10_20_MG_VIE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_2_T10_20_MG_VIE)
            Me.columnP_MG_2_GAR_MG_RPD = New Global.System.Data.DataColumn("P_MG_2_GAR_MG_RPD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_2_GAR_MG_RPD)
            Me.columnP_MG_2_T10_20_MG_RPD = New Global.System.Data.DataColumn("P_MG_2_T10_20_MG_RPD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_2_T10_20_MG_RPD)
            Me.columnP_MG_GAR_FraisPol_Reduit = New Global.System.Data.DataColumn("P_MG_GAR_FraisPol_Reduit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_GAR_FraisPol_Reduit)
            Me.columnP_MG_Alter_Rap_Mt_1 = New Global.System.Data.DataColumn("P_MG_Alter_Rap_Mt_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_Alter_Rap_Mt_1)
            Me.columnP_MG_Alter_Rap_Mt_2 = New Global.System.Data.DataColumn("P_MG_Alter_Rap_Mt_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_MG_Alter_Rap_Mt_2)
            Me.columnP_INV_Emploi_Remun_ON = New Global.System.Data.DataColumn("P_INV_Emploi_Remun_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_Emploi_Remun_ON)
            Me.columnP_INV_Emploi_40_Sem = New Global.System.Data.DataColumn("P_INV_Emploi_40_Sem", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_Emploi_40_Sem)
            Me.columnP_INV_Emploi_Impot_Src = New Global.System.Data.DataColumn("P_INV_Emploi_Impot_Src", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_Emploi_Impot_Src)
            Me.columnP_INV_SalaireMt = New Global.System.Data.DataColumn("P_INV_SalaireMt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_SalaireMt)
            Me.columnP_INV_B_GAR_ON = New Global.System.Data.DataColumn("P_INV_B_GAR_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_B_GAR_ON)
            Me.columnP_INV_B_MtInval = New Global.System.Data.DataColumn("P_INV_B_MtInval", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_B_MtInval)
            Me.columnP_INV_B_Carence = New Global.System.Data.DataColumn("P_INV_B_Carence", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_B_Carence)
            Me.columnP_INV_B_Duree = New Global.System.Data.DataColumn("P_INV_B_Duree", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_B_Duree)
            Me.columnP_INV_C_GAR_ON = New Global.System.Data.DataColumn("P_INV_C_GAR_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_C_GAR_ON)
            Me.columnP_INV_C_MtInval = New Global.System.Data.DataColumn("P_INV_C_MtInval", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_C_MtInval)
            Me.columnP_INV_C_Carence = New Global.System.Data.DataColumn("P_INV_C_Carence", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_C_Carence)
            Me.columnP_INV_C_Duree = New Global.System.Data.DataColumn("P_INV_C_Duree", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_C_Duree)
            Me.columnP_INV_D_GAR_ON = New Global.System.Data.DataColumn("P_INV_D_GAR_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_D_GAR_ON)
            Me.columnP_INV_D_MtInval = New Global.System.Data.DataColumn("P_INV_D_MtInval", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_D_MtInval)
            Me.columnP_INV_D_Carence = New Global.System.Data.DataColumn("P_INV_D_Carence", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_D_Carence)
            Me.columnP_INV_D_Duree = New Global.System.Data.DataColumn("P_INV_D_Duree", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_D_Duree)
            Me.columnP_INV_E_GAR_ON = New Global.System.Data.DataColumn("P_INV_E_GAR_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_E_GAR_ON)
            Me.columnP_INV_E_MtInval = New Global.System.Data.DataColumn("P_INV_E_MtInval", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_E_MtInval)
            Me.columnP_INV_E_Carence = New Global.System.Data.DataColumn("P_INV_E_Carence", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_E_Carence)
            Me.columnP_INV_E_Duree = New Global.System.Data.DataColumn("P_INV_E_Duree", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_E_Duree)
            Me.columnP_INV_F_GAR_ON = New Global.System.Data.DataColumn("P_INV_F_GAR_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_F_GAR_ON)
            Me.columnP_INV_F_MtInval = New Global.System.Data.DataColumn("P_INV_F_MtInval", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_F_MtInval)
            Me.columnP_INV_F_Carence = New Global.System.Data.DataColumn("P_INV_F_Carence", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_F_Carence)
            Me.columnP_INV_F_Duree = New Global.System.Data.DataColumn("P_INV_F_Duree", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_F_Duree)
            Me.columnP_INV_Inv_Part_ON = New Global.System.Data.DataColumn("P_INV_Inv_Part_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_INV_Inv_Part_ON)
            Me.columnP_HOS_J_GAR_ON = New Global.System.Data.DataColumn("P_HOS_J_GAR_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_J_GAR_ON)
            Me.columnP_HOS_J_Hosp_Indem_Jour = New Global.System.Data.DataColumn("P_HOS_J_Hosp_Indem_Jour", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_J_Hosp_Indem_Jour)
            Me.columnP_HOS_I_GAR_ON = New Global.System.Data.DataColumn("P_HOS_I_GAR_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_I_GAR_ON)
            Me.columnP_HOS_I_Hosp_Indem_Jour = New Global.System.Data.DataColumn("P_HOS_I_Hosp_Indem_Jour", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_I_Hosp_Indem_Jour)
            Me.columnP_HOS_H_GAR_ON = New Global.System.Data.DataColumn("P_HOS_H_GAR_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_H_GAR_ON)
            Me.columnP_HOS_H_RembF_Protect = New Global.System.Data.DataColumn("P_HOS_H_RembF_Protect", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_H_RembF_Protect)
            Me.columnP_HOS_G_GAR_ON = New Global.System.Data.DataColumn("P_HOS_G_GAR_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_G_GAR_ON)
            Me.columnP_HOS_G_RembF_Protect = New Global.System.Data.DataColumn("P_HOS_G_RembF_Protect", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_G_RembF_Protect)
            Me.columnP_HOS_K_GAR_ON = New Global.System.Data.DataColumn("P_HOS_K_GAR_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_K_GAR_ON)
            Me.columnP_HOS_K_Deces_Indem = New Global.System.Data.DataColumn("P_HOS_K_Deces_Indem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_K_Deces_Indem)
            Me.columnP_HOS_K_Mutil_Indem = New Global.System.Data.DataColumn("P_HOS_K_Mutil_Indem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_K_Mutil_Indem)
            Me.columnP_HOS_L_GAR_ON = New Global.System.Data.DataColumn("P_HOS_L_GAR_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_L_GAR_ON)
            Me.columnP_HOS_L_Ass_Vie_Indem = New Global.System.Data.DataColumn("P_HOS_L_Ass_Vie_Indem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_L_Ass_Vie_Indem)
            Me.columnP_HOS_M_GAR_ON = New Global.System.Data.DataColumn("P_HOS_M_GAR_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_M_GAR_ON)
            Me.columnP_HOS_M_Fracture_CdIndem = New Global.System.Data.DataColumn("P_HOS_M_Fracture_CdIndem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_M_Fracture_CdIndem)
            Me.columnP_HOS_M_Fracture_Protect = New Global.System.Data.DataColumn("P_HOS_M_Fracture_Protect", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_HOS_M_Fracture_Protect)
            Me.columnP_AUT_A_GAR_Exo_ON = New Global.System.Data.DataColumn("P_AUT_A_GAR_Exo_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_AUT_A_GAR_Exo_ON)
            Me.columnP_AUT_N_GAR_Ret_Prime_ON = New Global.System.Data.DataColumn("P_AUT_N_GAR_Ret_Prime_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_AUT_N_GAR_Ret_Prime_ON)
            Me.columnP_AUT_N_Ret_Prime_Option = New Global.System.Data.DataColumn("P_AUT_N_Ret_Prime_Option", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_AUT_N_Ret_Prime_Option)
            Me.columnP_Sprime_INVAL = New Global.System.Data.DataColumn("P_Sprime_INVAL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_Sprime_INVAL)
            Me.columnP_Sprime_VIE = New Global.System.Data.DataColumn("P_Sprime_VIE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_Sprime_VIE)
            Me.columnP_Sprime_M_G = New Global.System.Data.DataColumn("P_Sprime_M_G", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_Sprime_M_G)
            Me.columnP_Sprime_EXO = New Global.System.Data.DataColumn("P_Sprime_EXO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_Sprime_EXO)
            Me.columnP_Sprime_FIXE_VIE = New Global.System.Data.DataColumn("P_Sprime_FIXE_VIE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_Sprime_FIXE_VIE)
            Me.columnP_Sprime_FIXE_M_G = New Global.System.Data.DataColumn("P_Sprime_FIXE_M_G", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_Sprime_FIXE_M_G)
            Me.columnP_DtCree = New Global.System.Data.DataColumn("P_DtCree", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_DtCree)
            Me.columnP_DtDerniereMaj = New Global.System.Data.DataColumn("P_DtDerniereMaj", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_DtDerniereMaj)
            Me.columnP_Sprime_INVAL_MAL = New Global.System.Data.DataColumn("P_Sprime_INVAL_MAL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_Sprime_INVAL_MAL)
            Me.columnP_Sprime_HOSP_REMB = New Global.System.Data.DataColumn("P_Sprime_HOSP_REMB", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_Sprime_HOSP_REMB)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnP_NoClient}, true))
            Me.columnP_NoClient.AllowDBNull = false
            Me.columnP_NoClient.Unique = true
            Me.columnP_TitulaireNom.MaxLength = 100
            Me.columnP_Sexe.MaxLength = 1
            Me.columnP_Fumeur.MaxLength = 3
            Me.columnP_MG_Cd_NbMaladie.MaxLength = 3
            Me.columnP_MG_1_T10_20_MG_Reg.MaxLength = 3
            Me.columnP_MG_1_T10_20_MG_VIE.MaxLength = 3
            Me.columnP_MG_1_T10_20_MG_RPD.MaxLength = 3
            Me.columnP_MG_2_T10_20_MG_Reg.MaxLength = 3
            Me.columnP_MG_2_T10_20_MG_VIE.MaxLength = 3
            Me.columnP_MG_2_T10_20_MG_RPD.MaxLength = 3
            Me.columnP_HOS_H_RembF_Protect.MaxLength = 1
            Me.columnP_HOS_G_RembF_Protect.MaxLength = 1
            Me.columnP_HOS_M_Fracture_CdIndem.MaxLength = 1
            Me.columnP_HOS_M_Fracture_Protect.MaxLength = 1
            Me.columnP_AUT_N_Ret_Prime_Option.MaxLength = 6
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newt_Client_PageRow() As t_Client_PageRow
            Return CType(Me.NewRow,t_Client_PageRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New t_Client_PageRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_Client_PageRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.t_Client_PageRowChangedEvent) Is Nothing) Then
                RaiseEvent t_Client_PageRowChanged(Me, New t_Client_PageRowChangeEvent(CType(e.Row,t_Client_PageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.t_Client_PageRowChangingEvent) Is Nothing) Then
                RaiseEvent t_Client_PageRowChanging(Me, New t_Client_PageRowChangeEvent(CType(e.Row,t_Client_PageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.t_Client_PageRowDeletedEvent) Is Nothing) Then
                RaiseEvent t_Client_PageRowDeleted(Me, New t_Client_PageRowChangeEvent(CType(e.Row,t_Client_PageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.t_Client_PageRowDeletingEvent) Is Nothing) Then
                RaiseEvent t_Client_PageRowDeleting(Me, New t_Client_PageRowChangeEvent(CType(e.Row,t_Client_PageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removet_Client_PageRow(ByVal row As t_Client_PageRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSet_CL_Page_C = New DSet_CL_Page_C()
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
            attribute2.FixedValue = "t_Client_PageDataTable"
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
    Public Class t_Client_PageRow
        Inherits Global.System.Data.DataRow
        
        Private tablet_Client_Page As t_Client_PageDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_Client_Page = CType(Me.Table,t_Client_PageDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_NoClient() As Integer
            Get
                Return CType(Me(Me.tablet_Client_Page.P_NoClientColumn),Integer)
            End Get
            Set
                Me(Me.tablet_Client_Page.P_NoClientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_TitulaireNom() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_TitulaireNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_TitulaireNom' in table 't_Client_Page' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_TitulaireNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_Age() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_AgeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_Age' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_AgeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_Sexe() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_SexeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_Sexe' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_SexeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_Fumeur() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_FumeurColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_Fumeur' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_FumeurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_Cd_NbMaladie() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_Cd_NbMaladieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_Cd_NbMaladie' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_Cd_NbMaladieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_Montant_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_Montant_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_Montant_1' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_Montant_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_1_GAR_MG_Reg() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_1_GAR_MG_RegColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_1_GAR_MG_Reg' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_1_GAR_MG_RegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_1_T10_20_MG_Reg() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_1_T10_20_MG_RegColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_1_T10_20_MG_Reg' in table 't_Client_Page' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_1_T10_20_MG_RegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_1_GAR_MG_VIE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_1_GAR_MG_VIEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_1_GAR_MG_VIE' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_1_GAR_MG_VIEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_1_T10_20_MG_VIE() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_1_T10_20_MG_VIEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_1_T10_20_MG_VIE' in table 't_Client_Page' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_1_T10_20_MG_VIEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_1_GAR_MG_RPD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_1_GAR_MG_RPDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_1_GAR_MG_RPD' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_1_GAR_MG_RPDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_1_T10_20_MG_RPD() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_1_T10_20_MG_RPDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_1_T10_20_MG_RPD' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_1_T10_20_MG_RPDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_Montant_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_Montant_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_Montant_2' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_Montant_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_2_GAR_MG_Reg() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_2_GAR_MG_RegColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_2_GAR_MG_Reg' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_2_GAR_MG_RegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_2_T10_20_MG_Reg() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_2_T10_20_MG_RegColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_2_T10_20_MG_Reg' in table 't_Client_Page' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_2_T10_20_MG_RegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_2_GAR_MG_VIE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_2_GAR_MG_VIEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_2_GAR_MG_VIE' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_2_GAR_MG_VIEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_2_T10_20_MG_VIE() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_2_T10_20_MG_VIEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_2_T10_20_MG_VIE' in table 't_Client_Page' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_2_T10_20_MG_VIEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_2_GAR_MG_RPD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_2_GAR_MG_RPDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_2_GAR_MG_RPD' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_2_GAR_MG_RPDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_2_T10_20_MG_RPD() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_2_T10_20_MG_RPDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_2_T10_20_MG_RPD' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_2_T10_20_MG_RPDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_GAR_FraisPol_Reduit() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_GAR_FraisPol_ReduitColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_GAR_FraisPol_Reduit' in table 't_Client_Page' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_GAR_FraisPol_ReduitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_Alter_Rap_Mt_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_Alter_Rap_Mt_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_Alter_Rap_Mt_1' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_Alter_Rap_Mt_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_MG_Alter_Rap_Mt_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_MG_Alter_Rap_Mt_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_MG_Alter_Rap_Mt_2' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_MG_Alter_Rap_Mt_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_Emploi_Remun_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_Emploi_Remun_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_Emploi_Remun_ON' in table 't_Client_Page' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_Emploi_Remun_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_Emploi_40_Sem() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_Emploi_40_SemColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_Emploi_40_Sem' in table 't_Client_Page' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_Emploi_40_SemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_Emploi_Impot_Src() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_Emploi_Impot_SrcColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_Emploi_Impot_Src' in table 't_Client_Page' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_Emploi_Impot_SrcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_SalaireMt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_SalaireMtColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_SalaireMt' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_SalaireMtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_B_GAR_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_B_GAR_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_B_GAR_ON' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_B_GAR_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_B_MtInval() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_B_MtInvalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_B_MtInval' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_B_MtInvalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_B_Carence() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_B_CarenceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_B_Carence' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_B_CarenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_B_Duree() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_B_DureeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_B_Duree' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_B_DureeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_C_GAR_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_C_GAR_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_C_GAR_ON' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_C_GAR_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_C_MtInval() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_C_MtInvalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_C_MtInval' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_C_MtInvalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_C_Carence() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_C_CarenceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_C_Carence' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_C_CarenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_C_Duree() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_C_DureeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_C_Duree' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_C_DureeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_D_GAR_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_D_GAR_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_D_GAR_ON' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_D_GAR_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_D_MtInval() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_D_MtInvalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_D_MtInval' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_D_MtInvalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_D_Carence() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_D_CarenceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_D_Carence' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_D_CarenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_D_Duree() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_D_DureeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_D_Duree' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_D_DureeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_E_GAR_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_E_GAR_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_E_GAR_ON' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_E_GAR_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_E_MtInval() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_E_MtInvalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_E_MtInval' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_E_MtInvalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_E_Carence() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_E_CarenceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_E_Carence' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_E_CarenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_E_Duree() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_E_DureeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_E_Duree' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_E_DureeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_F_GAR_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_F_GAR_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_F_GAR_ON' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_F_GAR_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_F_MtInval() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_F_MtInvalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_F_MtInval' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_F_MtInvalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_F_Carence() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_F_CarenceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_F_Carence' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_F_CarenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_F_Duree() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_F_DureeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_F_Duree' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_F_DureeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_INV_Inv_Part_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_INV_Inv_Part_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_INV_Inv_Part_ON' in table 't_Client_Page' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_INV_Inv_Part_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_J_GAR_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_J_GAR_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_J_GAR_ON' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_J_GAR_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_J_Hosp_Indem_Jour() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_J_Hosp_Indem_JourColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_J_Hosp_Indem_Jour' in table 't_Client_Page' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_J_Hosp_Indem_JourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_I_GAR_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_I_GAR_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_I_GAR_ON' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_I_GAR_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_I_Hosp_Indem_Jour() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_I_Hosp_Indem_JourColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_I_Hosp_Indem_Jour' in table 't_Client_Page' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_I_Hosp_Indem_JourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_H_GAR_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_H_GAR_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_H_GAR_ON' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_H_GAR_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_H_RembF_Protect() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_H_RembF_ProtectColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_H_RembF_Protect' in table 't_Client_Page' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_H_RembF_ProtectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_G_GAR_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_G_GAR_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_G_GAR_ON' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_G_GAR_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_G_RembF_Protect() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_G_RembF_ProtectColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_G_RembF_Protect' in table 't_Client_Page' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_G_RembF_ProtectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_K_GAR_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_K_GAR_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_K_GAR_ON' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_K_GAR_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_K_Deces_Indem() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_K_Deces_IndemColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_K_Deces_Indem' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_K_Deces_IndemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_K_Mutil_Indem() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_K_Mutil_IndemColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_K_Mutil_Indem' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_K_Mutil_IndemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_L_GAR_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_L_GAR_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_L_GAR_ON' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_L_GAR_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_L_Ass_Vie_Indem() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_L_Ass_Vie_IndemColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_L_Ass_Vie_Indem' in table 't_Client_Page' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_L_Ass_Vie_IndemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_M_GAR_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_M_GAR_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_M_GAR_ON' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_M_GAR_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_M_Fracture_CdIndem() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_M_Fracture_CdIndemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_M_Fracture_CdIndem' in table 't_Client_Page' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_M_Fracture_CdIndemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_HOS_M_Fracture_Protect() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_HOS_M_Fracture_ProtectColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_HOS_M_Fracture_Protect' in table 't_Client_Page' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_HOS_M_Fracture_ProtectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_AUT_A_GAR_Exo_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_AUT_A_GAR_Exo_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_AUT_A_GAR_Exo_ON' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_AUT_A_GAR_Exo_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_AUT_N_GAR_Ret_Prime_ON() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_AUT_N_GAR_Ret_Prime_ONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_AUT_N_GAR_Ret_Prime_ON' in table 't_Client_Page' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_AUT_N_GAR_Ret_Prime_ONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_AUT_N_Ret_Prime_Option() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_AUT_N_Ret_Prime_OptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_AUT_N_Ret_Prime_Option' in table 't_Client_Page' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_AUT_N_Ret_Prime_OptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_Sprime_INVAL() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_Sprime_INVALColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_Sprime_INVAL' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_Sprime_INVALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_Sprime_VIE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_Sprime_VIEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_Sprime_VIE' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_Sprime_VIEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_Sprime_M_G() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_Sprime_M_GColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_Sprime_M_G' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_Sprime_M_GColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_Sprime_EXO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_Sprime_EXOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_Sprime_EXO' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_Sprime_EXOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_Sprime_FIXE_VIE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_Sprime_FIXE_VIEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_Sprime_FIXE_VIE' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_Sprime_FIXE_VIEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_Sprime_FIXE_M_G() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_Sprime_FIXE_M_GColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_Sprime_FIXE_M_G' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_Sprime_FIXE_M_GColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_DtCree() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_DtCreeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_DtCree' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_DtCreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_DtDerniereMaj() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_DtDerniereMajColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_DtDerniereMaj' in table 't_Client_Page' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_DtDerniereMajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_Sprime_INVAL_MAL() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_Sprime_INVAL_MALColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_Sprime_INVAL_MAL' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_Sprime_INVAL_MALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P_Sprime_HOSP_REMB() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_Client_Page.P_Sprime_HOSP_REMBColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P_Sprime_HOSP_REMB' in table 't_Client_Page' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Client_Page.P_Sprime_HOSP_REMBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_TitulaireNomNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_TitulaireNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_TitulaireNomNull()
            Me(Me.tablet_Client_Page.P_TitulaireNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_AgeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_AgeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_AgeNull()
            Me(Me.tablet_Client_Page.P_AgeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_SexeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_SexeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_SexeNull()
            Me(Me.tablet_Client_Page.P_SexeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_FumeurNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_FumeurColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_FumeurNull()
            Me(Me.tablet_Client_Page.P_FumeurColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_Cd_NbMaladieNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_Cd_NbMaladieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_Cd_NbMaladieNull()
            Me(Me.tablet_Client_Page.P_MG_Cd_NbMaladieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_Montant_1Null() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_Montant_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_Montant_1Null()
            Me(Me.tablet_Client_Page.P_MG_Montant_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_1_GAR_MG_RegNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_1_GAR_MG_RegColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_1_GAR_MG_RegNull()
            Me(Me.tablet_Client_Page.P_MG_1_GAR_MG_RegColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_1_T10_20_MG_RegNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_1_T10_20_MG_RegColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_1_T10_20_MG_RegNull()
            Me(Me.tablet_Client_Page.P_MG_1_T10_20_MG_RegColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_1_GAR_MG_VIENull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_1_GAR_MG_VIEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_1_GAR_MG_VIENull()
            Me(Me.tablet_Client_Page.P_MG_1_GAR_MG_VIEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_1_T10_20_MG_VIENull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_1_T10_20_MG_VIEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_1_T10_20_MG_VIENull()
            Me(Me.tablet_Client_Page.P_MG_1_T10_20_MG_VIEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_1_GAR_MG_RPDNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_1_GAR_MG_RPDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_1_GAR_MG_RPDNull()
            Me(Me.tablet_Client_Page.P_MG_1_GAR_MG_RPDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_1_T10_20_MG_RPDNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_1_T10_20_MG_RPDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_1_T10_20_MG_RPDNull()
            Me(Me.tablet_Client_Page.P_MG_1_T10_20_MG_RPDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_Montant_2Null() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_Montant_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_Montant_2Null()
            Me(Me.tablet_Client_Page.P_MG_Montant_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_2_GAR_MG_RegNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_2_GAR_MG_RegColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_2_GAR_MG_RegNull()
            Me(Me.tablet_Client_Page.P_MG_2_GAR_MG_RegColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_2_T10_20_MG_RegNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_2_T10_20_MG_RegColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_2_T10_20_MG_RegNull()
            Me(Me.tablet_Client_Page.P_MG_2_T10_20_MG_RegColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_2_GAR_MG_VIENull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_2_GAR_MG_VIEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_2_GAR_MG_VIENull()
            Me(Me.tablet_Client_Page.P_MG_2_GAR_MG_VIEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_2_T10_20_MG_VIENull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_2_T10_20_MG_VIEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_2_T10_20_MG_VIENull()
            Me(Me.tablet_Client_Page.P_MG_2_T10_20_MG_VIEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_2_GAR_MG_RPDNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_2_GAR_MG_RPDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_2_GAR_MG_RPDNull()
            Me(Me.tablet_Client_Page.P_MG_2_GAR_MG_RPDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_2_T10_20_MG_RPDNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_2_T10_20_MG_RPDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_2_T10_20_MG_RPDNull()
            Me(Me.tablet_Client_Page.P_MG_2_T10_20_MG_RPDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_GAR_FraisPol_ReduitNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_GAR_FraisPol_ReduitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_GAR_FraisPol_ReduitNull()
            Me(Me.tablet_Client_Page.P_MG_GAR_FraisPol_ReduitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_Alter_Rap_Mt_1Null() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_Alter_Rap_Mt_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_Alter_Rap_Mt_1Null()
            Me(Me.tablet_Client_Page.P_MG_Alter_Rap_Mt_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_MG_Alter_Rap_Mt_2Null() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_MG_Alter_Rap_Mt_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_MG_Alter_Rap_Mt_2Null()
            Me(Me.tablet_Client_Page.P_MG_Alter_Rap_Mt_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_Emploi_Remun_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_Emploi_Remun_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_Emploi_Remun_ONNull()
            Me(Me.tablet_Client_Page.P_INV_Emploi_Remun_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_Emploi_40_SemNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_Emploi_40_SemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_Emploi_40_SemNull()
            Me(Me.tablet_Client_Page.P_INV_Emploi_40_SemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_Emploi_Impot_SrcNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_Emploi_Impot_SrcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_Emploi_Impot_SrcNull()
            Me(Me.tablet_Client_Page.P_INV_Emploi_Impot_SrcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_SalaireMtNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_SalaireMtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_SalaireMtNull()
            Me(Me.tablet_Client_Page.P_INV_SalaireMtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_B_GAR_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_B_GAR_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_B_GAR_ONNull()
            Me(Me.tablet_Client_Page.P_INV_B_GAR_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_B_MtInvalNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_B_MtInvalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_B_MtInvalNull()
            Me(Me.tablet_Client_Page.P_INV_B_MtInvalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_B_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_B_CarenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_B_CarenceNull()
            Me(Me.tablet_Client_Page.P_INV_B_CarenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_B_DureeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_B_DureeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_B_DureeNull()
            Me(Me.tablet_Client_Page.P_INV_B_DureeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_C_GAR_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_C_GAR_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_C_GAR_ONNull()
            Me(Me.tablet_Client_Page.P_INV_C_GAR_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_C_MtInvalNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_C_MtInvalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_C_MtInvalNull()
            Me(Me.tablet_Client_Page.P_INV_C_MtInvalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_C_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_C_CarenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_C_CarenceNull()
            Me(Me.tablet_Client_Page.P_INV_C_CarenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_C_DureeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_C_DureeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_C_DureeNull()
            Me(Me.tablet_Client_Page.P_INV_C_DureeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_D_GAR_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_D_GAR_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_D_GAR_ONNull()
            Me(Me.tablet_Client_Page.P_INV_D_GAR_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_D_MtInvalNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_D_MtInvalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_D_MtInvalNull()
            Me(Me.tablet_Client_Page.P_INV_D_MtInvalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_D_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_D_CarenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_D_CarenceNull()
            Me(Me.tablet_Client_Page.P_INV_D_CarenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_D_DureeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_D_DureeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_D_DureeNull()
            Me(Me.tablet_Client_Page.P_INV_D_DureeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_E_GAR_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_E_GAR_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_E_GAR_ONNull()
            Me(Me.tablet_Client_Page.P_INV_E_GAR_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_E_MtInvalNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_E_MtInvalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_E_MtInvalNull()
            Me(Me.tablet_Client_Page.P_INV_E_MtInvalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_E_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_E_CarenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_E_CarenceNull()
            Me(Me.tablet_Client_Page.P_INV_E_CarenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_E_DureeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_E_DureeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_E_DureeNull()
            Me(Me.tablet_Client_Page.P_INV_E_DureeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_F_GAR_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_F_GAR_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_F_GAR_ONNull()
            Me(Me.tablet_Client_Page.P_INV_F_GAR_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_F_MtInvalNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_F_MtInvalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_F_MtInvalNull()
            Me(Me.tablet_Client_Page.P_INV_F_MtInvalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_F_CarenceNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_F_CarenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_F_CarenceNull()
            Me(Me.tablet_Client_Page.P_INV_F_CarenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_F_DureeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_F_DureeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_F_DureeNull()
            Me(Me.tablet_Client_Page.P_INV_F_DureeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_INV_Inv_Part_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_INV_Inv_Part_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_INV_Inv_Part_ONNull()
            Me(Me.tablet_Client_Page.P_INV_Inv_Part_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_J_GAR_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_J_GAR_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_J_GAR_ONNull()
            Me(Me.tablet_Client_Page.P_HOS_J_GAR_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_J_Hosp_Indem_JourNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_J_Hosp_Indem_JourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_J_Hosp_Indem_JourNull()
            Me(Me.tablet_Client_Page.P_HOS_J_Hosp_Indem_JourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_I_GAR_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_I_GAR_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_I_GAR_ONNull()
            Me(Me.tablet_Client_Page.P_HOS_I_GAR_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_I_Hosp_Indem_JourNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_I_Hosp_Indem_JourColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_I_Hosp_Indem_JourNull()
            Me(Me.tablet_Client_Page.P_HOS_I_Hosp_Indem_JourColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_H_GAR_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_H_GAR_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_H_GAR_ONNull()
            Me(Me.tablet_Client_Page.P_HOS_H_GAR_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_H_RembF_ProtectNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_H_RembF_ProtectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_H_RembF_ProtectNull()
            Me(Me.tablet_Client_Page.P_HOS_H_RembF_ProtectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_G_GAR_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_G_GAR_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_G_GAR_ONNull()
            Me(Me.tablet_Client_Page.P_HOS_G_GAR_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_G_RembF_ProtectNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_G_RembF_ProtectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_G_RembF_ProtectNull()
            Me(Me.tablet_Client_Page.P_HOS_G_RembF_ProtectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_K_GAR_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_K_GAR_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_K_GAR_ONNull()
            Me(Me.tablet_Client_Page.P_HOS_K_GAR_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_K_Deces_IndemNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_K_Deces_IndemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_K_Deces_IndemNull()
            Me(Me.tablet_Client_Page.P_HOS_K_Deces_IndemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_K_Mutil_IndemNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_K_Mutil_IndemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_K_Mutil_IndemNull()
            Me(Me.tablet_Client_Page.P_HOS_K_Mutil_IndemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_L_GAR_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_L_GAR_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_L_GAR_ONNull()
            Me(Me.tablet_Client_Page.P_HOS_L_GAR_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_L_Ass_Vie_IndemNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_L_Ass_Vie_IndemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_L_Ass_Vie_IndemNull()
            Me(Me.tablet_Client_Page.P_HOS_L_Ass_Vie_IndemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_M_GAR_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_M_GAR_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_M_GAR_ONNull()
            Me(Me.tablet_Client_Page.P_HOS_M_GAR_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_M_Fracture_CdIndemNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_M_Fracture_CdIndemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_M_Fracture_CdIndemNull()
            Me(Me.tablet_Client_Page.P_HOS_M_Fracture_CdIndemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_HOS_M_Fracture_ProtectNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_HOS_M_Fracture_ProtectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_HOS_M_Fracture_ProtectNull()
            Me(Me.tablet_Client_Page.P_HOS_M_Fracture_ProtectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_AUT_A_GAR_Exo_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_AUT_A_GAR_Exo_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_AUT_A_GAR_Exo_ONNull()
            Me(Me.tablet_Client_Page.P_AUT_A_GAR_Exo_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_AUT_N_GAR_Ret_Prime_ONNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_AUT_N_GAR_Ret_Prime_ONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_AUT_N_GAR_Ret_Prime_ONNull()
            Me(Me.tablet_Client_Page.P_AUT_N_GAR_Ret_Prime_ONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_AUT_N_Ret_Prime_OptionNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_AUT_N_Ret_Prime_OptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_AUT_N_Ret_Prime_OptionNull()
            Me(Me.tablet_Client_Page.P_AUT_N_Ret_Prime_OptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_Sprime_INVALNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_Sprime_INVALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_Sprime_INVALNull()
            Me(Me.tablet_Client_Page.P_Sprime_INVALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_Sprime_VIENull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_Sprime_VIEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_Sprime_VIENull()
            Me(Me.tablet_Client_Page.P_Sprime_VIEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_Sprime_M_GNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_Sprime_M_GColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_Sprime_M_GNull()
            Me(Me.tablet_Client_Page.P_Sprime_M_GColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_Sprime_EXONull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_Sprime_EXOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_Sprime_EXONull()
            Me(Me.tablet_Client_Page.P_Sprime_EXOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_Sprime_FIXE_VIENull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_Sprime_FIXE_VIEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_Sprime_FIXE_VIENull()
            Me(Me.tablet_Client_Page.P_Sprime_FIXE_VIEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_Sprime_FIXE_M_GNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_Sprime_FIXE_M_GColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_Sprime_FIXE_M_GNull()
            Me(Me.tablet_Client_Page.P_Sprime_FIXE_M_GColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_DtCreeNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_DtCreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_DtCreeNull()
            Me(Me.tablet_Client_Page.P_DtCreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_DtDerniereMajNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_DtDerniereMajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_DtDerniereMajNull()
            Me(Me.tablet_Client_Page.P_DtDerniereMajColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_Sprime_INVAL_MALNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_Sprime_INVAL_MALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_Sprime_INVAL_MALNull()
            Me(Me.tablet_Client_Page.P_Sprime_INVAL_MALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP_Sprime_HOSP_REMBNull() As Boolean
            Return Me.IsNull(Me.tablet_Client_Page.P_Sprime_HOSP_REMBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP_Sprime_HOSP_REMBNull()
            Me(Me.tablet_Client_Page.P_Sprime_HOSP_REMBColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_Client_PageRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As t_Client_PageRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As t_Client_PageRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As t_Client_PageRow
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
