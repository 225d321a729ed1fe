Option Compare Text

Partial Public Class F_AssDette
    Inherits System.Windows.Forms.Form

#Region "Listes déroulantes : entrée, sortie"
    ''' <summary>
    ''' Whenever one of these ten combos gets focus while its text is empty, its list drops down by
    ''' itself; once a value is shown, focus leaves the list closed.
    ''' </summary>
    Sub cbo_Toutes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_ClasseAD.GotFocus, cbo_GarAssurabil.GotFocus, _
            cbo_Inval_Partiel.GotFocus, cbo_L1_Carence.GotFocus, cbo_L1_Periode.GotFocus, cbo_L2_Carence.GotFocus, cbo_L2_Periode.GotFocus, _
            cbo_L3_AssVie.GotFocus, cbo_Prof_Hab.GotFocus, cbo_StrPrime.GotFocus
        ' La liste s'ouvre d'elle-même tant que rien n'y est choisi
        With CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
            If .Text = "" Then .PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.Dropdown)
        End With
    End Sub

    Sub cbo_Toutes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_ClasseAD.LostFocus, cbo_GarAssurabil.LostFocus, _
            cbo_L1_Carence.LostFocus, cbo_L1_Periode.LostFocus, cbo_L2_Carence.LostFocus, cbo_L2_Periode.LostFocus
        ' The message stays empty unless the class combo is the sender and is blank, so passing it
        ' to SetError below also clears an earlier error once a class is filled in.
        Dim sErrClasse As String = ""
        ' While the form is loading or the code itself is posting values, focus changes must not
        ' re-run validation, so the handler leaves at once.
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo).PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.CloseDropdown)
            If sender Is cbo_ClasseAD And cbo_ClasseAD.Text = "" Then
                sErrClasse = IIf(g_s_Lang = g_c_ANG, " The occupational class is required", " La catégorie d'emploi est à blanc")
            End If
            If sender Is cbo_ClasseAD Then ErrProvider.SetError(cbo_ClasseAD, sErrClasse)
            ' Une garantie d'assurabilité cochée sans montant est retirée
            If sender Is cbo_GarAssurabil And chk_GarAssurabilite.Checked And m_cProg_A.AD_GAR_GA_Mt = 0 Then chk_GarAssurabilite.Checked = False
            ' All three lines are rechecked, not just one, because leaving any of these combos can
            ' make a line complete or incomplete; the save/print state and the summary text are
            ' refreshed only after all three checks.
            For iLigne As Integer = 1 To 3
                VERIF_LIGNE_Inval_Incomplete(iLigne)
            Next
            SET_SAVE_PRINT_SELON_ERR()
            AFFICHER_RTB()
        Catch ex As Exception
            ' Most handlers here end this way: the exception is logged and shown, then the handler
            ' returns without rethrowing, so whatever was stored before the failure stays in
            ' place.
            WriteErrLog(" Sub cbo_Toutes_LostFocus()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub cbo_Toutes_LostFocus()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Listes déroulantes : choix"
    ''' <summary>
    ''' Picking a class stores its code first, then rebuilds the waiting-period and profession lists
    ''' and the total maximum before the full recalculation, so each later step runs after the new
    ''' class is in place.
    ''' </summary>
    Sub cbo_ClasseAD_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_ClasseAD.RowSelected
        If m_b_Loading Or m_b_Posting Then Exit Sub
        If cbo_ClasseAD.ActiveRow Is Nothing Then Exit Sub
        Try
            m_cProg_A.Cli_ClasseCd = cbo_ClasseAD.ActiveRow.Cells("Code").Value.ToString
            ErrProvider.SetError(cbo_ClasseAD, "")
            RELOAD_CBO_Carence()
            LOAD_CBO_Prof_Hab()
            TRAITER_MAX_Tot()
            ' The product tabs open only with a positive salary: a salary of 0 keeps them disabled
            ' even after a class is chosen.
            tab_Prod_AssDet.Enabled = (m_cProg_A.Cli_SalaireAnn > 0)
            CALC_TOUT()
        Catch ex As Exception
            WriteErrLog(" Sub cbo_ClasseAD_RowSelected()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub cbo_ClasseAD_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Le maximum dépend de la classe et du salaire : il est recalculé et les lignes revalidées.
    ''' </summary>
    Private Sub TRAITER_MAX_Tot()
        ' The new maximum is stored before the balance calculation and the displayed maximum are
        ' updated, so those two run after it.
        m_cCALC.AD__Max_Tot = Find_Max_Tot()
        CALC_Solde_Disponible_Tot()
        AFFICHER_MT_Max()
        ' Only lines carrying an amount are revalidated against the new maximum. A line left at 0
        ' is skipped, so no error is raised for a line never filled in.
        If m_cProg_A.AD_L1_MtInval > 0 Then VALIDER_Mt_INVALIDITE(txt_L1_Inval.Text, txt_L1_Inval, 1)
        If m_cProg_A.AD_L2_MtInval > 0 Then VALIDER_Mt_INVALIDITE(txt_L2_Inval.Text, txt_L2_Inval, 2)
        If m_cProg_A.AD_L3_MtInval > 0 Then VALIDER_Mt_INVALIDITE(txt_L3_Inval.Text, txt_L3_Inval, 3)
    End Sub

    ''' <summary>
    ''' The structure code is stored before availability is reset and before the full recalculation,
    ''' both of which run with the new code in place.
    ''' </summary>
    Sub cbo_StrPrime_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_StrPrime.RowSelected
        If m_b_Loading Or m_b_Posting Then Exit Sub
        If cbo_StrPrime.ActiveRow Is Nothing Then Exit Sub
        Try
            m_cProg_A.AD_StructPrime = cbo_StrPrime.ActiveRow.Cells("Code").Value.ToString
            ' Le remboursement aux 15 ans n'existe qu'avec la structure nivelée
            SET_GAR_Disp()
            CALC_TOUT()
        Catch ex As Exception
            WriteErrLog(" Sub cbo_StrPrime_RowSelected()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub cbo_StrPrime_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Sub cbo_Lx_Carence_Periode_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_L1_Carence.RowSelected, _
            cbo_L1_Periode.RowSelected, cbo_L2_Carence.RowSelected, cbo_L2_Periode.RowSelected
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        Dim iLigne As Integer = IIf(sender Is cbo_L1_Carence Or sender Is cbo_L1_Periode, 1, 2)
        Dim sCode As String
        Dim iRang As Short
        If m_b_Loading Or m_b_Posting Then Exit Sub
        If cbo.ActiveRow Is Nothing Then Exit Sub
        Try
            ' Each row gives two values: the Code goes to the program object and the numeric Rang
            ' goes to the calculation object. A non-numeric Rang makes CShort throw, which the
            ' Catch reports, and nothing is stored.
            sCode = cbo.ActiveRow.Cells("Code").Value.ToString
            iRang = CShort(cbo.ActiveRow.Cells("Rang").Value)
            With m_cProg_A
                If sender Is cbo_L1_Carence Then .AD_L1_Carence = sCode : m_cCALC.AD_L1_Inval_Car_Rang = iRang
                If sender Is cbo_L1_Periode Then .AD_L1_Periode = sCode : m_cCALC.AD_L1_Inval_Per_Rang = iRang
                If sender Is cbo_L2_Carence Then .AD_L2_Carence = sCode : m_cCALC.AD_L2_Inval_Car_Rang = iRang
                If sender Is cbo_L2_Periode Then .AD_L2_Periode = sCode : m_cCALC.AD_L2_Inval_Per_Rang = iRang
            End With
            ' Only the line that changed is rechecked and repriced, and the save/print state is
            ' updated in between.
            VERIF_LIGNE_Inval_Incomplete(iLigne)
            SET_SAVE_PRINT_SELON_ERR()
            CALC_PRIME_INVALIDITE(iLigne)
        Catch ex As Exception
            WriteErrLog(" Sub cbo_Lx_Carence_Periode_RowSelected()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub cbo_Lx_Carence_Periode_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The extra m_b_LOAD_CBO_Ass_Vie flag keeps a reload of a life-insurance list from being taken
    ''' as a user choice.
    ''' </summary>
    Sub cbo_Lx_AssVie_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_L1_AssVie.RowSelected, _
            cbo_L2_AssVie.RowSelected, cbo_L3_AssVie.RowSelected
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        Dim dMt As Decimal
        If m_b_Loading Or m_b_Posting Or m_b_LOAD_CBO_Ass_Vie Then Exit Sub
        If cbo.ActiveRow Is Nothing Then Exit Sub
        Try
            ' The row's Montant cell becomes the line's life amount; exactly one of the three
            ' tests below matches the sender.
            dMt = CDec(cbo.ActiveRow.Cells("Montant").Value)
            If sender Is cbo_L1_AssVie Then m_cProg_A.AD_L1_MtAssVie = dMt
            If sender Is cbo_L2_AssVie Then m_cProg_A.AD_L2_MtAssVie = dMt
            If sender Is cbo_L3_AssVie Then m_cProg_A.AD_L3_MtAssVie = dMt
            CALC_GAR_TOUTES()
            AFFICHER_RTB()
        Catch ex As Exception
            WriteErrLog(" Sub cbo_Lx_AssVie_RowSelected()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub cbo_Lx_AssVie_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Like the life lists, this handler ignores selections made while its own list is being
    ''' reloaded (m_b_LOAD_CBO_GAR_Assurabil).
    ''' </summary>
    Sub cbo_GarAssurabil_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_GarAssurabil.RowSelected
        If m_b_Loading Or m_b_Posting Or m_b_LOAD_CBO_GAR_Assurabil Then Exit Sub
        If cbo_GarAssurabil.ActiveRow Is Nothing Then Exit Sub
        Try
            m_cProg_A.AD_GAR_GA_Mt = CDec(cbo_GarAssurabil.ActiveRow.Cells("Montant").Value)
            CALC_GAR_TOUTES()
            AFFICHER_RTB()
        Catch ex As Exception
            WriteErrLog(" Sub cbo_GarAssurabil_RowSelected()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub cbo_GarAssurabil_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The chosen Code is stored as a duration code for either the habitual-profession or the
    ''' partial-disability rider, and all riders are then recalculated.
    ''' </summary>
    Sub cbo_Prof_Hab_Inval_Partiel_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_Prof_Hab.RowSelected, _
            cbo_Inval_Partiel.RowSelected
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = CType(sender, Infragistics.Win.UltraWinGrid.UltraCombo)
        If m_b_Loading Or m_b_Posting Then Exit Sub
        If cbo.ActiveRow Is Nothing Then Exit Sub
        Try
            If sender Is cbo_Prof_Hab Then m_cProg_A.AD_GAR_Prof_Hab_CdDuree = cbo.ActiveRow.Cells("Code").Value.ToString
            If sender Is cbo_Inval_Partiel Then m_cProg_A.AD_GAR_Inv_Part_CdDuree = cbo.ActiveRow.Cells("Code").Value.ToString
            CALC_GAR_TOUTES()
            AFFICHER_RTB()
        Catch ex As Exception
            WriteErrLog(" Sub cbo_Prof_Hab_Inval_Partiel_RowSelected()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub cbo_Prof_Hab_Inval_Partiel_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Avenants"
    ''' <summary>
    ''' Checking the box runs two gates, age and then available tranches. Failing either unchecks
    ''' the box, which runs this handler again down the Else branch, so the rider's fields are reset
    ''' there rather than here.
    ''' </summary>
    Sub chk_GarAssurabilite_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_GarAssurabilite.CheckedChanged
        Dim sMsg As String = ""
        Dim sMsg_2 As String = ""
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            ' If g_s_Lang is neither value, both messages stay empty and the title keeps whatever
            ' it held before.
            Select Case g_s_Lang
                Case g_c_FRA
                    sMsg = " Garantie d'assurabilité élargie - L'âge dépasse 50 ans"
                    sMsg_2 = " ASSUR-DETTE - Garantie d'assurabilité élargie non disponible "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case g_c_ANG
                    sMsg = " Guaranteed insurability (expanded) - Age is over 50 years"
                    sMsg_2 = " ASSURE-DEBT - Guaranteed insurability (expanded) not available "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select

            ' The ON flag is set before the checks, and a failed check then relies on the
            ' re-entrant unchecking to set it back to False.
            If chk_GarAssurabilite.Checked Then
                m_cProg_A.AD_GAR_GA_ON = True
                ' The limit is strict: an age of 50 passes, while 51 is refused.
                If m_cClient_EC.Age_DA > 50 Then
                    MsgBox(sMsg, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                    chk_GarAssurabilite.Checked = False
                    Exit Sub
                End If
                ' The tranche list is loaded before the test, because the tranche count checked
                ' next comes after that load; a count of 0 means the rider cannot be offered.
                LOAD_CBO_GAR_Assurabil()
                If m_cProg_A.AD_GAR_GA_Nb_Tranches = 0 Then
                    MsgBox(sMsg_2, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                    chk_GarAssurabilite.Checked = False
                    Exit Sub
                End If
                ' Focus lands on an empty combo, so its GotFocus handler drops the list open for
                ' the choice.
                cbo_GarAssurabil.Enabled = True
                cbo_GarAssurabil.Focus()
            Else
                ' Unchecking blanks and disables the combo and zeroes the amount, both premiums
                ' and the rate, so nothing from the old choice reaches the totals.
                cbo_GarAssurabil.Text = ""
                cbo_GarAssurabil.Enabled = False
                With m_cProg_A
                    .AD_GAR_GA_ON = False : .AD_GAR_GA_Mt = 0 : .AD_GAR_GA_Prime_An = 0 : .AD_GAR_GA_Prime_Ms = 0
                End With
                m_cCALC.AD_GAR_GA_Taux = 0
            End If
            ' Both the accepted-check path and the uncheck path end by recalculating riders and
            ' refreshing the summary; the refused paths return early and leave that to the
            ' re-entrant call.
            CALC_GAR_TOUTES()
            AFFICHER_RTB()
        Catch ex As Exception
            WriteErrLog(" Sub chk_GarAssurabilite_CheckedChanged()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub chk_GarAssurabilite_CheckedChanged()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Les avenants à cocher seulement; ceux qui ont une liste (profession habituelle, invalidité
    ''' partielle, remboursement de primes) l'ouvrent, la prime suit le choix dans la liste.
    ''' </summary>
    Sub chk_Avenants_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_GarCreanceConjointe.CheckedChanged, _
            chk_Gar_IndemRetro.CheckedChanged, chk_Gar_VIH_Prof.CheckedChanged, chk_Gar_ProlongInv.CheckedChanged, _
            chk_Gar_Prof_Hab.CheckedChanged, chk_Gar_InvalPart.CheckedChanged, chk_Gar_Remb15.CheckedChanged
        ' The sender's state is read once and serves as both the new ON flag and the selector for
        ' what to reset.
        Dim bOn As Boolean = CType(sender, System.Windows.Forms.CheckBox).Checked
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            With m_cProg_A
                If sender Is chk_GarCreanceConjointe Then
                    .AD_GAR_CreanceConj_ON = bOn
                    If Not bOn Then .AD_GAR_CreanceConj_L1_Prime_An = 0 : .AD_GAR_CreanceConj_L1_Prime_Ms = 0 : .AD_GAR_CreanceConj_L2_Prime_An = 0 : .AD_GAR_CreanceConj_L2_Prime_Ms = 0
                ElseIf sender Is chk_Gar_IndemRetro Then
                    .AD_GAR_IndemRetro_ON = bOn
                    If Not bOn Then .AD_GAR_IndemRetro_L1_Prime_An = 0 : .AD_GAR_IndemRetro_L1_Prime_Ms = 0 : .AD_GAR_IndemRetro_L2_Prime_An = 0 : .AD_GAR_IndemRetro_L2_Prime_Ms = 0
                ElseIf sender Is chk_Gar_VIH_Prof Then
                    .AD_GAR_VIH_Prof_ON = bOn
                    If Not bOn Then .AD_GAR_VIH_Prof_L1_Prime_An = 0 : .AD_GAR_VIH_Prof_L1_Prime_Ms = 0 : .AD_GAR_VIH_Prof_L2_Prime_An = 0 : .AD_GAR_VIH_Prof_L2_Prime_Ms = 0
                ElseIf sender Is chk_Gar_ProlongInv Then
                    .AD_GAR_ProlongInv_ON = bOn
                    If Not bOn Then .AD_GAR_ProlongInv_L1_Prime_An = 0 : .AD_GAR_ProlongInv_L1_Prime_Ms = 0 : .AD_GAR_ProlongInv_L2_Prime_An = 0 : .AD_GAR_ProlongInv_L2_Prime_Ms = 0
                ElseIf sender Is chk_Gar_Prof_Hab Then
                    .AD_GAR_Prof_Hab_ON = bOn
                    ' The duration combo follows the box. On check it receives focus, so its list
                    ' opens; on uncheck its text and the stored duration code are cleared along
                    ' with the four premiums.
                    cbo_Prof_Hab.Enabled = bOn
                    If bOn Then
                        cbo_Prof_Hab.Focus()
                    Else
                        cbo_Prof_Hab.Text = "" : .AD_GAR_Prof_Hab_CdDuree = ""
                        .AD_GAR_Prof_Hab_L1_Prime_An = 0 : .AD_GAR_Prof_Hab_L1_Prime_Ms = 0 : .AD_GAR_Prof_Hab_L2_Prime_An = 0 : .AD_GAR_Prof_Hab_L2_Prime_Ms = 0
                    End If
                ElseIf sender Is chk_Gar_InvalPart Then
                    .AD_GAR_Inv_Part_ON = bOn
                    cbo_Inval_Partiel.Enabled = bOn
                    If bOn Then
                        cbo_Inval_Partiel.Focus()
                    Else
                        cbo_Inval_Partiel.Text = "" : .AD_GAR_Inv_Part_CdDuree = ""
                        .AD_GAR_Inv_Part_L1_Prime_An = 0 : .AD_GAR_Inv_Part_L1_Prime_Ms = 0 : .AD_GAR_Inv_Part_L2_Prime_An = 0 : .AD_GAR_Inv_Part_L2_Prime_Ms = 0
                    End If
                ElseIf sender Is chk_Gar_Remb15 Then
                    ' Checking enables and focuses the premium-refund combo. Unchecking is left
                    ' entirely to clearRDP.
                    If bOn Then
                        .AD_GAR_Remb_15_ON = True
                        cbo_A_AD_Rdp.Enabled = True
                        cbo_A_AD_Rdp.Focus()
                    Else
                        clearRDP()
                    End If
                End If
            End With
            ' Every branch, checking or unchecking, ends with a full rider recalculation and a
            ' summary refresh.
            CALC_GAR_TOUTES()
            AFFICHER_RTB()
        Catch ex As Exception
            WriteErrLog(" Sub chk_Avenants_CheckedChanged()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub chk_Avenants_CheckedChanged()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The flag is copied and the summary refreshed; nothing is recalculated, and there is no error
    ''' handling here.
    ''' </summary>
    Sub chk_DroitTransform_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_DroitTransform.CheckedChanged
        If m_b_Loading Or m_b_Posting Then Exit Sub
        m_cProg_A.AD_DroitTransform = chk_DroitTransform.Checked
        AFFICHER_RTB()
    End Sub

    '==============================================================
    ' Type de protection : les avenants et le bloc 100 ans offerts en dépendent
    '==============================================================
    Sub chk_Prot_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_ProtPersonnel.CheckedChanged, _
            chk_ProtCommercial.CheckedChanged, chk_ProtMultiLogement.CheckedChanged, chk_ProtMedecin.CheckedChanged
        ' Whichever box fired, all four protection types and the joint-debt flag are copied
        ' together, so the stored state always mirrors every box.
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            With m_cProg_A
                .AD_ProtectPerso = chk_ProtPersonnel.Checked
                .AD_ProtectCom = chk_ProtCommercial.Checked
                .AD_ProtectMulti = chk_ProtMultiLogement.Checked
                .AD_ProtectMedecin = chk_ProtMedecin.Checked
                .AD_GAR_CreanceConj_ON = chk_GarCreanceConjointe.Checked
            End With
            Verif_Commercial_Disp()
            Verif_Medecin_Disp()
            ' Posting is raised while the partial-disability list is rebuilt and its value set, so
            ' the RowSelected handler, which exits while posting, does not treat this as a user
            ' choice.
            m_b_Posting = True
            LOAD_CBO_GAR_InvalPartiel()
            ' Appending "" turns a Nothing code into an empty string before it is assigned to the
            ' combo.
            cbo_Inval_Partiel.Value = m_cProg_A.AD_GAR_Inv_Part_CdDuree & ""
            ' If the stored code is not in the rebuilt list, no row becomes active and the code is
            ' dropped, e.g. when the new protection types no longer offer that duration.
            If cbo_Inval_Partiel.ActiveRow Is Nothing Then m_cProg_A.AD_GAR_Inv_Part_CdDuree = ""
            ' Posting is lowered before availability and the recalculation run; the Finally lowers
            ' it again if anything in between throws.
            m_b_Posting = False
            SET_GAR_Disp()
            CALC_TOUT()
        Catch ex As Exception
            WriteErrLog(" Sub chk_Prot_CheckedChanged()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub chk_Prot_CheckedChanged()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            m_b_Posting = False
        End Try
    End Sub
#End Region

#Region "Sections à imprimer"
    ''' <summary>
    ''' These five boxes only set module flags; the print command reads them later.
    ''' </summary>
    Sub chk_Prt_Couv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Prt_Couv.CheckedChanged
        m_b_Sec_Couv = chk_Prt_Couv.Checked
    End Sub

    Sub chk_Prt_SomaireTaux_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Prt_SomaireTaux.CheckedChanged
        m_b_Sec_SomaireTaux = chk_Prt_SomaireTaux.Checked
    End Sub

    Sub chk_Prt_ResumeProtect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Prt_ResumeProtect.CheckedChanged
        ' Checking one of these two boxes disables the other, and unchecking it re-enables the
        ' other, so at most one can be chosen.
        m_b_Sec_ResumeProtect = chk_Prt_ResumeProtect.Checked
        ' Le résumé et la description complète s'excluent
        chk_Prt_DescComplet.Enabled = Not m_b_Sec_ResumeProtect
    End Sub

    ''' <summary>
    ''' Mirror of the summary box: checking the full description disables the summary, and
    ''' unchecking frees it again.
    ''' </summary>
    Sub chk_Prt_DescComplet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Prt_DescComplet.CheckedChanged
        m_b_Sec_DescComplet = chk_Prt_DescComplet.Checked
        chk_Prt_ResumeProtect.Enabled = Not m_b_Sec_DescComplet
    End Sub

    Sub chk_Prt_AltTableau_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Prt_AltTableau.CheckedChanged
        m_b_Sec_TableauComp = chk_Prt_AltTableau.Checked
    End Sub

    '==============================================================
    ' Imprime les sections choisies (PDF du dossier temporaire), avec le rapport T10T20 quand il
    ' est choisi, puis ouvre le document.
    '==============================================================
    Sub cmd_Print_A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Print_A.Click
        Dim sMsg_ChoisirSect As String = ""
        Dim sFichier As String
        Dim sFichT10T20 As String
        Try
            ' Validation runs before anything else, so an invalid quote never reaches the section
            ' or premium tests.
            If VALIDER_Save_Rap() = False Then Exit Sub
            Select Case g_s_Lang
                Case g_c_FRA
                    sMsg_ChoisirSect = " Choisir au moins une section S.V.P. "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case g_c_ANG
                    sMsg_ChoisirSect = " Please select one or more section(s) "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select

            ' Interdire impression si aucune prime
            If m_cCALC.AD__Tot_Primes_An = 0 Then Exit Sub

            ' The zero-premium exit comes before this test, so with no premium the missing-section
            ' message is never shown.
            If m_b_Sec_Couv Or m_b_Sec_SomaireTaux Or m_b_Sec_ResumeProtect Or m_b_Sec_DescComplet Or m_b_Sec_TableauComp Then
                ' The button is disabled and the wait cursor shown for the whole report build; the
                ' Finally restores both on success, failure or early exit.
                cmd_Print_A.Enabled = False
                Me.Cursor = Cursors.WaitCursor
                ' Both reports are built every time; each returns a file path, and an empty string
                ' means no file.
                sFichier = RAP__Main_FromMulti()
                sFichT10T20 = RAP_T10T20_Main()
                ' Without a main file nothing is opened, even if the T10T20 file was produced.
                ' With both files, the merged path replaces the main one before opening.
                If sFichier <> "" Then
                    If sFichT10T20 <> "" Then sFichier = MergeRapports(sFichier, sFichT10T20)
                    ' Process.Start opens the file with the application the system associates with
                    ' it.
                    Process.Start(sFichier)
                End If
            Else
                MsgBox(sMsg_ChoisirSect, MsgBoxStyle.Exclamation, s_Titre_Mbox)
            End If
        Catch ex As Exception
            WriteErrLog(" Sub cmd_Print_A_Click()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub cmd_Print_A_Click()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' The button comes back to the save state rather than to True, so it stays disabled
            ' when saving is not allowed.
            cmd_Print_A.Enabled = m_bSaveEnabled
            Me.Cursor = Cursors.Default
            zCollectGarbage()
        End Try
    End Sub
#End Region

#Region "Onglets et barre d'outils"
    '==============================================================
    ' Avant de quitter la protection, chaque ligne doit être complète et la structure choisie
    '==============================================================
    Sub tab_Prod_AssDet_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles tab_Prod_AssDet.SelectedTabChanging
        ' The checks run when a tab change is requested, so setting e.Cancel keeps the user on the
        ' current tab.
        Dim sMsg_Incomplet As String = ""
        Dim sMsg_Struct As String = ""
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            Select Case g_s_Lang
                Case g_c_FRA
                    sMsg_Incomplet = " ASSUR-DETTE - Compléter le délai de carence et la période d'indemnisation de chaque indemnité "
                    sMsg_Struct = " ASSUR-DETTE - Choisir la structure de primes "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case g_c_ANG
                    sMsg_Incomplet = " ASSURE-DEBT - Please complete the waiting period and the benefit period of each benefit "
                    sMsg_Struct = " ASSURE-DEBT - Please select the premium structure "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select
            ' All lines are revalidated and the save/print state updated before the target tab is
            ' looked at, so returning to the protection tab also refreshes the errors.
            For iLigne As Integer = 1 To 3
                VERIF_LIGNE_Inval_Incomplete(iLigne)
            Next
            SET_SAVE_PRINT_SELON_ERR()
            ' Moving to the protection tab is always allowed, since that is where incomplete lines
            ' are fixed.
            If e.Tab.Key.ToLower = "k_p_a_protection" Then Exit Sub

            ' Any incomplete line blocks moving to every other tab.
            If m_b_L1_Incomplet Or m_b_L2_Incomplet Or m_b_L3_Incomplet Then
                e.Cancel = True
                MsgBox(sMsg_Incomplet, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                Exit Sub
            End If
            If m_cProg_A.AD_L1_MtInval + m_cProg_A.AD_L2_MtInval + m_cProg_A.AD_L3_MtInval > 0 And m_cProg_A.AD_StructPrime = "" Then
                e.Cancel = True
                MsgBox(sMsg_Struct, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                Exit Sub
            End If
            ' Before the riders tab is shown, availability is reset from the waiting and benefit
            ' periods, then riders are repriced and the summary refreshed.
            If e.Tab.Key.ToLower = "k_p_a_avenants" Then
                SET_GAR_Disp_Selon_Carencee()
                SET_GAR_Disp_Selon_Periode()
                CALC_GAR_TOUTES()
                AFFICHER_RTB()
            End If
        Catch ex As Exception
            WriteErrLog(" Sub tab_Prod_AssDet_SelectedTabChanging()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub tab_Prod_AssDet_SelectedTabChanging()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Sub tbarBtnHideForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbarBtnHideForm.Click
        ' La forme est cachée, pas fermée : la soumission reste pour le prochain INIT_CLIENT
        Me.Hide()
        ' The client form is brought back to the front, and fMain's calculations are re-enabled
        ' while this form is hidden.
        frmCli.Show()
        frmCli.BringToFront()
        fMain.ENABLE_Calculs(True)
    End Sub

    Sub tbarBtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbarBtnSave.Click
        Try
            ' FORCE LA SAISIE AU CONTROLE PERDANT LE FOCUS
            SendKeys.Send("{TAB}")
            ' DoEvents lets the queued Tab keystroke be processed, so the LostFocus handler of the
            ' field being edited stores its value before validation runs.
            Application.DoEvents()

            ' On a failed validation the handler returns; the Finally still runs and hides the
            ' progress bar.
            If Not VALIDER_Save_Rap() Then Exit Sub

            tbarProgrBar.Visible = True
            ' The bar is given a small starting value and DoEvents repaints it before the saves,
            ' which block the form.
            tbarProgrBar.Value = 2
            Application.DoEvents()

            ' The quote is saved before the T10T20 data, and an exception in the first save skips
            ' the second.
            SAVE_SOUMISSION_AssDette()
            SaveT10T20()

            Marcher_Prog_Bar()
        Catch ex As Exception
            WriteErrLog(" Sub tbarBtnSave_Click()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub tbarBtnSave_Click()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            tbarProgrBar.Visible = False
        End Try
    End Sub
#End Region

#Region "Montants : indemnités, salaire, surprimes, titulaire"
    Private Function LIGNE_De(ByVal sender As Object) As Integer
        If sender Is txt_L1_Inval Then Return 1
        If sender Is txt_L2_Inval Then Return 2
        Return 3
    End Function

    ''' <summary>
    ''' Six boxes share this handler, but only the salary and the three indemnity boxes get their
    ''' text rewritten; the surcharge boxes just have their text selected.
    ''' </summary>
    Sub txt_Montants_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_L1_Inval.GotFocus, txt_L2_Inval.GotFocus, _
            txt_L3_Inval.GotFocus, txt_SalaireAnn.GotFocus, txt_SurpAssInval_PCent.GotFocus, txt_SurpAssVie_PCent.GotFocus
        Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
        Dim dMt As Decimal = 0
        Dim dVie As Decimal = 0
        Dim sCarence As String = ""
        Dim sPeriode As String = ""
        If m_b_Loading Or m_b_Posting Then Exit Sub
        ' Le montant brut, sans format, pour l'édition; 0 laisse la case vide
        If sender Is txt_SalaireAnn Then
            dMt = m_cProg_A.Cli_SalaireAnn
            txt.Text = IIf(dMt = 0, "", dMt.ToString("0"))
        ElseIf sender Is txt_L1_Inval Or sender Is txt_L2_Inval Or sender Is txt_L3_Inval Then
            ' GET_LIGNE_Base is given the line number and the local variables; the resulting dMt
            ' is shown as plain digits, e.g. 25000 becomes "25000" with no separators or dollar
            ' sign.
            GET_LIGNE_Base(LIGNE_De(sender), dMt, sCarence, sPeriode, dVie)
            txt.Text = IIf(dMt = 0, "", dMt.ToString("0"))
        End If
        ' Selecting all the text lets the next keystroke replace the whole amount.
        txt.SelectAll()
    End Sub

    Sub txt_Montants_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_L1_Inval.KeyDown, txt_L2_Inval.KeyDown, _
            txt_L3_Inval.KeyDown, txt_SalaireAnn.KeyDown
        ' Enter acts like Tab: it moves forward in tab order, wrapping at the end, which fires the
        ' LostFocus handlers that store the value. Handled stops the key from going further.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Seuls les chiffres et les touches de contrôle passent : des dollars ou des pourcentages entiers.
    ''' </summary>
    Sub txt_Montants_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_L1_Inval.KeyPress, txt_L2_Inval.KeyPress, _
            txt_L3_Inval.KeyPress, txt_SalaireAnn.KeyPress, txt_SurpAssInval_PCent.KeyPress, txt_SurpAssVie_PCent.KeyPress
        ' Control characters such as Backspace pass; any other non-digit, including the minus
        ' sign, the comma and the period, is blocked.
        If Char.IsControl(e.KeyChar) Then Return
        If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    '==============================================================
    ' Indemnité d'une ligne : gardée, validée, puis la ligne est ouverte ou vidée; le total change,
    ' donc toutes les lignes sont revalidées et recalculées.
    ' Le bloc 65 ans (lignes 1 et 2) et le bloc 100 ans (ligne 3) s'excluent.
    '==============================================================
    Sub txt_Lx_Inval_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_L1_Inval.LostFocus, txt_L2_Inval.LostFocus, _
            txt_L3_Inval.LostFocus
        ' The amount is stored first, then validated; when the block below runs, the line is
        ' opened or emptied and the 65/100-year blocks are rebalanced. Every path then reaches the
        ' shared recalculation at the end.
        Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
        Dim iLigne As Integer = LIGNE_De(sender)
        Dim dMt As Decimal
        Dim dVie As Decimal
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            ' The typed text is turned into an amount; an empty box gives the 0 that later empties
            ' the line.
            dMt = MT_TEXTE(txt.Text)
            With m_cProg_A
                Select Case iLigne
                    ' The current life amount is kept so it can be checked against the new
                    ' indemnity further down.
                    Case 1 : .AD_L1_MtInval = dMt : dVie = .AD_L1_MtAssVie
                    Case 2 : .AD_L2_MtInval = dMt : dVie = .AD_L2_MtAssVie
                    Case 3
                        .AD_L3_MtInval = dMt : dVie = .AD_L3_MtAssVie
                        ' Bloc 100 ans : délai de carence de 90 jours et indemnité de 24 mois
                        .AD_L3_Carence = IIf(dMt > 0, g_c_Carence_090d, "")
                        .AD_L3_Periode = IIf(dMt > 0, g_c_Periode_02d, "")
                        m_cCALC.AD_L3_Inval_Car_Rang = IIf(dMt > 0, 8, 0)
                        m_cCALC.AD_L3_Inval_Per_Rang = IIf(dMt > 0, 1, 0)
                End Select
            End With

            ' The block below runs only when VALIDER_Mt_INVALIDITE returns False.
            If Not VALIDER_Mt_INVALIDITE(txt.Text, txt, iLigne) Then
                ' Posting is raised so that setting the life combos' values does not run their
                ' RowSelected handler; the Finally also lowers it if something throws.
                m_b_Posting = True
                ' A zero amount clears the line's fields and disables them. Any other amount is
                ' reformatted, enables the line and reloads its life list for that amount.
                If dMt = 0 Then
                    CLEAR_LIGNE_Base(iLigne)
                    AUTORISER_LIGNE_Base(False, iLigne)
                Else
                    txt.Text = FORMATER_Dollar_PasCenne(dMt)
                    AUTORISER_LIGNE_Base(True, iLigne)
                    LOAD_CBO_Ass_Vie(iLigne, dMt)
                    ' L'assurance vie choisie reste si elle ne dépasse pas l'indemnité
                    If dVie > dMt Then dVie = 0
                    ' The life amount is written to both the program object and the combo, e.g. a
                    ' life amount of 50000 under a new indemnity of 30000 is reset to 0, while
                    ' 20000 is kept.
                    Select Case iLigne
                        Case 1 : m_cProg_A.AD_L1_MtAssVie = dVie : cbo_L1_AssVie.Value = dVie
                        Case 2 : m_cProg_A.AD_L2_MtAssVie = dVie : cbo_L2_AssVie.Value = dVie
                        Case 3 : m_cProg_A.AD_L3_MtAssVie = dVie : cbo_L3_AssVie.Value = dVie
                    End Select
                End If
                With m_cProg_A
                    gBox_Inval_65ans.Enabled = (.AD_L3_MtInval = 0)
                    If .AD_L1_MtInval + .AD_L2_MtInval > 0 Then gBox_Inval_100ans.Enabled = False
                    ' With a line-3 amount, SET_Blocked_Riders runs; otherwise SET_GAR_Disp runs
                    ' below, after posting is lowered.
                    If .AD_L3_MtInval > 0 Then SET_Blocked_Riders()
                End With
                m_b_Posting = False
                Verif_Commercial_Disp()
                If m_cProg_A.AD_L3_MtInval = 0 Then SET_GAR_Disp()
            End If

            ' This step runs whether or not the validation block ran, because any change of amount
            ' changes the total against the maximum.
            TRAITER_MAX_Tot()
            VERIF_LIGNE_Inval_Incomplete(iLigne)
            SET_SAVE_PRINT_SELON_ERR()
            CALC_TOUT()
        Catch ex As Exception
            WriteErrLog(" Sub txt_Lx_Inval_LostFocus()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub txt_Lx_Inval_LostFocus()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            m_b_Posting = False
        End Try
    End Sub

    Sub txt_SalaireAnn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_SalaireAnn.LostFocus
        Dim sErr As String = ""
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            ' The amount is capped at 999,999,999 before CInt, which keeps it within Integer
            ' range; CInt also rounds any decimal part.
            m_cProg_A.Cli_SalaireAnn = CInt(Math.Min(MT_TEXTE(txt_SalaireAnn.Text), 999999999D))
            ' A salary below 12,000 sets the error and leaves the typed text unformatted, e.g.
            ' 11500 fails while 45000 is shown formatted as dollars.
            If m_cProg_A.Cli_SalaireAnn < 12000 Then
                sErr = IIf(g_s_Lang = g_c_ANG, " Annual salary - the minimum is $12,000", " Le salaire annuel minimal requis est de 12 000 $")
            Else
                txt_SalaireAnn.Text = FORMATER_Dollar_PasCenne(m_cProg_A.Cli_SalaireAnn)
            End If
            m_b_ERR_Salaire = (sErr <> "")
            ErrProvider.SetError(txt_SalaireAnn, sErr)
            SET_SAVE_PRINT_SELON_ERR()
            ' An invalid salary disables the product tabs. The maximum and premiums are still
            ' recomputed from the stored value.
            tab_Prod_AssDet.Enabled = Not m_b_ERR_Salaire
            TRAITER_MAX_Tot()
            CALC_TOUT()
        Catch ex As Exception
            WriteErrLog(" Sub txt_SalaireAnn_LostFocus()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub txt_SalaireAnn_LostFocus()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Sub txt_Surprimes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_SurpAssInval_PCent.LostFocus, txt_SurpAssVie_PCent.LostFocus
        Dim iPcent As Integer
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            ' The percentage is capped at 999 and written back, so typing 1500 shows and stores
            ' 999, and an empty box stores 0.
            iPcent = CInt(Math.Min(MT_TEXTE(CType(sender, System.Windows.Forms.TextBox).Text), 999D))
            CType(sender, System.Windows.Forms.TextBox).Text = iPcent.ToString
            ' Any sender other than the disability box is taken as the life-insurance surcharge.
            If sender Is txt_SurpAssInval_PCent Then m_cProg_A.Cli_SprimeInvalPcent = iPcent Else m_cProg_A.Cli_SprimeAssViePcent = iPcent
            ' Une surprime retire la garantie d'assurabilité élargie
            SET_GAR_Disp()
            CALC_TOUT()
        Catch ex As Exception
            WriteErrLog(" Sub txt_Surprimes_LostFocus()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub txt_Surprimes_LostFocus()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Sub txt_Titulaire_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Titulaire.LostFocus
        If m_b_Loading Or m_b_Posting Then Exit Sub
        ' The holder's name is stored trimmed, and only when the box loses focus.
        m_cProg_A.Cli_Titulaire = Trim(txt_Titulaire.Text)
    End Sub

    Sub txt_Titulaire_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Titulaire.TextChanged
        If m_b_Loading Or m_b_Posting Then Exit Sub
        ' Each keystroke marks the data as changed, even before the name is stored on leaving the
        ' box.
        m_bDataChanged = True
    End Sub
#End Region

End Class
