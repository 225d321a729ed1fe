<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_SOM_T10T20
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
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_SOM_T10T20))
        Me.lbl_NomPrenom = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_T20_Cap3 = New Infragistics.Win.Misc.UltraLabel
        Me.lblT20 = New Infragistics.Win.Misc.UltraLabel
        Me.lblT10 = New Infragistics.Win.Misc.UltraLabel
        Me.lblPrimeMens = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_T10_Cap3 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_T20_Cap2 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_T10_Cap2 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_T20_Cap1 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_T10_Cap1 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_Capital1 = New Infragistics.Win.Misc.UltraLabel
        Me.cmd_Continue = New System.Windows.Forms.Button
        Me.lbl_Capital3 = New Infragistics.Win.Misc.UltraLabel
        Me.lbl_Capital2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblAdmin = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbl_NomPrenom
        '
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance4.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_NomPrenom.Appearance = Appearance4
        Me.lbl_NomPrenom.BackColor = System.Drawing.Color.LightGray
        Me.lbl_NomPrenom.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lbl_NomPrenom.Location = New System.Drawing.Point(12, 12)
        Me.lbl_NomPrenom.Name = "lbl_NomPrenom"
        Me.lbl_NomPrenom.Size = New System.Drawing.Size(458, 37)
        Me.lbl_NomPrenom.TabIndex = 12
        Me.lbl_NomPrenom.Text = "Une assurance vie temporaire pour X Y"
        '
        'lbl_T20_Cap3
        '
        Appearance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance10.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_T20_Cap3.Appearance = Appearance10
        Me.lbl_T20_Cap3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lbl_T20_Cap3.Location = New System.Drawing.Point(360, 141)
        Me.lbl_T20_Cap3.Name = "lbl_T20_Cap3"
        Me.lbl_T20_Cap3.Size = New System.Drawing.Size(110, 37)
        Me.lbl_T20_Cap3.TabIndex = 14
        Me.lbl_T20_Cap3.Text = "99 $"
        '
        'lblT20
        '
        Appearance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Left
        Appearance6.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblT20.Appearance = Appearance6
        Me.lblT20.BackColor = System.Drawing.Color.Gainsboro
        Me.lblT20.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblT20.Location = New System.Drawing.Point(12, 141)
        Me.lblT20.Name = "lblT20"
        Me.lblT20.Size = New System.Drawing.Size(110, 37)
        Me.lblT20.TabIndex = 15
        Me.lblT20.Text = "Temporaire 20 ans"
        '
        'lblT10
        '
        Appearance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Left
        Appearance5.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblT10.Appearance = Appearance5
        Me.lblT10.BackColor = System.Drawing.Color.Gainsboro
        Me.lblT10.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblT10.Location = New System.Drawing.Point(12, 98)
        Me.lblT10.Name = "lblT10"
        Me.lblT10.Size = New System.Drawing.Size(110, 37)
        Me.lblT10.TabIndex = 16
        Me.lblT10.Text = "Temporaire 10 ans"
        '
        'lblPrimeMens
        '
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Left
        Appearance15.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblPrimeMens.Appearance = Appearance15
        Me.lblPrimeMens.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPrimeMens.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblPrimeMens.Location = New System.Drawing.Point(12, 55)
        Me.lblPrimeMens.Name = "lblPrimeMens"
        Me.lblPrimeMens.Size = New System.Drawing.Size(110, 37)
        Me.lblPrimeMens.TabIndex = 17
        Me.lblPrimeMens.Text = "Prime mensuelle pour un capital de :"
        '
        'lbl_T10_Cap3
        '
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance16.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance16.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_T10_Cap3.Appearance = Appearance16
        Me.lbl_T10_Cap3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lbl_T10_Cap3.Location = New System.Drawing.Point(360, 98)
        Me.lbl_T10_Cap3.Name = "lbl_T10_Cap3"
        Me.lbl_T10_Cap3.Size = New System.Drawing.Size(110, 37)
        Me.lbl_T10_Cap3.TabIndex = 18
        Me.lbl_T10_Cap3.Text = "99 $"
        '
        'lbl_T20_Cap2
        '
        Appearance17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance17.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance17.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_T20_Cap2.Appearance = Appearance17
        Me.lbl_T20_Cap2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lbl_T20_Cap2.Location = New System.Drawing.Point(244, 141)
        Me.lbl_T20_Cap2.Name = "lbl_T20_Cap2"
        Me.lbl_T20_Cap2.Size = New System.Drawing.Size(110, 37)
        Me.lbl_T20_Cap2.TabIndex = 20
        Me.lbl_T20_Cap2.Text = "99 $"
        '
        'lbl_T10_Cap2
        '
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance14.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance14.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_T10_Cap2.Appearance = Appearance14
        Me.lbl_T10_Cap2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lbl_T10_Cap2.Location = New System.Drawing.Point(244, 98)
        Me.lbl_T10_Cap2.Name = "lbl_T10_Cap2"
        Me.lbl_T10_Cap2.Size = New System.Drawing.Size(110, 37)
        Me.lbl_T10_Cap2.TabIndex = 21
        Me.lbl_T10_Cap2.Text = "99 $"
        '
        'lbl_T20_Cap1
        '
        Appearance11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance11.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_T20_Cap1.Appearance = Appearance11
        Me.lbl_T20_Cap1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lbl_T20_Cap1.Location = New System.Drawing.Point(128, 141)
        Me.lbl_T20_Cap1.Name = "lbl_T20_Cap1"
        Me.lbl_T20_Cap1.Size = New System.Drawing.Size(110, 37)
        Me.lbl_T20_Cap1.TabIndex = 23
        Me.lbl_T20_Cap1.Text = "99 $"
        '
        'lbl_T10_Cap1
        '
        Appearance13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance13.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_T10_Cap1.Appearance = Appearance13
        Me.lbl_T10_Cap1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lbl_T10_Cap1.Location = New System.Drawing.Point(128, 98)
        Me.lbl_T10_Cap1.Name = "lbl_T10_Cap1"
        Me.lbl_T10_Cap1.Size = New System.Drawing.Size(110, 37)
        Me.lbl_T10_Cap1.TabIndex = 24
        Me.lbl_T10_Cap1.Text = "99 $"
        '
        'lbl_Capital1
        '
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Capital1.Appearance = Appearance1
        Me.lbl_Capital1.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Capital1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lbl_Capital1.Location = New System.Drawing.Point(128, 55)
        Me.lbl_Capital1.Name = "lbl_Capital1"
        Me.lbl_Capital1.Size = New System.Drawing.Size(110, 37)
        Me.lbl_Capital1.TabIndex = 25
        Me.lbl_Capital1.Text = "999 999$"
        '
        'cmd_Continue
        '
        Me.cmd_Continue.ForeColor = System.Drawing.Color.Blue
        Me.cmd_Continue.Location = New System.Drawing.Point(12, 201)
        Me.cmd_Continue.Name = "cmd_Continue"
        Me.cmd_Continue.Size = New System.Drawing.Size(92, 23)
        Me.cmd_Continue.TabIndex = 26
        Me.cmd_Continue.Text = "Continuer"
        Me.cmd_Continue.UseVisualStyleBackColor = True
        '
        'lbl_Capital3
        '
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance2.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Capital3.Appearance = Appearance2
        Me.lbl_Capital3.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Capital3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lbl_Capital3.Location = New System.Drawing.Point(360, 55)
        Me.lbl_Capital3.Name = "lbl_Capital3"
        Me.lbl_Capital3.Size = New System.Drawing.Size(110, 37)
        Me.lbl_Capital3.TabIndex = 27
        Me.lbl_Capital3.Text = "999 999$"
        '
        'lbl_Capital2
        '
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance3.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbl_Capital2.Appearance = Appearance3
        Me.lbl_Capital2.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Capital2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lbl_Capital2.Location = New System.Drawing.Point(244, 55)
        Me.lbl_Capital2.Name = "lbl_Capital2"
        Me.lbl_Capital2.Size = New System.Drawing.Size(110, 37)
        Me.lbl_Capital2.TabIndex = 28
        Me.lbl_Capital2.Text = "999 999$"
        '
        'lblAdmin
        '
        Me.lblAdmin.AutoSize = True
        Me.lblAdmin.Location = New System.Drawing.Point(110, 206)
        Me.lblAdmin.Name = "lblAdmin"
        Me.lblAdmin.Size = New System.Drawing.Size(227, 13)
        Me.lblAdmin.TabIndex = 29
        Me.lblAdmin.Text = "* Incluant le frais administratifXXXXXXXXXXXX"
        '
        'F_SOM_T10T20
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(476, 235)
        Me.Controls.Add(Me.lblAdmin)
        Me.Controls.Add(Me.lbl_Capital2)
        Me.Controls.Add(Me.lbl_Capital3)
        Me.Controls.Add(Me.cmd_Continue)
        Me.Controls.Add(Me.lbl_Capital1)
        Me.Controls.Add(Me.lbl_T10_Cap1)
        Me.Controls.Add(Me.lbl_T20_Cap1)
        Me.Controls.Add(Me.lbl_T10_Cap2)
        Me.Controls.Add(Me.lbl_T20_Cap2)
        Me.Controls.Add(Me.lbl_T10_Cap3)
        Me.Controls.Add(Me.lblPrimeMens)
        Me.Controls.Add(Me.lblT10)
        Me.Controls.Add(Me.lblT20)
        Me.Controls.Add(Me.lbl_T20_Cap3)
        Me.Controls.Add(Me.lbl_NomPrenom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_SOM_T10T20"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Soumission T10-T20"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_NomPrenom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_T20_Cap3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblT20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblT10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPrimeMens As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_T10_Cap3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_T20_Cap2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_T10_Cap2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_T20_Cap1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_T10_Cap1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_Capital1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmd_Continue As System.Windows.Forms.Button
    Friend WithEvents lbl_Capital3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_Capital2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAdmin As System.Windows.Forms.Label
End Class
