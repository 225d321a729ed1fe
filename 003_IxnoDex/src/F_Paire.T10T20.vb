' Drives the T10T20 part of the form. ManageT10T20_PairA runs the abridged summary dialog, the
' complete calculation, or both, according to two check boxes and the CD-ROM configuration. The
' complete path first validates the money boxes through FormulaireT10T20Valide_PairA, then fills
' the shared m_cT10T20Rap object with premiums from a CT10T20Taux calculator.
' RAP_T10T20_Main_PairA reads that same m_cT10T20Rap, so the complete results are in it only if
' that calculation ran first; it adds the three-alternative comparison, loads the C1 report layout
' and calls Traiter_Rap. SaveT10T20_PairA persists the raw form inputs, and MergeRapports_PairA
' joins two PDF files into one. Option Compare Text makes every = and Select Case string
' comparison here case-insensitive.
Option Compare Text

Imports C1.C1Report
Imports System.IO
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing
Imports Microsoft.VisualBasic

Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form


#Region " T10T20 "
    ''' <summary>
    ''' Picks which sections of m_cT10T20Rap to turn on from the two report check boxes. Only when
    ''' the complete or abridged box is checked does it prepare the comparison, load the layout,
    ''' attach client and representative, and call Traiter_Rap. Returns v_no_rep, which starts empty
    ''' and is passed to Traiter_Rap; with neither box checked no report work is done and the empty
    ''' string comes back.
    ''' </summary>
    Private Function RAP_T10T20_Main_PairA() As String

        Const cSubName As String = "RAP_T10T20_Main_PairA"
        Dim v_no_rep As String = ""
        Dim vbCreerRapT10T20 As Boolean = False
        ' LoadConfig must run before any property of this configuration object is read, so values
        ' come from the stored configuration.
        Dim oCdRomConfig_A As New C_CdRomConfig
        Dim bForceT10T20 As Boolean = True
        Dim vbIsOk As Boolean

        'Obtenir la configuration du CD-ROM
        oCdRomConfig_A.LoadConfig()
        ' On regarde la config du CD-ROM pour voir si le rapport doit
        ' .... effectivement être fait.
        With oCdRomConfig_A
            bForceT10T20 = .ForceSommaireT10T20
        End With

        'Affichage de la progress Bar
        Me.Cursor = Cursors.WaitCursor
        ' The bar is made visible and reset to zero before the five AFFICHER_PROG_Bar_A(20) steps
        ' below.
        With Me.ProgBar_A_Print
            .Visible = True
            .Value = 0
        End With
        'Forcer le rapport à ne pas être terminé
        With m_cT10T20Rap
            ' Cleared so the report object starts each run as not finished; the cover flag is
            ' copied from the form-level m_b_A_Sec_Couv.
            .Rap_Terminee = False
            .b_Sec_Couv = m_b_A_Sec_Couv
            ' This False default survives only when neither box is checked, because both branches
            ' below set it back to True.
            .b_Sec_DescSousAlter = False  'Ne jamais afficher la description des sous-alternatives pour la soumission
        End With

        'Sort out them creer rap or not
        If Me.chk_T10T20_Complete_PairA.Checked Then
            'Tous les objets du rapports sont activés
            vbCreerRapT10T20 = True
            ' Complete turns every optional section on, including the sub-alternative description,
            ' on top of the cover flag set above.
            With m_cT10T20Rap
                .b_Sec_Somaire = True
                .b_Sec_DescComplete = True
                .b_Sec_Taux_Renouvellement = True
                .b_Sec_DescSousAlter = True
            End With
        Else
            ' Abridged or nothing turns off the summary, complete description and renewal-rate
            ' sections and keeps the cover flag; a report is produced only if the abridged box is
            ' checked.
            With m_cT10T20Rap
                .b_Sec_Somaire = False
                .b_Sec_DescComplete = False
                .b_Sec_Taux_Renouvellement = False
                '--- On reste avec la couverture
                If chk_T10T20_Abregee_PairA.Checked Then
                    vbCreerRapT10T20 = True
                    .b_Sec_DescSousAlter = True
                End If
            End With

        End If

        If vbCreerRapT10T20 Then

            AFFICHER_PROG_Bar_A(20)
            Try

                ' Order matters: the comparison amounts go into m_cT10T20Rap first, and the layout
                ' must be loaded into C1R_T10T20 before that component is handed to the report
                ' object a few lines down.
                PreparerComparatif_PairA()
                AFFICHER_PROG_Bar_A(20)
                RAP_T10T20_Main_Init_PairA()
                AFFICHER_PROG_Bar_A(20)

                ' The report object works from the form's C1 report component loaded just above,
                ' plus the current client and the representative returned by frmRep.
                m_cT10T20Rap.T10T20_C1RAP = Me.C1R_T10T20
                With m_cT10T20Rap
                    .Rap_Client = m_cClient_EC
                    .Rap_Rep = frmRep.GET_RepActuel()
                End With
                AFFICHER_PROG_Bar_A(20)
                With m_cT10T20Rap
                    .b_Sec_Couv = .b_Sec_Couv
                    ' Traiter_Rap receives v_no_rep and False; its Boolean result goes to vbIsOk,
                    ' while this function returns v_no_rep.
                    vbIsOk = .Traiter_Rap(v_no_rep, False)
                End With

                AFFICHER_PROG_Bar_A(20)
                ' DoEvents lets the progress bar and form repaint before control returns to the
                ' caller.
                Application.DoEvents()

            Catch ex As Exception
                ' Any exception stops the remaining steps; it is shown to the user, not rethrown,
                ' and v_no_rep is still returned.
                MsgBox("Forme Paire" & vbCrLf _
                        & " Sub  RAP_T10T20_Main()" & vbCrLf _
                        & " Etape =  sEtape " & vbCrLf _
                        & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
            Finally
                ' The cursor is restored here whether or not the report steps failed.
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End Try
        End If

Exit_Function:
        RAP_T10T20_Main_PairA = v_no_rep
        Exit Function

    End Function

    ''' <summary>
    ''' Loads the report definition named rap_T10T20_MAIN into C1R_T10T20 from a .c1d file chosen by
    ''' g_s_Lang: F selects the rap_T10T20_fr file, A the rap_T10T20_an file, in any letter case.
    ''' Any other value leaves sFichier empty, so only the folder from GET_PATH_RAP is passed to
    ''' Load.
    ''' </summary>
    Private Sub RAP_T10T20_Main_Init_PairA()

        Const cSubName As String = "RAP_T10T20_Main_Init_PairA"
        Dim sFichier As String = ""

        Select Case g_s_Lang
            Case "F"
                sFichier = "rap_T10T20_fr\rap_T10T20_f.c1d"
            Case "A"
                sFichier = "rap_T10T20_an\rap_T10T20_a.c1d"
        End Select

        Try
            Dim sfile As String = GET_PATH_RAP()

            ' Clear drops any previously loaded definition before Load. A load failure is only
            ' reported in a message box, so the caller carries on with whatever the component then
            ' holds.
            C1R_T10T20.Clear()
            C1R_T10T20.Load(sfile & sFichier, "rap_T10T20_MAIN")
            Application.DoEvents()
        Catch ex As Exception

            MsgBox("Forme Paire" & vbCrLf _
                   & " Sub RAP_T10T20_Main_Init" & vbCrLf _
                   & " Etape =  sEtape " & vbCrLf _
                   & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        End Try

    End Sub

    ''' <summary>
    ''' Prices the three comparison capital amounts (txt_CapAss1..3) for both T10 and T20: six
    ''' CalcPrimes calls on one CT10T20Taux. Each monthly premium including the admin fee is stored
    ''' in m_cT10T20Rap. Client attributes are set once; only T10T20 and CapAss change between
    ''' calls, and each result is copied off before the next call overwrites it.
    ''' </summary>
    Private Sub PreparerComparatif_PairA()
        '------------------------------------------------------------------
        'Préparer le comparatif:
        'Les valeurs seront chargés en fonction de la base de donnée
        '------------------------------------------------------------------
        Dim oTauxT10T20_B As New CT10T20Taux
        Dim oCdRomConfig_B As New C_CdRomConfig

        ' The standalone admin fee from this configuration is applied to all six calculations,
        ' since each alternative is priced on its own.
        oCdRomConfig_B.LoadConfig()

        With m_cT10T20Rap
            ' The amounts are written to the report object first because the calculations below
            ' read them back from there.
            .AlternativesCapAss1 = txt_CapAss1_PairA.Value  'Capital Assurance proposé par le 1er produit
            .AlternativesCapAss2 = txt_CapAss2_PairA.Value  'Capital Assurance proposé par le 2eme produit
            .AlternativesCapAss3 = txt_CapAss3_PairA.Value  'Capital Assurance proposé par le 3eme produit
        End With

        'Fait les calculs pour établir les primes du comparatif
        With oTauxT10T20_B
            .DateNaiss = m_cClient_EC.DtNais
            .AgeDA = m_cClient_EC.Age_DA
            ' Any value but F or f, including an empty one, is treated as male.
            If m_cClient_EC.Sexe = "F" Then
                .Sexe = eSexe.Femme
            Else
                .Sexe = eSexe.Homme
            End If
            ' Smoker only when Fumeur reads oui in any letter case; every other value, empty
            ' included, counts as non-smoker.
            If UCase(m_cClient_EC.Fumeur) = UCase("Oui") Then
                .Fumeur = True
            Else
                .Fumeur = False
            End If

            'Frais...
            .Frais = oCdRomConfig_B.FraisAdminStandAlone

            ' Example: with alternative 1 at 100000, this run prices T10 on 100000 and its monthly
            ' result goes to PrimeMensCapAss1T10AvecFraisAdmin.
            .T10T20 = eT10T20.T10
            .CapAss = m_cT10T20Rap.AlternativesCapAss1
            .CalcPrimes(False)
            m_cT10T20Rap.PrimeMensCapAss1T10AvecFraisAdmin = .PrimeVieAvecFraisAdminMens

            .CapAss = m_cT10T20Rap.AlternativesCapAss2
            .CalcPrimes(False)
            m_cT10T20Rap.PrimeMensCapAss2T10AvecFraisAdmin = .PrimeVieAvecFraisAdminMens

            .CapAss = m_cT10T20Rap.AlternativesCapAss3
            .CalcPrimes(False)
            m_cT10T20Rap.PrimeMensCapAss3T10AvecFraisAdmin = .PrimeVieAvecFraisAdminMens

            ' Switching to T20 on the same calculator changes only the term and the capital, so
            ' the three T20 results line up with the three T10 ones.
            .T10T20 = eT10T20.T20
            .CapAss = m_cT10T20Rap.AlternativesCapAss1
            .CalcPrimes(False)
            m_cT10T20Rap.PrimeMensCapAss1T20AvecFraisAdmin = .PrimeVieAvecFraisAdminMens

            .CapAss = m_cT10T20Rap.AlternativesCapAss2
            .CalcPrimes(False)
            m_cT10T20Rap.PrimeMensCapAss2T20AvecFraisAdmin = .PrimeVieAvecFraisAdminMens

            .CapAss = m_cT10T20Rap.AlternativesCapAss3
            .CalcPrimes(False)
            m_cT10T20Rap.PrimeMensCapAss3T20AvecFraisAdmin = .PrimeVieAvecFraisAdminMens

        End With
    End Sub
#End Region

#Region " T10T20 Complète ne fait que les calculs "
    ''' <summary>
    ''' Runs the complete calculation: loads the admin fee, validates the form, then prices T10
    ''' and/or T20 with the form's exemption and DMA options, writing premiums and fees into
    ''' m_cT10T20Rap. Returns False when the configuration fails to load, when validation fails
    ''' (after showing the collected messages) or on an exception. Returns True with nothing
    ''' computed when both T10 and T20 capitals are zero.
    ''' </summary>
    Private Function FaireT10T20Complete_PairA() As Boolean
        Const cSubName As String = "FaireT10T20Complete"
        Dim oTauxT10T20_C As New CT10T20Taux
        Dim cFrais_A As Decimal = 0
        Dim cFraisAdminStandAlone As Decimal = 0
        Dim vMsg As String = ""
        Dim vbIsOk As Boolean = True
        Dim oCdRomConfig_C As New C_CdRomConfig
        Dim vbReturn As Boolean = True

        Dim cT10PrimeVieAvecFraisAdmin As Decimal
        Dim cT10PrimeExo As Decimal
        Dim cT20PrimeVieAvecFraisAdmin As Decimal
        Dim cT20PrimeExo As Decimal


        'Obtenir la configuration du CD-ROM
        Try
            ' A configuration failure is logged and shown, and vbIsOk then skips all calculation.
            oCdRomConfig_C.LoadConfig()
            cFraisAdminStandAlone = oCdRomConfig_C.FraisAdminStandAlone
        Catch ex As Exception

            WriteErrLog(cSubName, ex.Message)
            MsgBox("Forme Paire" & vbCrLf _
                   & cSubName & vbCrLf _
                   & ex.Message, MsgBoxStyle.Exclamation)
            vbIsOk = False
            vbReturn = False
        End Try
        'Les calculs
        If vbIsOk Then
            'Formulaire valide


            Try

                ' vMsg starts empty and collects one line per validation problem, shown together
                ' in the Else branch.
                If FormulaireT10T20Valide_PairA(vMsg) Then

                    ' When both capitals are zero the code jumps past the calculation with
                    ' vbReturn still True, leaving m_cT10T20Rap untouched.
                    If txt_CapAssT10_PairA.Value = 0 And txt_CapAssT20_PairA.Value = 0 Then
                        GoTo Exit_B_Soumission
                    End If

                    With oTauxT10T20_C
                        ' Exemption and DMA options are copied to both the calculator and the
                        ' report object here and again inside each term block, so they are present
                        ' even when neither term is priced.
                        .Exoneration = Me.chk_exo_primes_PairA.Checked
                        .DMA = Me.chk_DMA_PairA.Checked
                        .CapAssDMA = Me.txt_DMA_CapAss_PairA.Value
                        m_cT10T20Rap.T10T20_ExoPrimes = .Exoneration
                        m_cT10T20Rap.T10T20_DMA = .DMA
                        m_cT10T20Rap.T10T20_DMA_CapAss = .CapAssDMA

                        .DateNaiss = m_cClient_EC.DtNais
                        .AgeDA = m_cClient_EC.Age_DA
                        If m_cClient_EC.Sexe = "F" Then
                            .Sexe = eSexe.Femme
                        Else
                            .Sexe = eSexe.Homme
                        End If
                        If UCase(m_cClient_EC.Fumeur) = UCase("Oui") Then
                            .Fumeur = True
                        Else
                            .Fumeur = False
                        End If
                        m_cT10T20Rap.T10T20_Sexe = m_cClient_EC.Sexe
                        ' The report keeps the calculator's age but the client's raw Sexe and
                        ' Fumeur strings, not the converted enum and Boolean.
                        m_cT10T20Rap.T10T20_Age = .AgeDA
                        m_cT10T20Rap.T10T20_Fumeur = m_cClient_EC.Fumeur

                        .HasT10 = chk_T10_PairA.Checked
                        .HasT20 = chk_T20_PairA.Checked

                        m_cT10T20Rap.T10T20_T10 = chk_T10_PairA.Checked
                        m_cT10T20Rap.T10T20_T20 = chk_T20_PairA.Checked

                        ' T10 is priced only when its box is checked and its capital is non-zero;
                        ' a checked box with zero capital is skipped without a message.
                        If chk_T10_PairA.Checked And txt_CapAssT10_PairA.Value <> 0 Then


                            .T10T20 = eT10T20.T10

                            .CapAss = txt_CapAssT10_PairA.Value
                            .Exoneration = Me.chk_exo_primes_PairA.Checked
                            .DMA = Me.chk_DMA_PairA.Checked
                            .CapAssDMA = Me.txt_DMA_CapAss_PairA.Value
                            m_cT10T20Rap.T10T20_T10_CapAss = txt_CapAssT10_PairA.Value
                            m_cT10T20Rap.T10T20_ExoPrimes = .Exoneration
                            m_cT10T20Rap.T10T20_DMA = .DMA
                            m_cT10T20Rap.T10T20_DMA_CapAss = .CapAssDMA
                            ' The standalone admin fee goes on T10 only when T20 will not be
                            ' priced (box unchecked or capital zero). When both are priced, T10
                            ' carries no fee and T20 carries it, so it is charged once. Example:
                            ' T10 100000 and T20 250000 both checked give T10 a fee of 0 and T20
                            ' the full FraisAdminStandAlone.
                            If chk_T20_PairA.Checked = False Then
                                cFrais_A = cFraisAdminStandAlone
                            ElseIf txt_CapAssT20_PairA.Value = 0 Then
                                cFrais_A = cFraisAdminStandAlone
                            Else
                                cFrais_A = 0
                            End If
                            .Frais = cFrais_A

                            .CalcPrimes(False)
                            ' Copies of the T10 results are taken here because the T20 run below
                            ' reuses the same calculator and overwrites them.
                            cT10PrimeVieAvecFraisAdmin = .PrimeVie
                            cT10PrimeExo = .PrimeExo
                            m_cT10T20Rap.T10T20_PrimeVieT10Annuel = .PrimeVie
                            m_cT10T20Rap.T10T20_PrimeVieT10Mens = .PrimeVieMens
                            m_cT10T20Rap.T10T20_PrimeExoT10Annuel = .PrimeExo
                            m_cT10T20Rap.T10T20_PrimeExoT10Mens = .PrimeExoMens

                            ' These T10 fee values are provisional: the lines after both blocks
                            ' overwrite the same two fields.
                            m_cT10T20Rap.T10T20_FraisAdminAnnuel = cFrais_A
                            m_cT10T20Rap.T10T20_FraisAdminMens = .FraisMens
                        End If
                        If chk_T20_PairA.Checked And txt_CapAssT20_PairA.Value <> 0 Then
                            .T10T20 = eT10T20.T20
                            .CapAss = txt_CapAssT20_PairA.Value
                            .Exoneration = Me.chk_exo_primes_PairA.Checked
                            .DMA = Me.chk_DMA_PairA.Checked
                            .CapAssDMA = Me.txt_DMA_CapAss_PairA.Value
                            m_cT10T20Rap.T10T20_T20_CapAss = txt_CapAssT20_PairA.Value
                            m_cT10T20Rap.T10T20_ExoPrimes = .Exoneration
                            m_cT10T20Rap.T10T20_DMA = .DMA
                            m_cT10T20Rap.T10T20_DMA_CapAss = .CapAssDMA

                            ' T20, when priced, always carries the full standalone fee.
                            cFrais_A = cFraisAdminStandAlone

                            .Frais = cFrais_A

                            .CalcPrimes(False)
                            cT20PrimeVieAvecFraisAdmin = .PrimeVie
                            cT20PrimeExo = .PrimeExo
                            m_cT10T20Rap.T10T20_PrimeVieT20Annuel = .PrimeVie
                            m_cT10T20Rap.T10T20_PrimeVieT20Mens = .PrimeVieMens
                            m_cT10T20Rap.T10T20_PrimeExoT20Annuel = .PrimeExo
                            m_cT10T20Rap.T10T20_PrimeExoT20Mens = .PrimeExoMens
                        End If
                        ' Read once after both blocks, so the DMA premium comes from the last
                        ' CalcPrimes run: T20 when it was priced, otherwise T10.
                        m_cT10T20Rap.T10T20_PrimeDMAMens = .PrimeDMAMens
                        m_cT10T20Rap.T10T20_PrimeDMAAnnuel = .PrimeDMA 'PrimeDMA

                        ' Frais is the last value assigned to the calculator: the standalone fee
                        ' when T20 was priced, otherwise the T10 fee. It replaces the values
                        ' stored in the T10 block.
                        m_cT10T20Rap.T10T20_FraisAdminAnnuel = .Frais
                        m_cT10T20Rap.T10T20_FraisAdminMens = .FraisMens

                    End With
                Else
                    'Si Pas Valide.  On doit afficher un message
                    vbReturn = False
                    ' On invalid input the user sees the incomplete-submission label followed by
                    ' every collected message, and the function returns False.
                    MsgBox(coT10T20_Labels.SoumissionIncomplete & vbCrLf & vbCrLf & vMsg, _
                           MsgBoxStyle.Critical, coT10T20_Labels.ErreurUCASE)
                End If

Exit_B_Soumission:

            Catch ex As Exception
                ' Any exception during validation or calculation is logged and shown, and the
                ' function returns False; fields already written to m_cT10T20Rap stay as they are.
                vbReturn = False
                WriteErrLog(cSubName, ex.Message)
                MsgBox("Forme Paire" & vbCrLf _
                       & cSubName & vbCrLf _
                       & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
Exit_Sub:
        FaireT10T20Complete_PairA = vbReturn

    End Function
#End Region

#Region " T10T20 Abrégée MONTRE TOUS CA mais ne sauvegarde pas"

    ''' <summary>
    ''' Opens the F_SOM_T10T20 summary dialog for the three comparison capital amounts with
    ''' exemption and DMA turned off. It fills the dialog with client name, birth date, age, sex and
    ''' smoker status, then waits for it to close. Nothing is written to m_cT10T20Rap or saved here.
    ''' </summary>
    Private Sub FaireT10T20Abregee_PairA()
        Const cSubName As String = "FaireT10T20Abregee_PairA"

        Try

            Dim oSOM_T10T20 As F_SOM_T10T20


            oSOM_T10T20 = New F_SOM_T10T20
            ' A Tab keystroke is sent to the focused control, and DoEvents lets it be processed
            ' before the text box values are read below.
            SendKeys.Send("{TAB}")
            Application.DoEvents()

            'On doit prendre tous les paramètres par default pour les frais et les primes
            'ainsi soit 3 alternatives seront calculées.


            oSOM_T10T20.Exoneration = False
            oSOM_T10T20.DMA = False
            oSOM_T10T20.CapAssDMA = 0

            oSOM_T10T20.CapAss1 = txt_CapAss1_PairA.Value
            oSOM_T10T20.CapAss2 = txt_CapAss2_PairA.Value
            oSOM_T10T20.CapAss3 = txt_CapAss3_PairA.Value

            oSOM_T10T20.Prenom = m_cClient_EC.Prenom.Trim
            oSOM_T10T20.Nom = m_cClient_EC.Nom.Trim

            oSOM_T10T20.DateNaiss = m_cClient_EC.DtNais
            oSOM_T10T20.AgeDA = m_cClient_EC.Age_DA
            If m_cClient_EC.Sexe = "F" Then
                oSOM_T10T20.Sexe = eSexe.Femme
            Else
                oSOM_T10T20.Sexe = eSexe.Homme
            End If
            ' Under Option Compare Text this comparison ignores case, so an uppercased OUI still
            ' equals Oui.
            If UCase(m_cClient_EC.Fumeur) = "Oui" Then
                oSOM_T10T20.Fumeur = True
            Else
                oSOM_T10T20.Fumeur = False
            End If
            ' INIT_SCREEN is called after every input property is set and before ShowDialog, so
            ' the dialog opens with these values.
            oSOM_T10T20.INIT_SCREEN()

            oSOM_T10T20.ShowDialog()
            ' The modal dialog is disposed as soon as it closes; an exception anywhere is logged
            ' and shown instead of propagating.
            oSOM_T10T20.Dispose()

        Catch ex As Exception
            WriteErrLog(cSubName, ex.Message)
            MsgBox("Forme Paire" & vbCrLf _
                   & cSubName & vbCrLf _
                   & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub
#End Region

#Region "                    Manage T10-T20              "

    ''' <summary>
    ''' Runs the abridged summary when its box is checked or the configuration forces it, then the
    ''' complete calculation when its box is checked. Both can run in one call, abridged first. The
    ''' result is True unless the complete calculation ran and returned False.
    ''' </summary>
    Private Function ManageT10T20_PairA() As Boolean
        'On peut ne pas avoir besoin de cette fonction si
        'l'utilisateur peut soumettre 2 alternatives
        'pas plus

        Const cSubName As String = "ManageT10T20"
        Dim vbDoIt As Boolean = False
        Dim vbReturn As Boolean = True
        Dim oCdRomConfig_S As New C_CdRomConfig


        'Faire le calcul

        oCdRomConfig_S.LoadConfig()

        'Faire le sommaire comparatif
        If Me.chk_T10T20_Abregee_PairA.Checked Or (oCdRomConfig_S.ForceSommaireT10T20) Then
            vbDoIt = True
            FaireT10T20Abregee_PairA()
        End If
        If Me.chk_T10T20_Complete_PairA.Checked Then
            vbDoIt = True
            vbReturn = FaireT10T20Complete_PairA()
        End If

        Return vbReturn

    End Function
#End Region

    ''' <summary>
    ''' Appends all pages of the second PDF after all pages of the first into a new document, saves
    ''' it in the user's temp folder and returns its full path. Both inputs are opened in Import
    ''' mode, which PdfSharp requires before their pages can be added to another document; AddPage
    ''' then inserts an imported copy. Nothing here catches exceptions, so an unreadable input or a
    ''' failed save reaches the caller.
    ''' </summary>
    Private Function MergeRapports_PairA(ByVal psPriPathAndFileName As String, ByVal psSecPathAndFileName As String) As String

        Dim v_merged_rap_path_and_file_name As String = ""
        Dim sTempPath As String = System.IO.Path.GetTempPath
        Dim sFirstFileToMerge As String = ""
        Dim sSecondFileToMerge As String = ""
        sFirstFileToMerge = psPriPathAndFileName
        sSecondFileToMerge = psSecPathAndFileName

        Dim inputDocument1 As PdfSharp.Pdf.PdfDocument = PdfSharp.Pdf.IO.PdfReader.Open(sFirstFileToMerge, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
        Dim inputDocument2 As PdfSharp.Pdf.PdfDocument = PdfSharp.Pdf.IO.PdfReader.Open(sSecondFileToMerge, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
        Dim outputDocument As PdfSharp.Pdf.PdfDocument = New PdfSharp.Pdf.PdfDocument()
        ' The file name is the current local time to the second: SOU_ followed by day, unpadded
        ' month, year, hour, minute and second, separated by underscores.
        v_merged_rap_path_and_file_name = sTempPath & Date.Now.ToString("SOU_dd_M_yyyy_HH_mm_ss") & ".pdf"
        ' OneColumn sets the viewer's page layout hint to a single continuous column.
        outputDocument.PageLayout = PdfSharp.Pdf.PdfPageLayout.OneColumn
        Dim i As Integer = 0
        ' Pages are indexed from 0 to PageCount - 1, so an input with zero pages adds nothing.
        Dim c As Integer = inputDocument1.PageCount
        Dim page As PdfSharp.Pdf.PdfPage
        While i < c
            page = inputDocument1.Pages(i)
            page = outputDocument.AddPage(page)
            i = i + 1
        End While

        i = 0
        c = inputDocument2.PageCount
        While i < c
            page = inputDocument2.Pages(i)
            page = outputDocument.AddPage(page)
            i = i + 1
        End While

        outputDocument.Save(v_merged_rap_path_and_file_name)
        Return v_merged_rap_path_and_file_name

    End Function

    ''' <summary>
    ''' Checks the T10/T20 inputs, appends one line per problem to psMessage and returns False on
    ''' any problem; callers pass psMessage empty or holding text to keep. The rules are: at least
    ''' one of T10 and T20 checked, and no money box in its own error state. Only when all three
    ''' boxes are error-free, DMA capital must not exceed T10 + T20, and T10 + T20 must not exceed
    ''' 2000000.
    ''' </summary>
    Private Function FormulaireT10T20Valide_PairA(ByRef psMessage As String) As Boolean
        Dim vbReturn As Boolean = True
        Const cSubName As String = "F_T10T20.FormulaireT10T20Valide_PairA"

        Try

            If chk_T10_PairA.Checked = False And Me.chk_T20_PairA.Checked = False Then
                psMessage = psMessage & coT10T20_Labels.Vous_devez_choisir_au_moins_un_type_assurance_temporaire & vbCrLf
                vbReturn = False
            End If

            '----------------------------------T10-------------------------
            If txt_CapAssT10_PairA.OnError Then
                ' Each box in error adds its own cause-specific message, so several lines can
                ' accumulate.
                vbReturn = False
                psMessage = psMessage & _
                            GetMoneyTextboxErrMessage_PairA(txt_CapAssT10_PairA, _
                                                              "T10") & _
                            vbCrLf
            End If
            '----------------------------------T20-------------------------
            If txt_CapAssT20_PairA.OnError Then
                vbReturn = False
                psMessage = psMessage & _
                            GetMoneyTextboxErrMessage_PairA(txt_CapAssT20_PairA, _
                                                         "T20") & _
                            vbCrLf
            End If
            '----------------------------------DMA-------------------------
            If txt_DMA_CapAss_PairA.OnError Then
                vbReturn = False
                psMessage = psMessage & _
                                GetMoneyTextboxErrMessage_PairA(txt_DMA_CapAss_PairA, _
                                                             "DMA") & _
                                vbCrLf
            End If
            '----------------------------------Somme de T10 et T20 ne peut dépasser 2 millions
            If txt_CapAssT10_PairA.OnError = False And _
                txt_CapAssT20_PairA.OnError = False And _
                txt_DMA_CapAss_PairA.OnError = False Then
                ' The sums use each box's Value whether or not its T10 or T20 box is checked.
                ' Example: DMA 300000 with T10 100000 and T20 150000 fails this rule, since 300000
                ' > 250000.
                Dim vbT10T20ErrorSet As Boolean = False
                If txt_DMA_CapAss_PairA.Value > (txt_CapAssT10_PairA.Value + txt_CapAssT20_PairA.Value) Then
                    ErrProvider.SetError(txt_DMA_CapAss_PairA, _
                                                coT10T20_Labels.MontantDMASuperieur)
                    txt_DMA_CapAss_PairA.OnGroupError = True
                    ErrProvider.SetError(txt_CapAssT10_PairA, _
                                                coT10T20_Labels.MontantDMASuperieur)
                    txt_CapAssT10_PairA.OnGroupError = True
                    ErrProvider.SetError(txt_CapAssT20_PairA, _
                                                coT10T20_Labels.MontantDMASuperieur)
                    txt_CapAssT20_PairA.OnGroupError = True
                    vbT10T20ErrorSet = True
                    vbReturn = False
                    psMessage = psMessage & _
                                coT10T20_Labels.MontantDMASuperieur & _
                                   vbCrLf
                End If
                ' Example: T10 1500000 plus T20 600000 is 2100000, above 2000000, so both boxes
                ' get the policy-limit error.
                If ((txt_CapAssT10_PairA.Value + txt_CapAssT20_PairA.Value) > 2000000) Then
                    ErrProvider.SetError(txt_CapAssT10_PairA, _
                                            coT10T20_Labels.LimitePolice)
                    txt_CapAssT10_PairA.OnGroupError = True
                    ErrProvider.SetError(txt_CapAssT20_PairA, _
                                                coT10T20_Labels.LimitePolice)
                    txt_CapAssT20_PairA.OnGroupError = True
                    vbT10T20ErrorSet = True
                    vbReturn = False
                    psMessage = psMessage & _
                                coT10T20_Labels.LimitePolice & _
                                   vbCrLf
                End If

                ' Error icons are cleared only when neither group rule fired; the OnGroupError
                ' flags set above are left as they are.
                If vbT10T20ErrorSet = False Then
                    ErrProvider.SetError(txt_DMA_CapAss_PairA, "")
                    ErrProvider.SetError(txt_CapAssT10_PairA, "")
                    ErrProvider.SetError(txt_CapAssT20_PairA, "")
                End If
            End If
            '--------------------------------------------------------------------------------------

        Catch ex As Exception
            ' An exception is logged and shown, and the function returns whatever vbReturn held
            ' when it occurred.
            WriteErrLog(cSubName, ex.Message)
            MsgBox("Forme Paire" & vbCrLf _
                   & cSubName & vbCrLf _
                   & ex.Message, MsgBoxStyle.Exclamation)

        End Try

        Return vbReturn

    End Function

    ''' <summary>
    ''' Same message building as GetMoneyTextboxErrMessage_PairA, with the range bounds taken from
    ''' the box passed in.
    ''' </summary>
    Private Function GetMoneyTextboxErrMessage_PairC(ByVal poMoneyTextBox As LS_dotNetControls.MoneyTextBox, _
                                             ByVal psControlDisplayName As String) As String
        'Icis:
        '  Extraire le message spécifique à l'erreur

        Const cSubName As String = "GetMoneyTextboxErrMessage_PairC"

        Dim sMessage As String = ""
        Try
            ' Only three failure causes produce text; any other cause returns an empty string.
            Select Case poMoneyTextBox.ValidationFailureCause
                Case LS_dotNetControls.MoneyTextBox.eValidationFailureCause.OnMinLUb
                    sMessage = sMessage & _
                                   coT10T20_Labels.Le_montant_de_capital_assure & _
                                   " " & _
                                   psControlDisplayName & _
                                   " " & _
                                   coT10T20_Labels.Saisie_est_invalide & _
                                   vbCrLf
                Case LS_dotNetControls.MoneyTextBox.eValidationFailureCause.MissingValue
                    sMessage = sMessage & _
                                   coT10T20_Labels.Le_montant_de_capital_assure & _
                                   " " & _
                                   psControlDisplayName & _
                                   " " & _
                                   coT10T20_Labels.Est_obligatoire & _
                                   vbCrLf

                ' The bounds are this box's own MinRange and MaxRange, formatted as whole dollars
                ' by FORMATER_Dollar_PasCenne.
                Case LS_dotNetControls.MoneyTextBox.eValidationFailureCause.OnOutOfRange
                    sMessage = sMessage & _
                                  coT10T20_Labels.Le_montant_de_capital_assure & _
                                  " " & _
                                  psControlDisplayName & _
                                  " " & _
                                  coT10T20_Labels.Doit_etre_compris_entre & _
                                  " " & _
                                  FORMATER_Dollar_PasCenne(poMoneyTextBox.MinRange) & _
                                  " " & _
                                  coT10T20_Labels.Et & _
                                  " " & _
                                  FORMATER_Dollar_PasCenne(poMoneyTextBox.MaxRange) & _
                                  vbCrLf
            End Select
        Catch ex As Exception
            WriteErrLog(cSubName, ex.Message)
            MsgBox("Forme Paire" & vbCrLf _
                   & cSubName & vbCrLf _
                   & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        GetMoneyTextboxErrMessage_PairC = sMessage

    End Function

    ''' <summary>
    ''' Turns the box's ValidationFailureCause into one message line naming psControlDisplayName:
    ''' invalid entry, missing value, or out of range with the box's MinRange and MaxRange in whole
    ''' dollars. Any other cause gives an empty string. An exception is logged and shown, and the
    ''' text built so far is returned.
    ''' </summary>
    Private Function GetMoneyTextboxErrMessage_PairA(ByVal poMoneyTextBox As LS_dotNetControls.MoneyTextBox, _
                                             ByVal psControlDisplayName As String) As String
        'Icis:
        '  Extraire le message spécifique à l'erreur

        Const cSubName As String = "GetMoneyTextboxErrMessage_PairA"

        Dim sMessage As String = ""
        Try
            Select Case poMoneyTextBox.ValidationFailureCause
                Case LS_dotNetControls.MoneyTextBox.eValidationFailureCause.OnMinLUb
                    sMessage = sMessage & _
                                   coT10T20_Labels.Le_montant_de_capital_assure & _
                                   " " & _
                                   psControlDisplayName & _
                                   " " & _
                                   coT10T20_Labels.Saisie_est_invalide & _
                                   vbCrLf
                Case LS_dotNetControls.MoneyTextBox.eValidationFailureCause.MissingValue
                    sMessage = sMessage & _
                                   coT10T20_Labels.Le_montant_de_capital_assure & _
                                   " " & _
                                   psControlDisplayName & _
                                   " " & _
                                   coT10T20_Labels.Est_obligatoire & _
                                   vbCrLf

                Case LS_dotNetControls.MoneyTextBox.eValidationFailureCause.OnOutOfRange
                    sMessage = sMessage & _
                                  coT10T20_Labels.Le_montant_de_capital_assure & _
                                  " " & _
                                  psControlDisplayName & _
                                  " " & _
                                  coT10T20_Labels.Doit_etre_compris_entre & _
                                  " " & _
                                  FORMATER_Dollar_PasCenne(poMoneyTextBox.MinRange) & _
                                  " " & _
                                  coT10T20_Labels.Et & _
                                  " " & _
                                  FORMATER_Dollar_PasCenne(poMoneyTextBox.MaxRange) & _
                                  vbCrLf
            End Select
        Catch ex As Exception
            WriteErrLog(cSubName, ex.Message)
            MsgBox("Forme Paire" & vbCrLf _
                   & cSubName & vbCrLf _
                   & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        GetMoneyTextboxErrMessage_PairA = sMessage

    End Function


    Private Function GetMoneyTextboxErrMessageWhenBlank(ByVal poMoneyTextBox As LS_dotNetControls.MoneyTextBox, _
                                                       ByVal psControlDisplayName As String) As String

        Dim sMessage As String = ""

        ' The whole message is the label function Lorsque_la_boite_cocher applied to the display
        ' name, plus a line break.
        sMessage = coT10T20_Labels.Lorsque_la_boite_cocher(psControlDisplayName) & vbCrLf
        GetMoneyTextboxErrMessageWhenBlank = sMessage

    End Function


    ''' <summary>
    ''' Stores the form's T10T20 inputs for the current client through C_T10T20Connexe, tagged with
    ''' parent type PairA. It saves the submission type, holder name, age, sex, smoker status, both
    ''' term choices and capitals, exemption, DMA and the three comparison amounts. Only raw form
    ''' values are saved, never computed premiums.
    ''' </summary>
    Private Sub SaveT10T20_PairA()

        Dim oT10T20Connexe As New C_T10T20Connexe

        oT10T20Connexe.T10T20_ConnexeParentType = C_T10T20Connexe.eConnexeParentType.PairA

        oT10T20Connexe.T10T20_NoClient = m_cClient_EC.No_Client
        ' Abridged wins when both boxes are checked; with neither checked the type is Undefined.
        If chk_T10T20_Abregee_PairA.Checked Then
            oT10T20Connexe.T10T20_TypeSoumission = C_T10T20Connexe.eTypeSoumission.Sommaire
        ElseIf chk_T10T20_Complete_PairA.Checked Then
            oT10T20Connexe.T10T20_TypeSoumission = C_T10T20Connexe.eTypeSoumission.Complete
        Else
            oT10T20Connexe.T10T20_TypeSoumission = C_T10T20Connexe.eTypeSoumission.Undefined
        End If


        ' The holder name comes from m_cProg_A, while the other client fields come from
        ' m_cClient_EC.
        oT10T20Connexe.T10T20_TitulaireNom = m_cProg_A.Cli_Titulaire
        oT10T20Connexe.T10T20_Age = m_cClient_EC.Age_DA
        oT10T20Connexe.T10T20_Sexe = m_cClient_EC.Sexe
        oT10T20Connexe.T10T20_Fumeur = m_cClient_EC.Fumeur

        oT10T20Connexe.T10T20_T10 = Me.chk_T10_PairA.Checked
        oT10T20Connexe.T10T20_T10_CapAss = Me.txt_CapAssT10_PairA.Value

        oT10T20Connexe.T10T20_T20 = Me.chk_T20_PairA.Checked
        oT10T20Connexe.T10T20_T20_CapAss = Me.txt_CapAssT20_PairA.Value

        oT10T20Connexe.T10T20_ExoPrimes = Me.chk_exo_primes_PairA.Checked

        oT10T20Connexe.T10T20_DMA = Me.chk_DMA_PairA.Checked
        oT10T20Connexe.T10T20_DMA_CapAss = Me.txt_DMA_CapAss_PairA.Value

        oT10T20Connexe.T10T20_CapAss1 = Me.txt_CapAss1_PairA.Value
        oT10T20Connexe.T10T20_CapAss2 = Me.txt_CapAss2_PairA.Value
        oT10T20Connexe.T10T20_CapAss3 = Me.txt_CapAss3_PairA.Value


        oT10T20Connexe.Save()


    End Sub


End Class
