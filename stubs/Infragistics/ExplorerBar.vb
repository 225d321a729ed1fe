' Stands in for the Infragistics Windows Forms controls: Infragistics.Win.UltraWinExplorerBar.
' A panel that stacks its groups (a header, then items or the group's container control), folds a
' group on a header click and raises ItemClick when an enabled item is clicked.
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinExplorerBar

    Public Enum GroupStyle
        [Default]
        ControlContainer
        SmallImagesWithText
    End Enum

    Public Enum ItemStyle
        [Default]
        SmallImagesWithText
        Hidden
    End Enum

    Public Enum ItemHotTrackStyle
        [Default]
        ColorAndUnderline
    End Enum

    Public Class ItemEventArgs
        Inherits EventArgs

        Public ReadOnly Property Item As UltraExplorerBarItem

        Public Sub New(item As UltraExplorerBarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class GroupEventArgs
        Inherits EventArgs

        Public ReadOnly Property Group As UltraExplorerBarGroup

        Public Sub New(group As UltraExplorerBarGroup)
            Me.Group = group
        End Sub
    End Class

    Public Class CancelableGroupEventArgs
        Inherits CancelEventArgs

        Public ReadOnly Property Group As UltraExplorerBarGroup

        Public Sub New(group As UltraExplorerBarGroup)
            Me.Group = group
        End Sub
    End Class

    Public Class ItemAppearances
        Public Property Appearance As New Appearance
        Public Property ActiveAppearance As New Appearance
    End Class

    Public Class ItemSettings
        Friend Owner As UltraExplorerBar
        Private m_Enabled As DefaultableBoolean

        ''' <summary>
        ''' These appearances and hot-track settings are stored but never read when painting, which
        ''' draws headers with a fixed gradient and items as text in fixed colours, unlike
        ''' Infragistics, whose explorer bar draws items with these appearances and hot-tracking
        ''' styles.
        ''' </summary>
        Public ReadOnly Property AppearancesSmall As New ItemAppearances
        Public Property HotTracking As DefaultableBoolean
        Public Property HotTrackStyle As ItemHotTrackStyle
        Public Property HotTrackBorderStyle As UIElementBorderStyle
        Public Property Style As ItemStyle

        Public Property Enabled As DefaultableBoolean
            Get
                Return m_Enabled
            End Get
            Set(value As DefaultableBoolean)
                m_Enabled = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property
    End Class

    Public Class GroupSettings
        Public Property ContainerHeight As Integer
        Public Property HeaderVisible As DefaultableBoolean
        Public Property Style As GroupStyle
    End Class

    Public Class UltraExplorerBarItem
        Friend Group As UltraExplorerBarGroup
        Private m_Text As String = ""
        Private m_b_Active As Boolean

        Public Property Key As String = ""
        Public Property ToolTipText As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Settings As New ItemSettings

        Public Sub New()
        End Sub

        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Friend ReadOnly Property Bar As UltraExplorerBar
            Get
                Return If(Group Is Nothing, Nothing, Group.Bar)
            End Get
        End Property

        ''' <summary>The style in force: the item's own, else the plain text style.</summary>
        Public ReadOnly Property SettingsResolved As ItemSettings
            Get
                Dim s As New ItemSettings With {.Style = If(Settings.Style = ItemStyle.Default, ItemStyle.SmallImagesWithText, Settings.Style),
                                                .Enabled = If(Settings.Enabled = DefaultableBoolean.Default, DefaultableBoolean.True, Settings.Enabled)}
                Return s
            End Get
        End Property

        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = value
                If Bar IsNot Nothing Then Bar.PerformLayout() : Bar.Invalidate()
            End Set
        End Property

        ''' <summary>The active item is shown marked; only one item of the bar is active.</summary>
        Public Property Active As Boolean
            Get
                Return m_b_Active
            End Get
            Set(value As Boolean)
                If value AndAlso Bar IsNot Nothing Then
                    For Each g As UltraExplorerBarGroup In Bar.Groups
                        For Each it As UltraExplorerBarItem In g.Items
                            it.m_b_Active = False
                        Next
                    Next
                End If
                m_b_Active = value
                If Bar IsNot Nothing Then Bar.Invalidate()
            End Set
        End Property
    End Class

    Public Class ItemsCollection
        Inherits CollectionParCle(Of UltraExplorerBarItem)

        Friend Group As UltraExplorerBarGroup

        Protected Overrides Function Cle(item As UltraExplorerBarItem) As String
            Return item.Key
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As UltraExplorerBarItem)
            item.Group = Group
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class UltraExplorerBarGroup
        Friend Bar As UltraExplorerBar
        Private m_Text As String = ""
        Private m_b_Expanded As Boolean = True

        Public Property Key As String = ""
        Public Property Visible As Boolean = True
        Public Property Container As UltraExplorerBarContainerControl
        Public ReadOnly Property Settings As New GroupSettings
        Public ReadOnly Property Items As ItemsCollection

        Public Sub New()
            Items = New ItemsCollection With {.Group = Me}
        End Sub

        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = value
                If Bar IsNot Nothing Then Bar.Invalidate()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return m_b_Expanded
            End Get
            Set(value As Boolean)
                m_b_Expanded = value
                If Bar IsNot Nothing Then Bar.PerformLayout() : Bar.Invalidate()
            End Set
        End Property
    End Class

    Public Class GroupsCollection
        Inherits CollectionParCle(Of UltraExplorerBarGroup)

        Friend Bar As UltraExplorerBar

        Protected Overrides Function Cle(item As UltraExplorerBarGroup) As String
            Return item.Key
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As UltraExplorerBarGroup)
            item.Bar = Bar
            For Each it As UltraExplorerBarItem In item.Items
                it.Settings.Owner = Bar
            Next
            MyBase.InsertItem(index, item)
            Bar.PerformLayout()
        End Sub
    End Class

    Public Class UltraExplorerBarContainerControl
        Inherits Panel
    End Class

    Public Class ExplorerBarMargins
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Class

    Public Class UltraExplorerBar
        Inherits Panel
        Implements ISupportInitialize

        Private Const c_HeaderHeight As Integer = 24
        Private Const c_ItemHeight As Integer = 20
        Private ReadOnly m_Headers As New Dictionary(Of UltraExplorerBarGroup, Rectangle)
        Private ReadOnly m_Items As New Dictionary(Of UltraExplorerBarItem, Rectangle)
        Private ReadOnly m_Tip As New ToolTip
        Private m_Hot As UltraExplorerBarItem

        Public ReadOnly Property Groups As GroupsCollection
        Public ReadOnly Property Margins As New ExplorerBarMargins
        Public Property GroupSpacing As Integer = 7

        Public Event ItemClick As EventHandler(Of ItemEventArgs)
        Public Event GroupCollapsing As EventHandler(Of CancelableGroupEventArgs)
        Public Event GroupCollapsed As EventHandler(Of GroupEventArgs)

        Public Sub New()
            Groups = New GroupsCollection With {.Bar = Me}
            AutoScroll = True
            BackColor = Color.FromArgb(214, 223, 247)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Private Shared Function HasHeader(g As UltraExplorerBarGroup) As Boolean
            Return g.Settings.HeaderVisible <> DefaultableBoolean.False
        End Function

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            m_Headers.Clear()
            m_Items.Clear()
            Dim x As Integer = Margins.Left, w As Integer = Math.Max(0, ClientSize.Width - Margins.Left - Margins.Right)
            Dim y As Integer = GroupSpacing + Margins.Top + AutoScrollPosition.Y
            For Each g As UltraExplorerBarGroup In Groups
                If Not g.Visible Then
                    If g.Container IsNot Nothing Then g.Container.Visible = False
                    Continue For
                End If
                If HasHeader(g) Then
                    m_Headers(g) = New Rectangle(x, y, w, c_HeaderHeight)
                    y += c_HeaderHeight
                End If
                Dim open As Boolean = g.Expanded OrElse Not HasHeader(g)
                If g.Container IsNot Nothing Then
                    g.Container.Visible = open
                    If open Then
                        Dim h As Integer = If(g.Settings.ContainerHeight > 0, g.Settings.ContainerHeight, g.Container.Height)
                        g.Container.Bounds = New Rectangle(x + 1, y, Math.Max(0, w - 2), h)
                        y += h
                    End If
                ElseIf open Then
                    For Each it As UltraExplorerBarItem In g.Items
                        If Not it.Visible OrElse it.SettingsResolved.Style = ItemStyle.Hidden Then Continue For
                        m_Items(it) = New Rectangle(x + 8, y + 2, w - 16, c_ItemHeight)
                        y += c_ItemHeight
                    Next
                    y += 6
                End If
                y += GroupSpacing
            Next
            AutoScrollMinSize = New Size(0, y - AutoScrollPosition.Y)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim gr As Graphics = e.Graphics
            For Each kv As KeyValuePair(Of UltraExplorerBarGroup, Rectangle) In m_Headers
                Dim r As Rectangle = kv.Value
                Using b As New Drawing2D.LinearGradientBrush(r, Color.White, Color.FromArgb(198, 211, 247), Drawing2D.LinearGradientMode.Horizontal)
                    gr.FillRectangle(b, r)
                End Using
                Using f As New Font(Font, FontStyle.Bold)
                    TextRenderer.DrawText(gr, kv.Key.Text, f, New Rectangle(r.X + 6, r.Y, r.Width - 26, r.Height), Color.FromArgb(33, 93, 198),
                                          TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
                End Using
                TextRenderer.DrawText(gr, If(kv.Key.Expanded, "˄", "˅"), Font, New Rectangle(r.Right - 20, r.Y, 16, r.Height), Color.FromArgb(33, 93, 198),
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter)
            Next
            For Each kv As KeyValuePair(Of UltraExplorerBarItem, Rectangle) In m_Items
                Dim it As UltraExplorerBarItem = kv.Key
                Dim enabled As Boolean = it.SettingsResolved.Enabled <> DefaultableBoolean.False
                Dim st As FontStyle = If(it.Active, FontStyle.Bold, FontStyle.Regular) Or If(it Is m_Hot AndAlso enabled, FontStyle.Underline, FontStyle.Regular)
                Using f As New Font(Font, st)
                    TextRenderer.DrawText(gr, it.Text, f, kv.Value, If(enabled, Color.FromArgb(33, 93, 198), SystemColors.GrayText),
                                          TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
                End Using
            Next
        End Sub

        Private Function ItemAt(p As Point) As UltraExplorerBarItem
            For Each kv As KeyValuePair(Of UltraExplorerBarItem, Rectangle) In m_Items
                If kv.Value.Contains(p) Then Return kv.Key
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim it As UltraExplorerBarItem = ItemAt(e.Location)
            If it IsNot m_Hot Then
                m_Hot = it
                Cursor = If(it Is Nothing, Cursors.Default, Cursors.Hand)
                m_Tip.SetToolTip(Me, If(it Is Nothing, "", it.ToolTipText))
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim it As UltraExplorerBarItem = ItemAt(e.Location)
            If it IsNot Nothing Then
                If it.SettingsResolved.Enabled = DefaultableBoolean.False Then Return
                it.Active = True
                RaiseEvent ItemClick(Me, New ItemEventArgs(it))
                Return
            End If
            For Each kv As KeyValuePair(Of UltraExplorerBarGroup, Rectangle) In m_Headers
                If kv.Value.Contains(e.Location) Then ToggleGroup(kv.Key) : Exit For
            Next
        End Sub

        Private Sub ToggleGroup(g As UltraExplorerBarGroup)
            If g.Expanded Then
                Dim c As New CancelableGroupEventArgs(g)
                RaiseEvent GroupCollapsing(Me, c)
                If c.Cancel Then Return
                g.Expanded = False
                RaiseEvent GroupCollapsed(Me, New GroupEventArgs(g))
            Else
                g.Expanded = True
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class

End Namespace
