' Holds one in-memory table, t_Multi_Vie, with 23 typed columns keyed by the integer NoClient, and
' keeps it working across construction, cloning, binary serialization and XML serialization. Each
' construction path builds or rebuilds the schema and then binds cached references: the dataset
' keeps a field for the table, and the table keeps one field per column. Rows read and write their
' values only through those cached column fields, so after any schema rebuild InitVars must run
' before a row is touched. Rows are created as t_Multi_VieRow through the table's
' NewRowFromBuilder override. Row changes raise the base DataTable events first and then the typed
' events, whose arguments carry the typed row. The two shared schema functions give XmlSerializer
' a wrapper type and add the dataset's own schema to the caller's schema set only when no
' byte-identical copy is already there.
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
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSet_Cl_t_Multi_Vie"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DSet_Cl_t_Multi_Vie
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the t_Multi_Vie entry in Tables, which the t_Multi_Vie property returns.
    ''' InitClass sets it on construction and InitVars re-reads it by name after deserialization,
    ''' cloning or a table removal. It is Nothing whenever no table of that name is present.
    ''' </summary>
    Private tablet_Multi_Vie As t_Multi_VieDataTable
    
    ''' <summary>
    ''' Starts as IncludeSchema, and InitClass sets the same value again. It is kept in a private
    ''' field rather than in the schema, so Clone has to copy it across by hand.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket InitClass, so the table is added while the dataset is
        ' marked as initializing and the schema settles once at EndInit.
        Me.BeginInit
        Me.InitClass
        ' The handler is attached only after InitClass has added the table, so the initial Add is
        ' never seen. SchemaChanged reacts only to removals, and on a removal it re-reads the
        ' cached table field.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' The false argument tells the base constructor not to build the schema itself. Each
        ' branch below supplies the schema in its own way.
        MyBase.New(info, context, false)
        ' In a binary stream the base has already restored the tables, and the typed table's own
        ' serialization constructor has bound its columns. InitVars(false) therefore only re-reads
        ' the table reference and skips rebinding the columns.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The XML-format stream carries the schema text under the key "XmlSchema". The row data is
        ' read from the stream later, by GetSerializationData.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema the schema is first loaded into a plain DataSet. A typed table is
        ' then built from its t_Multi_Vie table and the columns are merged in. This keeps the
        ' table typed, so its rows come back as t_Multi_VieRow.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' If the schema has no t_Multi_Vie table, no typed table is added. The Merge below
            ' then copies across whatever tables the schema does define, as plain tables.
            If (Not (ds.Tables("t_Multi_Vie")) Is Nothing) Then
                ' The copy constructor carries over only the name, case sensitivity, locale,
                ' namespace, prefix and capacity, so this table has no columns yet. The Merge
                ' below adds them.
                MyBase.Tables.Add(New t_Multi_VieDataTable(ds.Tables("t_Multi_Vie")))
            End If
            ' The dataset-level settings come from the deserialized schema rather than from
            ' InitClass, because InitClass never runs on this path.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add creates every column of ds on the typed table that was just
            ' added, which has none. The false argument means values from ds are not preserved
            ' over existing ones, and there are none here yet.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Runs after Merge because the column fields can only be bound once the merged columns
            ' exist.
            Me.InitVars
        Else
            ' Without an included schema, the schema text is read straight into this instance and
            ' no typed table is built first.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the serialized row data into whichever tables the branch above set up. It must
        ' come after the schema exists, so that each value lands in a known column.
        Me.GetSerializationData(info, context)
        ' As in the public constructor, the removal handler is attached last, so the table
        ' additions made during deserialization are not seen.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_Multi_Vie() As t_Multi_VieDataTable
        Get
            ' Returns the cached field, which stays Nothing until InitClass or InitVars finds a
            ' table named t_Multi_Vie.
            Return Me.tablet_Multi_Vie
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' The base DataSet reads this when serializing. Set to ExcludeSchema, the schema text
            ' is left out and deserialization takes the branches that skip building the typed
            ' table.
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
            ' The Shadows property returns the same collection as the base one. It only hides that
            ' collection from designer serialization.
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
        ' Rebuilds the fixed schema through InitClass inside an init bracket. Unlike the public
        ' constructor, it attaches no SchemaChanged handlers.
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone copies the schema but not the cached fields of this class. InitVars
        ' therefore points the copy's table and column fields at the copy's own objects, not at
        ' those of the original.
        Dim cln As DSet_Cl_t_Multi_Vie = CType(MyBase.Clone,DSet_Cl_t_Multi_Vie)
        cln.InitVars
        ' The serialization mode lives in a private field, so it is not part of the schema copied
        ' by the base and must be carried over here.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False stops designer code from serializing the Tables collection. The table is
        ' recreated by InitClass instead.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' The same applies to Relations. InitClass defines no relations, so there is nothing to
        ' persist.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset drops the table that InitClass added. Without it, adding the rebuilt
            ' t_Multi_Vie table below would fail because a table with that name would already
            ' exist.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Reads both the schema and the rows into a plain DataSet. The typed table is then
            ' built from that result, in the same way as the deserialization constructor does.
            ds.ReadXml(reader)
            If (Not (ds.Tables("t_Multi_Vie")) Is Nothing) Then
                MyBase.Tables.Add(New t_Multi_VieDataTable(ds.Tables("t_Multi_Vie")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merging into the empty typed table creates its columns and brings in the rows in one
            ' step. InitVars then binds the cached fields to the new columns.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an included schema, the XML is read into the existing schema from InitClass.
            ' InitVars then re-reads the fields in case the read changed the tables.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' Turns the dataset's live schema into an XmlSchema object by writing it to memory and
        ' parsing it back.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The writer leaves the stream positioned at its end. Without rewinding to 0 the reader
        ' would find no content and the parse would fail.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        ' Rebinds both the table reference and that table's column fields.
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' The lookup is by name. A missing table gives Nothing. A table of that name that is not a
        ' t_Multi_VieDataTable makes the cast throw InvalidCastException.
        Me.tablet_Multi_Vie = CType(MyBase.Tables("t_Multi_Vie"),t_Multi_VieDataTable)
        ' Passing False skips rebinding the columns. The binary-deserialization path does this
        ' because the table's own serialization constructor has already bound them.
        If (initTable = true) Then
            ' Guards against a schema that has no t_Multi_Vie table, which leaves the field as
            ' Nothing.
            If (Not (Me.tablet_Multi_Vie) Is Nothing) Then
                Me.tablet_Multi_Vie.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        ' Defines the fixed schema used by the public constructor and by InitializeDerivedDataSet.
        ' The two schema functions reuse the namespace set here through ds.Namespace.
        Me.DataSetName = "DSet_Cl_t_Multi_Vie"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSet_Cl_t_Multi_Vie.xsd"
        ' With EnforceConstraints on, the NoClient unique constraint is checked whenever rows are
        ' added or changed, rather than deferred.
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The table builds its own columns and constraint in its constructor. Adding it here makes
        ' it visible through Tables and, by name, to InitVars.
        Me.tablet_Multi_Vie = New t_Multi_VieDataTable()
        MyBase.Tables.Add(Me.tablet_Multi_Vie)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializet_Multi_Vie() As Boolean
        ' This designer hook returns False, so the typed table property is never written into
        ' designer code.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            ' Re-reads the field by name. If t_Multi_Vie itself was removed, the field and the
            ' t_Multi_Vie property become Nothing.
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A fresh instance is created only to obtain the namespace and the schema that InitClass
        ' defines.
        Dim ds As DSet_Cl_t_Multi_Vie = New DSet_Cl_t_Multi_Vie()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' The byte comparison runs only when xs already holds schemas in the same target
        ' namespace. Otherwise the schema is added straight away.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' The schema is serialized once into s1 and then compared against each registered
                ' schema in turn.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' s2 is truncated before each candidate is written, so a longer earlier
                    ' candidate leaves no trailing bytes.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Schemas of different byte lengths cannot be identical, so the byte loop runs
                    ' only when the lengths match.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Both streams advance one byte per pass. The loop stops at the first
                        ' unequal pair of bytes or at the end of s1.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 means every byte matched. For example, with two
                        ' 500-byte schemas that are identical, the position reaches 500 and the
                        ' existing registration is reused instead of adding a duplicate.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally block closes both memory streams on every exit path, including the
                ' early Return when a match is found.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' No identical schema was found, so this one is registered. Any earlier schemas in the
        ' same namespace remain in xs alongside it.
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub t_Multi_VieRowChangeEventHandler(ByVal sender As Object, ByVal e As t_Multi_VieRowChangeEvent)
    
    ''' <summary>
    ''' A table with 23 fixed columns whose primary key is NoClient. It adds typed row creation,
    ''' lookup by key, typed events and an XmlSerializer schema hook to DataTable.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class t_Multi_VieDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each column field caches the DataColumn of the same name. InitClass sets these fields
        ''' when it creates the columns, and InitVars sets them when the columns came from
        ''' elsewhere. Row properties go through these fields, so a field left as Nothing makes that
        ''' column unreadable through the typed row.
        ''' </summary>
        Private columnNoClient As Global.System.Data.DataColumn
        
        Private columnTitulaireNom As Global.System.Data.DataColumn
        
        Private columnAge As Global.System.Data.DataColumn
        
        Private columnSexe As Global.System.Data.DataColumn
        
        Private columnFumeur As Global.System.Data.DataColumn
        
        Private columnT10 As Global.System.Data.DataColumn
        
        Private columnT20 As Global.System.Data.DataColumn
        
        Private columnCapAss1 As Global.System.Data.DataColumn
        
        Private columnCapAss2 As Global.System.Data.DataColumn
        
        Private columnDtCree As Global.System.Data.DataColumn
        
        Private columnDtDerniereMaj As Global.System.Data.DataColumn
        
        Private columnT15 As Global.System.Data.DataColumn
        
        Private columnT25 As Global.System.Data.DataColumn
        
        Private columnT30 As Global.System.Data.DataColumn
        
        Private columnT80 As Global.System.Data.DataColumn
        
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
            ' The table name is set before InitClass, because the dataset-level InitVars later
            ' finds the table by this name.
            Me.TableName = "t_Multi_Vie"
            ' BeginInit and EndInit bracket the creation of the columns and the primary-key
            ' constraint.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' The case setting is copied only when it differs from the source dataset's. Otherwise
            ' the table keeps its own default rather than fixing an inherited value. This assumes
            ' the source table belongs to a DataSet; if it does not, the property access throws.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by name. Under Option Compare Text this string comparison
            ' ignores case.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Like the case setting, the namespace is copied only when the source table overrides
            ' its dataset's namespace.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the columns and rows from the serialized data.
            ' InitVars then binds the column fields to the restored columns.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoClientColumn() As Global.System.Data.DataColumn
            Get
                ' Like the 22 accessors that follow, this returns the cached field unchanged. It
                ' is Nothing until InitClass or InitVars has run on this table.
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
        Public ReadOnly Property T10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT20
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
        Public ReadOnly Property T15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT15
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
        Public ReadOnly Property T80Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT80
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
                ' Counts every entry in Rows, which includes rows marked Deleted until their
                ' changes are accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_Multi_VieRow
            Get
                ' The index is zero-based. An index outside 0 to Count minus 1 makes Rows throw,
                ' and the cast holds because every row is created through NewRowFromBuilder.
                Return CType(Me.Rows(index),t_Multi_VieRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised only from the OnRow overrides below, each after the
        ''' matching base event has run.
        ''' </summary>
        Public Event t_Multi_VieRowChanging As t_Multi_VieRowChangeEventHandler
        
        Public Event t_Multi_VieRowChanged As t_Multi_VieRowChangeEventHandler
        
        Public Event t_Multi_VieRowDeleting As t_Multi_VieRowChangeEventHandler
        
        Public Event t_Multi_VieRowDeleted As t_Multi_VieRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addt_Multi_VieRow(ByVal row As t_Multi_VieRow)
            ' The row should come from Newt_Multi_VieRow. A row that already belongs to a table is
            ' rejected, and a duplicate or missing NoClient fails the constraints.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and attaches a row in one call. The arguments are placed by position, so their
        ''' order must match the order in which InitClass adds the columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addt_Multi_VieRow( _
                    ByVal NoClient As Integer,  _
                    ByVal TitulaireNom As String,  _
                    ByVal Age As Short,  _
                    ByVal Sexe As String,  _
                    ByVal Fumeur As String,  _
                    ByVal T10 As Boolean,  _
                    ByVal T20 As Boolean,  _
                    ByVal CapAss1 As Decimal,  _
                    ByVal CapAss2 As Decimal,  _
                    ByVal DtCree As Date,  _
                    ByVal DtDerniereMaj As Date,  _
                    ByVal T15 As Boolean,  _
                    ByVal T25 As Boolean,  _
                    ByVal T30 As Boolean,  _
                    ByVal T80 As Boolean,  _
                    ByVal ExoPrimes As Boolean,  _
                    ByVal DMA As Boolean,  _
                    ByVal DMA_CapAss As Decimal,  _
                    ByVal RetourPrimes As Boolean,  _
                    ByVal RetourPrimesOption As String,  _
                    ByVal SelectLigne As Short,  _
                    ByVal SelectColonne As Short,  _
                    ByVal SelectCapAss As Short) As t_Multi_VieRow
            ' NewRow goes through NewRowFromBuilder, so the cast to the typed row always succeeds
            ' for this table.
            Dim rowt_Multi_VieRow As t_Multi_VieRow = CType(Me.NewRow,t_Multi_VieRow)
            ' Position 0 is NoClient and position 22 is SelectCapAss, matching the column order
            ' from InitClass. Reordering either list would silently put values in the wrong
            ' columns.
            Dim columnValuesArray() As Object = New Object() {NoClient, TitulaireNom, Age, Sexe, Fumeur, T10, T20, CapAss1, CapAss2, DtCree, DtDerniereMaj, T15, T25, T30, T80, ExoPrimes, DMA, DMA_CapAss, RetourPrimes, RetourPrimesOption, SelectLigne, SelectColonne, SelectCapAss}
            ' Setting ItemArray checks each value against its column's type and MaxLength while
            ' the row is still detached. For example, a 101-character TitulaireNom is rejected
            ' here, before Add.
            rowt_Multi_VieRow.ItemArray = columnValuesArray
            ' Attaching the row checks the NoClient constraint and raises the Changing and Changed
            ' events with the action Add. A NoClient already present in the table makes the call
            ' throw.
            Me.Rows.Add(rowt_Multi_VieRow)
            Return rowt_Multi_VieRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByNoClient(ByVal NoClient As Integer) As t_Multi_VieRow
            ' Rows.Find needs a primary key, which comes from the isPrimaryKey flag on
            ' Constraint1. It returns Nothing when no row has the given NoClient.
            Return CType(Me.Rows.Find(New Object() {NoClient}),t_Multi_VieRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumerates the Rows collection directly. Callers receive t_Multi_VieRow objects
            ' typed as Object.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the columns into an instance built by CreateInstance. InitVars
            ' then rebinds the copy's column fields to its own columns, which it must do before
            ' any typed row access on the copy.
            Dim cln As t_Multi_VieDataTable = CType(MyBase.Clone,t_Multi_VieDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base Clone and Copy build their new table here, so copies stay typed and their
            ' rows are t_Multi_VieRow.
            Return New t_Multi_VieDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnNoClient = MyBase.Columns("NoClient")
            Me.columnTitulaireNom = MyBase.Columns("TitulaireNom")
            Me.columnAge = MyBase.Columns("Age")
            Me.columnSexe = MyBase.Columns("Sexe")
            Me.columnFumeur = MyBase.Columns("Fumeur")
            Me.columnT10 = MyBase.Columns("T10")
            Me.columnT20 = MyBase.Columns("T20")
            Me.columnCapAss1 = MyBase.Columns("CapAss1")
            Me.columnCapAss2 = MyBase.Columns("CapAss2")
            Me.columnDtCree = MyBase.Columns("DtCree")
            Me.columnDtDerniereMaj = MyBase.Columns("DtDerniereMaj")
            Me.columnT15 = MyBase.Columns("T15")
            Me.columnT25 = MyBase.Columns("T25")
            Me.columnT30 = MyBase.Columns("T30")
            Me.columnT80 = MyBase.Columns("T80")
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
            Me.columnT10 = New Global.System.Data.DataColumn("T10", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT10)
            Me.columnT20 = New Global.System.Data.DataColumn("T20", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT20)
            Me.columnCapAss1 = New Global.System.Data.DataColumn("CapAss1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapAss1)
            Me.columnCapAss2 = New Global.System.Data.DataColumn("CapAss2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapAss2)
            Me.columnDtCree = New Global.System.Data.DataColumn("DtCree", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtCree)
            Me.columnDtDerniereMaj = New Global.System.Data.DataColumn("DtDerniereMaj", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDtDerniereMaj)
            Me.columnT15 = New Global.System.Data.DataColumn("T15", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT15)
            Me.columnT25 = New Global.System.Data.DataColumn("T25", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT25)
            Me.columnT30 = New Global.System.Data.DataColumn("T30", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT30)
            Me.columnT80 = New Global.System.Data.DataColumn("T80", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT80)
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
            ' Marking the constraint as the primary key also sets the table's PrimaryKey, which is
            ' what FindByNoClient relies on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNoClient}, true))
            ' Together with Unique, this states on the column what the primary-key constraint
            ' already implies: every row needs a NoClient, and no two rows may share one.
            Me.columnNoClient.AllowDBNull = false
            Me.columnNoClient.Unique = true
            ' The length limits are checked on every assignment. For example, a two-character Sexe
            ' or a four-character Fumeur is rejected with an error.
            Me.columnTitulaireNom.MaxLength = 100
            Me.columnSexe.MaxLength = 1
            Me.columnFumeur.MaxLength = 3
            ' RetourPrimesOption accepts at most 6 characters. String columns without a limit here
            ' have no MaxLength set.
            Me.columnRetourPrimesOption.MaxLength = 6
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newt_Multi_VieRow() As t_Multi_VieRow
            Return CType(Me.NewRow,t_Multi_VieRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' This override makes NewRow, and the base paths that create rows for this table,
            ' produce t_Multi_VieRow instances.
            Return New t_Multi_VieRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' The base class uses this type when it builds arrays of rows, so arrays returned from
            ' this table hold typed rows.
            Return GetType(t_Multi_VieRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call runs first, so handlers on the untyped RowChanged event run before the
            ' typed t_Multi_VieRowChanged handlers.
            MyBase.OnRowChanged(e)
            ' The typed event argument is built only when a handler is attached. It wraps the same
            ' row, cast to the typed class, and the same action.
            If (Not (Me.t_Multi_VieRowChangedEvent) Is Nothing) Then
                RaiseEvent t_Multi_VieRowChanged(Me, New t_Multi_VieRowChangeEvent(CType(e.Row,t_Multi_VieRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the change is applied. An exception thrown from a handler of either
            ' Changing event propagates to the code that made the change.
            MyBase.OnRowChanging(e)
            If (Not (Me.t_Multi_VieRowChangingEvent) Is Nothing) Then
                RaiseEvent t_Multi_VieRowChanging(Me, New t_Multi_VieRowChangeEvent(CType(e.Row,t_Multi_VieRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' After deletion the row is in the Deleted state. Handlers can still receive it, but
            ' reading its current column values fails.
            MyBase.OnRowDeleted(e)
            If (Not (Me.t_Multi_VieRowDeletedEvent) Is Nothing) Then
                RaiseEvent t_Multi_VieRowDeleted(Me, New t_Multi_VieRowChangeEvent(CType(e.Row,t_Multi_VieRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised while the row still holds its values, so this is the last point at which
            ' handlers can read them through the typed properties.
            MyBase.OnRowDeleting(e)
            If (Not (Me.t_Multi_VieRowDeletingEvent) Is Nothing) Then
                RaiseEvent t_Multi_VieRowDeleting(Me, New t_Multi_VieRowChangeEvent(CType(e.Row,t_Multi_VieRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removet_Multi_VieRow(ByVal row As t_Multi_VieRow)
            ' Rows.Remove takes the row out of the table at once rather than leaving it marked
            ' Deleted, so no pending deletion remains for this row.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A full dataset is created so that the namespace and the complete schema match those
            ' of the containing dataset.
            Dim ds As DSet_Cl_t_Multi_Vie = New DSet_Cl_t_Multi_Vie()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with Decimal.MaxValue as MaxOccurs allows the inline schema to be absent
            ' or repeated without an upper limit.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates the matched elements only when a schema for them is
            ' available, and otherwise accepts them.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs is 1 and MaxOccurs is left at its default of 1, so the diffgram element
            ' must appear exactly once.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "t_Multi_VieDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The same deduplication runs as in GetTypedDataSetSchema. The dataset schema is added
            ' to xs only when no byte-identical schema exists under its target namespace.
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
                            
                            ' The loop stops at the first unequal pair of bytes. Only an end
                            ' position equal to the length of s1 counts as a match below.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams, including when the match above
                    ' returns early.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Registers the dataset schema so that the table's wrapper type can be resolved
            ' against it.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_Multi_VieRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table is captured once at construction. Every typed property reaches its
        ''' DataColumn through this table's cached column fields.
        ''' </summary>
        Private tablet_Multi_Vie As t_Multi_VieDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Table is available from the builder at this point. The cast holds because only
            ' t_Multi_VieDataTable creates these rows.
            Me.tablet_Multi_Vie = CType(Me.Table,t_Multi_VieDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoClient() As Integer
            Get
                ' There is no DBNull wrapper, because the column forbids nulls in attached rows.
                ' On a new row whose NoClient has not been set, the conversion throws
                ' InvalidCastException directly.
                Return CType(Me(Me.tablet_Multi_Vie.NoClientColumn),Integer)
            End Get
            Set
                ' On an attached row, a value already used by another row breaks the unique
                ' constraint. The error comes at once, or at EndEdit when inside BeginEdit.
                Me(Me.tablet_Multi_Vie.NoClientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TitulaireNom() As String
            Get
                Try 
                    ' A DBNull value makes the conversion fail with InvalidCastException, which is
                    ' rethrown as StrongTypingException. Callers should test IsTitulaireNomNull
                    ' first.
                    Return CType(Me(Me.tablet_Multi_Vie.TitulaireNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TitulaireNom' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                ' A string longer than 100 characters breaks MaxLength and the assignment throws.
                Me(Me.tablet_Multi_Vie.TitulaireNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Age() As Short
            Get
                Try 
                    ' A DBNull Age is reported as an error rather than as 0.
                    Return CType(Me(Me.tablet_Multi_Vie.AgeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Age' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                ' The property type limits values to the Short range. A caller converting a larger
                ' integer, such as 40000, fails during that conversion, before the row is touched.
                Me(Me.tablet_Multi_Vie.AgeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sexe() As String
            Get
                Try 
                    ' DBNull is reported through StrongTypingException. Any stored value is at
                    ' most one character, because of MaxLength.
                    Return CType(Me(Me.tablet_Multi_Vie.SexeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sexe' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                ' The one-character limit from InitClass applies, so a longer string is rejected.
                Me(Me.tablet_Multi_Vie.SexeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fumeur() As String
            Get
                Try 
                    ' The stored text is at most three characters. A DBNull value is rethrown as
                    ' StrongTypingException.
                    Return CType(Me(Me.tablet_Multi_Vie.FumeurColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fumeur' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                ' The three-character MaxLength is enforced on each assignment.
                Me(Me.tablet_Multi_Vie.FumeurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T10() As Boolean
            Get
                Try 
                    ' DBNull is not read as False. Callers that need to tell an unset flag from
                    ' False must use IsT10Null.
                    Return CType(Me(Me.tablet_Multi_Vie.T10Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T10' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                ' The Boolean is stored as it is. Setting the column back to DBNull needs
                ' SetT10Null.
                Me(Me.tablet_Multi_Vie.T10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T20() As Boolean
            Get
                Try 
                    ' As with T10, an unset value raises StrongTypingException instead of
                    ' returning False.
                    Return CType(Me(Me.tablet_Multi_Vie.T20Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T20' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_Vie.T20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CapAss1() As Decimal
            Get
                Try 
                    ' A DBNull amount is not read as zero. Callers must check IsCapAss1Null before
                    ' reading.
                    Return CType(Me(Me.tablet_Multi_Vie.CapAss1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CapAss1' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                ' The Decimal is stored with its full precision, and no rounding or range check
                ' happens here.
                Me(Me.tablet_Multi_Vie.CapAss1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CapAss2() As Decimal
            Get
                Try 
                    ' Same DBNull rule as CapAss1, and the two columns are stored independently.
                    Return CType(Me(Me.tablet_Multi_Vie.CapAss2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CapAss2' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_Vie.CapAss2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtCree() As Date
            Get
                Try 
                    ' A DBNull date is not mapped to any default Date value. Reading it throws
                    ' StrongTypingException.
                    Return CType(Me(Me.tablet_Multi_Vie.DtCreeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtCree' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value is stored with its time part. Nothing in this table fills DtCree
                ' automatically when a row is created.
                Me(Me.tablet_Multi_Vie.DtCreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DtDerniereMaj() As Date
            Get
                Try 
                    ' DBNull is rethrown as StrongTypingException, like the other nullable
                    ' columns.
                    Return CType(Me(Me.tablet_Multi_Vie.DtDerniereMajColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DtDerniereMaj' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                ' Changes to other columns do not update this value. It changes only through this
                ' setter, ItemArray or SetDtDerniereMajNull.
                Me(Me.tablet_Multi_Vie.DtDerniereMajColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T15() As Boolean
            Get
                Try 
                    ' Unset flags throw StrongTypingException rather than returning False.
                    Return CType(Me(Me.tablet_Multi_Vie.T15Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T15' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_Vie.T15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T25() As Boolean
            Get
                Try 
                    ' The same DBNull wrapping applies to this Boolean column.
                    Return CType(Me(Me.tablet_Multi_Vie.T25Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T25' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_Vie.T25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T30() As Boolean
            Get
                Try 
                    ' Reading a DBNull value throws, so callers should test IsT30Null first.
                    Return CType(Me(Me.tablet_Multi_Vie.T30Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T30' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_Vie.T30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T80() As Boolean
            Get
                Try 
                    ' The same DBNull rule holds as for the other Boolean flags in this row.
                    Return CType(Me(Me.tablet_Multi_Vie.T80Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T80' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_Vie.T80Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExoPrimes() As Boolean
            Get
                Try 
                    ' An unset ExoPrimes raises StrongTypingException instead of defaulting.
                    Return CType(Me(Me.tablet_Multi_Vie.ExoPrimesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExoPrimes' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_Vie.ExoPrimesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DMA() As Boolean
            Get
                Try 
                    ' DBNull is reported as an error, and IsDMANull tells an unset flag from
                    ' False.
                    Return CType(Me(Me.tablet_Multi_Vie.DMAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DMA' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_Vie.DMAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DMA_CapAss() As Decimal
            Get
                Try 
                    ' This Decimal amount is independent of the DMA flag. Nothing here keeps the
                    ' two consistent.
                    Return CType(Me(Me.tablet_Multi_Vie.DMA_CapAssColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DMA_CapAss' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                ' Stored without any check against DMA, CapAss1 or CapAss2.
                Me(Me.tablet_Multi_Vie.DMA_CapAssColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RetourPrimes() As Boolean
            Get
                Try 
                    ' Unset values throw StrongTypingException, like the other Boolean flags.
                    Return CType(Me(Me.tablet_Multi_Vie.RetourPrimesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RetourPrimes' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_Vie.RetourPrimesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RetourPrimesOption() As String
            Get
                Try 
                    ' DBNull is rethrown as StrongTypingException. Any stored value is at most six
                    ' characters.
                    Return CType(Me(Me.tablet_Multi_Vie.RetourPrimesOptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RetourPrimesOption' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                ' Strings longer than six characters break MaxLength and the assignment throws.
                Me(Me.tablet_Multi_Vie.RetourPrimesOptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SelectLigne() As Short
            Get
                Try 
                    ' A DBNull SelectLigne raises StrongTypingException rather than returning 0.
                    Return CType(Me(Me.tablet_Multi_Vie.SelectLigneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SelectLigne' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                ' No range is enforced beyond that of the Short type.
                Me(Me.tablet_Multi_Vie.SelectLigneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SelectColonne() As Short
            Get
                Try 
                    ' The same DBNull handling applies as for SelectLigne.
                    Return CType(Me(Me.tablet_Multi_Vie.SelectColonneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SelectColonne' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_Vie.SelectColonneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SelectCapAss() As Short
            Get
                Try 
                    ' Unset values throw, so callers should check IsSelectCapAssNull first.
                    Return CType(Me(Me.tablet_Multi_Vie.SelectCapAssColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SelectCapAss' in table 't_Multi_Vie' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablet_Multi_Vie.SelectCapAssColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitulaireNomNull() As Boolean
            ' Each Is…Null and Set…Null pair covers one nullable column. NoClient has no pair,
            ' because its column forbids nulls.
            Return Me.IsNull(Me.tablet_Multi_Vie.TitulaireNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitulaireNomNull()
            ' Assigning DBNull counts as a normal change. On an attached row it raises the
            ' Changing and Changed events and marks the row modified.
            Me(Me.tablet_Multi_Vie.TitulaireNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAgeNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.AgeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAgeNull()
            ' After this call the Age getter throws StrongTypingException until a value is
            ' assigned again.
            Me(Me.tablet_Multi_Vie.AgeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSexeNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.SexeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSexeNull()
            Me(Me.tablet_Multi_Vie.SexeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFumeurNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.FumeurColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFumeurNull()
            Me(Me.tablet_Multi_Vie.FumeurColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT10Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.T10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT10Null()
            ' A Boolean flag set to DBNull reads as neither True nor False, and IsT10Null then
            ' returns True.
            Me(Me.tablet_Multi_Vie.T10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT20Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.T20Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT20Null()
            Me(Me.tablet_Multi_Vie.T20Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCapAss1Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.CapAss1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCapAss1Null()
            Me(Me.tablet_Multi_Vie.CapAss1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCapAss2Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.CapAss2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCapAss2Null()
            Me(Me.tablet_Multi_Vie.CapAss2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtCreeNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.DtCreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtCreeNull()
            ' After this call the DtCree getter throws until a date is assigned again.
            Me(Me.tablet_Multi_Vie.DtCreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDtDerniereMajNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.DtDerniereMajColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDtDerniereMajNull()
            Me(Me.tablet_Multi_Vie.DtDerniereMajColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT15Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.T15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT15Null()
            Me(Me.tablet_Multi_Vie.T15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT25Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.T25Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT25Null()
            Me(Me.tablet_Multi_Vie.T25Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT30Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.T30Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT30Null()
            Me(Me.tablet_Multi_Vie.T30Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT80Null() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.T80Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT80Null()
            Me(Me.tablet_Multi_Vie.T80Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExoPrimesNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.ExoPrimesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExoPrimesNull()
            Me(Me.tablet_Multi_Vie.ExoPrimesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDMANull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.DMAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDMANull()
            Me(Me.tablet_Multi_Vie.DMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDMA_CapAssNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.DMA_CapAssColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDMA_CapAssNull()
            ' Clears the amount alone and leaves the DMA flag unchanged.
            Me(Me.tablet_Multi_Vie.DMA_CapAssColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRetourPrimesNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.RetourPrimesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRetourPrimesNull()
            Me(Me.tablet_Multi_Vie.RetourPrimesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRetourPrimesOptionNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.RetourPrimesOptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRetourPrimesOptionNull()
            Me(Me.tablet_Multi_Vie.RetourPrimesOptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSelectLigneNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.SelectLigneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSelectLigneNull()
            Me(Me.tablet_Multi_Vie.SelectLigneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSelectColonneNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.SelectColonneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSelectColonneNull()
            Me(Me.tablet_Multi_Vie.SelectColonneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSelectCapAssNull() As Boolean
            Return Me.IsNull(Me.tablet_Multi_Vie.SelectCapAssColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSelectCapAssNull()
            ' This is the last of the Set…Null methods. Each one writes DBNull through the table's
            ' cached column field.
            Me(Me.tablet_Multi_Vie.SelectCapAssColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_Multi_VieRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The typed row passed to OnRow handlers. It is the same row object as in the base event
        ''' argument, cast to the typed class.
        ''' </summary>
        Private eventRow As t_Multi_VieRow
        
        ''' <summary>
        ''' The DataRowAction copied from the base event, such as Add, Change or Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As t_Multi_VieRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As t_Multi_VieRow
            Get
                ' For the Deleted event this row is already marked Deleted, so reading its current
                ' values throws.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Tells handlers which kind of change triggered the event, since one delegate type
                ' serves all four events.
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
