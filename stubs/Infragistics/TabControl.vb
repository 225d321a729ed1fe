' Stands in for the Infragistics Windows Forms controls: Infragistics.Win.UltraWinTabControl
' and Infragistics.Win.UltraWinTabs. A tab control that draws its tab headers, shows the page of the
' selected tab, and lets SelectedTabChanging cancel a switch.
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinTabs

    Public Enum TabOrientation
        [Default]
        BottomLeft
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinTabControl

    Public Enum UltraTabControlStyle
        [Default]
        Flat
        VisualStudio2005MainTabControl
        Wizard
    End Enum

    Public Enum ViewStyle
        [Default]
        Office2003
        Office2007
        Standard
    End Enum

    Public Class SelectedTabChangingEventArgs
        Inherits CancelEventArgs

        Public ReadOnly Property Tab As UltraTab

        Public Sub New(tab As UltraTab)
            Me.Tab = tab
        End Sub
    End Class

    Public Class UltraTabPageControl
        Inherits Panel
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class UltraTab
        Friend Owner As UltraTabControl
        Private m_Text As String = ""
        Private m_b_Enabled As Boolean = True
        Private m_b_Visible As Boolean = True

        Public Property Key As String = ""
        Public Property TabPage As UltraTabPageControl
        Public Property ToolTipText As String = ""

        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.Tabs.IndexOf(Me))
            End Get
        End Property

        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_b_Enabled
            End Get
            Set(value As Boolean)
                m_b_Enabled = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_b_Visible
            End Get
            Set(value As Boolean)
                m_b_Visible = value
                If Owner IsNot Nothing Then Owner.PerformLayout() : Owner.Invalidate()
            End Set
        End Property

        ''' <summary>Setting True switches the control to this tab (SelectedTabChanging may refuse).</summary>
        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso Owner IsNot Nothing Then Owner.SelectedTab = Me
            End Set
        End Property

        ''' <summary>
        ''' Active is the same as Selected in this stub; in Infragistics the active tab, which has
        ''' the keyboard focus, can differ from the selected one.
        ''' </summary>
        Public ReadOnly Property Active As Boolean
            Get
                Return Selected
            End Get
        End Property
    End Class

    Public Class UltraTabsCollection
        Inherits CollectionParCle(Of UltraTab)

        Friend Owner As UltraTabControl

        Protected Overrides Function Cle(item As UltraTab) As String
            Return item.Key
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As UltraTab)
            item.Owner = Owner
            MyBase.InsertItem(index, item)
            Owner.TabsChanged()
        End Sub
    End Class

    Public Class UltraTabControl
        Inherits Control
        Implements ISupportInitialize

        Private Const c_HeaderHeight As Integer = 22
        Private ReadOnly m_Tabs As UltraTabsCollection
        Private m_Selected As UltraTab
        Private ReadOnly m_Headers As New Dictionary(Of UltraTab, Rectangle)

        ''' <summary>
        ''' The appearances, HotTrack, ShowTabListButton, Style and ViewStyle are only stored; this
        ''' stub always draws the same plain headers, whereas Infragistics draws the tabs by these
        ''' settings.
        ''' </summary>
        Public Property ActiveTabAppearance As New Appearance
        Public Property Appearance As New Appearance
        Public Property ClientAreaAppearance As New Appearance
        Public Property SelectedTabAppearance As New Appearance
        Public Property HotTrack As Boolean
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public Property ShowTabListButton As DefaultableBoolean
        Public Property Style As UltraTabControlStyle
        Public Property ViewStyle As ViewStyle

        Public Event SelectedTabChanging As EventHandler(Of SelectedTabChangingEventArgs)

        Public Sub New()
            m_Tabs = New UltraTabsCollection With {.Owner = Me}
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
            Get
                Return m_Tabs
            End Get
        End Property

        Public Property SelectedTab As UltraTab
            Get
                Return m_Selected
            End Get
            Set(value As UltraTab)
                If value Is m_Selected Then Return
                If value IsNot Nothing Then
                    Dim e As New SelectedTabChangingEventArgs(value)
                    RaiseEvent SelectedTabChanging(Me, e)
                    If e.Cancel Then Return
                End If
                m_Selected = value
                ShowSelectedPage()
            End Set
        End Property

        ''' <summary>Until one is chosen, the first visible tab is the selected one.</summary>
        Friend Sub TabsChanged()
            If m_Selected Is Nothing OrElse Not m_Selected.Visible Then m_Selected = m_Tabs.FirstOrDefault(Function(t) t.Visible)
            ShowSelectedPage()
        End Sub

        ''' <summary>
        ''' Shows the selected tab's page; the other pages stay made but out of view, as the real control
        ''' keeps them, so that their controls exist before the page is first shown. A page that loses the
        ''' focus gives it to the tab control.
        ''' </summary>
        Private Sub ShowSelectedPage()
            Dim page As UltraTabPageControl = If(m_Selected Is Nothing, Nothing, m_Selected.TabPage)
            For Each t As UltraTab In m_Tabs
                If t.TabPage Is Nothing OrElse t.TabPage Is page Then Continue For
                If t.TabPage.ContainsFocus Then Focus()
            Next
            ' This stub hides the shared controls page, whereas Infragistics shows its controls on
            ' every tab page.
            If SharedControlsPage IsNot Nothing Then SharedControlsPage.Visible = False
            PerformLayout()
            If page IsNot Nothing Then page.BringToFront()
            Invalidate()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ShowSelectedPage()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            m_Headers.Clear()
            Dim x As Integer = 2
            For Each t As UltraTab In m_Tabs
                If Not t.Visible Then Continue For
                Dim w As Integer = TextRenderer.MeasureText(t.Text, Font).Width + 16
                m_Headers(t) = New Rectangle(x, 2, w, c_HeaderHeight - 2)
                x += w
            Next
            Dim page As New Rectangle(2, c_HeaderHeight + 2, Math.Max(0, Width - 4), Math.Max(0, Height - c_HeaderHeight - 4))
            For Each t As UltraTab In m_Tabs
                If t.TabPage Is Nothing Then Continue For
                t.TabPage.Visible = True
                t.TabPage.Bounds = If(t Is m_Selected, page, New Rectangle(-10000, -10000, page.Width, page.Height))
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.DrawRectangle(SystemPens.ControlDark, 0, c_HeaderHeight, Width - 1, Height - c_HeaderHeight - 1)
            For Each kv As KeyValuePair(Of UltraTab, Rectangle) In m_Headers
                Dim r As Rectangle = kv.Value
                Dim sel As Boolean = kv.Key Is m_Selected
                If sel Then r = New Rectangle(r.X, r.Y - 2, r.Width, r.Height + 3)
                g.FillRectangle(If(sel, SystemBrushes.Window, SystemBrushes.Control), r)
                g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                TextRenderer.DrawText(g, kv.Key.Text, Font, r, If(kv.Key.Enabled AndAlso Enabled, ForeColor, SystemColors.GrayText),
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            For Each kv As KeyValuePair(Of UltraTab, Rectangle) In m_Headers
                If kv.Value.Contains(e.Location) AndAlso kv.Key.Enabled Then SelectedTab = kv.Key : Exit For
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            TabsChanged()
        End Sub
    End Class

End Namespace
