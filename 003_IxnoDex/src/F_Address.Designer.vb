<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Address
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Address))
        Me.tlpClient = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCodePostal = New System.Windows.Forms.Label()
        Me.txtCodePostal = New System.Windows.Forms.MaskedTextBox()
        Me.lblProvince = New System.Windows.Forms.Label()
        Me.txtProvince = New System.Windows.Forms.TextBox()
        Me.lblVille = New System.Windows.Forms.Label()
        Me.txtVille = New System.Windows.Forms.TextBox()
        Me.lblAdresse = New System.Windows.Forms.Label()
        Me.txtAdresse = New System.Windows.Forms.TextBox()
        Me.lblTel = New System.Windows.Forms.Label()
        Me.txtTelephone = New System.Windows.Forms.MaskedTextBox()
        Me.tlpClient.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpClient
        '
        Me.tlpClient.ColumnCount = 4
        Me.tlpClient.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpClient.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpClient.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpClient.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpClient.Controls.Add(Me.lblCodePostal, 0, 3)
        Me.tlpClient.Controls.Add(Me.txtCodePostal, 1, 3)
        Me.tlpClient.Controls.Add(Me.lblProvince, 0, 2)
        Me.tlpClient.Controls.Add(Me.txtProvince, 1, 2)
        Me.tlpClient.Controls.Add(Me.lblVille, 0, 1)
        Me.tlpClient.Controls.Add(Me.txtVille, 1, 1)
        Me.tlpClient.Controls.Add(Me.lblAdresse, 0, 0)
        Me.tlpClient.Controls.Add(Me.txtAdresse, 1, 0)
        Me.tlpClient.Controls.Add(Me.lblTel, 0, 4)
        Me.tlpClient.Controls.Add(Me.txtTelephone, 1, 4)
        Me.tlpClient.Location = New System.Drawing.Point(0, 0)
        Me.tlpClient.Name = "tlpClient"
        Me.tlpClient.RowCount = 5
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.99901!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.99901!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.99901!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.99901!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.00396!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpClient.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpClient.Size = New System.Drawing.Size(561, 178)
        Me.tlpClient.TabIndex = 15
        '
        'lblCodePostal
        '
        Me.lblCodePostal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCodePostal.AutoSize = True
        Me.lblCodePostal.Location = New System.Drawing.Point(3, 105)
        Me.lblCodePostal.Name = "lblCodePostal"
        Me.lblCodePostal.Size = New System.Drawing.Size(72, 35)
        Me.lblCodePostal.TabIndex = 0
        Me.lblCodePostal.Text = "Code postal : "
        Me.lblCodePostal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCodePostal
        '
        Me.txtCodePostal.Location = New System.Drawing.Point(143, 108)
        Me.txtCodePostal.Mask = ">L0L-0L0"
        Me.txtCodePostal.Name = "txtCodePostal"
        Me.txtCodePostal.Size = New System.Drawing.Size(89, 20)
        Me.txtCodePostal.TabIndex = 9
        '
        'lblProvince
        '
        Me.lblProvince.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProvince.AutoSize = True
        Me.lblProvince.Location = New System.Drawing.Point(3, 70)
        Me.lblProvince.Name = "lblProvince"
        Me.lblProvince.Size = New System.Drawing.Size(58, 35)
        Me.lblProvince.TabIndex = 0
        Me.lblProvince.Text = "Province : "
        Me.lblProvince.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtProvince
        '
        Me.tlpClient.SetColumnSpan(Me.txtProvince, 3)
        Me.txtProvince.Location = New System.Drawing.Point(143, 73)
        Me.txtProvince.MaxLength = 50
        Me.txtProvince.Name = "txtProvince"
        Me.txtProvince.Size = New System.Drawing.Size(320, 20)
        Me.txtProvince.TabIndex = 8
        '
        'lblVille
        '
        Me.lblVille.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblVille.AutoSize = True
        Me.lblVille.Location = New System.Drawing.Point(3, 35)
        Me.lblVille.Name = "lblVille"
        Me.lblVille.Size = New System.Drawing.Size(35, 35)
        Me.lblVille.TabIndex = 0
        Me.lblVille.Text = "Ville : "
        Me.lblVille.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtVille
        '
        Me.tlpClient.SetColumnSpan(Me.txtVille, 3)
        Me.txtVille.Location = New System.Drawing.Point(143, 38)
        Me.txtVille.MaxLength = 50
        Me.txtVille.Name = "txtVille"
        Me.txtVille.Size = New System.Drawing.Size(320, 20)
        Me.txtVille.TabIndex = 7
        '
        'lblAdresse
        '
        Me.lblAdresse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAdresse.AutoSize = True
        Me.lblAdresse.Location = New System.Drawing.Point(3, 0)
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(54, 35)
        Me.lblAdresse.TabIndex = 0
        Me.lblAdresse.Text = "Adresse : "
        Me.lblAdresse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAdresse
        '
        Me.tlpClient.SetColumnSpan(Me.txtAdresse, 3)
        Me.txtAdresse.Location = New System.Drawing.Point(143, 3)
        Me.txtAdresse.MaxLength = 50
        Me.txtAdresse.Name = "txtAdresse"
        Me.txtAdresse.Size = New System.Drawing.Size(320, 20)
        Me.txtAdresse.TabIndex = 6
        '
        'lblTel
        '
        Me.lblTel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTel.AutoSize = True
        Me.lblTel.Location = New System.Drawing.Point(3, 140)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(67, 38)
        Me.lblTel.TabIndex = 0
        Me.lblTel.Text = "Téléphone : "
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(143, 143)
        Me.txtTelephone.Mask = "(000) 000-0000"
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(89, 20)
        Me.txtTelephone.TabIndex = 10
        '
        'F_Address
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 181)
        Me.Controls.Add(Me.tlpClient)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F_Address"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Coordonnées de :"
        Me.tlpClient.ResumeLayout(False)
        Me.tlpClient.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpClient As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCodePostal As System.Windows.Forms.Label
    Friend WithEvents txtCodePostal As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents txtTelephone As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblProvince As System.Windows.Forms.Label
    Friend WithEvents txtProvince As System.Windows.Forms.TextBox
    Friend WithEvents lblVille As System.Windows.Forms.Label
    Friend WithEvents txtVille As System.Windows.Forms.TextBox
    Friend WithEvents lblAdresse As System.Windows.Forms.Label
    Friend WithEvents txtAdresse As System.Windows.Forms.TextBox
End Class
