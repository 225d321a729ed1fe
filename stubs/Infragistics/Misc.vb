' Stands in for the Infragistics Windows Forms controls: Infragistics.Win.Misc (button, label,
' group box and expandable group box), each on the nearest Windows Forms control.
Imports Infragistics.Win

Namespace Infragistics.Win.Misc

    Public Enum GroupBoxBorderStyle
        [Default]
        ApplicationControlRaisedAlt
        BoldSoftEtched
        Etched
        HeaderLine
        RaisedInner
        RaisedSoft
        Rectangular3D
        RectangularSolid
        RoundedSolid
        RoundedSolidBorder
    End Enum

    Public Enum GroupBoxCaptionAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum GroupBoxViewStyle
        [Default]
        Office2003
    End Enum

    Public Class UltraButton
        Inherits Button

        Private m_Appearance As New Appearance

        Public Property Appearance As Appearance
            Get
                Return m_Appearance
            End Get
            Set(value As Appearance)
                m_Appearance = value
                ApplyTo(value, Me)
                TextAlign = AlignOf(value, ContentAlignment.MiddleCenter)
            End Set
        End Property
        ''' <summary>
        ''' ButtonStyle, HotTracking and ImageSize are only stored in this stub and never change how
        ''' the button looks, whereas Infragistics draws the button by them.
        ''' </summary>
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property HotTracking As Boolean
        Public Property ImageSize As Size
    End Class

    Public Class UltraLabel
        Inherits Label

        Private m_Appearance As New Appearance

        Public Property Appearance As Appearance
            Get
                Return m_Appearance
            End Get
            Set(value As Appearance)
                m_Appearance = value
                ApplyTo(value, Me)
                TextAlign = AlignOf(value, ContentAlignment.TopLeft)
            End Set
        End Property
        Public Property BorderStyleInner As UIElementBorderStyle
        Public Property BorderStyleOuter As UIElementBorderStyle
        Public Property HotTracking As Boolean

        ''' <summary>The forms give the label's padding as a Size: width left and right, height top and bottom.</summary>
        Public Shadows Property Padding As Size
            Get
                Return New Size(MyBase.Padding.Left, MyBase.Padding.Top)
            End Get
            Set(value As Size)
                MyBase.Padding = New Padding(value.Width, value.Height, value.Width, value.Height)
            End Set
        End Property
    End Class

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        ''' <summary>
        ''' The appearances, BorderStyle, CaptionAlignment, SupportThemes and ViewStyle are only
        ''' stored in this stub and never change the drawing, unlike the Infragistics group box,
        ''' which draws by them.
        ''' </summary>
        Public Property Appearance As New Appearance
        Public Property ContentAreaAppearance As New Appearance
        Public Property HeaderAppearance As New Appearance
        Public Property BorderStyle As GroupBoxBorderStyle
        Public Property CaptionAlignment As GroupBoxCaptionAlignment
        Public Property SupportThemes As Boolean = True
        Public Property ViewStyle As GroupBoxViewStyle

        Protected m_b_Init As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_b_Init = True
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            m_b_Init = False
        End Sub
    End Class

    ''' <summary>A group box whose header click folds it to its caption; ExpandedSize is its unfolded size.</summary>
    Public Class UltraExpandableGroupBox
        Inherits UltraGroupBox

        Private Const c_HeaderHeight As Integer = 21
        Private m_b_Expanded As Boolean = True
        Private m_ExpandedSize As Size

        Public Property HotTracking As Boolean

        ''' <summary>
        ''' This stub raises only ExpandedStateChanging, and not while between BeginInit and
        ''' EndInit; Infragistics also raises ExpandedStateChanged once the state has changed.
        ''' </summary>
        Public Event ExpandedStateChanging As CancelEventHandler

        Public Property ExpandedSize As Size
            Get
                If m_b_Expanded Then Return Size
                Return m_ExpandedSize
            End Get
            Set(value As Size)
                m_ExpandedSize = value
                If m_b_Expanded Then Size = value
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return m_b_Expanded
            End Get
            Set(value As Boolean)
                If value = m_b_Expanded Then Return
                If Not m_b_Init Then
                    Dim e As New CancelEventArgs
                    RaiseEvent ExpandedStateChanging(Me, e)
                    If e.Cancel Then Return
                End If
                If value Then
                    m_b_Expanded = True
                    Size = New Size(Width, m_ExpandedSize.Height)
                Else
                    m_ExpandedSize = Size
                    m_b_Expanded = False
                    Height = c_HeaderHeight
                End If
                ShowPanels()
            End Set
        End Property

        Private Sub ShowPanels()
            For Each c As Control In Controls
                If TypeOf c Is UltraExpandableGroupBoxPanel Then c.Visible = m_b_Expanded
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ShowPanels()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If m_b_Expanded Then m_ExpandedSize = Size
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Y < c_HeaderHeight Then Expanded = Not Expanded
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x As Integer = Width - 16
            Dim pts As Point() = If(m_b_Expanded,
                New Point() {New Point(x, 10), New Point(x + 8, 10), New Point(x + 4, 5)},
                New Point() {New Point(x, 5), New Point(x + 8, 5), New Point(x + 4, 10)})
            e.Graphics.FillPolygon(SystemBrushes.ControlDarkDark, pts)
        End Sub
    End Class

    Public Class UltraExpandableGroupBoxPanel
        Inherits Panel

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub
    End Class

End Namespace
