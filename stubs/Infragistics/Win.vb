' Stands in for the Infragistics Windows Forms controls: the shared types of Infragistics.Win
' (appearances, value-list items and the enums the forms name). Appearances are kept, not painted.
Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum GradientAlignment
        [Default]
        Element
    End Enum

    Public Enum GradientStyle
        [Default]
        None
        Horizontal
        Vertical
        VerticalBump
        ForwardDiagonal
        BackwardDiagonal
    End Enum

    Public Enum HAlign
        [Default]
        Left
        Center
        Right
    End Enum

    Public Enum VAlign
        [Default]
        Top
        Middle
        Bottom
    End Enum

    Public Enum HeaderStyle
        [Default]
        WindowsXPCommand
    End Enum

    Public Enum TextTrimming
        [Default]
        EllipsisCharacter
    End Enum

    Public Enum ToolTipDisplayStyle
        [Default]
    End Enum

    Public Enum ToolTipImage
        [Default]
        None
        Info
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
        Solid
        Dotted
        RaisedSoft
    End Enum

    Public Enum UIElementButtonStyle
        [Default]
        Flat
        FlatBorderless
        ButtonSoft
        Office2003Button
        OfficeXPToolbarButton
        VistaButton
        WindowsVistaButton
    End Enum

    Public Class FontData
        Public Property Name As String
        Public Property SizeInPoints As Single
        Public Property BoldAsString As String
        Public Property ItalicAsString As String
        Public Property UnderlineAsString As String
    End Class

    Public Class Appearance
        Public Property AlphaLevel As Short
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderColor As Color
        Public Property BorderColor3DBase As Color
        Public Property ForeColor As Color
        Public Property Image As Object
        Public Property TextHAlign As HAlign
        Public Property TextVAlign As VAlign
        Public Property TextTrimming As TextTrimming
        Public ReadOnly Property FontData As New FontData
    End Class

    ''' <summary>Gives a control the colours, font and text alignment of the appearance assigned to it.</summary>
    Friend Module AppearanceUse
        ''' <summary>
        ''' Only ForeColor, BackColor and the font reach the control. Alpha, the second colour,
        ''' gradients, borders, image and trimming are ignored, where the real controls paint them.
        ''' </summary>
        Friend Sub ApplyTo(a As Appearance, c As Control)
            If a Is Nothing Then Return
            If Not a.ForeColor.IsEmpty Then c.ForeColor = a.ForeColor
            If Not a.BackColor.IsEmpty Then c.BackColor = a.BackColor
            Dim f As FontData = a.FontData
            If f.Name <> "" OrElse f.SizeInPoints > 0 OrElse f.BoldAsString <> "" Then
                Dim st As FontStyle = If(f.BoldAsString = "True", FontStyle.Bold, FontStyle.Regular) Or
                                      If(f.ItalicAsString = "True", FontStyle.Italic, FontStyle.Regular) Or
                                      If(f.UnderlineAsString = "True", FontStyle.Underline, FontStyle.Regular)
                c.Font = New Font(If(f.Name <> "", f.Name, c.Font.Name), If(f.SizeInPoints > 0, f.SizeInPoints, c.Font.SizeInPoints), st)
            End If
        End Sub

        ''' <summary>
        ''' Where the library aligns text inside its own painted elements, this maps the two axes
        ''' onto one ContentAlignment flag, and a Default axis counts as top or left. For example,
        ''' Center with Default vertical gives 1 &lt;&lt; 1, TopCenter, and Middle with Right gives
        ''' 1 &lt;&lt; 6, MiddleRight.
        ''' </summary>
        Friend Function AlignOf(a As Appearance, current As ContentAlignment) As ContentAlignment
            If a.TextHAlign = HAlign.Default AndAlso a.TextVAlign = VAlign.Default Then Return current
            Dim h As Integer = If(a.TextHAlign = HAlign.Center, 1, If(a.TextHAlign = HAlign.Right, 2, 0))
            Dim v As Integer = If(a.TextVAlign = VAlign.Middle, 1, If(a.TextVAlign = VAlign.Bottom, 2, 0))
            Return CType(1 << (v * 4 + h), ContentAlignment)
        End Function
    End Module

    Public Class ValueListItem
        Public Property DataValue As Object
        Public Property DisplayText As String = ""
    End Class

    Public Class ValueListItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ValueListItem)

        Friend Changed As Action

        Protected Overrides Sub InsertItem(index As Integer, item As ValueListItem)
            MyBase.InsertItem(index, item)
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    ''' <summary>The controls' collections: the designer adds their items as a range.</summary>
    Public Class CollectionIG(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Public Sub AddRange(items As T())
            For Each o As T In items
                Add(o)
            Next
        End Sub
    End Class

    ''' <summary>A collection whose items are also found by their key, whatever its case.</summary>
    Public MustInherit Class CollectionParCle(Of T As Class)
        Inherits CollectionIG(Of T)

        Protected MustOverride Function Cle(item As T) As String

        Friend Function Find(key As String) As T
            For Each o As T In Me
                If String.Equals(Cle(o), key, StringComparison.OrdinalIgnoreCase) Then Return o
            Next
            Return Nothing
        End Function

        Default Public Overloads ReadOnly Property Item(key As String) As T
            Get
                Dim o As T = Find(key)
                If o Is Nothing Then Throw New ArgumentException("Key not found: " & key, NameOf(key))
                Return o
            End Get
        End Property
    End Class

End Namespace
