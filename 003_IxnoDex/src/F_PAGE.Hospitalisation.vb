Option Compare Text
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinGrid

Partial Public Class F_PAGE
    Inherits System.Windows.Forms.Form

#Region "HOSPITALISATION - listes"

    ''' <summary>
    ''' Remplit les listes de l'onglet hospitalisation : indemnités journalières, protections,
    ''' indemnités décès, mutilation, assurance vie et fracture.
    ''' </summary>
    Public Sub LOAD_CBO_HOSP()

        Dim sEtape As String = " Remplir cbo_HOS "
        Try
            ' Each row holds the French text, the integer code and the English text, in the column
            ' order set by NEW_TABLE_CBO. For example, 100 gives "100 $ / jour", 100 and "$100 /
            ' day".
            Dim dtIndemJr As DataTable = NEW_TABLE_CBO(GetType(Integer))
            For Each iMt As Integer In New Integer() {50, 100, 150, 200}
                dtIndemJr.Rows.Add(iMt.ToString & " $ / jour", iMt, "$" & iMt.ToString & " / day")
            Next

            ' The death, mutilation and life lists use the same three amounts. Each gets its own
            ' table, so every combo is bound to a separate set of rows.
            Dim dtDeces As DataTable = NEW_TABLE_CBO(GetType(Integer))
            Dim dtMutil As DataTable = NEW_TABLE_CBO(GetType(Integer))
            Dim dtVie As DataTable = NEW_TABLE_CBO(GetType(Integer))
            For Each iMt As Integer In New Integer() {10000, 25000, 50000}
                ' The French text replaces the group separator with a space. With a comma
                ' separator, 25000 becomes "25 000 $" while the English text stays "$25,000". The
                ' code column keeps the plain integer 25000, which VALEUR_CBO later hands to CInt.
                dtDeces.Rows.Add(iMt.ToString("#,##0").Replace(",", " ") & " $", iMt, "$" & iMt.ToString("#,##0"))
                dtMutil.Rows.Add(iMt.ToString("#,##0").Replace(",", " ") & " $", iMt, "$" & iMt.ToString("#,##0"))
                dtVie.Rows.Add(iMt.ToString("#,##0").Replace(",", " ") & " $", iMt, "$" & iMt.ToString("#,##0"))
            Next

            ' Protection and fracture codes are strings, so these tables type their Code column as
            ' String. The fracture protection list gets its own copy of the same four rows rather
            ' than sharing dtProtec.
            Dim dtProtec As DataTable = NEW_TABLE_CBO(GetType(String))
            Dim dtFrac_Protec As DataTable = NEW_TABLE_CBO(GetType(String))
            For Each sCd As String In New String() {g_PAG_Protect_Individuelle, g_PAG_Protect_Familiale, g_PAG_Protect_Couple, g_PAG_Protect_Mono}
                ' Get_Desc_Langue is called once per language, so each row carries both
                ' descriptions whatever language is active when the tab loads.
                dtProtec.Rows.Add(Get_Desc_Langue(sCd, g_c_FRA, AddressOf PAGE_GET_Desc_Protection), sCd, Get_Desc_Langue(sCd, g_c_ANG, AddressOf PAGE_GET_Desc_Protection))
                dtFrac_Protec.Rows.Add(Get_Desc_Langue(sCd, g_c_FRA, AddressOf PAGE_GET_Desc_Protection), sCd, Get_Desc_Langue(sCd, g_c_ANG, AddressOf PAGE_GET_Desc_Protection))
            Next

            Dim dtFracture As DataTable = NEW_TABLE_CBO(GetType(String))
            For Each sCd As String In New String() {g_PAG_Fractur_Simple, g_PAG_Fractur_Double}
                ' Fracture descriptions are trimmed before they are stored; protection
                ' descriptions are stored as returned.
                dtFracture.Rows.Add(Get_Desc_Langue(sCd, g_c_FRA, AddressOf PAGE_GET_Desc_Fracture_Indem).Trim, sCd, Get_Desc_Langue(sCd, g_c_ANG, AddressOf PAGE_GET_Desc_Fracture_Indem).Trim)
            Next

            ' Binding also disables each combo. A combo becomes usable only when its guarantee
            ' checkbox is ticked.
            INIT_CBO_Page(cbo_HOS_Hos_IndemJr, dtIndemJr)
            INIT_CBO_Page(cbo_HOS_Remb_F_Protec, dtProtec)
            INIT_CBO_Page(cbo_HOS_Deces_Indem, dtDeces)
            INIT_CBO_Page(cbo_HOS_Mutil_Indem, dtMutil)
            INIT_CBO_Page(cbo_HOS_Ass_Vie_Indem, dtVie)
            INIT_CBO_Page(cbo_HOS_Fracture_Indem, dtFracture)
            INIT_CBO_Page(cbo_HOS_Fracture_Protec, dtFrac_Protec)

        Catch ex As Exception
            ' The error is shown to the user and then swallowed. Lists bound before the failure
            ' stay bound, and the later ones are left unbound.
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  LOAD_CBO_HOSP()" & vbNewLine & " Etape = " & sEtape & vbNewLine & _
                   ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' The Rows.Add calls in this file pass values by position, so they depend on this column
    ''' order: French description, code, English description. tCode lets the same layout hold
    ''' integer amounts or string codes.
    ''' </summary>
    Private Function NEW_TABLE_CBO(ByVal tCode As Type) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Desc_Fra", GetType(String))
        dt.Columns.Add("Code", tCode)
        dt.Columns.Add("Desc_Ang", GetType(String))
        Return dt
    End Function

    ''' <summary>
    ''' The lookup receives only the code, so the wanted language travels through the global
    ''' g_s_Lang. The current value is saved first and put back in Finally, so the user's language
    ''' is restored even when fDesc throws.
    ''' </summary>
    Private Function Get_Desc_Langue(ByVal sCode As String, ByVal sLang As String, ByVal fDesc As Func(Of String, String)) As String
        Dim sLangSav As String = g_s_Lang
        Try
            g_s_Lang = sLang
            Return fDesc(sCode)
        Finally
            g_s_Lang = sLangSav
        End Try
    End Function

    ''' <summary>
    ''' Lie une liste à sa table : description dans la langue en cours, code caché, sans en-tête.
    ''' </summary>
    Private Sub INIT_CBO_Page(ByVal oCbo As UltraCombo, ByVal dt As DataTable)
        ' VALEUR_CBO and the RowSelected handlers read back the column named "Code".
        CHARGER_CBO_Fra_Ang(oCbo, dt, "Code")
        ' Combos start disabled, and the CheckedChanged handlers below turn them on.
        oCbo.Enabled = False
    End Sub

    ''' <summary>
    ''' The list drops open on focus only when its guarantee is ticked and no row is chosen yet, so
    ''' a user tabbing in is prompted for the missing value. A combo that already has a value, or
    ''' whose guarantee is off, stays closed.
    ''' </summary>
    Private Sub OUVRIR_CBO_Si_Vide(ByVal oCbo As UltraCombo, ByVal bGar_ON As Boolean)
        If bGar_ON And oCbo.ActiveRow Is Nothing Then
            oCbo.PerformAction(UltraComboAction.Dropdown)
        End If
    End Sub

    ''' <summary>
    ''' Returns the Code cell of the chosen row, or Nothing when no row is active. Callers turn
    ''' Nothing into 0 for amounts or "" for codes before storing it.
    ''' </summary>
    Private Function VALEUR_CBO(ByVal oCbo As UltraCombo) As Object
        If oCbo.ActiveRow Is Nothing Then Return Nothing
        Return oCbo.ActiveRow.Cells("Code").Value
    End Function

#End Region

#Region "HOSPITALISATION - disponibilité, effacer, calculer"

    ''' <summary>
    ''' Les garanties de l'onglet hospitalisation et l'exonération ne s'offrent pas avant 30 jours
    ''' de vie.
    ''' </summary>
    Public Sub SET_GAR_HOSP_Disp()
        ' bDisp is False only for a client who is 0 years old and also under 30 days old. For
        ' example, 0 years and 20 days gives False, while 0 years and 45 days, or 1 year, gives
        ' True.
        Dim bDisp As Boolean
        Try
            bDisp = Not (m_cClient_EC.Age_PPA = 0 And m_cClient_EC.Age_enJours < 30)

            ' The availability flags are kept in fields as well as applied to the checkboxes. The
            ' exoneration flag follows the same age rule as the hospital guarantees G to M.
            m_b_HOSP_G_Gar_Disp_RembF_Acc = bDisp
            m_b_HOSP_H_Gar_Disp_RembF_Acc_Mal = bDisp
            m_b_HOSP_I_Gar_Disp_Hosp_Acc = bDisp
            m_b_HOSP_J_Gar_Disp_Hosp_Acc_Mal = bDisp
            m_b_HOSP_K_Gar_Disp_Deces_Mutil = bDisp
            m_b_HOSP_L_Gar_Disp_Ass_Vie = bDisp
            m_b_HOSP_M_Gar_Disp_Fracture = bDisp
            m_b_AUT_A_Gar_Disp_Exo_Prime = bDisp

            ' Clearing runs before the checkboxes are disabled. This way no guarantee is left
            ' ticked, priced or stored in m_cpi behind a disabled box.
            If Not bDisp Then CLEAR_CONTROLS_INIT_HOSP()

            ' When bDisp is True the boxes are re-enabled but keep whatever checked state they
            ' already had.
            chk_HOS_Remb_F_Accident.Enabled = m_b_HOSP_G_Gar_Disp_RembF_Acc
            chk_HOS_Remb_F_Acc_Mal.Enabled = m_b_HOSP_H_Gar_Disp_RembF_Acc_Mal
            chk_HOS_Hos_Accident.Enabled = m_b_HOSP_I_Gar_Disp_Hosp_Acc
            chk_HOS_Hos_Acc_Mal.Enabled = m_b_HOSP_J_Gar_Disp_Hosp_Acc_Mal
            chk_HOS_Deces_Mutil.Enabled = m_b_HOSP_K_Gar_Disp_Deces_Mutil
            chk_HOS_Ass_Vie.Enabled = m_b_HOSP_L_Gar_Disp_Ass_Vie
            chk_HOS_Fracture.Enabled = m_b_HOSP_M_Gar_Disp_Fracture
            chk_HOS_Exo_Prime.Enabled = m_b_AUT_A_Gar_Disp_Exo_Prime

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub SET_GAR_HOSP_Disp()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    Public Sub CLEAR_CONTROLS_INIT_HOSP()
        ' The previous Posting value is saved because this sub is also called from
        ' SET_GAR_HOSP_Disp and may run inside another posting block. Finally puts the value back
        ' even after an error.
        Dim bOldPosting As Boolean = m_b_Posting
        Try
            ' While Posting is True, every CheckedChanged and RowSelected handler in this file
            ' exits at once. Unticking the boxes and emptying the combos below therefore neither
            ' recalculates step by step nor overwrites m_cpi.
            m_b_Posting = True
            For Each oChk As Infragistics.Win.UltraWinEditors.UltraCheckEditor In New Infragistics.Win.UltraWinEditors.UltraCheckEditor() { _
                        chk_HOS_Hos_Accident, chk_HOS_Hos_Acc_Mal, chk_HOS_Remb_F_Accident, chk_HOS_Remb_F_Acc_Mal, _
                        chk_HOS_Deces_Mutil, chk_HOS_Ass_Vie, chk_HOS_Fracture, chk_HOS_Exo_Prime}
                oChk.Checked = False
            Next
            For Each oCbo As UltraCombo In New UltraCombo() {cbo_HOS_Hos_IndemJr, cbo_HOS_Remb_F_Protec, cbo_HOS_Deces_Indem, _
                                                               cbo_HOS_Mutil_Indem, cbo_HOS_Ass_Vie_Indem, cbo_HOS_Fracture_Indem, cbo_HOS_Fracture_Protec}
                ' Each combo is emptied and disabled. It is enabled again only when its guarantee
                ' is ticked.
                oCbo.Value = Nothing
                oCbo.Enabled = False
            Next
            ' Because the handlers were suppressed, m_cpi is reset here by hand: flags to False,
            ' amounts to 0 and codes to "".
            With m_cpi
                .HOS_G__GAR_RembF_Acc = False : .HOS_G_RembF_Protect = ""
                .HOS_H__GAR_RembF_Acc_Mal = False : .HOS_H_RembF_Protect = ""
                .HOS_I__GAR_Hosp_Acc = False : .HOS_I_Hosp_Indem_Jour = 0
                .HOS_J__GAR_Hosp_Acc_Mal = False : .HOS_J_Hosp_Indem_Jour = 0
                .HOS_K__GAR_Deces_Mutil = False : .HOS_K_Deces_Indem = 0 : .HOS_K_Mutil_Indem = 0
                .HOS_L__GAR_Ass_Vie = False : .HOS_L_Ass_Vie_Indem = 0
                .HOS_M__GAR_Fracture = False : .HOS_M_Fracture_CdIndem = "" : .HOS_M_Fracture_Protect = ""
                .AUT_A__GAR_Exo_Prime = False
            End With
            ' The incomplete flags are cleared so a blank line no longer blocks saving or
            ' printing.
            m_b_HOS_K_Incomplet = False
            m_b_HOS_M_Incomplet = False
            ' Recalculating after the reset writes zero premiums and rates for G to M and
            ' refreshes the exoneration premium.
            CALC_HOS_PRIMES()
            CALC_AUT_A_PRIME_Exo()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CLEAR_CONTROLS_INIT_HOSP()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            m_b_Posting = bOldPosting
        End Try
    End Sub

    ''' <summary>
    ''' Décès-mutilation sans ses deux indemnités, ou fracture sans indemnité et protection, est
    ''' incomplet.
    ''' </summary>
    Public Sub VERIF_HOS_LIGNE_Incomplete()
        With m_cpi
            ' K needs both amounts. For example, K ticked with death 25000 and mutilation 0 is
            ' incomplete. An unticked guarantee is never incomplete.
            m_b_HOS_K_Incomplet = .HOS_K__GAR_Deces_Mutil And (.HOS_K_Deces_Indem = 0 Or .HOS_K_Mutil_Indem = 0)
            ' For M, both string codes must be non-empty. The empty string is the "nothing chosen"
            ' value that the handlers store.
            m_b_HOS_M_Incomplet = .HOS_M__GAR_Fracture And (.HOS_M_Fracture_CdIndem.Length = 0 Or .HOS_M_Fracture_Protect.Length = 0)
        End With
    End Sub

    ''' <summary>
    ''' Primes G à M lues par M_Page selon l'âge : la surprime hospitalisation / remboursement
    ''' s'applique à G, H, I et J, la surprime vie (pourcentage et fixe par 1 000 $) à l'assurance vie.
    ''' </summary>
    Public Sub CALC_HOS_PRIMES()

        ' Every guarantee is priced on the client's age in whole years.
        Dim iAge As Integer = m_cClient_EC.Age_PPA
        Dim dTaux As Decimal
        Dim bErr As Boolean
        Dim dPrime As Decimal
        Try
            ' The incomplete flags are refreshed first because K and M are priced only when
            ' complete.
            VERIF_HOS_LIGNE_Incomplete()
            With m_cpi
                ' G - remboursement de frais, accident
                dPrime = 0 : dTaux = 0
                If .HOS_G__GAR_RembF_Acc And .HOS_G_RembF_Protect.Length > 0 Then
                    ' The base premium is raised by the hospital surcharge percentage. For
                    ' example, a base of 100 with Sprime_HOSP_REMB 10 gives 110.
                    dPrime = PAGE_CALC_HOS_G_Remb_Frais_Acc(iAge, .HOS_G_RembF_Protect, dTaux, bErr) * (1 + .Sprime_HOSP_REMB / 100)
                End If
                m_cpc.HOS_G_Taux_RembF_Acc = dTaux
                .HOS_G_Prime_An_RembF_Acc = ArondirMtDecimal_2decimales(dPrime)
                ' The monthly figure is 0.09 of the rounded annual premium, rounded again. An
                ' annual premium of 110.00 gives 9.90.
                .HOS_G_Prime_Ms_RembF_Acc = ArondirMtDecimal_2decimales(.HOS_G_Prime_An_RembF_Acc * 0.09)

                ' H - remboursement de frais, accident ou maladie
                dPrime = 0 : dTaux = 0
                If .HOS_H__GAR_RembF_Acc_Mal And .HOS_H_RembF_Protect.Length > 0 Then
                    ' H is the only hospital guarantee whose base premium also depends on the
                    ' client's sex.
                    dPrime = PAGE_CALC_HOS_H_Remb_Frais_Acc_Mal(iAge, m_cClient_EC.Sexe, .HOS_H_RembF_Protect, dTaux, bErr) * (1 + .Sprime_HOSP_REMB / 100)
                End If
                m_cpc.HOS_H_Taux_RembF_Acc_Mal = dTaux
                .HOS_H_Prime_An_RembF_Acc_M = ArondirMtDecimal_2decimales(dPrime)
                .HOS_H_Prime_Ms_RembF_Acc_M = ArondirMtDecimal_2decimales(.HOS_H_Prime_An_RembF_Acc_M * 0.09)

                ' I - hospitalisation, accident
                dPrime = 0 : dTaux = 0
                If .HOS_I__GAR_Hosp_Acc And .HOS_I_Hosp_Indem_Jour > 0 Then
                    dPrime = PAGE_CALC_HOS_I_Hosp_Acc(.HOS_I_Hosp_Indem_Jour, iAge, dTaux, bErr) * (1 + .Sprime_HOSP_REMB / 100)
                End If
                m_cpc.HOS_I_Taux_Hosp_Acc = dTaux
                .HOS_I_Prime_An_Hosp_Acc = ArondirMtDecimal_2decimales(dPrime)
                .HOS_I_Prime_Ms_Hosp_Acc = ArondirMtDecimal_2decimales(.HOS_I_Prime_An_Hosp_Acc * 0.09)

                ' J - hospitalisation, accident ou maladie
                dPrime = 0 : dTaux = 0
                If .HOS_J__GAR_Hosp_Acc_Mal And .HOS_J_Hosp_Indem_Jour > 0 Then
                    dPrime = PAGE_CALC_HOS_J_Hosp_Acc_Mal(.HOS_J_Hosp_Indem_Jour, iAge, dTaux, bErr) * (1 + .Sprime_HOSP_REMB / 100)
                End If
                m_cpc.HOS_J_Taux_Hosp_Acc_Mal = dTaux
                .HOS_J_Prime_An_Hosp_Acc_M = ArondirMtDecimal_2decimales(dPrime)
                .HOS_J_Prime_Ms_Hosp_Acc_M = ArondirMtDecimal_2decimales(.HOS_J_Prime_An_Hosp_Acc_M * 0.09)

                ' K - décès et mutilation
                dPrime = 0 : dTaux = 0
                ' K and M are skipped while incomplete, and their base premium is stored without
                ' any surcharge.
                If .HOS_K__GAR_Deces_Mutil And Not m_b_HOS_K_Incomplet Then
                    dPrime = PAGE_CALC_HOS_K_DecesMutil(iAge, .HOS_K_Deces_Indem, .HOS_K_Mutil_Indem, dTaux, bErr)
                End If
                m_cpc.HOS_K_Taux_Deces_Mutil = dTaux
                .HOS_K_Prime_An_Deces_Mutil = ArondirMtDecimal_2decimales(dPrime)
                .HOS_K_Prime_Ms_Deces_Mutil = ArondirMtDecimal_2decimales(.HOS_K_Prime_An_Deces_Mutil * 0.09)

                ' L - assurance vie
                dPrime = 0 : dTaux = 0
                If .HOS_L__GAR_Ass_Vie And .HOS_L_Ass_Vie_Indem > 0 Then
                    dPrime = PAGE_CALC_HOS_L_AssVie(iAge, M_Page.GET_CAPS_CdSexe(m_cClient_EC.Sexe), M_Page.GET_CAPS_CdFumeur(m_cClient_EC.Fumeur), .HOS_L_Ass_Vie_Indem, dTaux, bErr)
                    ' Life insurance takes the percentage surcharge plus a fixed surcharge per 1
                    ' 000 $ of coverage, and the fixed part is rounded on its own. For example,
                    ' base 200, Sprime_VIE 5 and Sprime_FIXE_VIE 2 on 25000 give 210 + 25 × 2 =
                    ' 260.00, then 23.40 monthly.
                    dPrime = dPrime * (1 + .Sprime_VIE / 100) + ArondirMtDecimal_2decimales((.HOS_L_Ass_Vie_Indem / 1000) * .Sprime_FIXE_VIE)
                End If
                m_cpc.HOS_L_Taux_Ass_Vie = dTaux
                .HOS_L_Prime_An_Ass_Vie = ArondirMtDecimal_2decimales(dPrime)
                .HOS_L_Prime_Ms_Ass_Vie = ArondirMtDecimal_2decimales(.HOS_L_Prime_An_Ass_Vie * 0.09)

                ' M - fracture
                dPrime = 0 : dTaux = 0
                If .HOS_M__GAR_Fracture And Not m_b_HOS_M_Incomplet Then
                    dPrime = PAGE_CALC_HOS_M_Fracture(iAge, .HOS_M_Fracture_Protect, .HOS_M_Fracture_CdIndem, dTaux, bErr)
                End If
                m_cpc.HOS_M_Taux_Fracture = dTaux
                .HOS_M_Prime_An_Fracture = ArondirMtDecimal_2decimales(dPrime)
                .HOS_M_Prime_Ms_Fracture = ArondirMtDecimal_2decimales(.HOS_M_Prime_An_Fracture * 0.09)
            End With
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CALC_HOS_PRIMES()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    ''' <summary>
    ''' This is the common tail of every hospital event. It recalculates, redraws the display, then
    ''' updates whether save and print are allowed; that last step depends on the incomplete flags
    ''' just refreshed.
    ''' </summary>
    Private Sub TRAITER_HOS_Changement()
        CALC_HOS_PRIMES()
        AFFICHER_RTB()
        SET_SAVE_PRINT_SELON_ERR()
    End Sub

#End Region

#Region "HOSPITALISATION - événements"

    ' ---- I et J : hospitalisation (l'une ou l'autre) ----
    Public Sub chk_HOS_Hosp_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_HOS_Hos_Accident.CheckedChanged, chk_HOS_Hos_Acc_Mal.CheckedChanged
        Try
            ' m_b_Hos_ou_Conval_Posting stops this shared handler from reacting to its own uncheck
            ' of the other box. Loading and Posting block it during loading and programmatic
            ' resets.
            If m_b_Loading Or m_b_Posting Or m_b_Hos_ou_Conval_Posting Then Exit Sub
            m_b_Hos_ou_Conval_Posting = True
            If sender Is chk_HOS_Hos_Accident And chk_HOS_Hos_Accident.Checked Then chk_HOS_Hos_Acc_Mal.Checked = False
            If sender Is chk_HOS_Hos_Acc_Mal And chk_HOS_Hos_Acc_Mal.Checked Then chk_HOS_Hos_Accident.Checked = False
            m_b_Hos_ou_Conval_Posting = False

            ' Both flags are read after the exclusion step, so at most one of them is True.
            With m_cpi
                .HOS_I__GAR_Hosp_Acc = chk_HOS_Hos_Accident.Checked
                .HOS_J__GAR_Hosp_Acc_Mal = chk_HOS_Hos_Acc_Mal.Checked
                cbo_HOS_Hos_IndemJr.Enabled = .HOS_I__GAR_Hosp_Acc Or .HOS_J__GAR_Hosp_Acc_Mal
                If Not cbo_HOS_Hos_IndemJr.Enabled Then
                    ' Emptying the combo under Posting stops its RowSelected handler from running.
                    m_b_Posting = True
                    cbo_HOS_Hos_IndemJr.Value = Nothing
                    m_b_Posting = False
                End If
                Dim iIndem As Integer = CInt(IIf(VALEUR_CBO(cbo_HOS_Hos_IndemJr) Is Nothing, 0, VALEUR_CBO(cbo_HOS_Hos_IndemJr)))
                .HOS_I_Hosp_Indem_Jour = IIf(.HOS_I__GAR_Hosp_Acc, iIndem, 0)
                .HOS_J_Hosp_Indem_Jour = IIf(.HOS_J__GAR_Hosp_Acc_Mal, iIndem, 0)
            End With
            TRAITER_HOS_Changement()
        Catch ex As Exception
            ' The flag is reset on failure so that later clicks are not ignored for good.
            m_b_Hos_ou_Conval_Posting = False
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub chk_HOS_Hosp_CheckedChanged()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    Public Sub cbo_HOS_Hos_IndemJr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_HOS_Hos_IndemJr.GotFocus
        OUVRIR_CBO_Si_Vide(cbo_HOS_Hos_IndemJr, m_cpi.HOS_I__GAR_Hosp_Acc Or m_cpi.HOS_J__GAR_Hosp_Acc_Mal)
    End Sub

    Public Sub cbo_HOS_Hos_IndemJr_RowSelected(ByVal sender As Object, ByVal e As RowSelectedEventArgs) Handles cbo_HOS_Hos_IndemJr.RowSelected
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            If VALEUR_CBO(cbo_HOS_Hos_IndemJr) Is Nothing Then Exit Sub
            With m_cpi
                If .HOS_I__GAR_Hosp_Acc Then .HOS_I_Hosp_Indem_Jour = CInt(VALEUR_CBO(cbo_HOS_Hos_IndemJr))
                If .HOS_J__GAR_Hosp_Acc_Mal Then .HOS_J_Hosp_Indem_Jour = CInt(VALEUR_CBO(cbo_HOS_Hos_IndemJr))
            End With
            TRAITER_HOS_Changement()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub cbo_HOS_Hos_IndemJr_RowSelected()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ' ---- G et H : remboursement de frais (l'un ou l'autre) ----
    Public Sub chk_HOS_Remb_F_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_HOS_Remb_F_Accident.CheckedChanged, chk_HOS_Remb_F_Acc_Mal.CheckedChanged
        Try
            If m_b_Loading Or m_b_Posting Or m_b_Hos_Remb_F_Posting Then Exit Sub
            m_b_Hos_Remb_F_Posting = True
            If sender Is chk_HOS_Remb_F_Accident And chk_HOS_Remb_F_Accident.Checked Then chk_HOS_Remb_F_Acc_Mal.Checked = False
            If sender Is chk_HOS_Remb_F_Acc_Mal And chk_HOS_Remb_F_Acc_Mal.Checked Then chk_HOS_Remb_F_Accident.Checked = False
            m_b_Hos_Remb_F_Posting = False

            With m_cpi
                .HOS_G__GAR_RembF_Acc = chk_HOS_Remb_F_Accident.Checked
                .HOS_H__GAR_RembF_Acc_Mal = chk_HOS_Remb_F_Acc_Mal.Checked
                ' One protection combo serves both G and H. The chosen code carries over on a
                ' switch, so it moves from G to H when H replaces G.
                cbo_HOS_Remb_F_Protec.Enabled = .HOS_G__GAR_RembF_Acc Or .HOS_H__GAR_RembF_Acc_Mal
                If Not cbo_HOS_Remb_F_Protec.Enabled Then
                    m_b_Posting = True
                    cbo_HOS_Remb_F_Protec.Value = Nothing
                    m_b_Posting = False
                End If
                ' An empty combo gives "", which keeps G or H unpriced in CALC_HOS_PRIMES.
                Dim sProtect As String = CStr(IIf(VALEUR_CBO(cbo_HOS_Remb_F_Protec) Is Nothing, "", VALEUR_CBO(cbo_HOS_Remb_F_Protec)))
                .HOS_G_RembF_Protect = IIf(.HOS_G__GAR_RembF_Acc, sProtect, "")
                .HOS_H_RembF_Protect = IIf(.HOS_H__GAR_RembF_Acc_Mal, sProtect, "")
            End With
            TRAITER_HOS_Changement()
        Catch ex As Exception
            m_b_Hos_Remb_F_Posting = False
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub chk_HOS_Remb_F_CheckedChanged()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    Public Sub cbo_HOS_Remb_F_Protec_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_HOS_Remb_F_Protec.GotFocus
        OUVRIR_CBO_Si_Vide(cbo_HOS_Remb_F_Protec, m_cpi.HOS_G__GAR_RembF_Acc Or m_cpi.HOS_H__GAR_RembF_Acc_Mal)
    End Sub

    Public Sub cbo_HOS_Remb_F_Protec_RowSelected(ByVal sender As Object, ByVal e As RowSelectedEventArgs) Handles cbo_HOS_Remb_F_Protec.RowSelected
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            ' An emptied combo changes nothing. The code goes only to whichever of G or H is
            ' ticked.
            If VALEUR_CBO(cbo_HOS_Remb_F_Protec) Is Nothing Then Exit Sub
            With m_cpi
                If .HOS_G__GAR_RembF_Acc Then .HOS_G_RembF_Protect = CStr(VALEUR_CBO(cbo_HOS_Remb_F_Protec))
                If .HOS_H__GAR_RembF_Acc_Mal Then .HOS_H_RembF_Protect = CStr(VALEUR_CBO(cbo_HOS_Remb_F_Protec))
            End With
            TRAITER_HOS_Changement()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub cbo_HOS_Remb_F_Protec_RowSelected()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ' ---- K : décès et mutilation ----
    Public Sub chk_HOS_Deces_Mutil_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_HOS_Deces_Mutil.CheckedChanged
        Try
            ' K has no partner guarantee, so it needs no re-entry flag.
            If m_b_Loading Or m_b_Posting Then Exit Sub
            With m_cpi
                .HOS_K__GAR_Deces_Mutil = chk_HOS_Deces_Mutil.Checked
                cbo_HOS_Deces_Indem.Enabled = .HOS_K__GAR_Deces_Mutil
                cbo_HOS_Mutil_Indem.Enabled = .HOS_K__GAR_Deces_Mutil
                ' Unticking empties both amount combos under Posting and zeros both amounts, so
                ' VERIF_HOS_LIGNE_Incomplete sees a clean off state.
                If Not .HOS_K__GAR_Deces_Mutil Then
                    m_b_Posting = True
                    cbo_HOS_Deces_Indem.Value = Nothing
                    cbo_HOS_Mutil_Indem.Value = Nothing
                    m_b_Posting = False
                    .HOS_K_Deces_Indem = 0
                    .HOS_K_Mutil_Indem = 0
                End If
            End With
            TRAITER_HOS_Changement()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub chk_HOS_Deces_Mutil_CheckedChanged()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    Public Sub cbo_HOS_Deces_Indem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_HOS_Deces_Indem.GotFocus
        ' Each K combo opens on focus only while K is ticked and that combo is still empty.
        OUVRIR_CBO_Si_Vide(cbo_HOS_Deces_Indem, m_cpi.HOS_K__GAR_Deces_Mutil)
    End Sub

    Public Sub cbo_HOS_Mutil_Indem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_HOS_Mutil_Indem.GotFocus
        OUVRIR_CBO_Si_Vide(cbo_HOS_Mutil_Indem, m_cpi.HOS_K__GAR_Deces_Mutil)
    End Sub

    ''' <summary>
    ''' One handler serves both K combos, so it reads both each time. A combo left empty stores 0,
    ''' which keeps K incomplete until it is filled.
    ''' </summary>
    Public Sub cbo_HOS_Deces_Mutil_RowSelected(ByVal sender As Object, ByVal e As RowSelectedEventArgs) Handles cbo_HOS_Deces_Indem.RowSelected, cbo_HOS_Mutil_Indem.RowSelected
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            ' Selections are ignored while K is off.
            If Not m_cpi.HOS_K__GAR_Deces_Mutil Then Exit Sub
            m_cpi.HOS_K_Deces_Indem = CInt(IIf(VALEUR_CBO(cbo_HOS_Deces_Indem) Is Nothing, 0, VALEUR_CBO(cbo_HOS_Deces_Indem)))
            m_cpi.HOS_K_Mutil_Indem = CInt(IIf(VALEUR_CBO(cbo_HOS_Mutil_Indem) Is Nothing, 0, VALEUR_CBO(cbo_HOS_Mutil_Indem)))
            TRAITER_HOS_Changement()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub cbo_HOS_Deces_Mutil_RowSelected()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ' ---- L : assurance vie ----
    Public Sub chk_HOS_Ass_Vie_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_HOS_Ass_Vie.CheckedChanged
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            With m_cpi
                .HOS_L__GAR_Ass_Vie = chk_HOS_Ass_Vie.Checked
                cbo_HOS_Ass_Vie_Indem.Enabled = .HOS_L__GAR_Ass_Vie
                ' Unticking empties the combo under Posting and zeros the coverage, so L stops
                ' being priced.
                If Not .HOS_L__GAR_Ass_Vie Then
                    m_b_Posting = True
                    cbo_HOS_Ass_Vie_Indem.Value = Nothing
                    m_b_Posting = False
                    .HOS_L_Ass_Vie_Indem = 0
                End If
            End With
            TRAITER_HOS_Changement()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub chk_HOS_Ass_Vie_CheckedChanged()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    Public Sub cbo_HOS_Ass_Vie_Indem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_HOS_Ass_Vie_Indem.GotFocus
        OUVRIR_CBO_Si_Vide(cbo_HOS_Ass_Vie_Indem, m_cpi.HOS_L__GAR_Ass_Vie)
    End Sub

    Public Sub cbo_HOS_Ass_Vie_Indem_RowSelected(ByVal sender As Object, ByVal e As RowSelectedEventArgs) Handles cbo_HOS_Ass_Vie_Indem.RowSelected
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            ' Nothing is stored unless L is ticked and a row is chosen. Unlike K, no zero is
            ' written for an empty choice.
            If Not m_cpi.HOS_L__GAR_Ass_Vie Or VALEUR_CBO(cbo_HOS_Ass_Vie_Indem) Is Nothing Then Exit Sub
            m_cpi.HOS_L_Ass_Vie_Indem = CInt(VALEUR_CBO(cbo_HOS_Ass_Vie_Indem))
            TRAITER_HOS_Changement()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub cbo_HOS_Ass_Vie_Indem_RowSelected()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ' ---- M : fracture ----
    Public Sub chk_HOS_Fracture_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_HOS_Fracture.CheckedChanged
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            With m_cpi
                .HOS_M__GAR_Fracture = chk_HOS_Fracture.Checked
                cbo_HOS_Fracture_Indem.Enabled = .HOS_M__GAR_Fracture
                cbo_HOS_Fracture_Protec.Enabled = .HOS_M__GAR_Fracture
                ' Unticking empties both fracture combos under Posting and resets both codes to
                ' "", leaving M neither priced nor incomplete.
                If Not .HOS_M__GAR_Fracture Then
                    m_b_Posting = True
                    cbo_HOS_Fracture_Indem.Value = Nothing
                    cbo_HOS_Fracture_Protec.Value = Nothing
                    m_b_Posting = False
                    .HOS_M_Fracture_CdIndem = ""
                    .HOS_M_Fracture_Protect = ""
                End If
            End With
            TRAITER_HOS_Changement()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub chk_HOS_Fracture_CheckedChanged()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    Public Sub cbo_HOS_Fracture_Indem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_HOS_Fracture_Indem.GotFocus
        OUVRIR_CBO_Si_Vide(cbo_HOS_Fracture_Indem, m_cpi.HOS_M__GAR_Fracture)
    End Sub

    Public Sub cbo_HOS_Fracture_Protec_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_HOS_Fracture_Protec.GotFocus
        OUVRIR_CBO_Si_Vide(cbo_HOS_Fracture_Protec, m_cpi.HOS_M__GAR_Fracture)
    End Sub

    Public Sub cbo_HOS_Fracture_RowSelected(ByVal sender As Object, ByVal e As RowSelectedEventArgs) Handles cbo_HOS_Fracture_Indem.RowSelected, cbo_HOS_Fracture_Protec.RowSelected
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            If Not m_cpi.HOS_M__GAR_Fracture Then Exit Sub
            ' Both fracture combos are read together. An empty one stores "", which keeps M
            ' incomplete.
            m_cpi.HOS_M_Fracture_CdIndem = CStr(IIf(VALEUR_CBO(cbo_HOS_Fracture_Indem) Is Nothing, "", VALEUR_CBO(cbo_HOS_Fracture_Indem)))
            m_cpi.HOS_M_Fracture_Protect = CStr(IIf(VALEUR_CBO(cbo_HOS_Fracture_Protec) Is Nothing, "", VALEUR_CBO(cbo_HOS_Fracture_Protec)))
            TRAITER_HOS_Changement()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub cbo_HOS_Fracture_RowSelected()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ' ---- Exonération des primes ----
    Public Sub chk_HOS_Exo_Prime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_HOS_Exo_Prime.CheckedChanged
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            ' Exoneration is priced on its own path. Only its premium and the display are
            ' refreshed, not the G to M premiums or the save and print state.
            m_cpi.AUT_A__GAR_Exo_Prime = chk_HOS_Exo_Prime.Checked
            CALC_AUT_A_PRIME_Exo()
            AFFICHER_RTB()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub chk_HOS_Exo_Prime_CheckedChanged()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

#End Region

End Class
