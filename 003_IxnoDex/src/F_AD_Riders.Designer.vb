<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_AD_Riders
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
        Me.lblAvenants = New System.Windows.Forms.Label()
        Me.cmd_Fermer = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblAvenants
        '
        Me.lblAvenants.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAvenants.Location = New System.Drawing.Point(12, 12)
        Me.lblAvenants.Name = "lblAvenants"
        Me.lblAvenants.Size = New System.Drawing.Size(470, 110)
        Me.lblAvenants.TabIndex = 0
        '
        'cmd_Fermer
        '
        Me.cmd_Fermer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Fermer.Location = New System.Drawing.Point(398, 128)
        Me.cmd_Fermer.Name = "cmd_Fermer"
        Me.cmd_Fermer.Size = New System.Drawing.Size(84, 26)
        Me.cmd_Fermer.TabIndex = 1
        Me.cmd_Fermer.Text = "Fermer"
        Me.cmd_Fermer.UseVisualStyleBackColor = True
        '
        'F_AD_Riders
        '
        Me.AcceptButton = Me.cmd_Fermer
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmd_Fermer
        Me.ClientSize = New System.Drawing.Size(494, 166)
        Me.Controls.Add(Me.lblAvenants)
        Me.Controls.Add(Me.cmd_Fermer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_AD_Riders"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Avenants"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblAvenants As System.Windows.Forms.Label
    Friend WithEvents cmd_Fermer As System.Windows.Forms.Button
End Class
