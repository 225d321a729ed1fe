' Stands in for the Infragistics Windows Forms controls: Infragistics.Win.UltraWinDock and
' Infragistics.Win.UltraWinTabbedMdi. The docking areas are plain panels that keep the layout the
' designer gives them; a dockable window shows the caption of the pane it holds.
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinDock

    Public Enum AnimationSpeed
        [Default]
        Instantly
    End Enum

    Public Enum CaptionStyle
        [Default]
        Right
    End Enum

    Public Enum DockedLocation
        Floating
        DockedLeft
        DockedRight
        DockedTop
        DockedBottom
    End Enum

    Public Enum WindowStyle
        [Default]
        VisualStudio
    End Enum

    Public Class PaneSettings
        Public Property ActiveTabAppearance As New Appearance
        Public Property Appearance As New Appearance
        Public Property TabAppearance As New Appearance
        ''' <summary>
        ''' The Allow flags are kept but never read, so no pane here can be closed, dragged,
        ''' floated, pinned or resized by the user whatever they say. Infragistics enforces them on
        ''' each pane.
        ''' </summary>
        Public Property AllowClose As DefaultableBoolean
        Public Property AllowDockAsTab As DefaultableBoolean
        Public Property AllowDockBottom As DefaultableBoolean
        Public Property AllowDockLeft As DefaultableBoolean
        Public Property AllowDockRight As DefaultableBoolean
        Public Property AllowDockTop As DefaultableBoolean
        Public Property AllowDragging As DefaultableBoolean
        Public Property AllowFloating As DefaultableBoolean
        Public Property AllowMaximize As DefaultableBoolean
        Public Property AllowMinimize As DefaultableBoolean
        Public Property AllowPin As DefaultableBoolean
    End Class

    Public MustInherit Class DockablePaneBase
        Friend Manager As UltraDockManager
        Private m_Text As String = ""

        Public ReadOnly Property Settings As New PaneSettings
        Public Property Size As Size

        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = value
                If Manager IsNot Nothing Then Manager.RefreshCaptions()
            End Set
        End Property
    End Class

    Public Class DockableControlPane
        Inherits DockablePaneBase

        Public Property Control As Control
        Public Property FlyoutSize As Size
        Public Property OriginalControlBounds As Rectangle

        ''' <summary>
        ''' All five arguments are ignored. Infragistics keeps them as the pane's identity and its
        ''' place within its dock area.
        ''' </summary>
        Public Sub New(id As Guid, parentId As Guid, index As Integer, areaId As Guid, areaIndex As Integer)
        End Sub
    End Class

    Public Class DockablePanesCollection
        Inherits CollectionIG(Of DockablePaneBase)
    End Class

    Public Class DockAreaPane
        Inherits DockablePaneBase

        Public ReadOnly Property Panes As New DockablePanesCollection

        ''' <summary>
        ''' The location is ignored, so the area docks to no side by itself, and the designer-placed
        ''' WindowDockingArea panels alone fix the layout. In Infragistics this argument decides
        ''' which side the area docks to.
        ''' </summary>
        Public Sub New(location As DockedLocation, id As Guid)
        End Sub
    End Class

    Public Class DockAreasCollection
        Inherits CollectionIG(Of DockAreaPane)

        Friend Manager As UltraDockManager

        Protected Overrides Sub InsertItem(index As Integer, item As DockAreaPane)
            item.Manager = Manager
            For Each p As DockablePaneBase In item.Panes
                p.Manager = Manager
            Next
            MyBase.InsertItem(index, item)
            Manager.RefreshCaptions()
        End Sub
    End Class

    Public Class NavigatorSettings
        Public Property Enabled As Boolean = True
    End Class

    Public Class UltraDockManager
        Inherits Component
        Implements ISupportInitialize

        Friend ReadOnly Windows As New List(Of DockableWindow)

        Public ReadOnly Property DockAreas As DockAreasCollection
        Public ReadOnly Property NavigatorSettings As New NavigatorSettings
        ''' <summary>
        ''' These settings are only stored and change nothing on screen. The Infragistics manager
        ''' applies them to animation, auto-hide timing, captions, splitters and window style.
        ''' </summary>
        Public Property AnimationSpeed As AnimationSpeed
        Public Property AutoHideDelay As Integer
        Public Property CaptionStyle As CaptionStyle
        Public Property HostControl As Control
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowMenuButton As DefaultableBoolean
        Public Property SplitterBarWidth As Integer
        Public Property WindowStyle As WindowStyle

        Public Sub New()
            DockAreas = New DockAreasCollection With {.Manager = Me}
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        ''' <summary>The caption of a window is the Text of the pane whose control it holds.</summary>
        Friend Function CaptionOf(w As DockableWindow) As String
            For Each a As DockAreaPane In DockAreas
                For Each p As DockablePaneBase In a.Panes
                    Dim cp As DockableControlPane = TryCast(p, DockableControlPane)
                    If cp IsNot Nothing AndAlso cp.Control IsNot Nothing AndAlso cp.Control.Parent Is w Then Return cp.Text
                Next
            Next
            Return ""
        End Function

        Friend Sub RefreshCaptions()
            For Each w As DockableWindow In Windows
                w.Invalidate()
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RefreshCaptions()
        End Sub
    End Class

    Public Class DockableWindow
        Inherits Panel

        Private Const c_CaptionHeight As Integer = 20
        Private m_Owner As UltraDockManager

        Public Sub New()
            Padding = New Padding(0, c_CaptionHeight, 0, 0)
        End Sub

        Public Property Owner As UltraDockManager
            Get
                Return m_Owner
            End Get
            Set(value As UltraDockManager)
                m_Owner = value
                If value IsNot Nothing Then value.Windows.Add(Me)
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If m_Owner Is Nothing Then Return
            Dim r As New Rectangle(0, 0, Width, c_CaptionHeight)
            e.Graphics.FillRectangle(SystemBrushes.ActiveCaption, r)
            TextRenderer.DrawText(e.Graphics, m_Owner.CaptionOf(Me), Font, Rectangle.Inflate(r, -4, 0), SystemColors.ActiveCaptionText,
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
        End Sub
    End Class

    ''' <summary>A docked area; its dockable windows take its whole height.</summary>
    Public Class WindowDockingArea
        Inherits Panel

        Public Property Owner As UltraDockManager

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            For Each c As Control In Controls
                c.SetBounds(c.Left, 0, c.Width, ClientSize.Height)
            Next
        End Sub
    End Class

    ''' <summary>Hosts an unpinned pane while it flies out; no pane is unpinned, so it stays hidden.</summary>
    Public Class AutoHideControl
        Inherits Control

        Public Property Owner As UltraDockManager

        Public Sub New()
            Visible = False
        End Sub
    End Class

    Public Class UnpinnedTabArea
        Inherits Control

        Public Property Owner As UltraDockManager
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinTabbedMdi

    Public Enum ViewStyle
        [Default]
        VisualStudio
    End Enum

    Public Class TabGroupSettings
        Public Property AutoSelect As DefaultableBoolean
        Public Property ShowCloseButton As DefaultableBoolean
        Public Property ShowTabListButton As DefaultableBoolean
        Public Property TabHeight As Integer
        Public Property TabOrientation As UltraWinTabs.TabOrientation
    End Class

    Public Class UltraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize

        Private m_Parent As Form

        Public ReadOnly Property TabGroupSettings As New TabGroupSettings
        Public Property AllowNestedTabGroups As DefaultableBoolean
        Public Property AllowVerticalTabGroups As Boolean
        Public Property ViewStyle As ViewStyle

        ''' <summary>Each child window of this MDI form fills its client area, as a tabbed document.</summary>
        Public Property MdiParent As Form
            Get
                Return m_Parent
            End Get
            Set(value As Form)
                m_Parent = value
                WatchChildren()
            End Set
        End Property

        Private Sub WatchChildren()
            If m_Parent Is Nothing Then Return
            For Each c As Control In m_Parent.Controls
                If TypeOf c Is MdiClient Then
                    RemoveHandler c.ControlAdded, AddressOf Client_ControlAdded
                    AddHandler c.ControlAdded, AddressOf Client_ControlAdded
                End If
            Next
        End Sub

        Private Sub Client_ControlAdded(sender As Object, e As ControlEventArgs)
            ' Once the form has settled in the MDI client (Mono rebuilds its window while MdiParent is set).
            Dim f As Form = TryCast(e.Control, Form)
            If f IsNot Nothing Then m_Parent.BeginInvoke(New Action(Sub() f.WindowState = FormWindowState.Maximized))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            WatchChildren()
        End Sub
    End Class

End Namespace
