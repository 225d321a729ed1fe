' Stands in for the Infragistics Windows Forms controls: Infragistics.Win.UltraWinStatusBar and
' Infragistics.Win.UltraWinProgressBar. The status bar draws its panels (text or date) itself.
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinStatusBar

    Public Enum PanelSizingMode
        [Default]
        Spring
    End Enum

    Public Enum PanelStyle
        [Default]
        DateTime
    End Enum

    Public Class UltraStatusPanel
        Friend Owner As UltraStatusBar
        Private m_Text As String = ""
        Private m_Format As String = "d"

        Public Property SizingMode As PanelSizingMode
        Public Property Style As PanelStyle
        Public Property ToolTipText As String = ""

        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property DateTimeFormat As String
            Get
                Return m_Format
            End Get
            Set(value As String)
                m_Format = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Friend ReadOnly Property Shown As String
            Get
                If Style = PanelStyle.DateTime Then Return Date.Now.ToString(m_Format)
                Return m_Text
            End Get
        End Property
    End Class

    Public Class UltraStatusPanelsCollection
        Inherits CollectionIG(Of UltraStatusPanel)

        Friend Owner As UltraStatusBar

        Protected Overrides Sub InsertItem(index As Integer, item As UltraStatusPanel)
            item.Owner = Owner
            MyBase.InsertItem(index, item)
            Owner.Invalidate()
        End Sub
    End Class

    Public Class UltraStatusBar
        Inherits Control

        Private ReadOnly m_Tip As New ToolTip
        Private m_TipPanel As UltraStatusPanel

        Public ReadOnly Property Panels As UltraStatusPanelsCollection
        ''' <summary>
        ''' Appearance is only stored; this stub paints the panels with the control's Font and
        ''' ForeColor, whereas Infragistics applies the status bar's Appearance.
        ''' </summary>
        Public Property Appearance As New Appearance

        Public Sub New()
            Panels = New UltraStatusPanelsCollection With {.Owner = Me}
            Height = 23
            Dock = DockStyle.Bottom
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.StandardDoubleClick, True)
        End Sub

        ''' <summary>Each panel is as wide as its text; a Spring panel takes the room left.</summary>
        Private Function PanelBounds() As List(Of Rectangle)
            Dim l As New List(Of Rectangle), widths As New List(Of Integer), used As Integer = 0, springs As Integer = 0
            For Each p As UltraStatusPanel In Panels
                Dim w As Integer = TextRenderer.MeasureText(p.Shown, Font).Width + 12
                If p.SizingMode = PanelSizingMode.Spring Then springs += 1 : w = 0
                widths.Add(w)
                used += w
            Next
            Dim x As Integer = 0
            For i As Integer = 0 To Panels.Count - 1
                Dim w As Integer = widths(i)
                If Panels(i).SizingMode = PanelSizingMode.Spring Then w = Math.Max(0, (Width - used) \ springs)
                l.Add(New Rectangle(x, 1, w, Height - 2))
                x += w
            Next
            Return l
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As List(Of Rectangle) = PanelBounds()
            For i As Integer = 0 To Panels.Count - 1
                ControlPaint.DrawBorder3D(e.Graphics, r(i), Border3DStyle.SunkenOuter)
                TextRenderer.DrawText(e.Graphics, Panels(i).Shown, Font, Rectangle.Inflate(r(i), -4, 0), ForeColor,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim r As List(Of Rectangle) = PanelBounds(), hit As UltraStatusPanel = Nothing
            For i As Integer = 0 To Panels.Count - 1
                If r(i).Contains(e.Location) Then hit = Panels(i)
            Next
            If hit IsNot m_TipPanel Then
                m_TipPanel = hit
                m_Tip.SetToolTip(Me, If(hit Is Nothing, "", hit.ToolTipText))
            End If
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinProgressBar

    Public Class UltraProgressBar
        Inherits ProgressBar

        ''' <summary>
        ''' TextVisible and Appearance are only stored; the underlying Windows Forms ProgressBar
        ''' never draws text, unlike the Infragistics bar, which shows its percentage when
        ''' TextVisible is True.
        ''' </summary>
        Public Property TextVisible As Boolean = True
        Public Property Appearance As New Appearance
    End Class

End Namespace
