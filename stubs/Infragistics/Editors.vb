' Stands in for the Infragistics Windows Forms controls: Infragistics.Win.UltraWinEditors
' (check editor on a CheckBox, option set as a panel of radio buttons).
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraCheckEditor
        Inherits CheckBox

        Private m_Appearance As New Infragistics.Win.Appearance

        ''' <summary>
        ''' ButtonStyle is only stored and does not change how the check box is drawn, unlike the
        ''' Infragistics editor.
        ''' </summary>
        Public Property ButtonStyle As UIElementButtonStyle

        Public Shadows Property Appearance As Infragistics.Win.Appearance
            Get
                Return m_Appearance
            End Get
            Set(value As Infragistics.Win.Appearance)
                m_Appearance = value
                ApplyTo(value, Me)
            End Set
        End Property
    End Class

    ''' <summary>One radio button per item; CheckedIndex is -1 while none is checked.</summary>
    Public Class UltraOptionSet
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly m_Items As New ValueListItemsCollection
        Private m_Index As Integer = -1
        Private m_b_Sync As Boolean
        Private m_b_Init As Boolean

        Public Property Appearance As New Infragistics.Win.Appearance
        Public Property ItemAppearance As New Infragistics.Win.Appearance
        ''' <summary>
        ''' BorderStyle hides the Panel property and is only stored, so the set draws no border from
        ''' it. TextIndentation is likewise never applied, unlike Infragistics.
        ''' </summary>
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property ItemOrigin As Point
        Public Property ItemSpacingHorizontal As Integer
        Public Property ItemSpacingVertical As Integer
        Public Property TextIndentation As Integer

        Public Event ValueChanged As EventHandler

        Public Sub New()
            m_Items.Changed = AddressOf BuildButtons
        End Sub

        Public ReadOnly Property Items As ValueListItemsCollection
            Get
                Return m_Items
            End Get
        End Property

        Public Property CheckedIndex As Integer
            Get
                Return m_Index
            End Get
            Set(value As Integer)
                If value < -1 Then value = -1
                If value = m_Index Then Return
                m_Index = value
                SyncButtons()
                If Not m_b_Init Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property CheckedItem As ValueListItem
            Get
                If m_Index < 0 OrElse m_Index >= m_Items.Count Then Return Nothing
                Return m_Items(m_Index)
            End Get
            Set(value As ValueListItem)
                CheckedIndex = m_Items.IndexOf(value)
            End Set
        End Property

        Private Sub BuildButtons()
            Controls.Clear()
            For Each it As ValueListItem In m_Items
                Dim sz As Size = TextRenderer.MeasureText(it.DisplayText, Font, Size.Empty, TextFormatFlags.NoPadding)
                Dim rb As New RadioButton With {.Text = it.DisplayText, .Size = New Size(sz.Width + 20, sz.Height + 4), .Tag = it}
                AddHandler rb.CheckedChanged, AddressOf Button_CheckedChanged
                Controls.Add(rb)
            Next
            SyncButtons()
            PerformLayout()
        End Sub

        Private Sub SyncButtons()
            m_b_Sync = True
            For i As Integer = 0 To Controls.Count - 1
                CType(Controls(i), RadioButton).Checked = (i = m_Index)
            Next
            m_b_Sync = False
        End Sub

        Private Sub Button_CheckedChanged(sender As Object, e As EventArgs)
            Dim rb As RadioButton = CType(sender, RadioButton)
            If m_b_Sync OrElse Not rb.Checked Then Return
            CheckedIndex = Controls.IndexOf(rb)
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim x As Integer = ItemOrigin.X, y As Integer = ItemOrigin.Y
            For Each c As Control In Controls
                If x > ItemOrigin.X AndAlso x + c.Width > ClientSize.Width Then
                    x = ItemOrigin.X
                    y += c.Height + ItemSpacingVertical
                End If
                c.Location = New Point(x, y)
                x += c.Width + ItemSpacingHorizontal
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_b_Init = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_b_Init = False
        End Sub
    End Class

End Namespace
