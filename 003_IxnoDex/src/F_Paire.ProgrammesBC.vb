' Drives the B and C program panels of the pair form: help buttons load bilingual RTF files into
' the shared help window, the B disability amount is filtered, validated, priced and totalled, and
' the print buttons run the section reports. B data flows from txt_B_Inval into
' m_cProg_A.B_L1_MtInval, then through CALC_B_Inval into the stored B premiums, then through
' CALC_B_TOT_Primes into the m_cCALC totals that AFFICHER_Primes shows. The C side sums four
' premium parts the same way, re-checks the class maximum when the class changes, and fills its
' combos from small in-memory tables chosen by language and client data. Validation results go
' into error flags that SET_SAVE_PRINT_SELON_ERR reads. Option Compare Text makes every string
' comparison here case-insensitive, so the "F" and "A" language cases also match lower-case
' values.
Option Compare Text

Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form


    Public Sub cmd_CategEmploi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_CategEmploi.Click

        Dim sFichier_A_Imprimer As String = ""
        Dim sTitre_Fenetre As String = ""

        ' Any language code other than F or A leaves both strings empty, so the help window is
        ' asked for an empty file name and title.
        Select Case g_s_Lang
            Case ("F")
                sFichier_A_Imprimer = "Liste_Occupations_Paire_fr.rtf"
                sTitre_Fenetre = " Catégorie d'emploi"
            Case ("A")
                sFichier_A_Imprimer = "Liste_Occupations_Paire_an.rtf"
                sTitre_Fenetre = " Occupational class"

        End Select

        ' The window is restored and shown before the file is set, then raised so it is not hidden
        ' behind this form.
        With frmAide
            .WindowState = FormWindowState.Normal
            .Show()
            .SET_Fichier_Aide(sFichier_A_Imprimer, sTitre_Fenetre)
            .BringToFront()
        End With
    End Sub

    Public Sub AFFICHER_B_RTB()


        '-------------------------------
        '     CALCULER
        ' et
        'AFFICHER  dans les GRIDs
        '-------------------------------

        CALC_B_TOT_Primes()
        ' The totals must be computed before they are displayed, because AFFICHER_Primes reads the
        ' m_cCALC fields that CALC_B_TOT_Primes has just written.
        AFFICHER_Primes("B")

        '----------------------------------------
        'AFFICHER  ds RichTextBox
        '----
        If m_b_RTB_Actif = False Then
            ' With the rich text view turned off, only the grids are refreshed.
            Exit Sub
        End If

        With rtb_CalcPrimes
            .Clear()
            .SuspendLayout()
            .AcceptsTab = True
        End With


        '----------
        ' Trouver l'onglet selectionné
        '----------
        Dim iTabSelected As Integer
        Dim sTabSelected As String


        With tab_Paire
            ' Reads the selected tab so the rich text output could depend on it; B has no rate
            ' table yet, so only the placeholder line is written below.
            iTabSelected = .SelectedTab.Index
            sTabSelected = .SelectedTab.Text


        End With


        '-------------->>  TEMPORAIRE  
        RTB_AppendLine("Prog B pas de table de taux ... ", True)
        Exit Sub

    End Sub
    Public Sub AFFICHER_C_RTB()


        '-------------------------------
        '     CALCULER
        ' et
        'AFFICHER  dans les GRIDs
        '-------------------------------

        CALC_C_TOT_Primes()
        ' Same order as for B: recompute the C totals, then refresh the grids from them.
        AFFICHER_Primes("C")


        '----------------------------------------
        'AFFICHER  ds RichTextBox
        '----
        If m_b_RTB_Actif = False Then
            Exit Sub
        End If


        With rtb_CalcPrimes
            .Clear()
            .SuspendLayout()
            .AcceptsTab = True
        End With


        '----------
        ' Trouver l'onglet selectionné
        '----------
        Dim iTabSelected As Integer
        Dim sTabSelected As String


        With tab_Paire
            iTabSelected = .SelectedTab.Index
            sTabSelected = .SelectedTab.Text


        End With


    End Sub

    Public Sub CALC_B_TOT_Primes()

        Try
            Dim dPrime_An As Decimal = 0
            Dim dPrime_Ms As Decimal = 0

            With m_cProg_A
                '-------------
                'PRIMES
                '-----
                dPrime_An = .B_L1_MtPrimeInval_An
                ' B has a single premium source, the disability premium that CALC_B_Inval stored,
                ' so the total is that premium plus the fee.
                dPrime_Ms = .B_L1_MtPrimeInval_Ms

            End With


            '-----
            ' Frais gestion
            '-----------------------
            If dPrime_An > 0 Then dPrime_An += 75
            ' The fee is added only when there is a premium, so a zero amount stays zero. Example:
            ' 500 annual and 45 monthly become 575 and 51.75.
            If dPrime_Ms > 0 Then dPrime_Ms += 6.75D

            With m_cCALC
                .B__Tot_Primes_An = dPrime_An
                .B__Tot_Primes_Ms = dPrime_Ms


            End With


        Catch Ex As Exception
            ' An error is reported in a message box, and the m_cCALC totals keep their previous
            ' values.
            MsgBox("Forme Paire" + vbNewLine + " Sub  CALC_B_TOT_Primes()" + vbNewLine + Ex.Message, MsgBoxStyle.Exclamation)

        End Try

    End Sub

    Public Sub CALC_C_TOT_Primes()


        Try
            Dim dPrime_An As Decimal = 0
            Dim dPrime_Ms As Decimal = 0

            With m_cProg_A
                '-------------
                'PRIMES
                '-----

                dPrime_An = .C_FGE_Prime_An + .C_GAR_Inv_Part_Prime_An + .C_GAR_GA_Prime_An + .C_GAR_VIH_Prof_Prime_An
                '-----
                ' Frais gestion
                '-----------------------
                If dPrime_An > 0 Then dPrime_An += 75

                ' Each total is the sum of the four C parts (FGE, partial disability, insurability
                ' guarantee, VIH); for example 300 + 100 + 0 + 50 = 450 annual becomes 525 once
                ' the fee is added.
                dPrime_Ms = .C_FGE_Prime_Ms + .C_GAR_Inv_Part_Prime_Ms + .C_GAR_GA_Prime_Ms + .C_GAR_VIH_Prof_Prime_Ms
                If dPrime_Ms > 0 Then dPrime_Ms += 6.75D


            End With


            With m_cCALC
                .C__Tot_Primes_An = dPrime_An
                .C__Tot_Primes_Ms = dPrime_Ms

            End With


        Catch Ex As Exception
            MsgBox("Forme Paire" + vbNewLine + " Sub  CALC_C_TOT_Primes()" + vbNewLine + Ex.Message, MsgBoxStyle.Exclamation)

        End Try

    End Sub

    Public Sub txt_B_Inval_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_B_Inval.GotFocus

        With m_cProg_A

            ' Shows the raw number without the dollar formatting so it can be edited; a zero
            ' amount shows as an empty box instead of "0".
            If .B_L1_MtInval = 0 Then txt_B_Inval.Text = "" Else txt_B_Inval.Text = .B_L1_MtInval.ToString

        End With

    End Sub
    Public Sub txt_B_Inval_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_B_Inval.KeyDown

        Select Case e.KeyValue
            Case Keys.Enter
                ' Enter moves focus to the help button, which fires LostFocus on the box and so
                ' triggers validation and recalculation.
                Me.cmdHlp_B_Inval.Focus()

        End Select
    End Sub

    Public Sub txt_B_Inval_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_B_Inval.KeyPress

        ' Control keys such as Backspace pass through, and every other non-digit is discarded, so
        ' only whole dollar amounts can be typed.
        If Char.IsControl(e.KeyChar) Then Return
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
            Exit Sub
        End If

    End Sub

    Public Sub txt_B_Inval_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_B_Inval.LostFocus


        Dim blnOk As Boolean = False
        Dim dTotal_Mt As Decimal = 0.0
        ' An empty box is treated as a zero amount.
        Dim sTotal_Mt As String = Trim(txt_B_Inval.Text)
        Try
            If sTotal_Mt.Length = 0 Then
                dTotal_Mt = 0.0
            Else
                dTotal_Mt = CDec(sTotal_Mt)
            End If

            '-------
            'VALEUR  INITIALE
            '-----
            Dim dValeurInitial As Decimal = m_cProg_A.B_L1_MtInval

            '------
            ' VALEUR  MODIFIÉE 
            '------
            m_cProg_A.B_L1_MtInval = dTotal_Mt

            ' The new amount is already stored in m_cProg_A before it is validated, so a rejected
            ' value stays in the model; a failure only skips the formatting and recalculation
            ' below.
            blnOk = VALIDER_B_Mt_INVALIDITE(sTotal_Mt, txt_B_Inval)

            '----------
            'Sortir s'il existe au moins 1 erreur
            '----------
            If blnOk = False Then
                Exit Sub
            End If

            '------
            ' AUCUNE ERREUR ==> 
            '------
            If blnOk = True Then

                'FORMATTER  AVEC $$$
                txt_B_Inval.Text = FORMATER_Dollar_PasCenne(m_cProg_A.B_L1_MtInval)

                'EFFACER  message d'erreur s'il y a
                ErrProvider.SetError(txt_B_Inval, "")

                '------

                '------
                CALC_B_Inval()
                ' Prices the new amount first, because AFFICHER_B_RTB builds its totals from the
                ' premiums that CALC_B_Inval stores.
                AFFICHER_B_RTB()
            End If

        Catch Ex As Exception
            MsgBox("Forme Paire" + vbNewLine + _
                   " Sub txt_B_Inval_LostFocus()" & vbNewLine & _
                   " Etape =  sEtape " & vbNewLine & Ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when the amount passes every check. The first failing check jumps to the label,
    ''' so only one message is ever shown; each path also records the result in
    ''' m_b_ERR_B_L1_Mt_Inval (True means an error) and refreshes the save and print state.
    ''' </summary>
    Public Function VALIDER_B_Mt_INVALIDITE(ByVal MtTexte As String, ByVal ctrl As Control) As Boolean
        Const Me_cCst_Max As Decimal = 1200.0
        Const Me_cst_Min As Decimal = 400.0
        Const Me_cst_Step As Decimal = 10.0

        '-------------
        'LOCAL  VARIABLE
        '-------
        Dim iNbErr As Integer = 0
        Dim sTexteErr As String = ""
        Dim dMontant As Decimal = 0.0
        Dim sTexteErr_1 As String = ""
        Dim sTexteErr_2 As String = ""
        Dim sTexteErr_3 As String = ""

        '-------
        '  Verify
        '-------
        Dim blnOk As Boolean = False

        Try
            'LOAD  MESSAGE
            '-------
            Select Case g_s_Lang
                Case ("F")
                    sTexteErr_1 = " Le montant ne doit pas dépasser 1 200 $ "
                    sTexteErr_2 = " Le montant doit être >=  à 400 $ "
                    sTexteErr_3 = " Le montant doit être un multiple de 10 $ "

                Case ("A")
                    sTexteErr_1 = " The amount must not exceed $1,200 "
                    sTexteErr_2 = " The amount must be >=  $400 "
                    sTexteErr_3 = " The amount must be a multiple of $10 "

            End Select
            If Len(Trim(MtTexte)) = 0 Then
                dMontant = 0.0
            Else
                ' A blank text counts as 0, which passes the maximum and minimum checks because
                ' the minimum applies only to positive amounts.
                dMontant = CDec(MtTexte)
            End If

            '------
            'MONTANT > 1200 ==> Erreur
            '----
            If dMontant > Me_cCst_Max Then
                sTexteErr = sTexteErr_1
                iNbErr += 1
                GoTo GO_SET_ERR_PROVIDER
            End If


            '------
            'MONTANT  >0 ET <400 ==>Erreur 
            '----
            If dMontant > 0 And dMontant < Me_cst_Min Then
                sTexteErr = sTexteErr_2
                iNbErr += 1
                GoTo GO_SET_ERR_PROVIDER
            End If

            '------------
            ' Multiple de 10
            '------------------
            If VERIFIER_MODULO_x(dMontant, Me_cst_Step) = False Then
                sTexteErr = sTexteErr_3
                iNbErr += 1
                GoTo GO_SET_ERR_PROVIDER
            End If

            ' When every check passes, the code jumps to the same label with no errors counted.
            GoTo GO_SET_ERR_PROVIDER

        Catch Ex As Exception
            MsgBox("Forme Paire" + vbNewLine + _
                   " Sub  VALIDER_B_Mt_INVALIDITE()" & vbNewLine & _
                   " Etape =  sEtape " & vbNewLine & Ex.Message, MsgBoxStyle.Exclamation)
        Finally

        End Try


GO_SET_ERR_PROVIDER:
        '------
        'PAS  D'ERREUR  ==>Effacer Texte
        '-----
        If iNbErr = 0 Then
            ErrProvider.SetError(ctrl, "")
            blnOk = False
            VALIDER_B_Mt_INVALIDITE = True
        Else
            ErrProvider.SetError(ctrl, sTexteErr)
            blnOk = True
            VALIDER_B_Mt_INVALIDITE = False
        End If
        m_b_ERR_B_L1_Mt_Inval = blnOk


        ' Lets the save and print controls react to the new error state.
        SET_SAVE_PRINT_SELON_ERR()

    End Function
    Public Sub AFFICHER_Tab_B_PAIRE()

        Try

            With m_cProg_A
                ' Loads the panel from the model; with no amount, the taxable-benefit box is
                ' cleared no matter what is stored in B_PrestImposab.
                If .B_L1_MtInval > 0 Then
                    txt_B_Inval.Text = FORMATER_Dollar_PasCenne(.B_L1_MtInval)
                    chk_B_PrestationImposable.Checked = .B_PrestImposab

                Else
                    txt_B_Inval.Text = ""
                    chk_B_PrestationImposable.Checked = False

                End If
            End With


        Catch Ex As Exception
            MsgBox("Forme Paire" + vbNewLine + _
                    " Sub  AFFICHER_Tab_B_PAIRE()" & vbNewLine + _
                     Ex.Message, MsgBoxStyle.Exclamation)

        End Try

    End Sub

    Public Sub CALC_B_Inval()


        '-----------------------------
        'Age Invalidité ==> Classe 2
        '-----------
        'Save Base des primes en mémoire
        '-----

        Try
            Dim dPrime_An As Decimal = 0.0
            Dim dPrime_Ms As Decimal = 0.0
            Dim dPrimeTEMP_An As Decimal = 0.0


            ' The B base premium is always looked up with this fixed age string and class 2, next
            ' to the client's smoker status, sex, class code and Age_PPA.
            Dim sAge As String = "090"
            Dim iClasse As Integer = 2


            With m_cProg_A

                dPrimeTEMP_An = PAIRE_CALC_B_Prime_Base(.B_L1_MtInval, _
                                                        m_cClient_EC.Fumeur, _
                                                        m_cClient_EC.Sexe, _
                                                        iClasse, _
                                                        sAge, _
                                                        m_cProg_A.Cli_ClasseCd, _
                                                        m_cClient_EC.Age_PPA, _
                                                        dPrime_An)

            End With


            '----------

            If dPrimeTEMP_An <> 0 Then
                ' The discount is applied only to a non-zero base premium.
                dPrimeTEMP_An = CALC_A_RABAIS(dPrimeTEMP_An)

                ' The monthly premium is the discounted annual premium × 0.09, rounded to 2
                ' decimals; for example 500 gives 45.00.
                dPrime_Ms = ArondirMtDecimal_2decimales(Convert.ToDouble(dPrimeTEMP_An) * 0.09)
            Else
                dPrime_Ms = 0
            End If


            '-------------
            'SAVE  PRIMES
            '-----
            With m_cProg_A
                ' These stored premiums are what CALC_B_TOT_Primes reads to build the B totals.
                .B_L1_MtPrimeInval_An = dPrimeTEMP_An
                .B_L1_MtPrimeInval_Ms = dPrime_Ms

            End With


        Catch Ex As Exception
            MsgBox("Forme Paire" + vbNewLine + _
                    " Sub  CALC_B_Inval()" & vbNewLine + _
                     Ex.Message, MsgBoxStyle.Exclamation)

        End Try


    End Sub

    Public Sub cmdHlp_B_Inval_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHlp_B_Inval.Click

        Dim sFichier_A_Imprimer As String = ""
        Dim sTitre_Fenetre As String = ""

        Select Case g_s_Lang
            Case ("F")
                ' The same language switch as the occupation help, with the B program help file;
                ' any other language code leaves the strings empty.
                sFichier_A_Imprimer = "b_aide PAIRE accident seulement.rtf"
                sTitre_Fenetre = " PAIRE Accident seulement "
            Case ("A")
                sFichier_A_Imprimer = "ang_b_aide PAIRE accident seulement.rtf"
                sTitre_Fenetre = " PAIRE Accident coverage only "


        End Select

        With frmAide
            .WindowState = FormWindowState.Normal
            .Show()
            .SET_Fichier_Aide(sFichier_A_Imprimer, sTitre_Fenetre)
            .BringToFront()
        End With

    End Sub

    Public Sub cmd_Print_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Print_B.Click


        '----------------------------------------------
        '   MESSAGE  BOX  selon     Français   /Anglais 
        '--

        Dim sMsg_ChoisirSect As String = ""


        Try

            ' Printing stops when VALIDER_ABC_Save_Rap reports a problem; the Finally block still
            ' runs.
            If VALIDER_ABC_Save_Rap() = False Then
                Exit Sub
            End If

            Select Case g_s_Lang
                Case ("F")
                    sMsg_ChoisirSect = " Choisir au moins une section S.V.P. "
                    ' s_Titre_Mbox is a shared field, so this language-dependent title stays set
                    ' after the method ends.
                    s_Titre_Mbox = "Velretro Assurance - Soumission"

                Case ("A")
                    sMsg_ChoisirSect = " Please select one or more section(s) "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"

            End Select


            '------
            ' Interdire impression si aucune prime
            '--------
            With m_cProg_A
                ' With no disability amount the method exits without a message and nothing is
                ' printed.
                If .B_L1_MtInval = 0 Then Exit Sub

            End With

            ' At least one B section flag must be set; the checkboxes below keep two of these
            ' flags in step with the form.
            If m_b_B_Sec_Couv Or m_b_B_Sec_SomaireTaux Or m_b_B_Sec_DescComplet Then
                ' The button is disabled while the report is built so it cannot start twice;
                ' Finally turns it back on even if the report throws.
                cmd_Print_B.Enabled = False
                RAP__B_Main()
                cmd_Print_B.Enabled = True
            Else

                MsgBox(sMsg_ChoisirSect, MsgBoxStyle.Exclamation, s_Titre_Mbox)
            End If

        Catch Ex As Exception
            MsgBox("Forme Paire" + vbNewLine + _
                    " Sub  cmd_Print_B_Click()" & vbNewLine + _
                     Ex.Message, MsgBoxStyle.Exclamation)
        Finally
            cmd_Print_B.Enabled = True
            ' Runs on every exit path, including the early exits above.
            zCollectGarbage()

        End Try

    End Sub

    Public Sub chk_B_Prt_Couv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_B_Prt_Couv.CheckedChanged

        ' Each checkbox only mirrors its state into the section flag that the print handler tests.
        m_b_B_Sec_Couv = chk_B_Prt_Couv.Checked

    End Sub
    Public Sub chk_B_Prt_SomaireTaux_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_B_Prt_SomaireTaux.CheckedChanged

        m_b_B_Sec_SomaireTaux = chk_B_Prt_SomaireTaux.Checked

    End Sub

    Public Sub chk_C_Prt_Couv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_C_Prt_Couv.CheckedChanged
        m_b_C_Sec_Couv = chk_C_Prt_Couv.Checked

    End Sub

    Public Sub chk_C_Prt_SomaireTaux_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_C_Prt_SomaireTaux.CheckedChanged
        m_b_C_Sec_SomaireTaux = chk_C_Prt_SomaireTaux.Checked
    End Sub

    Public Sub cmd_Print_C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Print_C.Click
        '----------------------------------------------
        '   MESSAGE  BOX  selon     Français   /Anglais 
        '--

        Dim sMsg_ChoisirSect As String = ""
        Dim sMsg_Err As String = ""

        Try

            ' Same gating as the B print: the report check first, then a non-zero amount, then at
            ' least one selected section.
            If VALIDER_ABC_Save_Rap() = False Then
                Exit Sub
            End If

            Select Case g_s_Lang
                Case ("F")
                    sMsg_ChoisirSect = " Choisir au moins une section S.V.P. "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                    sMsg_Err = " P.A.I.E - Veuillez corriger les erreurs "

                Case ("A")
                    sMsg_ChoisirSect = " Please select one or more section(s) "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
                    sMsg_Err = " P.A.I.E - Please, correct the errors "

            End Select


            '------
            ' Interdire impression si aucune prime
            '--------
            With m_cProg_A
                ' The C gate tests the FGE amount only; the other C parts are not checked.
                If .C_FGE_MtInval = 0 Then Exit Sub

            End With

            ' Any one of the five C section flags is enough to start the report.
            If m_b_C_Sec_Couv Or m_b_C_Sec_SomaireTaux Or _
                m_b_C_Sec_ResumeProtect Or m_b_C_Sec_DescComplet Or m_b_C_Sec_AltTableau Then

                cmd_Print_C.Enabled = False
                RAP__C_Main()
                cmd_Print_C.Enabled = True
            Else
                MsgBox(sMsg_ChoisirSect, MsgBoxStyle.Exclamation, s_Titre_Mbox)

            End If

        Catch Ex As Exception
            MsgBox("Forme Paire" + vbNewLine + _
                    " Sub  cmd_Print_C_Click()" & vbNewLine + _
                     Ex.Message, MsgBoxStyle.Exclamation)
        Finally
            cmd_Print_C.Enabled = True
            zCollectGarbage()
        End Try
    End Sub

    Public Sub TRAITER_C_MAX_Classe()

        Dim iMax_Classe As Integer = 0
        Dim dPrevMax_Classe As Decimal = 0.0
        ' Keeps the old maximum so a drop can be detected after it is recomputed.
        dPrevMax_Classe = m_cCALC.C__Max_Classe

        Dim dPrimeMax_An As Decimal = 0.0

        Dim blnOk As Boolean = False

        Try
            With m_cProg_A
                ' The new maximum comes from the client's Age_DA and class code and is stored in
                ' m_cCALC before the display is refreshed.
                iMax_Classe = Convert.ToInt32(PAIRE_CALC_C_PrestMax_Classe(m_cClient_EC.Age_DA, .Cli_ClasseCd))
                m_cCALC.C__Max_Classe = iMax_Classe
            End With
            AFFICHER_C_Max_FGE()

            ' Only a lower maximum triggers TRAITER_C_MAX_Disponible_Diminue, which receives the
            ' previous value; a higher or equal maximum needs no adjustment.
            If m_cCALC.C__Max_Classe < dPrevMax_Classe Then
                TRAITER_C_MAX_Disponible_Diminue(dPrevMax_Classe)
            End If

            ' While m_b_Posting is set, the steps after this point (revalidation and clearing the
            ' guarantee) are skipped.
            If m_b_Posting Then Exit Sub
            ' Checks the current FGE amount again against the new maximum, which sets or clears
            ' the error on txt_C_FGE.
            blnOk = VALIDER_C_Mt_FGE(m_cProg_A.C_FGE_MtInval.ToString, txt_C_FGE)


            '------
            'EFFACER  Garantie
            '------
            If chk_C_GarAssurabilite.Checked Then
                ' A class change always unchecks the insurability guarantee.
                chk_C_GarAssurabilite.Checked = False
            End If

        Catch Ex As Exception
            MsgBox("Forme Paire" + vbNewLine + _
                    " Sub TRAITER_C_MAX_Classe()" & vbNewLine + _
                    " Etape =  sEtape " & vbNewLine + _
                    Ex.Message, MsgBoxStyle.Exclamation)
        Finally

        End Try


    End Sub

    Public Sub LOAD_C_CBO_StructPrimes()

        Dim s10Ans As String = "10 ans"
        Dim sNivelee As String = "Nivelée"

        Try
            'Remplir datatable
            '===========
            Dim dt As New DataTable

            With dt
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(String))
                .Columns.Add("Desc_Ang", GetType(String))


                ' The 10-year structure is offered only up to Age_DA 50; for example a client aged
                ' 50 gets both rows and one aged 51 gets only the level row.
                If m_cClient_EC.Age_DA <= 50 Then .Rows.Add({s10Ans, "C10", "10-year"})

                .Rows.Add({sNivelee, "A65", "Level"})

            End With

            'Assigner
            '=============
            With Me.cbo_C_StrPrime
                ' Rows keep both language labels, and the language decides which one is displayed;
                ' the selected value is always the code.
                .DataSource = dt

                Select Case g_s_Lang
                    Case ("F")
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    Case ("A")
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                End Select


                .ValueMember = "Code"

                ' Both label columns are sized to the combo width, because only one of them is
                ' visible at a time.
                .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
                .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width

                .DisplayLayout.Bands(0).ColHeadersVisible = False
                .DisplayLayout.Bands(0).Columns("Code").Hidden = True

            End With

        Catch Ex As Exception
            MsgBox("Forme Paire" + vbNewLine + _
                    " Sub LOAD_C_CBO_StructPrimes()" + vbNewLine + _
                    " Etape =   " + vbNewLine + _
                    Ex.Message, MsgBoxStyle.Exclamation)

        End Try


    End Sub

    Public Sub LOAD_C_CBO_GAR_InvalPartiel()
        Dim sEtape As String = Nothing
        Dim s6Mois As String = " 6 mois"
        Dim s12Mois As String = " 12 mois"
        Dim s2Ans As String = " 2 ans"


        sEtape = " Remplir cbo_A_Gar_InvalPartiel "
        Try
            'Remplir datatable
            '===========
            Dim dt As New DataTable

            With dt
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(String))
                .Columns.Add("Desc_Ang", GetType(String))

                .Rows.Add({s6Mois, "06M", " 6 months"})
                .Rows.Add({s12Mois, "12M", " 12 months"})

                '-------
                'Pas  2 ANS pour travailleur  à domicile
                '-------
                If Not m_cProg_A.Cli_TravDomicile And m_cProg_A.PeriodeIndemniteFGE = 24 Then

                    .Rows.Add({s2Ans, "02A", " 2 years"})
                End If


            End With

            'Assigner
            '=============
            With Me.cbo_C_Inval_Partiel
                .DataSource = dt

                Select Case g_s_Lang
                    Case ("F")
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    Case ("A")
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                End Select


                .ValueMember = "Code"

                .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
                .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width

                .DisplayLayout.Bands(0).ColHeadersVisible = False
                .DisplayLayout.Bands(0).Columns("Code").Hidden = True

            End With
            ' Lets pending window messages run so the rebound combo is painted before the caller
            ' continues.
            Application.DoEvents()


        Catch Ex As Exception
            MsgBox("Forme Paire" + vbNewLine + _
                    " Sub LOAD_C_CBO_GAR_InvalPartiel()" + vbNewLine + _
                    " Etape = " + sEtape + vbNewLine + _
                    Ex.Message, MsgBoxStyle.Exclamation)

        End Try

    End Sub

    Public Sub LOAD_C_CBO_Carence()
        Dim sEtape As String = Nothing
        ' Both wording and codes are the same in either language, so this table has a single
        ' description column.
        Dim s30 As String = "  30/30"
        Dim s60 As String = "  60/60"

        Try
            sEtape = " Remplir cbo_C_Carence / L2 / L3 / L4"

            'Remplir datatable
            '===========
            Dim dt As New DataTable

            With dt
                .Columns.Add("Description", GetType(String))
                .Columns.Add("Code", GetType(String))
                .Columns.Add("Rang", GetType(Short))

                .Rows.Add({s30, "030", 4})
                .Rows.Add({s60, "060", 6})

            End With

            'Assigner
            '=============
            With Me.cbo_C_FGE_Carence
                .DataSource = dt
                .DisplayMember = "Description"
                .ValueMember = "Code"
                ' Columns are addressed by position: 0 is the visible description, and 1 (code)
                ' and 2 (Rang) are hidden.
                .DisplayLayout.Bands(0).Columns(0).Width = .Width

                .DisplayLayout.Bands(0).ColHeadersVisible = False

                .DisplayLayout.Bands(0).Columns(1).Hidden = True
                .DisplayLayout.Bands(0).Columns(2).Hidden = True

            End With
            Application.DoEvents()


        Catch Ex As Exception
            MsgBox("Forme Paire" + vbNewLine + _
                    " Sub LOAD_C_CBO_Carence()" + vbNewLine + _
                    " Etape = " + sEtape + vbNewLine + _
                    Ex.Message, MsgBoxStyle.Exclamation)

        End Try

    End Sub


End Class
