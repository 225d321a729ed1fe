<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Parametres
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chk_SommaireT10T20 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lbl_CapAss = New Infragistics.Win.Misc.UltraLabel
        Me.txt_CapAss1 = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAss2 = New LS_dotNetControls.MoneyTextBox
        Me.txt_CapAss3 = New LS_dotNetControls.MoneyTextBox
        Me.cmd_OK = New Infragistics.Win.Misc.UltraButton
        Me.cmd_Annuler = New Infragistics.Win.Misc.UltraButton
        Me.SuspendLayout()
        '
        'chk_SommaireT10T20
        '
        Me.chk_SommaireT10T20.Location = New System.Drawing.Point(15, 12)
        Me.chk_SommaireT10T20.Name = "chk_SommaireT10T20"
        Me.chk_SommaireT10T20.Size = New System.Drawing.Size(326, 20)
        Me.chk_SommaireT10T20.TabIndex = 0
        Me.chk_SommaireT10T20.Text = "Soumission abrégée T10/T20"
        '
        'lbl_CapAss
        '
        Me.lbl_CapAss.Location = New System.Drawing.Point(15, 44)
        Me.lbl_CapAss.Name = "lbl_CapAss"
        Me.lbl_CapAss.Size = New System.Drawing.Size(115, 16)
        Me.lbl_CapAss.TabIndex = 1
        Me.lbl_CapAss.Text = "Capital assuré  :"
        '
        'txt_CapAss1
        '
        Me.txt_CapAss1.AllowLeavingOfBlankControl = True
        Me.txt_CapAss1.Location = New System.Drawing.Point(135, 41)
        Me.txt_CapAss1.MaxRange = 2000000
        Me.txt_CapAss1.MinRange = 50000
        Me.txt_CapAss1.Name = "txt_CapAss1"
        Me.txt_CapAss1.Precision = 1000
        Me.txt_CapAss1.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAss1.TabIndex = 2
        Me.txt_CapAss1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_CapAss2
        '
        Me.txt_CapAss2.AllowLeavingOfBlankControl = True
        Me.txt_CapAss2.Location = New System.Drawing.Point(210, 41)
        Me.txt_CapAss2.MaxRange = 2000000
        Me.txt_CapAss2.MinRange = 50000
        Me.txt_CapAss2.Name = "txt_CapAss2"
        Me.txt_CapAss2.Precision = 1000
        Me.txt_CapAss2.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAss2.TabIndex = 3
        Me.txt_CapAss2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_CapAss3
        '
        Me.txt_CapAss3.AllowLeavingOfBlankControl = True
        Me.txt_CapAss3.Location = New System.Drawing.Point(285, 41)
        Me.txt_CapAss3.MaxRange = 2000000
        Me.txt_CapAss3.MinRange = 50000
        Me.txt_CapAss3.Name = "txt_CapAss3"
        Me.txt_CapAss3.Precision = 1000
        Me.txt_CapAss3.Size = New System.Drawing.Size(71, 20)
        Me.txt_CapAss3.TabIndex = 4
        Me.txt_CapAss3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmd_OK
        '
        Me.cmd_OK.Location = New System.Drawing.Point(170, 78)
        Me.cmd_OK.Name = "cmd_OK"
        Me.cmd_OK.Size = New System.Drawing.Size(90, 26)
        Me.cmd_OK.TabIndex = 5
        Me.cmd_OK.Text = "Sauvegarder"
        '
        'cmd_Annuler
        '
        Me.cmd_Annuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Annuler.Location = New System.Drawing.Point(266, 78)
        Me.cmd_Annuler.Name = "cmd_Annuler"
        Me.cmd_Annuler.Size = New System.Drawing.Size(90, 26)
        Me.cmd_Annuler.TabIndex = 6
        Me.cmd_Annuler.Text = "Annuler"
        '
        'F_Parametres
        '
        Me.AcceptButton = Me.cmd_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmd_Annuler
        Me.ClientSize = New System.Drawing.Size(372, 116)
        Me.Controls.Add(Me.chk_SommaireT10T20)
        Me.Controls.Add(Me.lbl_CapAss)
        Me.Controls.Add(Me.txt_CapAss1)
        Me.Controls.Add(Me.txt_CapAss2)
        Me.Controls.Add(Me.txt_CapAss3)
        Me.Controls.Add(Me.cmd_OK)
        Me.Controls.Add(Me.cmd_Annuler)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Parametres"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Paramètres"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk_SommaireT10T20 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lbl_CapAss As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txt_CapAss1 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAss2 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents txt_CapAss3 As LS_dotNetControls.MoneyTextBox
    Friend WithEvents cmd_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmd_Annuler As Infragistics.Win.Misc.UltraButton
End Class
