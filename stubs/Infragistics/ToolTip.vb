' Stands in for the Infragistics Windows Forms controls: Infragistics.Win.UltraWinToolTip.
' The manager shows each control's tip text and title through a Windows Forms ToolTip.
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinToolTip

    Public Class UltraToolTipInfo
        Friend Manager As UltraToolTipManager
        Friend Control As Control
        Private m_Text As String = ""
        Private m_Enabled As DefaultableBoolean

        Public Property ToolTipTitle As String = ""
        Public Property ToolTipImage As ToolTipImage
        Public Property Appearance As New Appearance

        Public Sub New()
        End Sub

        Public Sub New(text As String, image As ToolTipImage, title As String, enabled As DefaultableBoolean)
            m_Text = text
            ToolTipImage = image
            ToolTipTitle = title
            m_Enabled = enabled
        End Sub

        Public Property ToolTipText As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = value
                Show()
            End Set
        End Property

        Public Property Enabled As DefaultableBoolean
            Get
                Return m_Enabled
            End Get
            Set(value As DefaultableBoolean)
                m_Enabled = value
                Show()
            End Set
        End Property

        Friend Sub Show()
            If Manager Is Nothing Then Return
            Manager.Tip.SetToolTip(Control, If(m_Enabled = DefaultableBoolean.False, "", m_Text))
        End Sub
    End Class

    Public Class UltraToolTipManager
        Inherits Component

        Friend ReadOnly Tip As New ToolTip
        Private ReadOnly m_Infos As New Dictionary(Of Control, UltraToolTipInfo)

        ''' <summary>
        ''' DisplayStyle here, and ToolTipImage and Appearance on each info, are only stored; the
        ''' Windows Forms ToolTip shows plain text and a title, with no image or styling, unlike the
        ''' Infragistics tip.
        ''' </summary>
        Public Property DisplayStyle As ToolTipDisplayStyle

        Public Sub New()
            AddHandler Tip.Popup, AddressOf Tip_Popup
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public Sub SetUltraToolTip(control As Control, info As UltraToolTipInfo)
            m_Infos(control) = info
            info.Manager = Me
            info.Control = control
            info.Show()
        End Sub

        Public Function GetUltraToolTip(control As Control) As UltraToolTipInfo
            Dim info As UltraToolTipInfo = Nothing
            If Not m_Infos.TryGetValue(control, info) Then
                info = New UltraToolTipInfo
                SetUltraToolTip(control, info)
            End If
            Return info
        End Function

        Private Sub Tip_Popup(sender As Object, e As PopupEventArgs)
            Dim info As UltraToolTipInfo = Nothing
            If e.AssociatedControl IsNot Nothing AndAlso m_Infos.TryGetValue(e.AssociatedControl, info) Then Tip.ToolTipTitle = info.ToolTipTitle
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
