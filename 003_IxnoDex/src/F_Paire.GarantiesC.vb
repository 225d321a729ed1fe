' Handles the partial disability, occupational HIV and guaranteed insurability guarantees of the
' form, plus a few option checkboxes and the help buttons. Checkbox handlers switch a guarantee on
' or off in m_cProg_A; switching off resets its premiums there and its rate in m_cCALC. The
' CALC_C_PRIME_* methods price a guarantee through a PAIRE_CALC_C_Prime_* helper, using an amount,
' the client's age, sex and smoker status, the class code and the FGE waiting period. They store
' the annual premium, a monthly premium of annual × 0.09 rounded to two decimals, and the points
' returned in cPointsSecs, then refresh the display with AFFICHER_C_RTB. Handlers do nothing while
' m_b_Loading or m_b_Posting is set, and m_b_ERR_C_Mt_FGE stops most calculations. Option Compare
' Text makes every string comparison here case-insensitive, so "f", "06m" or "1a" match their
' upper-case cases.
Option Compare Text

Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form

    '==========================
    ' BOOLEAN - Variable
    '==========================
    '------------------------
    'OBJET
    '------------------------

    '------------------------
    'CONTRÔLES
    '------------------------


    Public Function Existe_A_Periode_65_Une() As Boolean
        '****************************************************************************
        'MODIFICATIONS: 
        '****************************************************************************
        Dim bExST_65_Une As Boolean

        Try
            bExST_65_Une = False


            With m_cCALC
                If .A_L1_Inval_Per_Rang > 0 And m_cProg_A.A_L1_Periode = "65" Then
                    bExST_65_Une = True
                ElseIf .A_L2_Inval_Per_Rang > 0 And m_cProg_A.A_L2_Periode = "65" Then
                    bExST_65_Une = True
                ElseIf .A_L3_Inval_Per_Rang > 0 And m_cProg_A.A_L3_Periode = "65" Then
                    bExST_65_Une = True
                ElseIf .A_L4_Inval_Per_Rang > 0 And m_cProg_A.A_L4_Periode = "65" Then
                    bExST_65_Une = True
                End If
            End With

            ' The result is assigned only here, so after a caught exception the message box shows
            ' and the function returns the Boolean default, False.
            Existe_A_Periode_65_Une = bExST_65_Une

        Catch ex As Exception
            MsgBox("Forme Paire" & ControlChars.CrLf & " Function Existe_A_Periode_65_Une()" & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Function

    Public Sub TRAITER_C_MAX_Disponible_Diminue(ByVal MaxTotAvant_Chg As [Decimal])
        '****************************************************************************
        'Objectif: Si le maximum total disponible est diminué, vérifier si les garanties  
        '                   sont affectée par cette réduction - si c'est le cas un message "exclamation" est donné
        'MODIFICATIONS: 
        '****************************************************************************
        Dim sMsg As String = ""
        Dim b_Diminue As Boolean
        Dim bButtonclick As Boolean

        ' MaxTotAvant_Chg is not read. Whenever an FGE amount exists, the method re-runs its
        ' validation and then warns that the maximum was reduced.
        Try
            ' The language picks the warning text and sets the shared title s_Titre_Mbox. Any
            ' other g_s_Lang value leaves sMsg empty and the title as it was.
            Select Case g_s_Lang
                Case "F" : sMsg = " P.A.I.E. - Indemnité maximum disponible réduite .  "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A" : sMsg = " P.A.I.E. - Business Overhead Expense, the maximum allowed has been reduced  "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select
            '*************************
            ' Frais Généraux
            '*************************
            b_Diminue = False
            With m_cProg_A
                If .C_FGE_MtInval > 0 Then
                    b_Diminue = True
                    ' The amount is passed as text together with the txt_C_FGE box to
                    ' VALIDER_C_Mt_FGE. The returned Boolean does not influence whether the
                    ' warning appears.
                    bButtonclick = Me.VALIDER_C_Mt_FGE(.C_FGE_MtInval.ToString, Me.txt_C_FGE)
                End If

            End With
            '===============================================================================================================================================================================
            If b_Diminue Then
                ' The warning depends only on C_FGE_MtInval being positive, not on whether
                ' validation changed anything.
                MsgBox(sMsg, MsgBoxStyle.Exclamation, s_Titre_Mbox)
            End If

        Catch ex As Exception
            MsgBox("Forme Paire" & ControlChars.CrLf & " Sub  TRAITER_C_MAX_Disponible_Diminue()" & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

#Region "Garanties Inval Partielles"

    ''' <summary>
    ''' When no duration code has been stored yet, two UltraComboAction values are performed on the
    ''' combo as it gains focus. Once a code exists, focusing does nothing extra.
    ''' chk_C_Gar_InvalPart_CheckedChanged focuses this combo right after enabling it.
    ''' </summary>
    Public Sub cbo_C_Inval_Partiel_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_C_Inval_Partiel.GotFocus
        If m_cProg_A.C_GAR_Inv_Part_CdDuree = "" Then
            With Me.cbo_C_Inval_Partiel
                .PerformAction(CType(1, Infragistics.Win.UltraWinGrid.UltraComboAction))
                .PerformAction(CType(6, Infragistics.Win.UltraWinGrid.UltraComboAction))
            End With
        End If
    End Sub
    ''' <summary>
    ''' Selecting a duration row stores its "Code" cell in C_GAR_Inv_Part_CdDuree and reprices the
    ''' guarantee immediately.
    ''' </summary>
    Public Sub cbo_C_Inval_Partiel_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_C_Inval_Partiel.RowSelected
        'se produit lorsque l'usager clique ou tabule dans le combo

        If m_b_Loading = True Or m_b_Posting = True Then Exit Sub

        Try
            With Me.cbo_C_Inval_Partiel
                ' An empty combo text returns before any repricing or refresh.
                If .Text = "" Then Exit Sub

                ' An empty row keeps the previously stored code, but the premium is still
                ' recalculated with that old code.
                If .ActiveRow.IsEmptyRow Then
                Else
                    m_cProg_A.C_GAR_Inv_Part_CdDuree = .ActiveRow.Cells("Code").Value.ToString
                End If

            End With
            ' CALC_C_PRIME_GAR_Inval_Partiel already ends with AFFICHER_C_RTB unless it exits
            ' early on the FGE error flag, so the call below still refreshes the display in that
            ' case.
            CALC_C_PRIME_GAR_Inval_Partiel()
            AFFICHER_C_RTB()

        Catch ex As Exception
            MsgBox("Forme Paire" & ControlChars.CrLf & " Sub  cbo_C_Inval_Partiel_RowSelected()" & ControlChars.CrLf & " Etape =  sEtape " & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Public Sub chk_C_Gar_InvalPart_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_C_Gar_InvalPart.CheckedChanged
        ' évènement qui se produit chaque fois que l'état du CheckBox est changé
        'soit par le programme ou l'usager.

        If m_b_Loading = True Or m_b_Posting = True Then Exit Sub
        'Seulement pendant le CHARGEMENT ou l'ENREGISTREMENT   le programme ne doit pas passer par ici

        Try

            ' Checking the box only switches the guarantee on and hands focus to the duration
            ' combo. The premium is computed later, when a row is selected there.
            If Me.chk_C_Gar_InvalPart.Checked = True Then
                'L'usager a Initialisé STR121_C                                                   
                m_cProg_A.C_GAR_Inv_Part_ON = True
                With cbo_C_Inval_Partiel
                    .Enabled = True
                    .Focus()
                End With

            Else
                'L'usager Enlève la STR121_C

                With cbo_C_Inval_Partiel
                    ' Unchecking disables and empties the combo, and the next block zeroes the
                    ' stored code, premiums and rate. A later recalculation through
                    ' CALC_C_GAR_TOUTES then skips this guarantee.
                    .Enabled = False
                    .Text = ""
                End With

                With m_cProg_A
                    .C_GAR_Inv_Part_ON = False
                    .C_GAR_Inv_Part_CdDuree = ""
                    .C_GAR_Inv_Part_Prime_An = 0
                    .C_GAR_Inv_Part_Prime_Ms = 0
                End With

                With m_cCALC
                    .C_GAR_Inval_Part_Taux = 0
                End With

            End If

            ' The display is refreshed in both branches, so a removed guarantee disappears from
            ' the summary at once.
            AFFICHER_C_RTB()
        Catch ex As Exception
            MsgBox("Forme Paire" & ControlChars.CrLf & " Sub   chk_C_Gar_InvalPart_CheckedChanged()" & ControlChars.CrLf & " Etape =  sEtape " & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Public Sub CALC_C_PRIME_GAR_Inval_Partiel()
        '****************************************************************************
        'Objectif: CALCULER LES PRIMES ET POINTS-SECS DE LA Garantie de remboursement
        '                     de Invalidité  PARTIELLE 
        'MODIFICATIONS: 
        '****************************************************************************

        Dim iNb_Mois As Integer = 0
        Dim cPrime_An As [Decimal]
        Dim cPrime_Ms As [Decimal]
        Dim sCarence As String = ""
        Dim cMt As Decimal = 0
        Dim cPointsSecs As Decimal = 0
        Dim sEtape As String = ""

        cPrime_An = 0
        cPrime_Ms = 0

        ' When m_b_ERR_C_Mt_FGE is set, Exit Sub leaves before anything is stored and also skips
        ' the AFFICHER_C_RTB call at the end. The previous premiums and rate stay in place.
        Try
            'Si erreur relative au montant de FGE, ne pas poursuivre
            If m_b_ERR_C_Mt_FGE Then Exit Sub

            ' The guarantee is priced on the FGE disability amount. It costs nothing when that
            ' amount is 0 or when no annual FGE premium is paid.
            cMt = m_cProg_A.C_FGE_MtInval
            cPointsSecs = 0

            '*******************
            'Si Le montant = 0 ET Zero si aucune Prime de FGE n'est payée,   
            ' Prime =  Ms,   Rte et Taux = 0 
            '*******************
            If cMt = 0 Or m_cProg_A.C_FGE_Prime_An = 0 Then
                cPrime_An = 0
                cPrime_Ms = 0

            Else

                With m_cProg_A
                    ' The duration code maps to a month count. "06M" gives 6 and "12M" gives 12;
                    ' every other code, including the empty code left after unchecking, gives 24.
                    Select Case .C_GAR_Inv_Part_CdDuree
                        Case "06M"
                            iNb_Mois = 6
                        Case "12M"
                            iNb_Mois = 12
                        Case Else
                            iNb_Mois = 24
                    End Select

                    '*******************
                    'Déterminer la carence choisie *******************
                    sCarence = .C_FGE_Carence

                    '---	OBLIGÉE APRÈS LE 8 Août 2013
                    cPrime_An = PAIRE_CALC_C_Prime_GAR_Inval_Partiel(cMt, .C_StructPrime, m_cClient_EC.Age_DA, m_cClient_EC.Sexe, _
                                                m_cClient_EC.Fumeur, .Cli_ClasseCd, sCarence, iNb_Mois, cPointsSecs)

                    ' Only this guarantee passes its annual premium through CALC_A_SURPRIME_INVAL
                    ' before the monthly premium is derived. For example, a surcharged annual
                    ' premium of 1,000.00 gives 1,000 × 0.09 = 90.00 monthly.
                    If cPrime_An <> 0 Then
                        '---	GESTION de la SURPRIME 
                        cPrime_An = CALC_A_SURPRIME_INVAL(cPrime_An)
                        cPrime_Ms = ArondirMtDecimal_2decimales(cPrime_An * 0.09)
                    Else
                        cPrime_Ms = 0
                    End If


                End With

            End If

            With m_cProg_A
                ' In every path that reaches this point both premiums are written, including zeros
                ' from the no-FGE branch, so stale values from an earlier amount are overwritten.
                .C_GAR_Inv_Part_Prime_An = cPrime_An
                .C_GAR_Inv_Part_Prime_Ms = cPrime_Ms
            End With
            ' The rate stored is whatever cPointsSecs holds after the helper call, and it stays 0
            ' in the no-FGE branch.
            m_cCALC.C_GAR_Inval_Part_Taux = cPointsSecs

        Catch ex As Exception
			MsgBox("Forme Paire" & ControlChars.CrLf & " Sub  CALC_C_PRIME_GAR_Inval_Partiel" & ControlChars.CrLf & " Etape = " & sEtape & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
		End Try

		' This call sits after the Try block, so the display is also refreshed after a caught
		' exception.
		AFFICHER_C_RTB()
	End Sub
#End Region

#Region "Options Disponibles"
	'---------------------------------------
	'Désignation:   
	'VIH Hiv Positive
	'Ce Rider sera gardé pour les employés et personnes sous contrat pondérés aux revenus employés
	'et pour personnes à travail indépendant.
	'Le risque HIV doit être un risque précis, prouvable, documenté pour refléter un preuve sur lequel la prime est pondérée.
	'------------------------------------------------
	Public Sub chk_B_Prt_DescComplete_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_B_Prt_DescComplete.CheckedChanged
		' Unlike the neighbouring handlers, this one has no loading or posting guard, so the flag
		' follows the box even when the program sets it.
		m_b_B_Sec_DescComplet = Me.chk_B_Prt_DescComplete.Checked
	End Sub
	Public Sub chk_B_PrestationImposable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_B_PrestationImposable.CheckedChanged
		Try
			' The guard is inside the Try, but the effect is the same: programmatic changes during
			' load or save do not overwrite B_PrestImposab.
			If m_b_Loading = True Or m_b_Posting = True Then Exit Sub
			'Seulement pendant le CHARGEMENT ou l'ENREGISTREMENT   le programme ne doit pas passer par ici

			m_cProg_A.B_PrestImposab = Me.chk_B_PrestationImposable.Checked

		Catch ex As Exception
			MsgBox("Forme Paire" & ControlChars.CrLf & " Sub  chk_B_PrestationImposable_CheckedChanged()" & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
		End Try
	End Sub
    ''' <summary>
    ''' Unlike partial disability, this guarantee needs no further choice, so checking the box
    ''' prices it immediately.
    ''' </summary>
    Public Sub chk_C_Gar_VIH_Prof_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_C_Gar_VIH_Prof.CheckedChanged
        'évènement qui se produit chaque fois que l'état du CheckBox est changé
        'soit par le programme ou l'usager.

        If m_b_Loading = True Or m_b_Posting = True Then Exit Sub
        'Seulement pendant le CHARGEMENT ou l'ENREGISTREMENT   le programme ne doit pas passer par ici

        Try

            If Me.chk_C_Gar_VIH_Prof.Checked = True Then
                'L'usager a Initialisé STR121_C                                                   
                m_cProg_A.C_GAR_VIH_Prof_ON = True

            Else
                'L'usager Enlève la STR121_C

                With m_cProg_A
                    .C_GAR_VIH_Prof_ON = False
                    .C_GAR_VIH_Prof_Prime_An = 0
                    .C_GAR_VIH_Prof_Prime_Ms = 0
                End With

                m_cCALC.C_GAR_VIH_Prof_Taux = 0
            End If


            ' The recalculation is reached only after the box was checked, because the uncheck
            ' branch has just cleared C_GAR_VIH_Prof_ON.
            If m_cProg_A.C_GAR_VIH_Prof_ON = True Then
                CALC_C_PRIME_GAR_VIH_Prof()
            End If


            AFFICHER_C_RTB()
        Catch ex As Exception
            MsgBox("Forme Paire" & ControlChars.CrLf & " Sub   chk_C_Gar_VIH_Prof_CheckedChanged()" & ControlChars.CrLf & " Etape =  sEtape " & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    'Fin VIH
    '---------------------------------------------------	
    Public Sub CALC_C_PRIME_GAR_VIH_Prof()
        '****************************************************************************
        'Objectif: CALCULER LES PRIMES ET POINTS-SECS DE LA Garantie
        '                     VIH professionnel
        'MODIFICATIONS: 
        '****************************************************************************

        Dim cPrime_An As Decimal = 0
        Dim sCarence As String = ""
        Dim cMt As Decimal = 0
        Dim cPrime_Ms As Decimal = 0
        Dim cPointsSecs As Decimal = 0
        Dim sEtape As String = ""

        ' This follows the same early exit as the partial disability calculation. With the FGE
        ' error flag set, nothing is stored and the display is not refreshed.
        Try
            'Si erreur relative au montant de FGE, ne pas poursuivre
            If m_b_ERR_C_Mt_FGE Then Exit Sub

            cMt = m_cProg_A.C_FGE_MtInval
            cPointsSecs = 0

            '*******************
            'Si Le montant = 0 ET Zero si aucune Prime de FGE n'est payée,   
            ' Prime =  Ms,   Rte et Taux = 0 
            '*******************
            If cMt = 0 Or m_cProg_A.C_FGE_Prime_An = 0 Then
                cPrime_An = 0
                cPrime_Ms = 0

            Else
                ' The helper receives PeriodeIndemniteFGE as its period argument instead of a
                ' chosen month count, and no surcharge step follows.
                With m_cProg_A
                    '*******************
                    'Déterminer la carence choisie
                    sCarence = .C_FGE_Carence

                    '---	OBLIGÉE APRÈS LE 18 Mars 2013
                    cPrime_An = PAIRE_CALC_C_Prime_GAR_VIH_Prof(cMt, .C_StructPrime, m_cClient_EC.Age_DA, m_cClient_EC.Sexe, _
                                                m_cClient_EC.Fumeur, .Cli_ClasseCd, sCarence, .PeriodeIndemniteFGE, cPointsSecs)
                    'PeriodeIndemniteFGE est utilisé par PAIRE
                    '   C_GAR_VIH_Prof_MoisBenef est utilisé par Adm

                    If cPrime_An <> 0 Then
                        ' For example, an annual premium of 450.00 gives 450 × 0.09 = 40.50
                        ' monthly. A zero annual premium keeps the monthly premium at 0.
                        cPrime_Ms = ArondirMtDecimal_2decimales(cPrime_An * 0.09)
                    Else
                        cPrime_Ms = 0
                    End If
                End With
            End If

            With m_cProg_A
                .C_GAR_VIH_Prof_Prime_An = cPrime_An
                .C_GAR_VIH_Prof_Prime_Ms = cPrime_Ms
            End With

            ' As with partial disability, the stored rate is cPointsSecs after the helper call, or
            ' 0 when the FGE amount or premium is zero.
            m_cCALC.C_GAR_VIH_Prof_Taux = cPointsSecs

        Catch ex As Exception
            MsgBox("Forme Paire" & ControlChars.CrLf & " Sub  CALC_C_PRIME_GAR_VIH_Prof " & ControlChars.CrLf & " Etape = " & sEtape & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

        AFFICHER_C_RTB()
    End Sub
#End Region

#Region "GARANTIES: ASSURABILITÉ et Inval PARTIELLE chez Velretro"
	''' <summary>
	''' Reprices every guarantee that is switched on, in the order GA, partial disability, HIV. Each
	''' called method refreshes the display itself.
	''' </summary>
	Public Sub CALC_C_GAR_TOUTES()
		Try
			With m_cProg_A

                ' GA is priced on its own chosen amount rather than the FGE amount, so its result
                ' does not depend on m_b_ERR_C_Mt_FGE.
                If .C_GAR_GA_ON Then
                    'ASSURABILITE
                    CALC_C_PRIME_GAR_GA()

                End If


				If .C_GAR_Inv_Part_ON Then
					'Inval Partielle chez Velretro
					CALC_C_PRIME_GAR_Inval_Partiel()

				End If

				If .C_GAR_VIH_Prof_ON Then
					'VIH
					CALC_C_PRIME_GAR_VIH_Prof()

				End If

			End With

		Catch ex As Exception
			MsgBox("Forme Paire" & ControlChars.CrLf & " Sub  CALC_C_GAR_TOUTES()" & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
		End Try
	End Sub
    ''' <summary>
    ''' One handler serves all five help buttons. The sender's Name selects the document file and
    ''' window title, and the language selects the French or "ang_" English variant.
    ''' </summary>
    Public Sub cmdHlp_C_GAR_Toutes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHlp_C_InvalPartielle.Click, cmdHlp_C_FGE.Click, cmdHlp_C_GA.Click, cmdHlp_C_VIH.Click, cmdHlp_C_StrPrime.Click
        'appel la fenetre d'aide
        Dim cCtl As Infragistics.Win.Misc.UltraButton
        Dim sNom_document_a_ouvrir As String
        Dim sNom_document_titre As String

        Try

            ' A sender that is not an UltraButton makes CType throw, and the Catch below reports
            ' it.
            cCtl = CType(sender, Infragistics.Win.Misc.UltraButton)

            sNom_document_a_ouvrir = ""
            sNom_document_titre = ""


            ' A name or language not listed leaves both strings empty when they are passed to the
            ' help form.
            Select Case cCtl.Name
                '-------------------------------------	
                Case "cmdHlp_C_StrPrime"
                    Select Case g_s_Lang
                        Case "F"
                            sNom_document_a_ouvrir = "C_aide Structures de primes.rtf"
                            sNom_document_titre = " STRUCTURES DE PRIMES"
                        Case "A"
                            sNom_document_a_ouvrir = "ang_C_aide Structures de primes.rtf"
                            sNom_document_titre = " PREMIUM STRUCTURE"
                    End Select
                    '-------------------------------------	
                Case "cmdHlp_C_FGE"
                    Select Case g_s_Lang
                        Case "F"
                            sNom_document_a_ouvrir = "C_aide FRAIS GÉNÉRAUX.rtf"
                            sNom_document_titre = " REMBOURSEMENT DE FRAIS GÉNÉRAUX"
                        Case "A"
                            sNom_document_a_ouvrir = "ang_C_aide FRAIS GÉNÉRAUX.rtf"
                            sNom_document_titre = " BUSINESS OVERHEAD EXPENSE"
                    End Select
                    '-------------------------------------	
                Case "cmdHlp_C_GA"
                    Select Case g_s_Lang
                        Case "F"
                            sNom_document_a_ouvrir = "C_aide PAIE GARANTIE ASSURABILITE.rtf"
                            sNom_document_titre = " GARANTIE ASSURABILITÉ"
                        Case "A"
                            sNom_document_a_ouvrir = "ang_C_aide PAIE GARANTIE ASSURABILITE.rtf"
                            sNom_document_titre = " GUARANTEED INSURABILITY"
                    End Select
                    '-------------------------------------	
                Case "cmdHlp_C_InvalPartielle"
                    Select Case g_s_Lang
                        Case "F"
                            sNom_document_a_ouvrir = "C_aide PAIE INVALIDITÉ PARTIELLE.rtf"
                            sNom_document_titre = " INVALIDITÉ PARTIELLE"
                        Case "A"
                            sNom_document_a_ouvrir = "ang_C_aide PAIE INVALIDITÉ PARTIELLE.rtf"
                            sNom_document_titre = " PARTIAL DISABILITY"
                    End Select
                    '-------------------------------------	
                Case "cmdHlp_C_VIH"
                    Select Case g_s_Lang
                        Case "F"
                            sNom_document_a_ouvrir = "C_aide PAIE VIH PROFESSIONNEL.rtf"
                            sNom_document_titre = " VIH PROFESSIONNEL"
                        Case "A"
                            sNom_document_a_ouvrir = "ang_C_aide PAIE VIH PROFESSIONNEL.rtf"
                            sNom_document_titre = " OCCUPATIONAL HIV"
                    End Select
            End Select

            ' The help form is shown before SET_Fichier_Aide loads the document, then brought to
            ' the front. WindowState is reset first so a minimized help window reappears.
            With frmAide
                .WindowState = FormWindowState.Normal
                .Show()
                .SET_Fichier_Aide(sNom_document_a_ouvrir, sNom_document_titre)
                .BringToFront()
            End With

        Catch ex As Exception
            MsgBox("Forme Paire" & ControlChars.CrLf & " Sub   cmdHlp_C_GAR_Toutes_Click()" & ControlChars.CrLf & " Etape =  sEtape " & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    '-------------------
	Public Sub CALC_C_PRIME_GAR_GA()
		'****************************************************************************
		'Objectif: CALCULER LES PRIMES ET POINTS-SECS DE LA Garantie de remboursement
		'					de GA
		'MODIFICATIONS: 
		'****************************************************************************
		Dim bContinue As Boolean = False
		Dim cPrime_An As [Decimal] = 0
        Dim cPrime_Ms As [Decimal] = 0
        Dim cPointsSecs As [Decimal] = 0
        Dim sCarence As String
		' The price is based on C_GAR_GA_Mt, the amount chosen in the GA combo, with the FGE
		' waiting period and PeriodeIndemniteFGE as the period argument.
		Try
            '*******************
            'Déterminer la carence choisie
            sCarence = m_cProg_A.C_FGE_Carence

            '*******************
            'Si Le montant = 0 ET Zero si aucun Mt ni Nb de tranche dispoinible,   
            ' Prime =  Ms,   Rte et Taux = 0 
            '*******************
            If m_cProg_A.C_GAR_GA_Mt = 0 Or m_cProg_A.C_GAR_GA_Nb_Tranches = 0 Then

                ' No amount chosen, or no tranche available, means no premium. For example, right
                ' after the box is checked C_GAR_GA_Mt is 0, so pricing yields zeros until an
                ' amount is picked.
                bContinue = False               'Ne pas continuer
				cPrime_An = 0
				cPrime_Ms = 0
                m_cCALC.C_GAR_GA_Taux = 0
            Else
                bContinue = True
                With m_cProg_A
                    cPrime_An = PAIRE_CALC_C_Prime_GAR_GA(.C_GAR_GA_Mt, .C_StructPrime, m_cClient_EC.Age_DA, m_cClient_EC.Sexe, _
                                        m_cClient_EC.Fumeur, .Cli_ClasseCd, sCarence, .PeriodeIndemniteFGE, cPointsSecs)

                    '*****************
                    'calculer la prime de Mois
                    '*****************
                    If cPrime_An <> 0 Then
                        ' For example, an annual premium of 200.00 gives 200 × 0.09 = 18.00
                        ' monthly.
                        cPrime_Ms = ArondirMtDecimal_2decimales(cPrime_An * 0.09)
                    Else
                        cPrime_Ms = 0
                    End If
                End With

            End If

        Catch ex As Exception
			MsgBox("Forme Paire" & ControlChars.CrLf & " Sub  CALC_C_PRIME_GAR_GA()" & ControlChars.CrLf & " Etape =  sEtape " & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
		End Try

		'*****************
		'Sauvegarder dans  CLASSE
		'*****************
		With m_cProg_A
			' Storage sits after the Try block, so it runs on every path, including after a caught
			' exception, with the locals' values at that point.
			.C_GAR_GA_Prime_An = cPrime_An
			.C_GAR_GA_Prime_Ms = cPrime_Ms
		End With
        m_cCALC.C_GAR_GA_Taux = cPointsSecs

        AFFICHER_C_RTB()
    End Sub
    ''' <summary>
    ''' Checking the box first checks eligibility by age, then by available tranches. Either failure
    ''' unchecks the box again, and success moves focus to the amount combo.
    ''' </summary>
    Public Sub chk_C_GarAssurabilite_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_C_GarAssurabilite.CheckedChanged
        'évènement qui se produit chaque fois que l'état du CheckBox est changé
        'soit par le programme ou l'usager.
        Dim sMsg As String = ""
        Dim sMsg_2 As String = ""

        Try

            ' The guard is inside the Try, so messages and state changes are skipped during load
            ' and save.
            If m_b_Loading = True Or m_b_Posting = True Then Exit Sub
            'Seulement pendant le CHARGEMENT ou l'ENREGISTREMENT   le programme ne doit pas passer par ici

            Select Case g_s_Lang
                Case "F"
                    sMsg = " Garantie Assurabilité - L'âge dépasse 50 ans"
                    sMsg_2 = " P.A.I.E. - Garantie Assurabilité non disponible "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A"
                    sMsg = " Guaranteed insurability - Age is over 50 years"
                    sMsg_2 = " P.A.I.E. - Guaranteed insurability is not available "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select

            ' The chosen GA amount is reset to 0 on every check, so any previous selection must be
            ' picked again.
            If Me.chk_C_GarAssurabilite.Checked = True Then
                'L'usager a Initialisé STR121_C                                                   
                Me.cbo_C_GarAssurabil.Enabled = True
                With m_cProg_A
                    .C_GAR_GA_ON = True
                    .C_GAR_GA_Mt = 0
                End With

                ' Ages above 50 are refused and 50 itself is accepted. Setting Checked to False
                ' here raises this handler again, as the note above says, which runs the uncheck
                ' branch below.
                If m_cClient_EC.Age_DA > 50 Then
                    MsgBox(sMsg, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                    Me.chk_C_GarAssurabilite.Checked = False
                    Me.cbo_C_GarAssurabil.Enabled = False
                    m_cProg_A.C_GAR_GA_ON = False
                    Exit Sub
                End If

                '-----------------------------------------
                'Calculer le nombre de tranches disponibles
                '-----------------------------------------
                CALC_C_GAR_GA_NbTranches()
                ' CALC_C_GAR_GA_NbTranches has just recomputed the count and reloaded the combo.
                ' Because C_GAR_GA_Mt was reset to 0 above, its change warning does not appear
                ' during this call. If the FGE error flag made it exit early, the count tested
                ' here is the previous one.
                If m_cProg_A.C_GAR_GA_Nb_Tranches = 0 Then
                    MsgBox(sMsg_2, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                    Me.chk_C_GarAssurabilite.Checked = False
                    Me.cbo_C_GarAssurabil.Enabled = False
                    m_cProg_A.C_GAR_GA_ON = False
                Else
                    Me.cbo_C_GarAssurabil.Focus()
                End If

            Else
                'L'usager Enlève la STR121_C

                With Me.cbo_C_GarAssurabil
                    ' Unchecking clears the combo, amount, premiums, rate and tranche label, so a
                    ' later CALC_C_GAR_TOUTES skips GA.
                    .Enabled = False
                    .Text = ""
                End With

                With m_cProg_A
                    .C_GAR_GA_ON = False
                    .C_GAR_GA_Mt = 0
                    .C_GAR_GA_Prime_An = 0
                    .C_GAR_GA_Prime_Ms = 0
                End With
                m_cCALC.C_GAR_GA_Taux = 0
                Me.lbl_C_GA_Tranche.Text = ""
            End If

            AFFICHER_C_RTB()
        Catch ex As Exception
            MsgBox("Forme Paire" & ControlChars.CrLf & " Sub   chk_C_GarAssurabilite_CheckedChanged()" & ControlChars.CrLf & " Etape =  sEtape " & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The tranche count in 100,000 bands is derived from the class maximum, limited to 2.5 × the
    ''' FGE amount for some classes. The result is written to C_GAR_GA_Nb_Tranches and the amount
    ''' combo is reloaded.
    ''' </summary>
    Public Sub CALC_C_GAR_GA_NbTranches()
        'Format IN: 365 jours/année,  mois de 30 jours
        '******************************************************************************'
        'OBJECTIF: CALCULER LE MONTANT MAXIMUM D'UNE Gar ASSURABILITÉ
        'MODIFICATIONS: 
        '******************************************************************************
        Dim sMsg As String = ""
        Dim sMsg_2 As String = ""
        Dim iNb_Dispo_Nv As Int16
        Dim iNb_Dispo_Arx As Int16
        Dim cMt_Dispo_Nv As [Decimal]
        Dim cUnion_1040_NetteDesFGE As [Decimal]
        Dim cMt_TotalDispo_Arrondi100 As [Decimal]
        Dim cMt_TotalDispo As [Decimal]
        Dim cMt_TotalPremieres100Tranches As Decimal
        Dim cMt_FGE As Decimal
        Dim sClasseCd As String

        Try

            Select Case g_s_Lang
                Case "F"
                    sMsg = " P.A.I.E.  - Garantie d'assurabilité "
                    sMsg_2 = " Modifications au nombre de tranches disponibles "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A"
                    sMsg = " P.A.I.E.  - Guaranteed insurability "
                    sMsg_2 = " Modifications to the number of options "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select

            iNb_Dispo_Arx = m_cProg_A.C_GAR_GA_Nb_Tranches
            iNb_Dispo_Nv = 0
            cMt_TotalDispo = 0
            cMt_TotalPremieres100Tranches = 0
            cMt_TotalDispo_Arrondi100 = 0


            'Si erreur relative au montant de FGE, ne pas poursuivre
            If m_b_ERR_C_Mt_FGE Then Exit Sub

            ' The FGE error flag has already been checked. With the flag set, the method leaves
            ' the previous tranche count and combo contents in place.
            cMt_FGE = 0

            With m_cProg_A
                cMt_FGE = .C_FGE_MtInval
                '*********************************
                '500 000$ = 400 000$ Nette des FGE = 100% total disponible
                'Les FGE = Sont suppogées être moins de 20% du Max
                '# tranches = 100% total disponible / 100 000
                '*********************************

                'La soustraction des FGE s'applique sur les revenus
                cUnion_1040_NetteDesFGE = m_cCALC.C__Max_Classe

                'Les revenus disponibles 2nd étage (2.5 revenus)
                sClasseCd = Trim(.Cli_ClasseCd)

                ' Only classes B, 1A and 2A get the second limit; the code is trimmed first and
                ' compared without case. For other classes cMt_Dispo_Nv keeps the Decimal default
                ' 0, which the next step treats as no limit.
                If sClasseCd = "B" Or sClasseCd = "1A" Or sClasseCd = "2A" Then
                    ' 2.5 is a Double literal, so the product is computed as Double and then
                    ' converted back to Decimal.
                    cMt_Dispo_Nv = CType((2.5 * .C_FGE_MtInval), Decimal)
                Else
                    'Garde valeur INIT = 0
                End If

            End With


            '*******************************************
            'MONTANT TOTAL DISPONIBLE: comparer les montants 
            '     1-  Différence Max Classe et FGE
            '     2-  FGE 2.5 fois
            '*******************************************
            If cMt_Dispo_Nv = 0 Then
                'Test du FGE 2,5 fois     0$       Réapparait
                cMt_TotalDispo = cUnion_1040_NetteDesFGE
            Else
                '  Conserver le montant le plus petit
                If cUnion_1040_NetteDesFGE < cMt_Dispo_Nv Then
                    ' For an eligible class the smaller of the two amounts wins. For example,
                    ' class 1A with FGE 60,000 gives 2.5 × 60,000 = 150,000, against a class
                    ' maximum of 320,000, so 150,000 is kept. An FGE amount of 0 makes the limit
                    ' 0, and the class maximum is then used alone.
                    cMt_TotalDispo = cUnion_1040_NetteDesFGE
                Else
                    cMt_TotalDispo = cMt_Dispo_Nv
                End If

            End If

            '*******************************************
            'Si 0 <= Montant Total Disponible < 500 000
            cMt_TotalPremieres100Tranches = 100000     'VARÉE

            ' Each full 100,000 adds one tranche, capped at 5. Continuing the example, 150,000
            ' gives 1 tranche, 99,999 gives 0, and 750,000 gives 5. A negative total also falls in
            ' the first band and gives 0.
            If cMt_TotalDispo < cMt_TotalPremieres100Tranches Then
                iNb_Dispo_Nv = 0
                cMt_TotalDispo_Arrondi100 = cMt_TotalDispo
            ElseIf cMt_TotalDispo < 200000 Then
                iNb_Dispo_Nv = 1
                cMt_TotalDispo_Arrondi100 = 100000
            ElseIf cMt_TotalDispo < 300000 Then
                iNb_Dispo_Nv = 2
                cMt_TotalDispo_Arrondi100 = 200000
            ElseIf cMt_TotalDispo < 400000 Then
                iNb_Dispo_Nv = 3
                cMt_TotalDispo_Arrondi100 = 300000
            ElseIf cMt_TotalDispo < 500000 Then
                iNb_Dispo_Nv = 4
                cMt_TotalDispo_Arrondi100 = 400000
            ElseIf cMt_TotalDispo >= 500000 Then
                iNb_Dispo_Nv = 5
                cMt_TotalDispo_Arrondi100 = 500000
            End If

            ' The count is stored before the combo is reloaded, since LOAD_C_CBO_GAR_Assurabil
            ' runs right after.
            m_cProg_A.C_GAR_GA_Nb_Tranches = iNb_Dispo_Nv

            LOAD_C_CBO_GAR_Assurabil()

            ' The warning appears only when GA is checked and an amount was already chosen. A call
            ' from the checkbox handler has just reset the amount to 0, so it shows nothing.
            If Me.chk_C_GarAssurabilite.Checked = True And m_cProg_A.C_GAR_GA_Mt > 0 Then
                MsgBox(sMsg & ControlChars.CrLf & sMsg_2, MsgBoxStyle.Exclamation, s_Titre_Mbox)
            End If


        Catch ex As Exception
            MsgBox("Forme Paire" & ControlChars.CrLf & " Sub  CALC_C_GAR_GA_NbTranches()" & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub


#End Region

End Class
