Option Compare Text

Partial Class F_MultiConfig
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'F_MultiConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(494, 660)
        Me.Controls.Add(Me.btnClearClient)
        Me.Controls.Add(Me.tlpClient)
        Me.Controls.Add(Me.btnAddress)
        Me.Controls.Add(Me.gbox_Vie)
        Me.Controls.Add(Me.gbox_MaladieGrave)
        Me.Controls.Add(Me.gbox_AssurDette)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "F_MultiConfig"
        Me.Text = "Velretro Assurance - Soumission multiple"
        CType(Me.gbox_AssurDette, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_AssurDette.ResumeLayout(False)
        Me.gbox_AssurDette.PerformLayout()
        CType(Me.cbo_Classe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_L2_Periode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_L2_Carence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_L1_Periode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_L1_Carence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbox_MaladieGrave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_MaladieGrave.ResumeLayout(False)
        Me.gbox_MaladieGrave.PerformLayout()
        CType(Me.cboRdpMg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CoverageType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opt_Conditions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbox_Vie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_Vie.ResumeLayout(False)
        Me.gbox_Vie.PerformLayout()
        CType(Me.cboRdpVie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpClient.ResumeLayout(False)
        Me.tlpClient.PerformLayout()
        CType(Me.cbo_U_Fumeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_U_Sexe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsClient1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSet_Cl_t_Multi_MG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSet_Cl_t_Multi_AssDet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSet_Cl_t_Multi_Vie1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
