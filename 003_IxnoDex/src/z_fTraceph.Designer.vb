<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class z_fTraceph
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtTrace = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtTrace
        '
        Me.txtTrace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTrace.Location = New System.Drawing.Point(0, 0)
        Me.txtTrace.Margin = New System.Windows.Forms.Padding(2)
        Me.txtTrace.Multiline = True
        Me.txtTrace.Name = "txtTrace"
        Me.txtTrace.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTrace.Size = New System.Drawing.Size(492, 266)
        Me.txtTrace.TabIndex = 0
        '
        'z_fTraceph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 266)
        Me.Controls.Add(Me.txtTrace)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "z_fTraceph"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "z_fTraceph"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTrace As System.Windows.Forms.TextBox
End Class
