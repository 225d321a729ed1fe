' Stands in for the Infragistics Windows Forms controls: Infragistics.Win.UltraWinGrid.
' UltraCombo is a drop-down list (ComboBox) over a bound DataTable, UltraGrid a DataGridView;
' the layout objects keep the settings the forms give them and apply those the lists show.
Imports System.Data
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    Public Enum AllowAddNew
        [Default]
        No
        Yes
    End Enum

    Public Enum CellClickAction
        [Default]
        CellSelect
        EditAndSelectText
        RowSelect
    End Enum

    Public Enum HeaderClickAction
        [Default]
        SortMulti
        SortSingle
    End Enum

    Public Enum RowSizing
        [Default]
        Fixed
        AutoFree
    End Enum

    Public Enum ScrollBounds
        ScrollToLastItem
        ScrollToFill
    End Enum

    Public Enum ScrollStyle
        [Default]
        Immediate
    End Enum

    Public Enum SelectType
        [Default]
        None
        Extended
    End Enum

    Public Enum SortIndicator
        None
        Ascending
        Descending
    End Enum

    Public Enum SummaryDisplayAreas
        [Default]
        None
    End Enum

    Public Enum TipStyle
        [Default]
        Hide
    End Enum

    Public Enum UltraComboStyle
        DropDown
        DropDownList
    End Enum

    Public Enum ViewStyleBand
        [Default]
        OutlookGroupBy
    End Enum

    ''' <summary>The actions of PerformAction; the forms also pass 1 (open the list) and 6 (first row) as numbers.</summary>
    Public Enum UltraComboAction
        CloseDropdown = 0
        Dropdown = 1
        ToggleDropDown = 2
        SelectAll = 3
        NextItem = 4
        NextRow = 5
        FirstRow = 6
    End Enum

    Public Class RowSelectedEventArgs
        Inherits EventArgs

        Public ReadOnly Property Row As UltraGridRow

        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    Public Class GridHeader
        Public Property Caption As String
        Public Property Appearance As New Appearance
        Public Property VisiblePosition As Integer
    End Class

    Public Class GroupByBox
        Public Property Appearance As New Appearance
        Public Property BandLabelAppearance As New Appearance
        Public Property PromptAppearance As New Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property Hidden As Boolean
    End Class

    ''' <summary>
    ''' Only RowSelectors, AllowAddNew, AllowDelete, AllowUpdate, SelectTypeRow, CellClickAction and
    ''' RowSizing have any effect, through UltraGrid.ApplyLayout. The appearances, borders, padding,
    ''' header click sorting, summaries and scroll tips are stored and ignored, unlike Infragistics,
    ''' whose grid applies them.
    ''' </summary>
    Public Class UltraGridOverride
        Public Property ActiveCellAppearance As New Appearance
        Public Property ActiveRowAppearance As New Appearance
        Public Property CardAreaAppearance As New Appearance
        Public Property CellAppearance As New Appearance
        Public Property GroupByRowAppearance As New Appearance
        Public Property HeaderAppearance As New Appearance
        Public Property RowAppearance As New Appearance
        Public Property TemplateAddRowAppearance As New Appearance
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowSelectors As DefaultableBoolean
        Public Property SelectTypeRow As SelectType
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeCell As SelectType
        Public Property SummaryDisplayArea As SummaryDisplayAreas
        Public Property TipStyleScroll As TipStyle
        Public Property RowSizing As RowSizing
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowUpdate As DefaultableBoolean
    End Class

    Public Class UltraGridColumn
        Friend Band As UltraGridBand
        Private m_b_Hidden As Boolean
        Private m_Width As Integer

        Public ReadOnly Property Key As String
        Public ReadOnly Property Header As New GridHeader
        Public Property CellAppearance As New Appearance
        Public Property CellMultiLine As DefaultableBoolean

        Public Sub New(key As String)
            Me.Key = key
            Header.Caption = key
        End Sub

        ''' <summary>
        ''' This stub ignores bandIndex, valueList, sortIndex and sortIndicator and keeps only the
        ''' key and Hidden, unlike Infragistics, whose column uses the value list for its cells and
        ''' sorts by the given indicator.
        ''' </summary>
        Public Sub New(key As String, bandIndex As Integer, valueList As Object, sortIndex As Integer, sortIndicator As SortIndicator, hidden As Boolean)
            Me.New(key)
            m_b_Hidden = hidden
        End Sub

        Public Property Hidden As Boolean
            Get
                Return m_b_Hidden
            End Get
            Set(value As Boolean)
                m_b_Hidden = value
                If Band IsNot Nothing Then Band.NotifyChanged()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return m_Width
            End Get
            Set(value As Integer)
                m_Width = value
                If Band IsNot Nothing Then Band.NotifyChanged()
            End Set
        End Property
    End Class

    Public Class ColumnsCollection
        Inherits CollectionParCle(Of UltraGridColumn)

        Friend Band As UltraGridBand

        Protected Overrides Function Cle(item As UltraGridColumn) As String
            Return item.Key
        End Function

        Public Overloads Sub AddRange(columns As Object())
            For Each c As UltraGridColumn In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As UltraGridColumn)
            item.Band = Band
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class UltraGridBand
        Friend Layout As UltraGridLayout
        Friend b_Auto As Boolean
        Private m_b_ColHeaders As Boolean = True

        Public ReadOnly Property Key As String
        Public ReadOnly Property Columns As New ColumnsCollection With {.Band = Me}
        Public ReadOnly Property Header As New GridHeader
        Public Property HeaderVisible As Boolean
        Public ReadOnly Property Override As New UltraGridOverride

        Public Sub New(key As String, parentIndex As Integer)
            Me.Key = key
        End Sub

        Public Property ColHeadersVisible As Boolean
            Get
                Return m_b_ColHeaders
            End Get
            Set(value As Boolean)
                m_b_ColHeaders = value
                NotifyChanged()
            End Set
        End Property

        Friend Sub NotifyChanged()
            If Layout IsNot Nothing AndAlso Layout.Changed IsNot Nothing Then Layout.Changed()
        End Sub

        ''' <summary>Gives the band the table's columns in the table's order, keeping the settings of those it had.</summary>
        Friend Sub Bind(t As DataTable)
            Dim l As New List(Of UltraGridColumn)
            For Each dc As DataColumn In t.Columns
                l.Add(If(Columns.Find(dc.ColumnName), New UltraGridColumn(dc.ColumnName)))
            Next
            Columns.Clear()
            For Each c As UltraGridColumn In l
                Columns.Add(c)
            Next
        End Sub
    End Class

    Public Class BandsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraGridBand)

        Friend Layout As UltraGridLayout

        Default Public Overloads ReadOnly Property Item(index As Integer) As UltraGridBand
            Get
                If index = 0 AndAlso Count = 0 Then Add(New UltraGridBand("", -1) With {.b_Auto = True})
                Return MyBase.Item(index)
            End Get
        End Property

        ''' <summary>A band given by the designer takes the place of the one made on demand, and the data is bound again.</summary>
        Protected Overrides Sub InsertItem(index As Integer, item As UltraGridBand)
            item.Layout = Layout
            Dim replaced As Boolean = Count = 1 AndAlso MyBase.Item(0).b_Auto AndAlso Not item.b_Auto
            If replaced Then RemoveAt(0) : index = 0
            MyBase.InsertItem(index, item)
            If replaced AndAlso Layout.Rebind IsNot Nothing Then Layout.Rebind()
        End Sub
    End Class

    ''' <summary>
    ''' The group-by box, caption, scroll regions, scroll bounds and OutlookGroupBy view style are
    ''' stored here but never shown, unlike Infragistics, whose grid displays a group-by box and
    ''' scroll regions from these settings.
    ''' </summary>
    Public Class UltraGridLayout
        Friend Changed As Action
        Friend Rebind As Action

        Public ReadOnly Property Bands As New BandsCollection With {.Layout = Me}
        Public ReadOnly Property Override As New UltraGridOverride
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public Property Appearance As New Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand

        Public ReadOnly Property BandsSerializer As BandsCollection
            Get
                Return Bands
            End Get
        End Property
    End Class

    Public Class UltraGridCell
        Private ReadOnly m_Row As DataRow
        Private ReadOnly m_Col As String

        Friend Sub New(row As DataRow, col As String)
            m_Row = row
            m_Col = col
        End Sub

        Public Property Value As Object
            Get
                Return m_Row(m_Col)
            End Get
            Set(value As Object)
                m_Row(m_Col) = value
            End Set
        End Property
    End Class

    Public Class CellsCollection
        Private ReadOnly m_Row As DataRow

        Friend Sub New(row As DataRow)
            m_Row = row
        End Sub

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Return New UltraGridCell(m_Row, m_Row.Table.Columns(key).ColumnName)
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return New UltraGridCell(m_Row, m_Row.Table.Columns(index).ColumnName)
            End Get
        End Property
    End Class

    ''' <summary>A row of the bound table; a combo lists it while it is not Hidden.</summary>
    Public Class UltraGridRow
        Friend ReadOnly Owner As UltraCombo
        Private m_b_Hidden As Boolean

        Friend ReadOnly ListObject As DataRow

        Friend Sub New(owner As UltraCombo, row As DataRow)
            Me.Owner = owner
            ListObject = row
        End Sub

        Public ReadOnly Property Cells As CellsCollection
            Get
                Return New CellsCollection(ListObject)
            End Get
        End Property

        ''' <summary>Data rows are never the empty placeholder row.</summary>
        Public ReadOnly Property IsEmptyRow As Boolean
            Get
                Return ListObject Is Nothing
            End Get
        End Property

        Public Property Hidden As Boolean
            Get
                Return m_b_Hidden
            End Get
            Set(value As Boolean)
                If value = m_b_Hidden Then Return
                m_b_Hidden = value
                If Owner IsNot Nothing Then Owner.FillItems()
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return If(Owner Is Nothing, MyBase.ToString(), Owner.RowText(Me))
        End Function
    End Class

    Public Class RowsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraGridRow)
    End Class

    Public Class SelectedRows
        Public ReadOnly Property Rows As New RowsCollection
    End Class

    Friend Module GridData
        ''' <summary>The table a data source shows; of a DataSet, the one named by the band's key, else the first.</summary>
        Friend Function TableOf(source As Object, Optional bandKey As String = "") As DataTable
            If TypeOf source Is DataTable Then Return CType(source, DataTable)
            If TypeOf source Is DataView Then Return CType(source, DataView).Table
            Dim ds As DataSet = TryCast(source, DataSet)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return Nothing
            If bandKey <> "" AndAlso ds.Tables.Contains(bandKey) Then Return ds.Tables(bandKey)
            Return ds.Tables(0)
        End Function
    End Module

    ''' <summary>
    ''' A drop-down list over the rows of its DataTable. Value is the ValueMember cell of the active
    ''' row; the text is the DisplayMember cell, or the first column that is not Hidden.
    ''' RowSelected is raised whenever the active row changes, by the user or by code.
    ''' </summary>
    Public Class UltraCombo
        Inherits ComboBox
        Implements ISupportInitialize

        Private m_Source As Object
        Private m_Table As DataTable
        Private ReadOnly m_Rows As New RowsCollection
        Private m_ActiveRow As UltraGridRow
        Private m_Value As Object
        Private m_DisplayMember As String = ""
        Private m_ValueMember As String = ""
        Private m_b_Sync As Boolean

        Public ReadOnly Property DisplayLayout As New UltraGridLayout
        Public Property Appearance As New Appearance
        Public Property CharacterCasing As CharacterCasing

        Public Event RowSelected As EventHandler(Of RowSelectedEventArgs)

        Public Sub New()
            MyBase.DropDownStyle = ComboBoxStyle.DropDownList
            DisplayLayout.Changed = AddressOf FillItems
            DisplayLayout.Rebind = Sub() DataSource = m_Source
        End Sub

        ''' <summary>
        ''' This shadowing property never reaches the base ComboBox, which stays DropDownList from
        ''' the constructor. Choosing DropDown therefore still allows no typed text, unlike
        ''' Infragistics, where DropDown lets the user type text that matches no row.
        ''' </summary>
        Public Shadows Property DropDownStyle As UltraComboStyle = UltraComboStyle.DropDownList

        Public Shadows Property DataSource As Object
            Get
                Return m_Source
            End Get
            Set(value As Object)
                If m_Table IsNot Nothing Then
                    RemoveHandler m_Table.RowChanged, AddressOf Table_Changed
                    RemoveHandler m_Table.RowDeleted, AddressOf Table_Changed
                    RemoveHandler m_Table.TableCleared, AddressOf Table_Changed
                End If
                m_Source = value
                m_Table = TableOf(value)
                m_Rows.Clear()
                If m_Table IsNot Nothing Then
                    DisplayLayout.Bands(0).Bind(m_Table)
                    AddHandler m_Table.RowChanged, AddressOf Table_Changed
                    AddHandler m_Table.RowDeleted, AddressOf Table_Changed
                    AddHandler m_Table.TableCleared, AddressOf Table_Changed
                End If
                LoadRows()
                SelectRow(Nothing)
            End Set
        End Property

        Private Sub LoadRows()
            Dim old As New Dictionary(Of DataRow, UltraGridRow)
            For Each r As UltraGridRow In m_Rows
                old(r.ListObject) = r
            Next
            m_Rows.Clear()
            If m_Table IsNot Nothing Then
                For Each dr As DataRow In m_Table.Rows
                    If dr.RowState = DataRowState.Deleted OrElse dr.RowState = DataRowState.Detached Then Continue For
                    Dim r As UltraGridRow = Nothing
                    If Not old.TryGetValue(dr, r) Then r = New UltraGridRow(Me, dr)
                    m_Rows.Add(r)
                Next
            End If
            If m_ActiveRow IsNot Nothing AndAlso Not m_Rows.Contains(m_ActiveRow) Then SelectRow(Nothing)
            FillItems()
        End Sub

        Private Sub Table_Changed(sender As Object, e As EventArgs)
            LoadRows()
        End Sub

        ''' <summary>Lists the rows that are not hidden, keeping the active one selected.</summary>
        Friend Sub FillItems()
            m_b_Sync = True
            BeginUpdate()
            Items.Clear()
            For Each r As UltraGridRow In m_Rows
                If Not r.Hidden Then Items.Add(r)
            Next
            MyBase.SelectedIndex = If(m_ActiveRow Is Nothing, -1, Items.IndexOf(m_ActiveRow))
            EndUpdate()
            m_b_Sync = False
            Invalidate()
        End Sub

        Friend Function RowText(r As UltraGridRow) As String
            Dim col As String = m_DisplayMember
            If col = "" Then
                For Each c As UltraGridColumn In DisplayLayout.Bands(0).Columns
                    If Not c.Hidden Then col = c.Key : Exit For
                Next
            End If
            If col = "" OrElse Not r.ListObject.Table.Columns.Contains(col) Then Return ""
            Return Convert.ToString(r.ListObject(col))
        End Function

        Private Function ValueOf(r As UltraGridRow) As Object
            Dim col As String = m_ValueMember
            If col = "" Then col = m_DisplayMember
            If col = "" Then col = r.ListObject.Table.Columns(0).ColumnName
            Return r.ListObject(col)
        End Function

        Public Shadows Property DisplayMember As String
            Get
                Return m_DisplayMember
            End Get
            Set(value As String)
                m_DisplayMember = If(value, "")
                FillItems()
            End Set
        End Property

        Public Shadows Property ValueMember As String
            Get
                Return m_ValueMember
            End Get
            Set(value As String)
                m_ValueMember = If(value, "")
            End Set
        End Property

        Public ReadOnly Property Rows As RowsCollection
            Get
                Return m_Rows
            End Get
        End Property

        Public ReadOnly Property ActiveRow As UltraGridRow
            Get
                Return m_ActiveRow
            End Get
        End Property

        ''' <summary>Setting a value selects the first row whose ValueMember cell equals it, or none.</summary>
        Public Property Value As Object
            Get
                If m_ActiveRow IsNot Nothing Then Return ValueOf(m_ActiveRow)
                Return m_Value
            End Get
            Set(value As Object)
                Dim found As UltraGridRow = Nothing
                For Each r As UltraGridRow In m_Rows
                    If SameValue(ValueOf(r), value) Then found = r : Exit For
                Next
                m_Value = If(found Is Nothing, value, Nothing)
                SelectRow(found)
            End Set
        End Property

        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing OrElse IsDBNull(a) OrElse IsDBNull(b) Then Return a Is b OrElse (IsDBNull(a) AndAlso IsDBNull(b))
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not (TypeOf a Is String AndAlso TypeOf b Is String) Then Return CDec(a) = CDec(b)
            Return String.Equals(a.ToString(), b.ToString())
        End Function

        Public Overrides Property Text As String
            Get
                If m_ActiveRow Is Nothing Then Return ""
                Return RowText(m_ActiveRow)
            End Get
            Set(value As String)
                Dim found As UltraGridRow = Nothing
                If value <> "" Then
                    For Each r As UltraGridRow In m_Rows
                        If String.Equals(RowText(r), value, StringComparison.CurrentCultureIgnoreCase) Then found = r : Exit For
                    Next
                End If
                m_Value = Nothing
                SelectRow(found)
            End Set
        End Property

        Private Sub SelectRow(r As UltraGridRow)
            If r Is m_ActiveRow Then Return
            m_ActiveRow = r
            m_b_Sync = True
            MyBase.SelectedIndex = If(r Is Nothing, -1, Items.IndexOf(r))
            m_b_Sync = False
            RaiseEvent RowSelected(Me, New RowSelectedEventArgs(r))
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If m_b_Sync Then Return
            m_Value = Nothing
            SelectRow(TryCast(SelectedItem, UltraGridRow))
        End Sub

        Public Sub PerformAction(action As UltraComboAction)
            Dim shown As Boolean = IsHandleCreated AndAlso Visible
            Select Case action
                Case UltraComboAction.Dropdown
                    If shown Then DroppedDown = True
                Case UltraComboAction.CloseDropdown
                    If shown AndAlso DroppedDown Then DroppedDown = False
                Case UltraComboAction.ToggleDropDown
                    If shown Then DroppedDown = Not DroppedDown
                Case UltraComboAction.FirstRow
                    If Items.Count > 0 Then SelectRow(CType(Items(0), UltraGridRow))
                Case UltraComboAction.NextRow, UltraComboAction.NextItem
                    Dim i As Integer = If(m_ActiveRow Is Nothing, 0, Items.IndexOf(m_ActiveRow) + 1)
                    If i < Items.Count Then SelectRow(CType(Items(i), UltraGridRow))
                Case UltraComboAction.SelectAll
                    SelectAll()
            End Select
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A grid showing its bound table, with the band's column and Override settings applied.</summary>
    Public Class UltraGrid
        Inherits DataGridView

        Private m_Source As Object
        Public ReadOnly Property DisplayLayout As New UltraGridLayout

        Public Sub New()
            DisplayLayout.Changed = AddressOf ApplyLayout
            DisplayLayout.Rebind = Sub() DataSource = m_Source
            AutoGenerateColumns = False
        End Sub

        Public Shadows Property DataSource As Object
            Get
                Return m_Source
            End Get
            Set(value As Object)
                m_Source = value
                ' Only the first band is built and bound. A DataSet therefore shows just one
                ' table, unlike Infragistics, whose grid also shows child bands for the DataSet's
                ' relations under their parent rows.
                Dim t As DataTable = TableOf(value, DisplayLayout.Bands(0).Key)
                Columns.Clear()
                If t IsNot Nothing Then
                    DisplayLayout.Bands(0).Bind(t)
                    ' The columns in the order of their headers' VisiblePosition.
                    For Each c As UltraGridColumn In DisplayLayout.Bands(0).Columns.OrderBy(Function(x) x.Header.VisiblePosition)
                        Dim gc As DataGridViewColumn = If(t.Columns(c.Key).DataType Is GetType(Boolean), New DataGridViewCheckBoxColumn, New DataGridViewTextBoxColumn)
                        gc.Name = c.Key
                        gc.DataPropertyName = c.Key
                        Columns.Add(gc)
                    Next
                End If
                MyBase.DataSource = t
                ApplyLayout()
            End Set
        End Property

        ''' <summary>The rows the user has selected, in the order of the table.</summary>
        Public ReadOnly Property Selected As SelectedRows
            Get
                ' Each read builds new row objects with no owning combo, so two reads never give
                ' the same instances. This differs from Infragistics, whose selected rows are the
                ' grid's own row objects.
                Dim sel As New SelectedRows
                For Each gr As DataGridViewRow In Rows
                    Dim v As DataRowView = TryCast(gr.DataBoundItem, DataRowView)
                    If gr.Selected AndAlso v IsNot Nothing Then sel.Rows.Add(New UltraGridRow(Nothing, v.Row))
                Next
                Return sel
            End Get
        End Property

        Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
            MyBase.OnDataBindingComplete(e)
            ApplyLayout()
            ClearSelection()
        End Sub

        ''' <summary>No row is selected until the user selects one.</summary>
        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then ClearSelection()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ApplyLayout()
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>Applies the settings kept in DisplayLayout (set before or after binding) to the grid.</summary>
        Private Sub ApplyLayout()
            Dim b As UltraGridBand = DisplayLayout.Bands(0)
            Dim o As UltraGridOverride = b.Override
            Dim mo As UltraGridOverride = DisplayLayout.Override
            SetIf(ColumnHeadersVisible, b.ColHeadersVisible, Sub(v) ColumnHeadersVisible = v)
            SetIf(RowHeadersVisible, mo.RowSelectors <> DefaultableBoolean.False AndAlso o.RowSelectors <> DefaultableBoolean.False, Sub(v) RowHeadersVisible = v)
            SetIf(AllowUserToAddRows, o.AllowAddNew <> AllowAddNew.No AndAlso mo.AllowAddNew <> AllowAddNew.No, Sub(v) AllowUserToAddRows = v)
            SetIf(AllowUserToDeleteRows, o.AllowDelete <> DefaultableBoolean.False AndAlso mo.AllowDelete <> DefaultableBoolean.False, Sub(v) AllowUserToDeleteRows = v)
            SetIf(Me.ReadOnly, o.AllowUpdate = DefaultableBoolean.False OrElse mo.AllowUpdate = DefaultableBoolean.False, Sub(v) Me.ReadOnly = v)
            SetIf(MultiSelect, mo.SelectTypeRow <> SelectType.None AndAlso o.SelectTypeRow <> SelectType.None, Sub(v) MultiSelect = v)
            If (mo.CellClickAction = CellClickAction.RowSelect OrElse o.CellClickAction = CellClickAction.RowSelect) AndAlso SelectionMode <> DataGridViewSelectionMode.FullRowSelect Then SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Dim auto As DataGridViewAutoSizeRowsMode = If(o.RowSizing = RowSizing.AutoFree, DataGridViewAutoSizeRowsMode.AllCells, DataGridViewAutoSizeRowsMode.None)
            If AutoSizeRowsMode <> auto Then AutoSizeRowsMode = auto
            For Each c As UltraGridColumn In b.Columns
                If Not Columns.Contains(c.Key) Then Continue For
                Dim gc As DataGridViewColumn = Columns(c.Key)
                SetIf(gc.Visible, Not c.Hidden, Sub(v) gc.Visible = v)
                If c.Width > 0 AndAlso gc.Width <> c.Width Then gc.Width = c.Width
                If c.Header.Caption <> "" AndAlso gc.HeaderText <> c.Header.Caption Then gc.HeaderText = c.Header.Caption
                Dim al As DataGridViewContentAlignment = If(c.CellAppearance.TextHAlign = HAlign.Right, DataGridViewContentAlignment.MiddleRight,
                    If(c.CellAppearance.TextHAlign = HAlign.Center, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleLeft))
                If gc.DefaultCellStyle.Alignment <> al Then gc.DefaultCellStyle.Alignment = al
                Dim wr As DataGridViewTriState = If(c.CellMultiLine = DefaultableBoolean.True, DataGridViewTriState.True, DataGridViewTriState.NotSet)
                If gc.DefaultCellStyle.WrapMode <> wr Then gc.DefaultCellStyle.WrapMode = wr
            Next
        End Sub

        Private Shared Sub SetIf(current As Boolean, wanted As Boolean, apply As Action(Of Boolean))
            If current <> wanted Then apply(wanted)
        End Sub
    End Class

End Namespace
