Option Compare Text

''' <summary>
''' Choix des sections des soumissions détaillées imprimées par la soumission multiple.
''' </summary>
Public Class F_PrintOptions

    Private Sub F_PrintOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oLabels As C_T10T20_Labels = Nothing

        ' Labels and button captions come only for "F" and "A". The check boxes' Checked states
        ' are never changed here.
        Select Case g_s_Lang
            Case "F"
                oLabels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.French)
                cmd_Print.Text = "Imprimer"
                cmd_Cancel.Text = "Annuler"
            Case "A"
                oLabels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.English)
                cmd_Print.Text = "Print"
                cmd_Cancel.Text = "Cancel"
        End Select
        ' For any other language oLabels stays Nothing, so the sub exits before dereferencing it
        ' and the designer texts remain.
        If oLabels Is Nothing Then Exit Sub

        ' The section captions come from the same label properties F_T10T20 uses for its print
        ' tab, so both forms show the same wording.
        Me.Text = oLabels.Impression
        lblSections.Text = oLabels.Choix_des_sections_a_imprimer
        chk_Prt_Couv.Text = oLabels.Page_couverture
        chk_Prt_Sommaire.Text = oLabels.Sommaire_de_la_soumission
        chk_Prt_DescComplet.Text = oLabels.Description_complete_de_toutes_les_garanties
    End Sub

End Class
