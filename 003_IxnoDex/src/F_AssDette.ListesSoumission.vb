Option Compare Text

Partial Public Class F_AssDette
    Inherits System.Windows.Forms.Form

#Region "Listes déroulantes"
    Sub LOAD_CBO()
        Dim sEtape As String = ""
        Try
            sEtape = " Remplir cbo_ClasseAD "
            Dim dtClasse As New DataTable
            dtClasse.Columns.Add("Code", GetType(String))
            ' Each code becomes a one-column row. Display and value use the same column, so the
            ' value of the combo is the code itself, for example "2A".
            For Each sCd As String In New String() {"1A", "2A", "3A", "4A", "B", "C"}
                dtClasse.Rows.Add(New Object() {sCd})
            Next
            With cbo_ClasseAD
                .DataSource = dtClasse
                .DisplayMember = "Code"
                .ValueMember = "Code"
                .DisplayLayout.Bands(0).ColHeadersVisible = False
                ' The single visible column is sized to the control's width so it fills the
                ' drop-down.
                .DisplayLayout.Bands(0).Columns(0).Width = .Width
            End With

            sEtape = " Remplir cbo_L1_Carence / L2 "
            RELOAD_CBO_Carence()

            sEtape = " Remplir cbo_L1_Periode / L2 "
            For Each cbo As Infragistics.Win.UltraWinGrid.UltraCombo In New Infragistics.Win.UltraWinGrid.UltraCombo() {cbo_L1_Periode, cbo_L2_Periode}
                Dim dt As New DataTable
                With dt
                    .Columns.Add("Desc_Fra", GetType(String))
                    .Columns.Add("Code", GetType(String))
                    ' Rang holds the order of each period (1, 2, 3). It is hidden further down but
                    ' stays in the row, where code reading the active row can still get it.
                    .Columns.Add("Rang", GetType(Short))
                    .Columns.Add("Desc_Ang", GetType(String))
                    .Rows.Add(New Object() {"  2 ans", g_c_Periode_02d, 1, "  2 years"})
                    .Rows.Add(New Object() {"  5 ans", g_c_Periode_05d, 2, "  5 years"})
                    .Rows.Add(New Object() {" Jusqu'à 65 ans", g_c_Periode_65d, 3, " To age 65"})
                End With
                ' Rang is hidden only after CHARGER_CBO_Fra_Ang has received the table, because
                ' the column is looked up by name in the combo's band.
                CHARGER_CBO_Fra_Ang(cbo, dt, "Code")
                cbo.DisplayLayout.Bands(0).Columns("Rang").Hidden = True
            Next
        Catch ex As Exception
            ' The error is logged and shown. The sub then returns without loading the remaining
            ' lists.
            WriteErrLog(" Sub LOAD_CBO()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub LOAD_CBO()" & vbCrLf & " Etape = " & sEtape & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    '==============================================================
    ' Délais de carence des lignes 1 et 2 : la classe C (sans réassurance) commence à 60 jours.
    ' Les choix déjà faits sont remis, ou effacés s'ils ne sont plus offerts.
    '==============================================================
    Sub RELOAD_CBO_Carence()
        ' The current choices are read before the lists are rebuilt, so they can be put back
        ' afterwards. Appending "" turns Nothing into an empty string.
        Dim sCar1 As String = m_cProg_A.AD_L1_Carence & ""
        Dim sCar2 As String = m_cProg_A.AD_L2_Carence & ""
        Try
            For Each cbo As Infragistics.Win.UltraWinGrid.UltraCombo In New Infragistics.Win.UltraWinGrid.UltraCombo() {cbo_L1_Carence, cbo_L2_Carence}
                Dim dt As New DataTable
                With dt
                    .Columns.Add("Description", GetType(String))
                    .Columns.Add("Code", GetType(String))
                    .Columns.Add("Rang", GetType(Short))
                    ' Class C drops the 30/30 row, so for that class the lowest waiting period
                    ' offered is 60/60. Option Compare Text makes <> case-insensitive, so "c" is
                    ' excluded as well.
                    If Trim(m_cProg_A.Cli_ClasseCd & "") <> "C" Then .Rows.Add(New Object() {"  30/30", g_c_Carence_030d, 4})
                    ' The Rang values 4, 6 and 8 are what end up in m_cCALC as the waiting-period
                    ' rank when a row is matched below.
                    .Rows.Add(New Object() {"  60/60", g_c_Carence_060d, 6})
                    .Rows.Add(New Object() {"  90/90", g_c_Carence_090d, 8})
                End With
                With cbo
                    .DataSource = dt
                    .DisplayMember = "Description"
                    .ValueMember = "Code"
                    .DisplayLayout.Bands(0).Columns(0).Width = .Width
                    .DisplayLayout.Bands(0).ColHeadersVisible = False
                    ' Code and Rang are hidden, so only Description is visible. Both columns stay
                    ' readable through ActiveRow.Cells.
                    .DisplayLayout.Bands(0).Columns(1).Hidden = True
                    .DisplayLayout.Bands(0).Columns(2).Hidden = True
                End With
            Next

            ' The saved codes are put back on the rebuilt lists. When a code is no longer offered,
            ' for example 30/30 after the class becomes C, the code below treats the resulting
            ' Nothing ActiveRow as an unmatched choice.
            cbo_L1_Carence.Value = sCar1
            cbo_L2_Carence.Value = sCar2
            With m_cProg_A
                ' An unmatched choice is erased from the program and its rank is reset to 0. A
                ' match keeps the code and copies the row's Rang, so 60/60 gives rank 6 and 90/90
                ' gives rank 8.
                If cbo_L1_Carence.ActiveRow Is Nothing Then
                    .AD_L1_Carence = "" : m_cCALC.AD_L1_Inval_Car_Rang = 0
                Else
                    .AD_L1_Carence = sCar1 : m_cCALC.AD_L1_Inval_Car_Rang = CShort(cbo_L1_Carence.ActiveRow.Cells("Rang").Value)
                End If
                If cbo_L2_Carence.ActiveRow Is Nothing Then
                    .AD_L2_Carence = "" : m_cCALC.AD_L2_Inval_Car_Rang = 0
                Else
                    .AD_L2_Carence = sCar2 : m_cCALC.AD_L2_Inval_Car_Rang = CShort(cbo_L2_Carence.ActiveRow.Cells("Rang").Value)
                End If
            End With
        Catch ex As Exception
            WriteErrLog(" Sub RELOAD_CBO_Carence()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub RELOAD_CBO_Carence()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    '==============================================================
    ' Structure de primes : 10 ans (C10) jusqu'à 50 ans, nivelée (A65) toujours
    '==============================================================
    Sub LOAD_CBO_StructPrimes()
        ' The 10-year structure is offered only up to age 50 inclusive. At age 50 both rows
        ' appear; at 51 only the level row does.
        Try
            Dim dt As New DataTable
            With dt
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(String))
                .Columns.Add("Desc_Ang", GetType(String))
                If m_cClient_EC.Age_DA <= 50 Then .Rows.Add(New Object() {"10 ans", g_c_StructPrime_C10d, "10-year"})
                .Rows.Add(New Object() {"Nivelée", g_c_StructPrime_A65d, "Level"})
            End With
            ' The table carries both descriptions and Code is named as the value column, as in the
            ' period lists.
            CHARGER_CBO_Fra_Ang(cbo_StrPrime, dt, "Code")

            ' La structure choisie est remise; si elle n'est plus offerte, la première la remplace
            cbo_StrPrime.Value = m_cProg_A.AD_StructPrime & ""
            ' An empty saved structure leaves the combo unselected instead of defaulting. FirstRow
            ' selects the 10-year row when it is offered, otherwise the level row.
            ' m_cProg_A.AD_StructPrime itself is not rewritten in this method.
            If cbo_StrPrime.ActiveRow Is Nothing And m_cProg_A.AD_StructPrime <> "" Then
                cbo_StrPrime.PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.FirstRow)
            End If
        Catch ex As Exception
            WriteErrLog(" Sub LOAD_CBO_StructPrimes()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub LOAD_CBO_StructPrimes()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    '==============================================================
    ' Profession habituelle : 5 ans, ou jusqu'à 65 ans sauf pour les classes B et C
    '==============================================================
    Sub LOAD_CBO_Prof_Hab()
        Try
            Dim dt As New DataTable
            With dt
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(String))
                .Columns.Add("Desc_Ang", GetType(String))
                ' The 5-year duration is offered for every class. The to-age-65 row is added only
                ' when the class is neither B nor C, compared case-insensitively after trimming.
                .Rows.Add(New Object() {"  5 ans", g_c_Prof_Hab_05d, "  5 years"})
                If Trim(m_cProg_A.Cli_ClasseCd & "") <> "B" And Trim(m_cProg_A.Cli_ClasseCd & "") <> "C" Then
                    .Rows.Add(New Object() {" Jusqu'à 65 ans", g_c_Prof_Hab_65d, " To age 65"})
                End If
            End With
            CHARGER_CBO_Fra_Ang(cbo_Prof_Hab, dt, "Code")

            ' Unlike the premium structure, a saved duration that is no longer offered is cleared
            ' in the program instead of being replaced by the first row.
            cbo_Prof_Hab.Value = m_cProg_A.AD_GAR_Prof_Hab_CdDuree & ""
            If cbo_Prof_Hab.ActiveRow Is Nothing Then m_cProg_A.AD_GAR_Prof_Hab_CdDuree = ""
        Catch ex As Exception
            WriteErrLog(" Sub LOAD_CBO_Prof_Hab()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub LOAD_CBO_Prof_Hab()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    '==============================================================
    ' Assurance vie de la ligne : de 0 $ à l'indemnité d'invalidité, par 100 $. Le montant choisi
    ' est remis à 0; l'appelant le remet s'il le garde.
    '==============================================================
    Sub LOAD_CBO_Ass_Vie(ByVal iLigne As Integer, ByVal dMtInval As Decimal)
        Dim cbo As Infragistics.Win.UltraWinGrid.UltraCombo = Nothing
        Dim dMt As Decimal = 0
        Try
            ' The flag stays True for the whole rebuild. It is reset in Finally, which also runs
            ' on the Exit Sub below and on exceptions.
            m_b_LOAD_CBO_Ass_Vie = True
            ' The stored life amount of the chosen line is set to 0 before the list is built. A
            ' line number other than 1 to 3 exits without touching any combo or amount.
            Select Case iLigne
                Case 1 : cbo = cbo_L1_AssVie : m_cProg_A.AD_L1_MtAssVie = 0
                Case 2 : cbo = cbo_L2_AssVie : m_cProg_A.AD_L2_MtAssVie = 0
                Case 3 : cbo = cbo_L3_AssVie : m_cProg_A.AD_L3_MtAssVie = 0
                Case Else : Exit Sub
            End Select
            Dim dt As New DataTable
            dt.Columns.Add("Description", GetType(String))
            dt.Columns.Add("Montant", GetType(Decimal))
            ' Amounts start at 0 and rise by c_Mt_MultipleLigne while they do not exceed dMtInval.
            ' With a step of 100 and dMtInval of 350 the rows are 0, 100, 200 and 300. A negative
            ' dMtInval gives an empty list.
            Do While dMt <= dMtInval
                ' The description is the formatted amount without cents. The hidden Montant column
                ' keeps the Decimal value that the combo returns.
                dt.Rows.Add(New Object() {FORMATER_Dollar_PasCenne(dMt), dMt})
                dMt += c_Mt_MultipleLigne
            Loop
            With cbo
                .DataSource = dt
                .DisplayMember = "Description"
                .ValueMember = "Montant"
                .DisplayLayout.Bands(0).Columns(0).Width = .Width
                .DisplayLayout.Bands(0).ColHeadersVisible = False
                .DisplayLayout.Bands(0).Columns(1).Hidden = True
                ' 0D is a Decimal, matching the Montant column type, so the 0 $ row becomes the
                ' selection.
                .Value = 0D
            End With
        Catch ex As Exception
            WriteErrLog(" Sub LOAD_CBO_Ass_Vie()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub LOAD_CBO_Ass_Vie()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            m_b_LOAD_CBO_Ass_Vie = False
        End Try
    End Sub

    '==============================================================
    ' Garantie d'assurabilité élargie : tranches de 500 $ selon le solde disponible. Le montant
    ' choisi et ses primes sont remis à 0; l'appelant les remet s'il les garde.
    '==============================================================
    Sub LOAD_CBO_GAR_Assurabil()
        Try
            ' The flag marks the rebuild in progress. Finally lowers it again even when an
            ' exception occurs.
            m_b_LOAD_CBO_GAR_Assurabil = True
            ' The base amounts are recalculated first because the loop reads AD_GAR_GA_Nb_Tranches
            ' right after.
            CALC_GAR_GA_BASE_Mnt()

            Dim dt As New DataTable
            dt.Columns.Add("Description", GetType(String))
            dt.Columns.Add("Montant", GetType(Decimal))
            ' Rows run from one tranche up to the number of tranches, with no 0 row, unlike the
            ' life list. With 3 tranches of 500 the rows are 500, 1 000 and 1 500. A count of 0 or
            ' less gives an empty list.
            For i As Integer = 1 To m_cProg_A.AD_GAR_GA_Nb_Tranches
                dt.Rows.Add(New Object() {FORMATER_Dollar_PasCenne(i * c_Mt_Tranche_GA), i * c_Mt_Tranche_GA})
            Next
            With cbo_GarAssurabil
                .DataSource = dt
                .DisplayMember = "Description"
                .ValueMember = "Montant"
                .DisplayLayout.Bands(0).Columns(0).Width = .Width
                .DisplayLayout.Bands(0).ColHeadersVisible = False
                .DisplayLayout.Bands(0).Columns(1).Hidden = True
                ' The text is cleared so no amount shows as chosen, which matches the amount reset
                ' to 0 just below.
                .Text = ""
            End With
            With m_cProg_A
                .AD_GAR_GA_Mt = 0
                .AD_GAR_GA_Prime_An = 0
                .AD_GAR_GA_Prime_Ms = 0
            End With
        Catch ex As Exception
            WriteErrLog(" Sub LOAD_CBO_GAR_Assurabil()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub LOAD_CBO_GAR_Assurabil()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            m_b_LOAD_CBO_GAR_Assurabil = False
        End Try
    End Sub
#End Region

#Region "Validations"
    ''' <summary>
    ''' Montant lu dans le texte affiché ("1 200 $" ou "$1,200"), sans cents.
    ''' </summary>
    Private Function MT_TEXTE(ByVal sTexte As String) As Decimal
        ' Every non-digit character is dropped: spaces, commas, the dollar sign and any decimal
        ' point. "1 200 $" and "$1,200" both give 1200, but "1 200,50 $" would give 120050, so the
        ' text must hold whole dollars.
        Dim sChiffres As String = New String((sTexte & "").Where(Function(c) Char.IsDigit(c)).ToArray())
        ' Empty text, Nothing and text without digits all give 0, which the caller treats as no
        ' amount.
        If sChiffres = "" Then Return 0
        Return CDec(sChiffres)
    End Function

    '==============================================================
    ' Indemnité d'une ligne : multiple de 100 $, au plus 2 500 $ par ligne, et le total des lignes
    ' au plus le maximum disponible. Retourne True quand le montant est en erreur.
    '==============================================================
    Function VALIDER_Mt_INVALIDITE(ByVal MtTexte As String, ByVal ctrl As System.Windows.Forms.TextBox, ByVal iLigne As Integer) As Boolean
        Dim sErr_Mult As String = ""
        Dim sErr_Max As String = ""
        Dim sErr_Dispo As String = ""
        Dim sTexteErr As String = ""
        Dim dMontant As Decimal = 0
        Try
            ' The three messages are chosen by the interface language. The total message is
            ' completed further down with the formatted maximum.
            Select Case g_s_Lang
                Case g_c_FRA
                    sErr_Mult = " Le montant doit être un multiple de 100 $ "
                    sErr_Max = " Le montant ne doit pas dépasser 2 500 $ par ligne "
                    sErr_Dispo = " Le total des indemnités dépasse le maximum de "
                Case g_c_ANG
                    sErr_Mult = " The amount must be a multiple of $100 "
                    sErr_Max = " The amount must not exceed $2,500 per line "
                    sErr_Dispo = " The total of the benefits exceeds the maximum of "
            End Select

            ' The amount is parsed from the text argument, not from ctrl. An amount of 0 skips
            ' every test and counts as valid.
            dMontant = MT_TEXTE(MtTexte)
            If dMontant > 0 Then
                ' The tests run in order and the first failure wins: multiple, then the per-line
                ' cap, then the total. With a step of 100, 2 550 fails the first test and reports
                ' only the multiple message, even though it is also over the cap.
                If Not VERIFIER_MODULO_x(dMontant, c_Mt_MultipleLigne) Then
                    sTexteErr = sErr_Mult
                ElseIf dMontant > c_Mt_MaxParLigne Then
                    sTexteErr = sErr_Max
                ElseIf m_cProg_A.AD_L1_MtInval + m_cProg_A.AD_L2_MtInval + m_cProg_A.AD_L3_MtInval > m_cCALC.AD__Max_Tot Then
                    sTexteErr = sErr_Dispo & FORMATER_Dollar_PasCenne(m_cCALC.AD__Max_Tot)
                End If
            End If
        Catch ex As Exception
            WriteErrLog(" Function VALIDER_Mt_INVALIDITE()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Function VALIDER_Mt_INVALIDITE()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

        ' This runs after the Try, even when an exception occurred, so the error icon and the
        ' line's flag always follow sTexteErr. An empty message removes the icon.
        ErrProvider.SetError(ctrl, sTexteErr)
        ' A line number other than 1 to 3 updates the icon and the return value but sets no flag.
        Select Case iLigne
            Case 1 : m_b_ERR_L1_Mt_Inval = (sTexteErr <> "")
            Case 2 : m_b_ERR_L2_Mt_Inval = (sTexteErr <> "")
            Case 3 : m_b_ERR_L3_Mt_Inval = (sTexteErr <> "")
        End Select
        ' This is called after the flag is set, so it sees the line's new error state.
        SET_SAVE_PRINT_SELON_ERR()
        Return (sTexteErr <> "")
    End Function

    ''' <summary>
    ''' La garantie d'assurabilité choisie tient-elle encore : offerte et dans les tranches disponibles.
    ''' </summary>
    Function VALIDER_Mt_Ga() As Boolean
        Try
            With m_cProg_A
                ' When the guarantee is not chosen, the result is valid without any calculation.
                If Not .AD_GAR_GA_ON Then Return True
                ' The base and the number of tranches are recalculated before the comparison, so
                ' the test uses the current salary and lines.
                CALC_GAR_GA_BASE_Mnt()
                ' Valid only when m_b_Gar_GA_Disp is set and the chosen amount fits in the
                ' tranches. With 4 tranches of 500, 2 000 passes and 2 500 fails.
                Return m_b_Gar_GA_Disp And .AD_GAR_GA_Mt <= .AD_GAR_GA_Nb_Tranches * c_Mt_Tranche_GA
            End With
        Catch ex As Exception
            WriteErrLog(" Function VALIDER_Mt_Ga()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Function VALIDER_Mt_Ga()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        ' This is reached only after an exception, which is therefore treated as a valid
        ' guarantee.
        Return True
    End Function

    ''' <summary>
    ''' Retourne True quand la classe manque ou que le salaire est sous le minimum.
    ''' </summary>
    Public Function Valider_Classe_et_Salaire(ByRef Msg_Err As String) As Boolean
        Dim bErr As Boolean = False
        Dim s_Err_SalMin As String = ""
        Dim s_Err_ClasseBlanc As String = ""
        Try
            Select Case g_s_Lang
                Case g_c_FRA
                    s_Err_SalMin = " Le salaire annuel minimal requis est de 12 000 $"
                    s_Err_ClasseBlanc = " La catégorie d'emploi est à blanc"
                Case g_c_ANG
                    s_Err_SalMin = " Annual salary - the minimum is $12,000"
                    s_Err_ClasseBlanc = " The occupational class is required"
            End Select
            ' Appending "" and trimming make Nothing and all-space codes count as a blank class.
            If Len(Trim(m_cProg_A.Cli_ClasseCd & "")) = 0 Then
                bErr = True
                Msg_Err = s_Err_ClasseBlanc
            End If
            ' Both tests always run. The salary message is appended after a line break, so when
            ' only the salary fails, Msg_Err starts with vbCrLf. Msg_Err is appended to, not
            ' reset, so it should come in empty. 12 000 passes and 11 999 fails.
            If m_cProg_A.Cli_SalaireAnn < 12000 Then
                bErr = True
                Msg_Err = Msg_Err & vbCrLf & s_Err_SalMin
            End If
        Catch ex As Exception
            WriteErrLog(" Function Valider_Classe_et_Salaire()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Function Valider_Classe_et_Salaire()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        Return bErr
    End Function

    ''' <summary>
    ''' Resets the listed error and incomplete flags and removes the error icon from the five
    ''' controls that can carry one. Save and print state is then recalculated from the cleared
    ''' flags.
    ''' </summary>
    Sub SET_ERREURS_a_NIL()
        m_b_ERR_Rabais_Groupe = False
        m_b_ERR_Salaire = False
        m_b_ERR_L1_Mt_Inval = False
        m_b_ERR_L2_Mt_Inval = False
        m_b_ERR_L3_Mt_Inval = False
        m_b_L1_Incomplet = False
        m_b_L2_Incomplet = False
        m_b_L3_Incomplet = False
        For Each ctrl As System.Windows.Forms.Control In New System.Windows.Forms.Control() {txt_SalaireAnn, cbo_ClasseAD, txt_L1_Inval, txt_L2_Inval, txt_L3_Inval}
            ErrProvider.SetError(ctrl, "")
        Next
        SET_SAVE_PRINT_SELON_ERR()
    End Sub
#End Region

#Region "Lignes d'invalidité"
    Sub AUTORISER_LIGNE_Base(ByVal bOn As Boolean, ByVal iLigne As Integer)
        Select Case iLigne
            Case 1
                cbo_L1_Carence.Enabled = bOn : cbo_L1_Periode.Enabled = bOn
                cbo_L1_AssVie.Enabled = bOn And Not m_cProg_A.AD_ProtectMedecin
            Case 2
                cbo_L2_Carence.Enabled = bOn : cbo_L2_Periode.Enabled = bOn
                cbo_L2_AssVie.Enabled = bOn And Not m_cProg_A.AD_ProtectMedecin
            Case 3
                cbo_L3_AssVie.Enabled = bOn : chk_DroitTransform.Enabled = bOn
        End Select
    End Sub

    Sub CLEAR_LIGNE_Base(ByVal iLigne As Integer)
        Try
            With m_cProg_A
                Select Case iLigne
                    Case 1
                        .AD_L1_MtInval = 0 : .AD_L1_Carence = "" : .AD_L1_Periode = "" : .AD_L1_MtAssVie = 0
                        .AD_L1_MtPrimeInval_An = 0 : .AD_L1_MtPrimeInval_Ms = 0 : .AD_L1_MtPrimeAssVi_An = 0 : .AD_L1_MtPrimeAssVi_Ms = 0
                        m_cCALC.AD_L1_Inval_Car_Rang = 0 : m_cCALC.AD_L1_Inval_Per_Rang = 0 : m_cCALC.AD_L1_Inval_Taux = 0 : m_cCALC.AD_L1_AssVi_Taux = 0
                        m_b_ERR_L1_Mt_Inval = False : m_b_L1_Incomplet = False
                        txt_L1_Inval.Text = "" : cbo_L1_Carence.Text = "" : cbo_L1_Periode.Text = "" : cbo_L1_AssVie.Text = ""
                        ErrProvider.SetError(txt_L1_Inval, "")
                    Case 2
                        .AD_L2_MtInval = 0 : .AD_L2_Carence = "" : .AD_L2_Periode = "" : .AD_L2_MtAssVie = 0
                        .AD_L2_MtPrimeInval_An = 0 : .AD_L2_MtPrimeInval_Ms = 0 : .AD_L2_MtPrimeAssVi_An = 0 : .AD_L2_MtPrimeAssVi_Ms = 0
                        m_cCALC.AD_L2_Inval_Car_Rang = 0 : m_cCALC.AD_L2_Inval_Per_Rang = 0 : m_cCALC.AD_L2_Inval_Taux = 0 : m_cCALC.AD_L2_AssVi_Taux = 0
                        m_b_ERR_L2_Mt_Inval = False : m_b_L2_Incomplet = False
                        txt_L2_Inval.Text = "" : cbo_L2_Carence.Text = "" : cbo_L2_Periode.Text = "" : cbo_L2_AssVie.Text = ""
                        ErrProvider.SetError(txt_L2_Inval, "")
                    Case 3
                        .AD_L3_MtInval = 0 : .AD_L3_Carence = "" : .AD_L3_Periode = "" : .AD_L3_MtAssVie = 0 : .AD_DroitTransform = False
                        .AD_L3_MtPrimeInval_An = 0 : .AD_L3_MtPrimeInval_Ms = 0 : .AD_L3_MtPrimeAssVi_An = 0 : .AD_L3_MtPrimeAssVi_Ms = 0
                        m_cCALC.AD_L3_Inval_Car_Rang = 0 : m_cCALC.AD_L3_Inval_Per_Rang = 0 : m_cCALC.AD_L3_Inval_Taux = 0 : m_cCALC.AD_L3_AssVi_Taux = 0
                        m_b_ERR_L3_Mt_Inval = False : m_b_L3_Incomplet = False
                        txt_L3_Inval.Text = "" : cbo_L3_AssVie.Text = "" : chk_DroitTransform.Checked = False
                        ErrProvider.SetError(txt_L3_Inval, "")
                End Select
            End With
        Catch ex As Exception
            WriteErrLog(" Sub CLEAR_LIGNE_Base()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub CLEAR_LIGNE_Base()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Retire tous les avenants (sauf la créance conjointe) et leurs primes; bBloquer les rend en
    ''' plus indisponibles.
    ''' </summary>
    Private Sub CLEAR_GAR_Avenants(ByVal bBloquer As Boolean)
        ' m_b_Posting is saved, forced True during the reset, and restored in Finally instead of
        ' being set to False. Nested calls, such as the one from CLEAR_CONTROLS_Init_ASSUR_DETTE,
        ' therefore keep the caller's value.
        Dim bOldPosting As Boolean = m_b_Posting
        Try
            m_b_Posting = True
            For Each chk As Infragistics.Win.UltraWinEditors.UltraCheckEditor In New Infragistics.Win.UltraWinEditors.UltraCheckEditor() _
                    {chk_GarAssurabilite, chk_Gar_Prof_Hab, chk_Gar_InvalPart, chk_Gar_IndemRetro, chk_Gar_VIH_Prof, chk_Gar_ProlongInv, chk_Gar_Remb15}
                ' The checkboxes are always unchecked but disabled only when bBloquer is True. The
                ' three amount and duration combos just below are disabled in both cases.
                chk.Checked = False
                If bBloquer Then chk.Enabled = False
            Next
            For Each cbo As Infragistics.Win.UltraWinGrid.UltraCombo In New Infragistics.Win.UltraWinGrid.UltraCombo() {cbo_GarAssurabil, cbo_Prof_Hab, cbo_Inval_Partiel}
                cbo.Text = ""
                cbo.Enabled = False
            Next
            clearRDP()
            With m_cProg_A
                .AD_GAR_GA_ON = False : .AD_GAR_GA_Mt = 0 : .AD_GAR_GA_Prime_An = 0 : .AD_GAR_GA_Prime_Ms = 0
                .AD_GAR_Prof_Hab_ON = False : .AD_GAR_Prof_Hab_CdDuree = ""
                .AD_GAR_Prof_Hab_L1_Prime_An = 0 : .AD_GAR_Prof_Hab_L1_Prime_Ms = 0 : .AD_GAR_Prof_Hab_L2_Prime_An = 0 : .AD_GAR_Prof_Hab_L2_Prime_Ms = 0
                .AD_GAR_Inv_Part_ON = False : .AD_GAR_Inv_Part_CdDuree = ""
                .AD_GAR_Inv_Part_L1_Prime_An = 0 : .AD_GAR_Inv_Part_L1_Prime_Ms = 0 : .AD_GAR_Inv_Part_L2_Prime_An = 0 : .AD_GAR_Inv_Part_L2_Prime_Ms = 0
                .AD_GAR_IndemRetro_ON = False
                .AD_GAR_IndemRetro_L1_Prime_An = 0 : .AD_GAR_IndemRetro_L1_Prime_Ms = 0 : .AD_GAR_IndemRetro_L2_Prime_An = 0 : .AD_GAR_IndemRetro_L2_Prime_Ms = 0
                .AD_GAR_VIH_Prof_ON = False
                .AD_GAR_VIH_Prof_L1_Prime_An = 0 : .AD_GAR_VIH_Prof_L1_Prime_Ms = 0 : .AD_GAR_VIH_Prof_L2_Prime_An = 0 : .AD_GAR_VIH_Prof_L2_Prime_Ms = 0
                .AD_GAR_ProlongInv_ON = False
                .AD_GAR_ProlongInv_L1_Prime_An = 0 : .AD_GAR_ProlongInv_L1_Prime_Ms = 0 : .AD_GAR_ProlongInv_L2_Prime_An = 0 : .AD_GAR_ProlongInv_L2_Prime_Ms = 0
            End With
        Catch ex As Exception
            WriteErrLog(" Sub CLEAR_GAR_Avenants()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub CLEAR_GAR_Avenants()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            m_b_Posting = bOldPosting
        End Try
    End Sub

    ''' <summary>
    ''' Avec le seul bloc 100 ans, les avenants du bloc 65 ans ne sont pas offerts.
    ''' </summary>
    Sub SET_Blocked_Riders()
        ' True both unchecks and disables the rider checkboxes, so they can't be chosen again
        ' until something re-enables them.
        CLEAR_GAR_Avenants(True)
    End Sub

    '==============================================================
    ' Protection commerciale ou médecin : pas de droit de transformation, pas de bloc 100 ans;
    ' le bloc 100 ans demande 55 ans.
    '==============================================================
    Sub Verif_Commercial_Disp()
        Try
            With m_cProg_A
                If .AD_L1_MtInval + .AD_L2_MtInval = 0 Then
                    gBox_Inval_100ans.Enabled = (Not .AD_ProtectCom And Not .AD_ProtectMedecin And m_cClient_EC.Age_DA >= 55)
                End If
                ' The extension rider is removed from the control and from the program, and its
                ' premiums are set to 0 for both lines. This method does not re-enable it when
                ' both protections are off.
                If .AD_ProtectCom Or .AD_ProtectMedecin Then
                    If chk_Gar_ProlongInv.Checked Then chk_Gar_ProlongInv.Checked = False
                    chk_Gar_ProlongInv.Enabled = False
                    .AD_GAR_ProlongInv_ON = False
                    .AD_GAR_ProlongInv_L1_Prime_An = 0 : .AD_GAR_ProlongInv_L1_Prime_Ms = 0
                    .AD_GAR_ProlongInv_L2_Prime_An = 0 : .AD_GAR_ProlongInv_L2_Prime_Ms = 0
                End If
            End With
        Catch ex As Exception
            WriteErrLog(" Sub Verif_Commercial_Disp()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub Verif_Commercial_Disp()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    '==============================================================
    ' Programme médecins : la classe est fixée et l'assurance vie des lignes est à 0
    '==============================================================
    Sub Verif_Medecin_Disp()
        Try
            With m_cProg_A
                ' The class combo follows the program flag in both directions. The life combos are
                ' only disabled here; AUTORISER_LIGNE_Base is the method in this class that
                ' enables them again.
                cbo_ClasseAD.Enabled = Not .AD_ProtectMedecin
                If .AD_ProtectMedecin Then
                    cbo_L1_AssVie.Enabled = False
                    cbo_L2_AssVie.Enabled = False
                    .AD_L1_MtAssVie = 0 : .AD_L1_MtPrimeAssVi_An = 0 : .AD_L1_MtPrimeAssVi_Ms = 0
                    .AD_L2_MtAssVie = 0 : .AD_L2_MtPrimeAssVi_An = 0 : .AD_L2_MtPrimeAssVi_Ms = 0
                End If
            End With
        Catch ex As Exception
            WriteErrLog(" Sub Verif_Medecin_Disp()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub Verif_Medecin_Disp()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Nouvelle soumission"
    Sub CLEAR_CONTROLS_Init_NouvelleSoumis()
        Dim bOldPosting As Boolean = m_b_Posting
        Try
            ' m_b_Posting is held True during the reset and restored in Finally to the caller's
            ' value.
            m_b_Posting = True
            ' Both objects are cleared first. The client number is then restored, because the
            ' later save and read rely on it.
            m_cProg_A.Clear_AD()
            m_cCALC.Clear_AD()
            With m_cProg_A
                .Cli_NoClient = m_cClient_EC.No_Client
                ' Garantie de paiement sur créance conjointe : de 18 à 59 ans (voir SET_GAR_Disp)
                .AD_GAR_CreanceConj_ON = (m_cClient_EC.Age_DA >= 18 And m_cClient_EC.Age_DA <= 59)
            End With

            txt_Titulaire.Text = ""
            cbo_ClasseAD.Text = ""
            txt_SalaireAnn.Text = ""
            chk_TravDomicil.Checked = False
            ' The surcharges are shown as "0" instead of blank, matching a 0 % surcharge.
            txt_SurpAssInval_PCent.Text = "0"
            txt_SurpAssVie_PCent.Text = "0"
            Expand_GBox_Rabais.Expanded = False
            ' Personal protection is the default. The other three protections, including the
            ' physicians' program, start unchecked.
            chk_ProtPersonnel.Checked = True
            chk_ProtCommercial.Checked = False
            chk_ProtMultiLogement.Checked = False
            chk_ProtMedecin.Checked = False
            cbo_StrPrime.Text = ""

            SET_ERREURS_a_NIL()
            CLEAR_CONTROLS_Init_ASSUR_DETTE()
            Verif_Commercial_Disp()
            Verif_Medecin_Disp()

            ' The product tabs are disabled and the first tab is selected, so a new quote starts
            ' on that tab.
            tab_Prod_AssDet.Enabled = False
            tab_AssDette.Tabs(0).Selected = True
            lbl_A_MaxIndem.Text = ""
            AFFICHER_RTB()
        Catch ex As Exception
            WriteErrLog(" Sub CLEAR_CONTROLS_Init_NouvelleSoumis()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub CLEAR_CONTROLS_Init_NouvelleSoumis()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            m_b_Posting = bOldPosting
        End Try
    End Sub

    ''' <summary>
    ''' Vide les lignes et retire les avenants de l'onglet ASSUR-DETTE.
    ''' </summary>
    Sub CLEAR_CONTROLS_Init_ASSUR_DETTE()
        Dim bOldPosting As Boolean = m_b_Posting
        Try
            m_b_Posting = True
            ' Each line is cleared and then locked. Only the three amount text boxes, enabled just
            ' below, stay usable on the lines.
            For iLigne As Integer = 1 To 3
                CLEAR_LIGNE_Base(iLigne)
                AUTORISER_LIGNE_Base(False, iLigne)
            Next
            txt_L1_Inval.Enabled = True
            txt_L2_Inval.Enabled = True
            txt_L3_Inval.Enabled = True
            gBox_Inval_65ans.Enabled = True
            ' False unchecks the riders without blocking their checkboxes.
            CLEAR_GAR_Avenants(False)
        Catch ex As Exception
            WriteErrLog(" Sub CLEAR_CONTROLS_Init_ASSUR_DETTE()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub CLEAR_CONTROLS_Init_ASSUR_DETTE()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            m_b_Posting = bOldPosting
        End Try
    End Sub
#End Region

#Region "Lecture et sauvegarde de la soumission (t_Client_AssDet)"
    '==============================================================
    ' Lit la soumission sauvegardée du client; m_AEC_bSoumisExiste dit si elle existe.
    '==============================================================
    Sub GET_SOUMISSION_AssDette()
        Dim dt As DSet_Cl_AssDette_C.t_Client_AssDetteDataTable
        Try
            ' The flag is reset and both objects are cleared before the read. A client without a
            ' saved row is left with an empty program holding only the client number, and the flag
            ' stays False.
            m_AEC_bSoumisExiste = False
            m_cProg_A.Clear_AD()
            m_cCALC.Clear_AD()
            m_cProg_A.Cli_NoClient = m_cClient_EC.No_Client

            ' The shared typed table is emptied before Fill, so it holds only the row of the
            ' current client.
            dt = DSet_Cl_AssDette_C1.t_Client_AssDette
            dt.Clear()
            da_CL_AssDette.SelectCommand.Parameters("ASDET_NoClient").Value = m_cClient_EC.No_Client
            da_CL_AssDette.Fill(dt)
            ' Only the first row is read. Any additional rows for the same client are ignored.
            If dt.Rows.Count = 0 Then Exit Sub

            Dim row As DataRow = dt.Rows(0)
            ' fnV returns the column's value, or the given default when the column holds DBNull,
            ' so every conversion below gets either stored data or a typed default.
            Dim fnV As Func(Of String, Object, Object) = Function(sCol As String, oDefaut As Object) If(row.IsNull(sCol), oDefaut, row(sCol))
            With m_cProg_A
                .Cli_Titulaire = CStr(fnV("ASDET_TitulaireNom", ""))
                .Cli_ClasseCd = Trim(CStr(fnV("ASDET_Classe", "")))
                .Cli_SalaireAnn = CInt(fnV("ASDET_MtSalaireAnn", 0))
                .Cli_TravDomicile = CBool(fnV("ASDET_bTravailDomicile", False))
                .Cli_SprimeInvalPcent = CInt(fnV("ASDET_SurprimAsInval_Pc", 0))
                .Cli_SprimeAssViePcent = CInt(fnV("ASDET_SurprimAsVie_Pc", 0))
                .AD_StructPrime = Trim(CStr(fnV("ASDET_StructPrime", "")))

                .AD_L1_MtInval = CDec(fnV("ASDET_L1_MtInval", 0)) : .AD_L1_Carence = Trim(CStr(fnV("ASDET_L1_Carence", "")))
                .AD_L1_Periode = Trim(CStr(fnV("ASDET_L1_Periode", ""))) : .AD_L1_MtAssVie = CDec(fnV("ASDET_L1_MtAss_Vie", 0))
                ' The saved ranks go into the calculator, not the program, matching where
                ' RELOAD_CBO_Carence writes the waiting-period rank.
                m_cCALC.AD_L1_Inval_Car_Rang = CShort(fnV("ASDET_L1_Car_Rang", 0)) : m_cCALC.AD_L1_Inval_Per_Rang = CShort(fnV("ASDET_L1_Per_Rang", 0))
                .AD_L2_MtInval = CDec(fnV("ASDET_L2_MtInval", 0)) : .AD_L2_Carence = Trim(CStr(fnV("ASDET_L2_Carence", "")))
                .AD_L2_Periode = Trim(CStr(fnV("ASDET_L2_Periode", ""))) : .AD_L2_MtAssVie = CDec(fnV("ASDET_L2_MtAss_Vie", 0))
                m_cCALC.AD_L2_Inval_Car_Rang = CShort(fnV("ASDET_L2_Car_Rang", 0)) : m_cCALC.AD_L2_Inval_Per_Rang = CShort(fnV("ASDET_L2_Per_Rang", 0))
                .AD_L3_MtInval = CDec(fnV("ASDET_L3_MtInval", 0)) : .AD_L3_Carence = Trim(CStr(fnV("ASDET_L3_Carence", "")))
                .AD_L3_Periode = Trim(CStr(fnV("ASDET_L3_Periode", ""))) : .AD_L3_MtAssVie = CDec(fnV("ASDET_L3_MtAss_Vie", 0))
                m_cCALC.AD_L3_Inval_Car_Rang = CShort(fnV("ASDET_L3_Car_Rang", 0)) : m_cCALC.AD_L3_Inval_Per_Rang = CShort(fnV("ASDET_L3_Per_Rang", 0))

                .AD_GAR_GA_ON = CBool(fnV("ASDET_bGar_Assurabil", False)) : .AD_GAR_GA_Mt = CDec(fnV("ASDET_Mt_Gar_Assurabil", 0))
                .AD_GAR_Prof_Hab_ON = CBool(fnV("ASDET_bGar_ProfHabit", False)) : .AD_GAR_Prof_Hab_CdDuree = Trim(CStr(fnV("ASDET_Gar_ProfHabit_Periode", "")))
                .AD_GAR_Inv_Part_ON = CBool(fnV("ASDET_bGar_InvalPartiel", False)) : .AD_GAR_Inv_Part_CdDuree = Trim(CStr(fnV("ASDET_Gar_InvalPartiel_Periode", "")))
                ' The repayment rider counts as chosen exactly when a choice code was saved. No
                ' separate on/off flag is read for it.
                .AD_GAR_Rdp_Chosen = Trim(CStr(fnV("ASDET_bGar_Rdp_Chosen", "")))
                .AD_GAR_Remb_15_ON = (.AD_GAR_Rdp_Chosen <> "")
                .AD_GAR_IndemRetro_ON = CBool(fnV("ASDET_bGar_IndemRetro", False))
                .AD_GAR_VIH_Prof_ON = CBool(fnV("ASDET_bGar_VIH_Prof", False))
                .AD_GAR_ProlongInv_ON = CBool(fnV("ASDET_bGar_ProlongInv", False))
                .AD_ProtectPerso = CBool(fnV("ASDET_bProtPerso", False))
                .AD_ProtectCom = CBool(fnV("ASDET_bProtCom", False))
                .AD_ProtectMulti = CBool(fnV("ASDET_bProtMulti", False))
                .AD_ProtectMedecin = CBool(fnV("ASDET_bProtMedecin", False))
                .AD_GAR_CreanceConj_ON = CBool(fnV("ASDET_bGar_CreanceConj", False))
                .AD_DroitTransform = CBool(fnV("ASDET_bDroit_Transform", False))
            End With
            ' The flag is set only after every field has converted. An exception leaves it False
            ' while some fields are already loaded.
            m_AEC_bSoumisExiste = True

        Catch ex As Exception
            WriteErrLog(" Sub GET_SOUMISSION_AssDette()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub GET_SOUMISSION_AssDette()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    '==============================================================
    ' Écrit la soumission du client : ajout la première fois, mise à jour ensuite.
    '==============================================================
    Sub SAVE_SOUMISSION_AssDette()
        Dim dt As DSet_Cl_AssDette_C.t_Client_AssDetteDataTable
        Dim row As DSet_Cl_AssDette_C.t_Client_AssDetteRow
        Dim bAjout As Boolean
        Try
            ' The client's row is read again before writing, so whether this is an insert or an
            ' update depends on the database at save time, not on m_AEC_bSoumisExiste.
            dt = DSet_Cl_AssDette_C1.t_Client_AssDette
            dt.Clear()
            da_CL_AssDette.SelectCommand.Parameters("ASDET_NoClient").Value = m_cClient_EC.No_Client
            da_CL_AssDette.Fill(dt)

            ' A new row gets the client number and the creation date. An existing row keeps its
            ' original creation date.
            bAjout = (dt.Rows.Count = 0)
            If bAjout Then
                row = dt.Newt_Client_AssDetteRow
                row.ASDET_NoClient = m_cClient_EC.No_Client
                row.ASDET_DtCree = Now
            Else
                row = dt(0)
            End If

            With m_cProg_A
                row.ASDET_bTitulaire = (Trim(.Cli_Titulaire & "") <> "")
                row.ASDET_TitulaireNom = Trim(.Cli_Titulaire & "")
                ' Age, sex and smoker status come from the client record, not from m_cProg_A. The
                ' save stores their values at save time.
                row.ASDET_Age = CShort(m_cClient_EC.Age_DA)
                row.ASDET_Sexe = m_cClient_EC.Sexe & ""
                row.ASDET_Fumeur = m_cClient_EC.Fumeur & ""
                row.ASDET_Classe = .Cli_ClasseCd & ""
                row.ASDET_MtSalaireAnn = .Cli_SalaireAnn
                row.ASDET_bTravailDomicile = .Cli_TravDomicile
                row.ASDET_SurprimAsInval_Pc = CShort(.Cli_SprimeInvalPcent)
                row.ASDET_SurprimAsVie_Pc = CShort(.Cli_SprimeAssViePcent)
                row.ASDET_StructPrime = .AD_StructPrime & ""

                ' Ranks come from the calculator, next to the codes, so a later read can restore
                ' both.
                row.ASDET_L1_MtInval = .AD_L1_MtInval : row.ASDET_L1_Carence = .AD_L1_Carence & "" : row.ASDET_L1_Car_Rang = m_cCALC.AD_L1_Inval_Car_Rang
                row.ASDET_L1_Periode = .AD_L1_Periode & "" : row.ASDET_L1_Per_Rang = m_cCALC.AD_L1_Inval_Per_Rang : row.ASDET_L1_MtAss_Vie = .AD_L1_MtAssVie
                row.ASDET_L2_MtInval = .AD_L2_MtInval : row.ASDET_L2_Carence = .AD_L2_Carence & "" : row.ASDET_L2_Car_Rang = m_cCALC.AD_L2_Inval_Car_Rang
                row.ASDET_L2_Periode = .AD_L2_Periode & "" : row.ASDET_L2_Per_Rang = m_cCALC.AD_L2_Inval_Per_Rang : row.ASDET_L2_MtAss_Vie = .AD_L2_MtAssVie
                row.ASDET_L3_MtInval = .AD_L3_MtInval : row.ASDET_L3_Carence = .AD_L3_Carence & "" : row.ASDET_L3_Car_Rang = m_cCALC.AD_L3_Inval_Car_Rang
                row.ASDET_L3_Periode = .AD_L3_Periode & "" : row.ASDET_L3_Per_Rang = m_cCALC.AD_L3_Inval_Per_Rang : row.ASDET_L3_MtAss_Vie = .AD_L3_MtAssVie

                row.ASDET_bGar_Assurabil = .AD_GAR_GA_ON : row.ASDET_Mt_Gar_Assurabil = .AD_GAR_GA_Mt
                row.ASDET_bGar_ProfHabit = .AD_GAR_Prof_Hab_ON : row.ASDET_Gar_ProfHabit_Periode = .AD_GAR_Prof_Hab_CdDuree & ""
                row.ASDET_bGar_InvalPartiel = .AD_GAR_Inv_Part_ON : row.ASDET_Gar_InvalPartiel_Periode = .AD_GAR_Inv_Part_CdDuree & ""
                row.ASDET_bGar_Rdp_Chosen = .AD_GAR_Rdp_Chosen & ""
                row.ASDET_bGar_IndemRetro = .AD_GAR_IndemRetro_ON
                row.ASDET_bGar_VIH_Prof = .AD_GAR_VIH_Prof_ON
                row.ASDET_bGar_ProlongInv = .AD_GAR_ProlongInv_ON
                row.ASDET_Gar_ProlongInv_Mt = IIf(.AD_GAR_ProlongInv_ON, .AD_GAR_ProlongInv_L1_Mt + .AD_GAR_ProlongInv_L2_Mt, 0D)
                row.ASDET_DtDerniereMaj = Now
                row.ASDET_bProtPerso = .AD_ProtectPerso
                row.ASDET_bProtCom = .AD_ProtectCom
                row.ASDET_bProtMulti = .AD_ProtectMulti
                row.ASDET_bGar_CreanceConj = .AD_GAR_CreanceConj_ON
                row.ASDET_bDroit_Transform = .AD_DroitTransform
                row.ASDET_bProtMedecin = .AD_ProtectMedecin
            End With

            ' A new row is attached only after every field is set. Update then sends an insert or
            ' an update according to the row state, and AcceptChanges marks the table as unchanged
            ' afterwards.
            If bAjout Then dt.Addt_Client_AssDetteRow(row)
            da_CL_AssDette.Update(dt)
            dt.AcceptChanges()

            ' This state is updated only after Update succeeded. After an exception,
            ' m_bDataChanged and the existence flag keep their earlier values.
            m_cProg_A.Cli_NoClient = m_cClient_EC.No_Client
            m_AEC_bSoumisExiste = True
            m_bDataChanged = False

        Catch ex As Exception
            WriteErrLog(" Sub SAVE_SOUMISSION_AssDette()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub SAVE_SOUMISSION_AssDette()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

End Class
