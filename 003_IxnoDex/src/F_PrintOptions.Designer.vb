<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_PrintOptions
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblSections = New System.Windows.Forms.Label()
        Me.chk_Prt_Couv = New System.Windows.Forms.CheckBox()
        Me.chk_Prt_Sommaire = New System.Windows.Forms.CheckBox()
        Me.chk_Prt_DescComplet = New System.Windows.Forms.CheckBox()
        Me.cmd_Print = New System.Windows.Forms.Button()
        Me.cmd_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblSections
        '
        Me.lblSections.AutoSize = True
        Me.lblSections.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSections.Location = New System.Drawing.Point(12, 12)
        Me.lblSections.Name = "lblSections"
        Me.lblSections.TabIndex = 0
        Me.lblSections.Text = "Choix des sections à imprimer"
        '
        'chk_Prt_Couv
        '
        Me.chk_Prt_Couv.Checked = True
        Me.chk_Prt_Couv.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Prt_Couv.Location = New System.Drawing.Point(24, 36)
        Me.chk_Prt_Couv.Name = "chk_Prt_Couv"
        Me.chk_Prt_Couv.Size = New System.Drawing.Size(260, 20)
        Me.chk_Prt_Couv.TabIndex = 1
        Me.chk_Prt_Couv.Text = "Page couverture"
        '
        'chk_Prt_Sommaire
        '
        Me.chk_Prt_Sommaire.Checked = True
        Me.chk_Prt_Sommaire.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Prt_Sommaire.Location = New System.Drawing.Point(24, 60)
        Me.chk_Prt_Sommaire.Name = "chk_Prt_Sommaire"
        Me.chk_Prt_Sommaire.Size = New System.Drawing.Size(260, 20)
        Me.chk_Prt_Sommaire.TabIndex = 2
        Me.chk_Prt_Sommaire.Text = "Sommaire de la soumission ( taux )"
        '
        'chk_Prt_DescComplet
        '
        Me.chk_Prt_DescComplet.Checked = True
        Me.chk_Prt_DescComplet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Prt_DescComplet.Location = New System.Drawing.Point(24, 84)
        Me.chk_Prt_DescComplet.Name = "chk_Prt_DescComplet"
        Me.chk_Prt_DescComplet.Size = New System.Drawing.Size(260, 20)
        Me.chk_Prt_DescComplet.TabIndex = 3
        Me.chk_Prt_DescComplet.Text = "Description complète de toutes les garanties"
        '
        'cmd_Print
        '
        Me.cmd_Print.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmd_Print.Location = New System.Drawing.Point(96, 116)
        Me.cmd_Print.Name = "cmd_Print"
        Me.cmd_Print.Size = New System.Drawing.Size(84, 26)
        Me.cmd_Print.TabIndex = 4
        Me.cmd_Print.Text = "Imprimer"
        Me.cmd_Print.UseVisualStyleBackColor = True
        '
        'cmd_Cancel
        '
        Me.cmd_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Cancel.Location = New System.Drawing.Point(186, 116)
        Me.cmd_Cancel.Name = "cmd_Cancel"
        Me.cmd_Cancel.Size = New System.Drawing.Size(84, 26)
        Me.cmd_Cancel.TabIndex = 5
        Me.cmd_Cancel.Text = "Annuler"
        Me.cmd_Cancel.UseVisualStyleBackColor = True
        '
        'F_PrintOptions
        '
        Me.AcceptButton = Me.cmd_Print
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmd_Cancel
        Me.ClientSize = New System.Drawing.Size(284, 154)
        Me.Controls.Add(Me.lblSections)
        Me.Controls.Add(Me.chk_Prt_Couv)
        Me.Controls.Add(Me.chk_Prt_Sommaire)
        Me.Controls.Add(Me.chk_Prt_DescComplet)
        Me.Controls.Add(Me.cmd_Print)
        Me.Controls.Add(Me.cmd_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_PrintOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Impression"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblSections As System.Windows.Forms.Label
    Friend WithEvents chk_Prt_Couv As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Prt_Sommaire As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Prt_DescComplet As System.Windows.Forms.CheckBox
    Friend WithEvents cmd_Print As System.Windows.Forms.Button
    Friend WithEvents cmd_Cancel As System.Windows.Forms.Button
End Class
