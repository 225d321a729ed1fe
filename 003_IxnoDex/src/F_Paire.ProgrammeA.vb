Option Compare Text

Imports Infragistics.Win.UltraWinGrid

Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form

#Region "Listes du programme A"
    ''' <summary>
    ''' Builds the premium-structure list. The 10-year row needs Age_DA of 50 or less, so a client
    ''' aged 50 gets both rows and one aged 51 gets only the level row. As in every loader of this
    ''' region, an exception is shown in a message box and is not passed to the caller.
    ''' </summary>
    Public Sub LOAD_A_CBO_StructPrimes()
        Dim s10Ans As String = "10 ans"
        Dim sNivelee As String = "Nivelée"
        Try
            Dim dt As New DataTable
            With dt
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(String))
                .Columns.Add("Desc_Ang", GetType(String))
                If m_cClient_EC.Age_DA <= 50 Then .Rows.Add({s10Ans, "C10", "10-year"})
                .Rows.Add({sNivelee, "A65", "Level"})
            End With
            With Me.cbo_A_StrPrime
                .DataSource = dt
                ' AFFICHER_CBO_Langue is given the bound combo. Both description columns are then
                ' widened to the combo's width and the code column is hidden, so only text shows
                ' while "Code" is the value.
                AFFICHER_CBO_Langue(Me.cbo_A_StrPrime)
                .ValueMember = "Code"
                .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
                .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width
                .DisplayLayout.Bands(0).ColHeadersVisible = False
                .DisplayLayout.Bands(0).Columns("Code").Hidden = True
            End With
        Catch Ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub LOAD_A_CBO_StructPrimes()" & vbCrLf & Ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the waiting period and benefit period lists of the four lines and puts back the
    ''' codes held in m_cProg_A.
    ''' </summary>
    Public Sub RELOAD_A_CBO_Carence()
        ' The posting flag is saved, forced True for the rebuild and restored in Finally, so a
        ' caller that already had it set keeps it set. TRAITER_A_MAX_Classe_Salaire stops before
        ' revalidating lines while this flag is True.
        Dim bOldPosting As Boolean = m_b_Posting
        Dim i As Integer
        Try
            m_b_Posting = True
            Dim dtCar As New DataTable
            With dtCar
                .Columns.Add("Description", GetType(String))
                .Columns.Add("Code", GetType(String))
                ' Rang gives each choice an ordering number: waiting periods 4, 6 and 8, benefit
                ' periods 1, 2 and 3. It is hidden in the combos. The ranks kept per line in
                ' m_cCALC are what A_Car_Rang and A_Per_Rang compare; "RT" is priced only above
                ' rank 4.
                .Columns.Add("Rang", GetType(Short))
                .Rows.Add({"  30/30", "030", 4})
                .Rows.Add({"  60/60", "060", 6})
                .Rows.Add({"  90/90", "090", 8})
            End With
            Dim dtPer As New DataTable
            With dtPer
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(String))
                .Columns.Add("Rang", GetType(Short))
                .Columns.Add("Desc_Ang", GetType(String))
                .Rows.Add({"  2 ans", "02", 1, "  2 years"})
                .Rows.Add({"  5 ans", "05", 2, "  5 years"})
                .Rows.Add({" Jusqu'à 65 ans", "65", 3, " To age 65"})
            End With

            ' Lines run from 1 to 4, the only numbers GET_A_LIGNE and the SET_A_ routines act on.
            For i = 1 To 4
                With A_Cbo_Carence(i)
                    ' Each line's combo is bound to its own copy of the table, so the four lines
                    ' never share one DataTable instance.
                    .DataSource = dtCar.Copy
                    .DisplayMember = "Description"
                    .ValueMember = "Code"
                    .DisplayLayout.Bands(0).Columns(0).Width = .Width
                    .DisplayLayout.Bands(0).ColHeadersVisible = False
                    .DisplayLayout.Bands(0).Columns(1).Hidden = True
                    .DisplayLayout.Bands(0).Columns(2).Hidden = True
                End With
                With A_Cbo_Periode(i)
                    .DataSource = dtPer.Copy
                    AFFICHER_CBO_Langue(A_Cbo_Periode(i))
                    .ValueMember = "Code"
                    .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
                    .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width
                    .DisplayLayout.Bands(0).ColHeadersVisible = False
                    .DisplayLayout.Bands(0).Columns("Code").Hidden = True
                    .DisplayLayout.Bands(0).Columns("Rang").Hidden = True
                End With
                Dim dMt As Decimal, sCar As String = "", sPer As String = ""
                ' GET_A_LIGNE returns "" for a code never stored, so a line with no saved choice
                ' gets an empty value rather than Nothing.
                GET_A_LIGNE(i, dMt, sCar, sPer)
                A_Cbo_Carence(i).Value = sCar
                A_Cbo_Periode(i).Value = sPer
            Next

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub RELOAD_A_CBO_Carence()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            m_b_Posting = bOldPosting
        End Try
    End Sub

    ''' <summary>
    ''' Two duration choices whose codes come from shared constants; CHARGER_CBO_Fra_Ang is given
    ''' "Code" as the value column.
    ''' </summary>
    Public Sub LOAD_A_CBO_Prof_Hab()
        Try
            Dim dt As New DataTable
            With dt
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(String))
                .Columns.Add("Desc_Ang", GetType(String))
                .Rows.Add({"  5 ans", g_c_A_Prof_Hab_05, "  5 years"})
                .Rows.Add({" Jusqu'à 65 ans", g_c_A_Prof_Hab_65, " To age 65"})
            End With
            CHARGER_CBO_Fra_Ang(cbo_A_Prof_Hab, dt, "Code")
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub LOAD_A_CBO_Prof_Hab()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Ten amounts for the DMA list. The same formatted text fills both language columns, and the
    ''' Decimal "Montant" column is the value.
    ''' </summary>
    Public Sub LOAD_A_CBO_DMA()
        Dim iMt As Integer
        Try
            Dim dt As New DataTable
            With dt
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Montant", GetType(Decimal))
                .Columns.Add("Desc_Ang", GetType(String))
                ' The loop ends exactly at 250000 because 25000 × 10 = 250000, giving 25,000,
                ' 50,000, … 250,000.
                For iMt = 25000 To 250000 Step 25000
                    .Rows.Add({FORMATER_Dollar_PasCenne(iMt), CDec(iMt), FORMATER_Dollar_PasCenne(iMt)})
                Next
            End With
            CHARGER_CBO_Fra_Ang(cbo_A_DMA, dt, "Montant")
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub LOAD_A_CBO_DMA()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub LOAD_A_CBO_GAR_InvalPartiel()
        Try
            Dim dt As New DataTable
            With dt
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(String))
                .Columns.Add("Desc_Ang", GetType(String))
                ' The 6-month choice is always present, so with Cli_TravDomicile set the list
                ' holds this single row.
                .Rows.Add({" 6 mois", g_c_A_InvalPartiel_6m, " 6 months"})
                ' Pas 2 ANS pour travailleur à domicile
                If Not m_cProg_A.Cli_TravDomicile Then
                    .Rows.Add({" 2 ans", g_c_A_InvalPartiel_2an, " 2 years"})
                End If
            End With
            CHARGER_CBO_Fra_Ang(cbo_A_Inval_Partiel, dt, "Code")
            ' DoEvents lets the window process messages queued while the list was rebound before
            ' control returns to the caller.
            Application.DoEvents()
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub LOAD_A_CBO_GAR_InvalPartiel()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub LOAD_A_CBO_RDP()
        Dim dt As DataTable
        Try
            dt = New DataTable
            With dt
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(String))
                .Columns.Add("Desc_Ang", GetType(String))
                ' The 15 choice needs both Age_DA of at most 50 and the A65 structure; the 65
                ' choice needs Age_DA under 55. Aged 45 with A65 gives both rows. Aged 45 with
                ' another structure, or aged 52 with any structure, gives only 65. Aged 55 or more
                ' gives an empty list.
                If m_cClient_EC.Age_DA <= 50 AndAlso m_cProg_A.A_StructPrime = g_c_StructPrime_A65 Then
                    .Rows.Add(New Object() {c_s_cbo_Rdp15_fr, g_c_Rdp_15, c_s_cbo_Rdp15_en})
                End If
                If m_cClient_EC.Age_DA < 55 Then
                    .Rows.Add(New Object() {c_s_cbo_Rdp65_fr, g_c_Rdp_65, c_s_cbo_Rdp65_en})
                End If
            End With
            CHARGER_CBO_Fra_Ang(cbo_A_Paire_Rdp, dt, "Code")
            Application.DoEvents()

            ' m_b_A_Gar_REMB_10_Disp records whether any choice remained. SET_GAR_A_Disp reads it
            ' right after calling this routine to enable or disable the refund checkbox.
            m_b_A_Gar_REMB_10_Disp = (dt.Rows.Count <> 0)
            ' The combo follows the checkbox, so it can be used only while the refund is ticked.
            cbo_A_Paire_Rdp.Enabled = chk_A_Gar_Rdp.Checked
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub LOAD_A_CBO_RDP()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Life insurance amounts for a line, in steps of 100 up to the line's disability amount. A
    ''' chosen amount above the new ceiling is dropped.
    ''' </summary>
    Public Sub LOAD_A_CBO_Ass_Vie(ByVal iLigne As Integer, ByVal dMtInval As Decimal)
        Dim dMt As Decimal
        ' The current life amount is read from m_cProg_A before the list is rebuilt, so it can be
        ' compared with the new ceiling.
        Dim dMtVie As Decimal = A_MtAssVie(iLigne)
        Try
            ' m_b_LOAD_A_CBO_Ass_Vie stays True while the list and its value are set, and Finally
            ' clears it even after an error.
            m_b_LOAD_A_CBO_Ass_Vie = True
            Dim dt As New DataTable
            With dt
                .Columns.Add("Description", GetType(String))
                .Columns.Add("Montant", GetType(Decimal))
                ' With dMtInval at 1,250 the rows run from 100 to 1,200 (12 rows). With dMtInval
                ' under 100 the list is empty.
                For dMt = 100 To dMtInval Step 100
                    .Rows.Add(FORMATER_Dollar_PasCenne(dMt), dMt)
                Next
            End With
            With A_Cbo_AssVie(iLigne)
                .DataSource = dt
                .DisplayMember = "Description"
                .ValueMember = "Montant"
                .DisplayLayout.Bands(0).Columns(0).Width = .Width
                .DisplayLayout.Bands(0).ColHeadersVisible = False
                .DisplayLayout.Bands(0).Columns(1).Hidden = True
                ' A previous 1,500 against a new ceiling of 1,250 becomes 0 and the combo is
                ' blanked; a previous 1,200 is kept and reselected.
                If dMtVie > dMtInval Then dMtVie = 0
                If dMtVie > 0 Then
                    .Value = dMtVie
                Else
                    .Text = ""
                End If
            End With
            ' When no amount is kept, the line's life amount and both life premiums in m_cProg_A
            ' are zeroed, so totals no longer count them.
            If dMtVie = 0 Then SET_A_AssVie(iLigne, 0, 0, 0)
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub LOAD_A_CBO_Ass_Vie()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            m_b_LOAD_A_CBO_Ass_Vie = False
        End Try
    End Sub

    Public Sub LOAD_A_CBO_GAR_Assurabil()
        Dim dt As DataTable
        Dim iMt As Integer
        Dim i As Integer
        Try
            ' Same pattern as the life list: the flag is held while the combo is rebound and
            ' cleared in Finally.
            m_b_LOAD_A_CBO_GAR_Assurabil = True
            ' With no tranches the combo is unbound and only A_GAR_GA_Mt is zeroed in the model.
            If m_cProg_A.A_GAR_GA_Nb_Tranches = 0 Then
                cbo_A_GarAssurabil.DataSource = Nothing
                m_cProg_A.A_GAR_GA_Mt = 0
            Else
                dt = New DataTable
                With dt
                    .Columns.Add("Description", GetType(String))
                    .Columns.Add("Montant", GetType(Decimal))
                    For i = 1 To m_cProg_A.A_GAR_GA_Nb_Tranches
                        ' Tranche i is worth i × 500, so 3 tranches give the choices 500, 1,000
                        ' and 1,500.
                        iMt = i * 500
                        .Rows.Add(FORMATER_Dollar_PasCenne(iMt), iMt)
                    Next
                End With
                With cbo_A_GarAssurabil
                    .DataSource = dt
                    .DisplayMember = "Description"
                    .ValueMember = "Montant"
                    .DisplayLayout.Bands(0).Columns(0).Width = .Width
                    .DisplayLayout.Bands(0).ColHeadersVisible = False
                    .DisplayLayout.Bands(0).Columns(1).Hidden = True
                End With
                ' Every rebuild drops the chosen amount and its premiums, so a new amount has to
                ' be picked after the tranche count is recomputed.
                With m_cProg_A
                    .A_GAR_GA_Mt = 0
                    .A_GAR_GA_Prime_An = 0
                    .A_GAR_GA_Prime_Ms = 0
                End With
            End If
            ' The text is blanked in both branches, so no amount appears selected after a reload.
            cbo_A_GarAssurabil.Text = ""
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub LOAD_A_CBO_GAR_Assurabil()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            m_b_LOAD_A_CBO_GAR_Assurabil = False
        End Try
    End Sub

    ''' <summary>
    ''' Two choices, 12 and 24 months, for cbo_C_FGE_PeriodeIndemn. Unlike the other loaders here,
    ''' it fills a program C control.
    ''' </summary>
    Public Sub LOAD_C_CBO_PeriodeIndemn()
        Try
            Dim dt As New DataTable
            With dt
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(String))
                .Columns.Add("Desc_Ang", GetType(String))
                .Rows.Add({" 12 mois", g_c_C_FraisGeneraux_12m, " 12 months"})
                .Rows.Add({" 24 mois", g_c_C_FraisGeneraux_24m, " 24 months"})
            End With
            CHARGER_CBO_Fra_Ang(cbo_C_FGE_PeriodeIndemn, dt, "Code")
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub LOAD_C_CBO_PeriodeIndemn()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region

#Region "Lignes du programme A"
    Private Function A_Txt_Inval(ByVal iLigne As Integer) As TextBox
        Select Case iLigne
            Case 1 : Return txt_A_L1_Inval
            Case 2 : Return txt_A_L2_Inval
            Case 3 : Return txt_A_L3_Inval
            Case Else : Return txt_A_L4_Inval
        End Select
    End Function

    Private Function A_Cbo_Carence(ByVal iLigne As Integer) As UltraCombo
        Select Case iLigne
            Case 1 : Return cbo_A_L1_Carence
            Case 2 : Return cbo_A_L2_Carence
            Case 3 : Return cbo_A_L3_Carence
            Case Else : Return cbo_A_L4_Carence
        End Select
    End Function

    Private Function A_Cbo_Periode(ByVal iLigne As Integer) As UltraCombo
        Select Case iLigne
            Case 1 : Return cbo_A_L1_Periode
            Case 2 : Return cbo_A_L2_Periode
            Case 3 : Return cbo_A_L3_Periode
            Case Else : Return cbo_A_L4_Periode
        End Select
    End Function

    Private Function A_Cbo_AssVie(ByVal iLigne As Integer) As UltraCombo
        Select Case iLigne
            Case 1 : Return cbo_A_L1_AssVie
            Case 2 : Return cbo_A_L2_AssVie
            Case 3 : Return cbo_A_L3_AssVie
            Case Else : Return cbo_A_L4_AssVie
        End Select
    End Function

    ''' <summary>
    ''' Line number read from a line control's name, "txt_A_L3_Inval" or "cbo_A_L3_Carence" give 3.
    ''' </summary>
    Private Function GET_A_NoLigne(ByVal sender As Object) As Integer
        ' Mid is 1-based, so character 8 of "txt_A_L3_Inval" is the 3 after the seven-character
        ' prefix. A name with a prefix of another length yields a different character, and a
        ' non-digit makes CInt throw.
        Return CInt(Mid(CType(sender, Control).Name, 8, 1))
    End Function

    ''' <summary>
    ''' Unlike the control accessors, a number outside 1 to 4 matches no case here. It leaves dMt,
    ''' sCar and sPer as the caller passed them, and every caller starts them at 0 and "".
    ''' </summary>
    Private Sub GET_A_LIGNE(ByVal iLigne As Integer, ByRef dMt As Decimal, ByRef sCar As String, ByRef sPer As String)
        With m_cProg_A
            Select Case iLigne
                Case 1 : dMt = .A_L1_MtInval : sCar = .A_L1_Carence : sPer = .A_L1_Periode
                Case 2 : dMt = .A_L2_MtInval : sCar = .A_L2_Carence : sPer = .A_L2_Periode
                Case 3 : dMt = .A_L3_MtInval : sCar = .A_L3_Carence : sPer = .A_L3_Periode
                Case 4 : dMt = .A_L4_MtInval : sCar = .A_L4_Carence : sPer = .A_L4_Periode
            End Select
        End With
        ' Codes never stored come back as Nothing; turning them into "" lets callers test
        ' completeness with <> "".
        If sCar Is Nothing Then sCar = ""
        If sPer Is Nothing Then sPer = ""
    End Sub

    Private Function A_MtAssVie(ByVal iLigne As Integer) As Decimal
        With m_cProg_A
            Select Case iLigne
                Case 1 : Return .A_L1_MtAssVie
                Case 2 : Return .A_L2_MtAssVie
                Case 3 : Return .A_L3_MtAssVie
                Case Else : Return .A_L4_MtAssVie
            End Select
        End With
    End Function

    ''' <summary>
    ''' These per-line flags are set by VALIDER_A_Mt_INVALIDITE and cleared by CLEAR_A_LIGNE_Base.
    ''' </summary>
    Private Function A_Ligne_Err(ByVal iLigne As Integer) As Boolean
        Select Case iLigne
            Case 1 : Return m_b_ERR_A_L1_Mt_Inval
            Case 2 : Return m_b_ERR_A_L2_Mt_Inval
            Case 3 : Return m_b_ERR_A_L3_Mt_Inval
            Case Else : Return m_b_ERR_A_L4_Mt_Inval
        End Select
    End Function

    ''' <summary>
    ''' True when the line has an amount without error, a waiting period and a benefit period.
    ''' </summary>
    Private Function A_Ligne_Complete(ByVal iLigne As Integer) As Boolean
        Dim dMt As Decimal, sCar As String = "", sPer As String = ""
        GET_A_LIGNE(iLigne, dMt, sCar, sPer)
        ' All four terms must hold. An amount of 1,000 with "030", "05" and no amount error is
        ' complete. The same line with an empty period, or with its error flag set, is not.
        Return dMt > 0 And sCar <> "" And sPer <> "" And Not A_Ligne_Err(iLigne)
    End Function

    ''' <summary>
    ''' Premiums go to m_cProg_A while the rate goes to m_cCALC. A line number outside 1 to 4 writes
    ''' nothing.
    ''' </summary>
    Private Sub SET_A_Inval(ByVal iLigne As Integer, ByVal dAn As Decimal, ByVal dMs As Decimal, ByVal dTaux As Decimal)
        With m_cProg_A
            Select Case iLigne
                Case 1 : .A_L1_MtPrimeInval_An = dAn : .A_L1_MtPrimeInval_Ms = dMs : m_cCALC.A_L1_Inval_Taux = dTaux
                Case 2 : .A_L2_MtPrimeInval_An = dAn : .A_L2_MtPrimeInval_Ms = dMs : m_cCALC.A_L2_Inval_Taux = dTaux
                Case 3 : .A_L3_MtPrimeInval_An = dAn : .A_L3_MtPrimeInval_Ms = dMs : m_cCALC.A_L3_Inval_Taux = dTaux
                Case 4 : .A_L4_MtPrimeInval_An = dAn : .A_L4_MtPrimeInval_Ms = dMs : m_cCALC.A_L4_Inval_Taux = dTaux
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Writes the life amount together with its annual and monthly premiums, so passing zeros
    ''' removes the life coverage of the line entirely.
    ''' </summary>
    Private Sub SET_A_AssVie(ByVal iLigne As Integer, ByVal dMtVie As Decimal, ByVal dAn As Decimal, ByVal dMs As Decimal)
        With m_cProg_A
            Select Case iLigne
                Case 1 : .A_L1_MtAssVie = dMtVie : .A_L1_MtPrimeAssVi_An = dAn : .A_L1_MtPrimeAssVi_Ms = dMs
                Case 2 : .A_L2_MtAssVie = dMtVie : .A_L2_MtPrimeAssVi_An = dAn : .A_L2_MtPrimeAssVi_Ms = dMs
                Case 3 : .A_L3_MtAssVie = dMtVie : .A_L3_MtPrimeAssVi_An = dAn : .A_L3_MtPrimeAssVi_Ms = dMs
                Case 4 : .A_L4_MtAssVie = dMtVie : .A_L4_MtPrimeAssVi_An = dAn : .A_L4_MtPrimeAssVi_Ms = dMs
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Stores the waiting period (bCarence) or the benefit period of a line with its rank.
    ''' </summary>
    Private Sub SET_A_Car_Per(ByVal iLigne As Integer, ByVal bCarence As Boolean, ByVal sCode As String, ByVal iRang As Short)
        With m_cProg_A
            If bCarence Then
                Select Case iLigne
                    ' The code is saved in m_cProg_A and its rank in m_cCALC, and both are written
                    ' together. Pricing reads the code, while the rider line choices and the "RT"
                    ' test compare the ranks.
                    Case 1 : .A_L1_Carence = sCode : m_cCALC.A_L1_Inval_Car_Rang = iRang
                    Case 2 : .A_L2_Carence = sCode : m_cCALC.A_L2_Inval_Car_Rang = iRang
                    Case 3 : .A_L3_Carence = sCode : m_cCALC.A_L3_Inval_Car_Rang = iRang
                    Case 4 : .A_L4_Carence = sCode : m_cCALC.A_L4_Inval_Car_Rang = iRang
                End Select
            Else
                Select Case iLigne
                    Case 1 : .A_L1_Periode = sCode : m_cCALC.A_L1_Inval_Per_Rang = iRang
                    Case 2 : .A_L2_Periode = sCode : m_cCALC.A_L2_Inval_Per_Rang = iRang
                    Case 3 : .A_L3_Periode = sCode : m_cCALC.A_L3_Inval_Per_Rang = iRang
                    Case 4 : .A_L4_Periode = sCode : m_cCALC.A_L4_Inval_Per_Rang = iRang
                End Select
            End If
        End With
    End Sub

    Private Function A_Car_Rang(ByVal iLigne As Integer) As Short
        With m_cCALC
            Select Case iLigne
                Case 1 : Return .A_L1_Inval_Car_Rang
                Case 2 : Return .A_L2_Inval_Car_Rang
                Case 3 : Return .A_L3_Inval_Car_Rang
                Case Else : Return .A_L4_Inval_Car_Rang
            End Select
        End With
    End Function

    Private Function A_Per_Rang(ByVal iLigne As Integer) As Short
        With m_cCALC
            Select Case iLigne
                Case 1 : Return .A_L1_Inval_Per_Rang
                Case 2 : Return .A_L2_Inval_Per_Rang
                Case 3 : Return .A_L3_Inval_Per_Rang
                Case Else : Return .A_L4_Inval_Per_Rang
            End Select
        End With
    End Function

    Public Sub CLEAR_A_LIGNE_Base(ByVal iLigne As Integer)
        Dim bOldPosting As Boolean = m_b_Posting
        Try
            ' Same save, raise and restore of m_b_Posting as in RELOAD_A_CBO_Carence, held for the
            ' whole reset.
            m_b_Posting = True
            With m_cProg_A
                Select Case iLigne
                    ' Amount, amount-error flag and incomplete flag are cleared first, so the
                    ' model no longer holds the line.
                    Case 1 : .A_L1_MtInval = 0 : m_b_ERR_A_L1_Mt_Inval = False : m_b_A_L1_Incomplet = False
                    Case 2 : .A_L2_MtInval = 0 : m_b_ERR_A_L2_Mt_Inval = False : m_b_A_L2_Incomplet = False
                    Case 3 : .A_L3_MtInval = 0 : m_b_ERR_A_L3_Mt_Inval = False : m_b_A_L3_Incomplet = False
                    Case 4 : .A_L4_MtInval = 0 : m_b_ERR_A_L4_Mt_Inval = False : m_b_A_L4_Incomplet = False
                End Select
            End With
            ' Codes become "" with rank 0, and premiums, rate and life amount are zeroed.
            ' A_Ligne_Complete then turns False for the line, and all rider pricing skips it.
            SET_A_Car_Per(iLigne, True, "", 0)
            SET_A_Car_Per(iLigne, False, "", 0)
            SET_A_Inval(iLigne, 0, 0, 0)
            SET_A_AssVie(iLigne, 0, 0, 0)

            ' The controls are cleared after the model, and the error provider message on the
            ' amount box is erased as well.
            A_Txt_Inval(iLigne).Text = ""
            ErrProvider.SetError(A_Txt_Inval(iLigne), "")
            ' Value and Text are both blanked on each combo, so neither a selection nor typed text
            ' remains.
            A_Cbo_Carence(iLigne).Value = ""
            A_Cbo_Carence(iLigne).Text = ""
            A_Cbo_Periode(iLigne).Value = ""
            A_Cbo_Periode(iLigne).Text = ""
            A_Cbo_AssVie(iLigne).Text = ""
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub CLEAR_A_LIGNE_Base()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            m_b_Posting = bOldPosting
        End Try
    End Sub

    ''' <summary>
    ''' Only the three combos are switched; the amount text box is left as it is.
    ''' </summary>
    Public Sub AUTORISER_A_LIGNE_Base(ByVal bAutoriser As Boolean, ByVal iLigne As Integer)
        A_Cbo_Carence(iLigne).Enabled = bAutoriser
        A_Cbo_Periode(iLigne).Enabled = bAutoriser
        A_Cbo_AssVie(iLigne).Enabled = bAutoriser
    End Sub

    Public Sub VERIF_A_LIGNE_Inval_Incomplete(ByVal iLigne As Integer)
        Dim dMt As Decimal, sCar As String = "", sPer As String = ""
        Dim bIncomplet As Boolean
        GET_A_LIGNE(iLigne, dMt, sCar, sPer)
        ' Example: 800 with "060" and no period gives True. A line whose amount is 0 gives False,
        ' whatever its codes.
        bIncomplet = (dMt > 0 And (sCar = "" Or sPer = ""))
        Select Case iLigne
            Case 1 : m_b_A_L1_Incomplet = bIncomplet
            Case 2 : m_b_A_L2_Incomplet = bIncomplet
            Case 3 : m_b_A_L3_Incomplet = bIncomplet
            Case 4 : m_b_A_L4_Incomplet = bIncomplet
        End Select
    End Sub

    ''' <summary>
    ''' An amount of 0 means no coverage. Otherwise it must fit in what the other lines leave of
    ''' the maximum, be at least 400 and be a multiple of 10. Returns True when the amount passes.
    ''' </summary>
    Public Function VALIDER_A_Mt_INVALIDITE(ByVal MtTexte As String, ByVal ctrl As Control, ByVal iLigne As Integer) As Boolean
        Dim s_msg_err As String = ""
        Dim s_Mt_Dasspasse_Max As String = ""
        Dim s_Mt_minimum As String = ""
        Dim s_pasmultiple_de_10 As String = ""
        Dim dMontant As Decimal = 0
        Dim dMax As Decimal = 0
        Dim bErr As Boolean

        Try
            ' Messages follow g_s_Lang, and only "F" and "A" set them.
            Select Case g_s_Lang
                Case "F"
                    s_Mt_Dasspasse_Max = " Le montant dépasse le maximum ( "
                    s_Mt_minimum = " Le montant doit être >=  à 400 $ "
                    s_pasmultiple_de_10 = " Le montant doit être un multiple de 10 $ "
                Case "A"
                    s_Mt_Dasspasse_Max = " The amount must not exceed ( "
                    s_Mt_minimum = " The amount must be >=  $400 "
                    s_pasmultiple_de_10 = " The amount must be a multiple of $10 "
            End Select

            ' Blank or whitespace-only text counts as an amount of 0.
            If Len(Trim(MtTexte)) > 0 Then dMontant = CDec(MtTexte)

            With m_cProg_A
                ' dMax starts as the maximum less what all four stored lines hold, the line being
                ' checked included.
                dMax = m_cCALC.A__Max_Tot - (.A_L1_MtInval + .A_L2_MtInval + .A_L3_MtInval + .A_L4_MtInval)
            End With
            Dim dMtLigne As Decimal, sCar As String = "", sPer As String = ""
            GET_A_LIGNE(iLigne, dMtLigne, sCar, sPer)
            dMax = dMax + dMtLigne

            ' Only the first failing rule is reported: over the maximum, then under 400 (0 is
            ' exempt), then not a multiple of 10. 395 gives the minimum message and 405 the
            ' multiple-of-10 message.
            If dMontant > dMax Then
                s_msg_err = s_Mt_Dasspasse_Max & FORMATER_Dollar_PasCenne(dMax) & " ) "
            ElseIf dMontant > 0 And dMontant < 400 Then
                s_msg_err = s_Mt_minimum
            ElseIf Not VERIFIER_MODULO_x(dMontant, 10) Then
                s_msg_err = s_pasmultiple_de_10
            End If

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Function VALIDER_A_Mt_INVALIDITE()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

        ' This runs even after an exception. An empty message clears the error provider, and the
        ' per-line flag set here is what A_Ligne_Complete reads. The function itself never writes
        ' the amount into m_cProg_A.
        bErr = (s_msg_err <> "")
        ErrProvider.SetError(ctrl, s_msg_err)
        Select Case iLigne
            Case 1 : m_b_ERR_A_L1_Mt_Inval = bErr
            Case 2 : m_b_ERR_A_L2_Mt_Inval = bErr
            Case 3 : m_b_ERR_A_L3_Mt_Inval = bErr
            Case 4 : m_b_ERR_A_L4_Mt_Inval = bErr
        End Select
        ' SET_SAVE_PRINT_SELON_ERR is called only after the line's error flag has been updated.
        SET_SAVE_PRINT_SELON_ERR()

        Return Not bErr
    End Function
#End Region

#Region "Maximum selon la classe et le salaire"
    ''' <summary>
    ''' The monthly maximum is the lower of the class maximum (by age) and the salary maximum (by
    ''' class, taxable or not).
    ''' </summary>
    Public Sub TRAITER_A_MAX_Classe_Salaire()
        ' The previous maximum is kept so the user is warned only when it drops.
        Dim dPrevMax As Decimal = m_cCALC.A__Max_Tot
        Dim sMsg As String = ""
        Dim bLignes As Boolean = False
        Dim i As Integer

        Try
            Select Case g_s_Lang
                Case "F" : sMsg = " PAIRE - Indemnité maximum disponible réduite .  "
                    ' s_Titre_Mbox is a shared field, also set by CALC_A_GAR_GA_NbTranches, that
                    ' holds the message-box title for the current language.
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A" : sMsg = " PAIRE - The maximum allowed has been reduced  "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select

            With m_cCALC
                .A__Max_Classe = PAIRE_CALC_PrestMax_Classe(m_cClient_EC.Age_DA, Trim(m_cProg_A.Cli_ClasseCd))
                .A__Max_Salaire = PAIRE_CALC_PrestMax_Salaire(m_cProg_A.Cli_SalaireAnn, m_cProg_A.Cli_ClasseCd, m_cProg_A.A_PrestImposab)
                ' Example: a class maximum of 6,000 and a salary maximum of 4,500 give 4,500. When
                ' both are equal the salary value is taken, which is the same number.
                If .A__Max_Classe < .A__Max_Salaire Then
                    .A__Max_Tot = .A__Max_Classe
                Else
                    .A__Max_Tot = .A__Max_Salaire
                End If
            End With
            ' Balance and display are refreshed before the posting check, so they stay current
            ' even during a reload.
            CALC_A_Solde_Disponible()
            AFFICHER_A_MT_Max()

            ' While m_b_Posting is set, lines are not revalidated and no warning is shown.
            If m_b_Posting Then Exit Sub

            For i = 1 To 4
                Dim dMt As Decimal, sCar As String = "", sPer As String = ""
                GET_A_LIGNE(i, dMt, sCar, sPer)
                If dMt > 0 Then
                    bLignes = True
                    ' The stored amount is fed back as text. VALIDER_A_Mt_INVALIDITE adds this
                    ' line's amount back to what is left, so the test reduces to whether the sum
                    ' of all lines exceeds the new maximum. With 3,000 and 2,000 against 4,500,
                    ' both lines are flagged, not just one.
                    VALIDER_A_Mt_INVALIDITE(dMt.ToString, A_Txt_Inval(i), i)
                End If
            Next
            ' The warning needs at least one line with an amount and a lower maximum. Going from
            ' 5,000 to 4,500 warns; a rise or an unchanged maximum does not.
            If bLignes And m_cCALC.A__Max_Tot < dPrevMax Then
                MsgBox(sMsg, MsgBoxStyle.Exclamation, s_Titre_Mbox)
            End If

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub TRAITER_A_MAX_Classe_Salaire()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub CALC_A_Solde_Disponible()
        Dim dSolde As Decimal
        With m_cProg_A
            ' Example: a maximum of 4,500 with lines totalling 5,000 gives −500, which is stored
            ' as 0, so the balance shown is never negative.
            dSolde = m_cCALC.A__Max_Tot - (.A_L1_MtInval + .A_L2_MtInval + .A_L3_MtInval + .A_L4_MtInval)
        End With
        If dSolde < 0 Then dSolde = 0
        m_cCALC.A_Lx_SoldeDisp_Mt = dSolde
    End Sub

    Public Sub AFFICHER_A_MT_Max()
        ' With g_s_Lang other than "F" or "A" the group box text is left unchanged, while the
        ' label below is always rewritten.
        Select Case g_s_Lang
            Case "F"
                gBox_A_Indemnite.Text = "Indemnité maximum : " & FORMATER_Dollar_PasCenne(m_cCALC.A__Max_Tot) & _
                                        " / Solde disponible: " & FORMATER_Dollar_PasCenne(m_cCALC.A_Lx_SoldeDisp_Mt)
            Case "A"
                gBox_A_Indemnite.Text = "Maximum benefit: " & FORMATER_Dollar_PasCenne(m_cCALC.A__Max_Tot) & _
                                        " / Available balance: " & FORMATER_Dollar_PasCenne(m_cCALC.A_Lx_SoldeDisp_Mt)
        End Select
        Me.lbl_A_MaxIndem.Text = "maximum: " & FORMATER_Dollar_PasCenne(m_cCALC.A__Max_Tot)
    End Sub

    ''' <summary>
    ''' Tranches of 500 $ of the balance left under the maximum, five at most.
    ''' </summary>
    Public Sub CALC_A_GAR_GA_NbTranches()
        Dim sMsg As String = ""
        Dim sMsg_2 As String = ""
        Dim iNb As Integer
        Try
            Select Case g_s_Lang
                Case "F"
                    sMsg = " PAIRE  - Garantie d'assurabilité "
                    sMsg_2 = " Modifications au nombre de tranches disponibles "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A"
                    sMsg = " PAIRE  - Guaranteed insurability "
                    sMsg_2 = " Modifications to the number of options "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select

            ' The balance is recomputed first because the lines may have changed since it was last
            ' stored.
            CALC_A_Solde_Disponible()
            ' Int truncates, so a balance of 1,800 gives 3.6, which becomes 3 tranches. A balance
            ' of 3,200 gives 6.4, which becomes 6 and is then capped to 5.
            iNb = CInt(Int(m_cCALC.A_Lx_SoldeDisp_Mt / 500))
            If iNb > 5 Then iNb = 5
            If iNb < 0 Then iNb = 0
            m_cProg_A.A_GAR_GA_Nb_Tranches = CShort(iNb)

            ' Rebuilding the list resets A_GAR_GA_Mt and the insurability premiums in m_cProg_A.
            LOAD_A_CBO_GAR_Assurabil()

            If Me.chk_A_GarAssurabilite.Checked = True And m_cProg_A.A_GAR_GA_Mt > 0 Then
                MsgBox(sMsg & vbCrLf & sMsg_2, MsgBoxStyle.Exclamation, s_Titre_Mbox)
            End If
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub CALC_A_GAR_GA_NbTranches()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Insurability is offered from 18 to 50 without extra premium and outside the RIG; the
    ''' premium refund follows the list LOAD_A_CBO_RDP builds.
    ''' </summary>
    Public Sub SET_GAR_A_Disp()
        Dim sRdp As String
        Try
            ' Availability needs Age_DA from 18 to 50 inclusive and both extra-premium percentages
            ' at 0 or below. Age 17 or 51, or a 25 % disability extra premium at any age, makes it
            ' unavailable.
            m_b_A_Gar_GA_Disp = Not (m_cClient_EC.Age_DA < 18 Or m_cClient_EC.Age_DA > 50 Or _
                                     m_cProg_A.Cli_SprimeInvalPcent > 0 Or m_cProg_A.Cli_SprimeAssViePcent > 0)

            ' SET_A_GAR_GA_ENABLED decides. When it returns False, the checkbox is unchecked and
            ' disabled, and every insurability amount, tranche count, premium and rate is zeroed
            ' in m_cProg_A and m_cCALC; the combo and the tranche label are also blanked.
            If SET_A_GAR_GA_ENABLED() Then
                chk_A_GarAssurabilite.Enabled = True
            Else
                chk_A_GarAssurabilite.Checked = False
                chk_A_GarAssurabilite.Enabled = False
                With m_cProg_A
                    .A_GAR_GA_ON = False
                    .A_GAR_GA_Mt = 0
                    .A_GAR_GA_Nb_Tranches = 0
                    .A_GAR_GA_Prime_An = 0
                    .A_GAR_GA_Prime_Ms = 0
                End With
                m_cCALC.A_GAR_GA_Taux = 0
                With cbo_A_GarAssurabil
                    .Value = 0
                    .Enabled = False
                End With
                lbl_A_GA_Tranche.Text = ""
            End If

            ' Le choix courant est remis s'il est encore offert
            sRdp = m_cProg_A.A_GAR_Rdp_Chosen
            ' The saved code is read before LOAD_A_CBO_RDP rebuilds the list, whose rows depend on
            ' Age_DA and A_StructPrime.
            LOAD_A_CBO_RDP()
            If m_b_A_Gar_REMB_10_Disp Then
                chk_A_Gar_Rdp.Enabled = True
                If sRdp <> "" Then
                    cbo_A_Paire_Rdp.Value = sRdp
                    ' An empty Text after setting Value is taken to mean the saved code is not in
                    ' the new list, and the refund is unticked.
                    If cbo_A_Paire_Rdp.Text = "" Then chk_A_Gar_Rdp.Checked = False
                End If
            Else
                ' An empty refund list also unticks and disables the checkbox.
                chk_A_Gar_Rdp.Checked = False
                chk_A_Gar_Rdp.Enabled = False
            End If

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub SET_GAR_A_Disp()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Calcul des primes du programme A"
    ''' <summary>
    ''' Group discount granted by head office: 10 % takes 1 000.00 to 900.00.
    ''' </summary>
    Public Function CALC_A_RABAIS(ByVal dPrime As Decimal) As Decimal
        ' A percentage of 0 or below returns the premium as is, without rounding. Otherwise the
        ' result is rounded to two decimals by ArondirMtDecimal_2decimales.
        If m_cProg_A.Cli_RabaisPcent <= 0 Then Return dPrime
        Return ArondirMtDecimal_2decimales(dPrime * (100 - m_cProg_A.Cli_RabaisPcent) / 100)
    End Function

    ''' <summary>
    ''' Disability extra premium: 25 % takes 1 000.00 to 1 250.00.
    ''' </summary>
    Public Function CALC_A_SURPRIME_INVAL(ByVal dPrime As Decimal) As Decimal
        If m_cProg_A.Cli_SprimeInvalPcent <= 0 Then Return dPrime
        Return ArondirMtDecimal_2decimales(dPrime * (100 + m_cProg_A.Cli_SprimeInvalPcent) / 100)
    End Function

    Public Function CALC_A_SURPRIME_VIE(ByVal dPrime As Decimal) As Decimal
        ' Life extra premium, with the same formula as the disability one but using
        ' Cli_SprimeAssViePcent: 15 % takes 480.00 to 552.00.
        If m_cProg_A.Cli_SprimeAssViePcent <= 0 Then Return dPrime
        Return ArondirMtDecimal_2decimales(dPrime * (100 + m_cProg_A.Cli_SprimeAssViePcent) / 100)
    End Function

    Private Function CALC_A_Mensuel(ByVal dPrime_An As Decimal) As Decimal
        ' Zero returns 0 at once. Otherwise the monthly premium is 9 % of the annual one, so
        ' 1,200.00 gives 108.00 and twelve payments come to 108 % of the annual premium. The
        ' Decimal goes through Double before rounding.
        If dPrime_An = 0 Then Return 0
        Return ArondirMtDecimal_2decimales(Convert.ToDouble(dPrime_An) * 0.09)
    End Function

    ''' <summary>
    ''' Total disability premium of a line: rate × amount, extra premium, group discount, and at
    ''' least c_A_Mt_MinParLigne a year.
    ''' </summary>
    Public Sub CALC_A_PRIME_INVAL(ByVal iLigne As Integer)
        Dim dMt As Decimal, sCar As String = "", sPer As String = ""
        Dim dPrime_An As Decimal = 0
        Dim dTaux As Decimal = 0
        Try
            GET_A_LIGNE(iLigne, dMt, sCar, sPer)
            ' An incomplete line or a blank premium structure leaves dPrime_An and dTaux at 0.
            ' They are still written below, which wipes any earlier premium and rate of the line.
            If A_Ligne_Complete(iLigne) And Trim(m_cProg_A.A_StructPrime) <> "" Then
                dPrime_An = PAIRE_CALC_A_Prime_Base(dMt, (iLigne > 2), m_cProg_A.A_StructPrime, m_cClient_EC.Fumeur, m_cClient_EC.Sexe, _
                                                    CInt(sPer), sCar, m_cProg_A.Cli_ClasseCd, m_cClient_EC.Age_DA, dTaux)
                ' A base of 0 skips the adjustments, so a line priced at 0 is not raised to the
                ' per-line minimum.
                If dPrime_An <> 0 Then
                    ' Extra premium comes first and the discount second. A base of 1,000.00 with
                    ' 25 % extra and 10 % discount gives 1,250.00, then 1,125.00; only then is the
                    ' per-line minimum applied.
                    dPrime_An = CALC_A_RABAIS(CALC_A_SURPRIME_INVAL(dPrime_An))
                    If dPrime_An < c_A_Mt_MinParLigne Then dPrime_An = c_A_Mt_MinParLigne
                End If
            End If
            SET_A_Inval(iLigne, dPrime_An, CALC_A_Mensuel(dPrime_An), dTaux)
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub CALC_A_PRIME_INVAL()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub CALC_A_PRIME_ASS_VIE(ByVal iLigne As Integer)
        Dim dMt As Decimal, sCar As String = "", sPer As String = ""
        ' The life amount comes from m_cProg_A, where SET_A_AssVie and LOAD_A_CBO_Ass_Vie keep it.
        Dim dMtVie As Decimal = A_MtAssVie(iLigne)
        Dim dPrime_An As Decimal = 0
        Dim dTaux As Decimal = 0
        Try
            GET_A_LIGNE(iLigne, dMt, sCar, sPer)
            ' Priced only with a life amount and a complete disability line, whose benefit period
            ' is also passed. An incomplete line gets a 0 life premium even when an amount is
            ' chosen.
            If dMtVie > 0 And A_Ligne_Complete(iLigne) Then
                dPrime_An = PAIRE_CALC_A_Prime_ASS_VIE(dMtVie, m_cClient_EC.Age_DA, m_cClient_EC.Sexe, m_cClient_EC.Fumeur, CInt(sPer), dTaux)
                ' Life extra premium, then discount; unlike the disability premium, there is no
                ' per-line minimum.
                If dPrime_An <> 0 Then dPrime_An = CALC_A_RABAIS(CALC_A_SURPRIME_VIE(dPrime_An))
            End If
            ' SET_A_AssVie has no rate parameter, so the rate is stored separately just below. A
            ' line number outside 1 to 4 stores nothing.
            SET_A_AssVie(iLigne, dMtVie, dPrime_An, CALC_A_Mensuel(dPrime_An))
            Select Case iLigne
                Case 1 : m_cCALC.A_L1_AssVi_Taux = dTaux
                Case 2 : m_cCALC.A_L2_AssVi_Taux = dTaux
                Case 3 : m_cCALC.A_L3_AssVi_Taux = dTaux
                Case 4 : m_cCALC.A_L4_AssVi_Taux = dTaux
            End Select
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub CALC_A_PRIME_ASS_VIE()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Premium of a rider priced on one line's amount, waiting period and benefit period.
    ''' Regular occupation and indexation need a period other than 2 years; the retroactive
    ''' benefit needs a waiting period of 60 days or more.
    ''' </summary>
    Private Function CALC_A_GAR_Ligne(ByVal sGar As String, ByVal iLigne As Integer, ByRef dTaux As Decimal) As Decimal
        Dim dMt As Decimal, sCar As String = "", sPer As String = ""
        Dim dPrime As Decimal = 0
        Dim bIntegre As Boolean = (iLigne > 2)

        ' dTaux is reset before any early return, so a rider that does not apply leaves a rate of
        ' 0. Callers pass m_cCALC members ByRef, and Visual Basic writes the value back to them
        ' whether they are fields or properties.
        dTaux = 0
        GET_A_LIGNE(iLigne, dMt, sCar, sPer)
        If Not A_Ligne_Complete(iLigne) Or Trim(m_cProg_A.A_StructPrime) = "" Then Return 0

        With m_cProg_A
            ' Option Compare Text makes this Select Case ignore case. An unknown code matches
            ' nothing and returns 0.
            Select Case sGar
                Case "PH"
                    ' A blank duration code means no duration was chosen, so no premium applies.
                    If sPer = g_c_Periode_02 Or Trim(.A_GAR_Prof_Hab_CdDuree) = "" Then Return 0
                    dPrime = PAIRE_CALC_A_Prime_GAR_Prof_Hab(dMt, .A_StructPrime, bIntegre, m_cClient_EC.Age_DA, m_cClient_EC.Sexe, _
                                    m_cClient_EC.Fumeur, .Cli_ClasseCd, sCar, CInt(.A_GAR_Prof_Hab_CdDuree), dTaux)
                Case "IP"
                    If Trim(.A_GAR_Inv_Part_CdDuree) = "" Then Return 0
                    dPrime = PAIRE_CALC_A_Prime_GAR_Inval_Partiel(dMt, .A_GAR_Inv_Part_CdDuree, .A_StructPrime, bIntegre, m_cClient_EC.Age_DA, _
                                    m_cClient_EC.Sexe, m_cClient_EC.Fumeur, .Cli_ClasseCd, sCar, CInt(sPer), dTaux)
                Case "IR"
                    dPrime = PAIRE_CALC_A_Prime_GAR_Inval_Resid(dMt, .A_StructPrime, bIntegre, m_cClient_EC.Age_DA, m_cClient_EC.Sexe, _
                                    m_cClient_EC.Fumeur, .Cli_ClasseCd, sCar, CInt(sPer), dTaux)
                Case "IN"
                    If sPer = g_c_Periode_02 Then Return 0
                    dPrime = PAIRE_CALC_A_Prime_GAR_Index(dMt, .A_StructPrime, bIntegre, m_cClient_EC.Age_DA, m_cClient_EC.Sexe, _
                                    m_cClient_EC.Fumeur, .Cli_ClasseCd, sCar, CInt(sPer), dTaux)
                Case "RT"
                    ' With the ranks listed in RELOAD_A_CBO_Carence, 30/30 has rank 4 and gets no
                    ' premium, while 60/60 (rank 6) and 90/90 (rank 8) are priced.
                    If A_Car_Rang(iLigne) <= 4 Then Return 0
                    dPrime = PAIRE_CALC_A_Prime_GAR_Indem_Retro(dMt, .A_StructPrime, bIntegre, m_cClient_EC.Age_DA, m_cClient_EC.Sexe, _
                                    m_cClient_EC.Fumeur, .Cli_ClasseCd, sCar, CInt(sPer), dTaux)
                Case "VIH"
                    dPrime = PAIRE_CALC_A_Prime_GAR_VIH_Prof(dMt, .A_StructPrime, bIntegre, m_cClient_EC.Age_DA, m_cClient_EC.Sexe, _
                                    m_cClient_EC.Fumeur, .Cli_ClasseCd, sCar, CInt(sPer), dTaux)
            End Select
        End With

        ' Every rider priced here takes the disability extra premium, then the discount, with no
        ' minimum per line.
        If dPrime <> 0 Then dPrime = CALC_A_RABAIS(CALC_A_SURPRIME_INVAL(dPrime))
        Return dPrime
    End Function

    Public Sub CALC_A_PRIME_GAR_Prof_Hab()
        Dim bON As Boolean = m_cProg_A.A_GAR_Prof_Hab_ON
        With m_cProg_A
            ' If() evaluates only the branch chosen, so CALC_A_GAR_Ligne and its rate write run
            ' only when the rider is on. When it is off, the four annual premiums become 0.
            .A_GAR_Prof_Hab_L1_Prime_An = If(bON, CALC_A_GAR_Ligne("PH", 1, m_cCALC.A_GAR_Prof_Hab_Taux_L1), 0D)
            .A_GAR_Prof_Hab_L2_Prime_An = If(bON, CALC_A_GAR_Ligne("PH", 2, m_cCALC.A_GAR_Prof_Hab_Taux_L2), 0D)
            .A_GAR_Prof_Hab_L3_Prime_An = If(bON, CALC_A_GAR_Ligne("PH", 3, m_cCALC.A_GAR_Prof_Hab_Taux_L3), 0D)
            .A_GAR_Prof_Hab_L4_Prime_An = If(bON, CALC_A_GAR_Ligne("PH", 4, m_cCALC.A_GAR_Prof_Hab_Taux_L4), 0D)
            ' Monthly values are derived from the annual ones just set, so they follow the same
            ' on/off state.
            .A_GAR_Prof_Hab_L1_Prime_Ms = CALC_A_Mensuel(.A_GAR_Prof_Hab_L1_Prime_An)
            .A_GAR_Prof_Hab_L2_Prime_Ms = CALC_A_Mensuel(.A_GAR_Prof_Hab_L2_Prime_An)
            .A_GAR_Prof_Hab_L3_Prime_Ms = CALC_A_Mensuel(.A_GAR_Prof_Hab_L3_Prime_An)
            .A_GAR_Prof_Hab_L4_Prime_Ms = CALC_A_Mensuel(.A_GAR_Prof_Hab_L4_Prime_An)
        End With
    End Sub

    Public Sub CALC_A_PRIME_GAR_Inval_Partiel()
        Dim bON As Boolean = m_cProg_A.A_GAR_Inv_Part_ON
        With m_cProg_A
            ' Same pattern with code "IP", which yields 0 when no duration code is stored.
            .A_GAR_Inv_Part_L1_Prime_An = If(bON, CALC_A_GAR_Ligne("IP", 1, m_cCALC.A_GAR_Inval_Part_Taux_L1), 0D)
            .A_GAR_Inv_Part_L2_Prime_An = If(bON, CALC_A_GAR_Ligne("IP", 2, m_cCALC.A_GAR_Inval_Part_Taux_L2), 0D)
            .A_GAR_Inv_Part_L3_Prime_An = If(bON, CALC_A_GAR_Ligne("IP", 3, m_cCALC.A_GAR_Inval_Part_Taux_L3), 0D)
            .A_GAR_Inv_Part_L4_Prime_An = If(bON, CALC_A_GAR_Ligne("IP", 4, m_cCALC.A_GAR_Inval_Part_Taux_L4), 0D)
            .A_GAR_Inv_Part_L1_Prime_Ms = CALC_A_Mensuel(.A_GAR_Inv_Part_L1_Prime_An)
            .A_GAR_Inv_Part_L2_Prime_Ms = CALC_A_Mensuel(.A_GAR_Inv_Part_L2_Prime_An)
            .A_GAR_Inv_Part_L3_Prime_Ms = CALC_A_Mensuel(.A_GAR_Inv_Part_L3_Prime_An)
            .A_GAR_Inv_Part_L4_Prime_Ms = CALC_A_Mensuel(.A_GAR_Inv_Part_L4_Prime_An)
        End With
    End Sub

    Public Sub CALC_A_PRIME_GAR_Inval_Resid()
        Dim bON As Boolean = m_cProg_A.A_GAR_Inv_Resid_ON
        With m_cProg_A
            ' Same pattern with code "IR", which has no extra condition in CALC_A_GAR_Ligne.
            .A_GAR_Inv_Resid_L1_Prime_An = If(bON, CALC_A_GAR_Ligne("IR", 1, m_cCALC.A_GAR_Inval_Resid_Taux_L1), 0D)
            .A_GAR_Inv_Resid_L2_Prime_An = If(bON, CALC_A_GAR_Ligne("IR", 2, m_cCALC.A_GAR_Inval_Resid_Taux_L2), 0D)
            .A_GAR_Inv_Resid_L3_Prime_An = If(bON, CALC_A_GAR_Ligne("IR", 3, m_cCALC.A_GAR_Inval_Resid_Taux_L3), 0D)
            .A_GAR_Inv_Resid_L4_Prime_An = If(bON, CALC_A_GAR_Ligne("IR", 4, m_cCALC.A_GAR_Inval_Resid_Taux_L4), 0D)
            .A_GAR_Inv_Resid_L1_Prime_Ms = CALC_A_Mensuel(.A_GAR_Inv_Resid_L1_Prime_An)
            .A_GAR_Inv_Resid_L2_Prime_Ms = CALC_A_Mensuel(.A_GAR_Inv_Resid_L2_Prime_An)
            .A_GAR_Inv_Resid_L3_Prime_Ms = CALC_A_Mensuel(.A_GAR_Inv_Resid_L3_Prime_An)
            .A_GAR_Inv_Resid_L4_Prime_Ms = CALC_A_Mensuel(.A_GAR_Inv_Resid_L4_Prime_An)
        End With
    End Sub

    Public Sub CALC_A_PRIME_GAR_Index()
        Dim bON As Boolean = m_cProg_A.A_GAR_Index_ON
        With m_cProg_A
            ' Same pattern with code "IN", which yields 0 for any line with the 2-year period.
            .A_GAR_Index_L1_Prime_An = If(bON, CALC_A_GAR_Ligne("IN", 1, m_cCALC.A_GAR_Index_Taux_L1), 0D)
            .A_GAR_Index_L2_Prime_An = If(bON, CALC_A_GAR_Ligne("IN", 2, m_cCALC.A_GAR_Index_Taux_L2), 0D)
            .A_GAR_Index_L3_Prime_An = If(bON, CALC_A_GAR_Ligne("IN", 3, m_cCALC.A_GAR_Index_Taux_L3), 0D)
            .A_GAR_Index_L4_Prime_An = If(bON, CALC_A_GAR_Ligne("IN", 4, m_cCALC.A_GAR_Index_Taux_L4), 0D)
            .A_GAR_Index_L1_Prime_Ms = CALC_A_Mensuel(.A_GAR_Index_L1_Prime_An)
            .A_GAR_Index_L2_Prime_Ms = CALC_A_Mensuel(.A_GAR_Index_L2_Prime_An)
            .A_GAR_Index_L3_Prime_Ms = CALC_A_Mensuel(.A_GAR_Index_L3_Prime_An)
            .A_GAR_Index_L4_Prime_Ms = CALC_A_Mensuel(.A_GAR_Index_L4_Prime_An)
        End With
    End Sub

    Public Sub CALC_A_PRIME_GAR_Indem_Retro()
        Dim bON As Boolean = m_cProg_A.A_GAR_IndemRetro_ON
        With m_cProg_A
            ' Same pattern with code "RT", which yields 0 for any line whose waiting-period rank
            ' is 4 or less.
            .A_GAR_IndemRetro_L1_Prime_An = If(bON, CALC_A_GAR_Ligne("RT", 1, m_cCALC.A_GAR_IndemRetro_L1_Taux), 0D)
            .A_GAR_IndemRetro_L2_Prime_An = If(bON, CALC_A_GAR_Ligne("RT", 2, m_cCALC.A_GAR_IndemRetro_L2_Taux), 0D)
            .A_GAR_IndemRetro_L3_Prime_An = If(bON, CALC_A_GAR_Ligne("RT", 3, m_cCALC.A_GAR_IndemRetro_L3_Taux), 0D)
            .A_GAR_IndemRetro_L4_Prime_An = If(bON, CALC_A_GAR_Ligne("RT", 4, m_cCALC.A_GAR_IndemRetro_L4_Taux), 0D)
            .A_GAR_IndemRetro_L1_Prime_Ms = CALC_A_Mensuel(.A_GAR_IndemRetro_L1_Prime_An)
            .A_GAR_IndemRetro_L2_Prime_Ms = CALC_A_Mensuel(.A_GAR_IndemRetro_L2_Prime_An)
            .A_GAR_IndemRetro_L3_Prime_Ms = CALC_A_Mensuel(.A_GAR_IndemRetro_L3_Prime_An)
            .A_GAR_IndemRetro_L4_Prime_Ms = CALC_A_Mensuel(.A_GAR_IndemRetro_L4_Prime_An)
        End With
    End Sub

    Public Sub CALC_A_PRIME_GAR_VIH_Prof()
        Dim bON As Boolean = m_cProg_A.A_GAR_VIH_Prof_ON
        With m_cProg_A
            ' Same pattern with code "VIH", which has no extra condition.
            .A_GAR_VIH_Prof_L1_Prime_An = If(bON, CALC_A_GAR_Ligne("VIH", 1, m_cCALC.A_GAR_VIH_Prof_L1_Taux), 0D)
            .A_GAR_VIH_Prof_L2_Prime_An = If(bON, CALC_A_GAR_Ligne("VIH", 2, m_cCALC.A_GAR_VIH_Prof_L2_Taux), 0D)
            .A_GAR_VIH_Prof_L3_Prime_An = If(bON, CALC_A_GAR_Ligne("VIH", 3, m_cCALC.A_GAR_VIH_Prof_L3_Taux), 0D)
            .A_GAR_VIH_Prof_L4_Prime_An = If(bON, CALC_A_GAR_Ligne("VIH", 4, m_cCALC.A_GAR_VIH_Prof_L4_Taux), 0D)
            .A_GAR_VIH_Prof_L1_Prime_Ms = CALC_A_Mensuel(.A_GAR_VIH_Prof_L1_Prime_An)
            .A_GAR_VIH_Prof_L2_Prime_Ms = CALC_A_Mensuel(.A_GAR_VIH_Prof_L2_Prime_An)
            .A_GAR_VIH_Prof_L3_Prime_Ms = CALC_A_Mensuel(.A_GAR_VIH_Prof_L3_Prime_An)
            .A_GAR_VIH_Prof_L4_Prime_Ms = CALC_A_Mensuel(.A_GAR_VIH_Prof_L4_Prime_An)
        End With
    End Sub

    ''' <summary>
    ''' Insurability is priced with the waiting period and benefit period of the line with the
    ''' longest waiting period (then the longest benefit period).
    ''' </summary>
    Public Sub CALC_A_PRIME_GAR_GA()
        Dim dPrime_An As Decimal = 0
        Dim dTaux As Decimal = 0
        Dim iMax As Integer = 0
        Dim i As Integer
        Try
            ' Example: L1 030/65 (ranks 4 and 3), L2 090/02 (8 and 1), L3 090/05 (8 and 2). iMax
            ' moves to 2, then to 3, because equal waiting periods are decided by the benefit
            ' period. A full tie keeps the earlier line, and incomplete lines are skipped.
            For i = 1 To 4
                If A_Ligne_Complete(i) Then
                    If iMax = 0 Then
                        iMax = i
                    ElseIf A_Car_Rang(i) > A_Car_Rang(iMax) Or (A_Car_Rang(i) = A_Car_Rang(iMax) And A_Per_Rang(i) > A_Per_Rang(iMax)) Then
                        iMax = i
                    End If
                End If
            Next
            With m_cProg_A
                ' Priced only when ticked, with an amount, with tranches and with a complete line.
                ' Otherwise the premiums become 0, and the stored insurability waiting and benefit
                ' periods keep their previous values.
                If .A_GAR_GA_ON And .A_GAR_GA_Mt > 0 And .A_GAR_GA_Nb_Tranches > 0 And iMax > 0 Then
                    Dim dMt As Decimal, sCar As String = "", sPer As String = ""
                    GET_A_LIGNE(iMax, dMt, sCar, sPer)
                    .A_GAR_GA_Carence = sCar
                    .A_GAR_GA_Periode = sPer
                    ' The chosen line number is kept as text in m_cCALC.
                    m_cCALC.A_GAR_GA_Ligne_MAX_Car_Per = iMax.ToString
                    dPrime_An = PAIRE_CALC_A_Prime_GAR_GA(.A_GAR_GA_Mt, .A_StructPrime, m_cClient_EC.Age_DA, m_cClient_EC.Sexe, m_cClient_EC.Fumeur, _
                                                          .Cli_ClasseCd, sCar, CInt(sPer), dTaux)
                    ' Only the discount is applied here, not an extra premium. SET_GAR_A_Disp
                    ' offers this rider only when both extra-premium percentages are 0 or below.
                    If dPrime_An <> 0 Then dPrime_An = CALC_A_RABAIS(dPrime_An)
                End If
                .A_GAR_GA_Prime_An = dPrime_An
                .A_GAR_GA_Prime_Ms = CALC_A_Mensuel(dPrime_An)
            End With
            m_cCALC.A_GAR_GA_Taux = dTaux
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub CALC_A_PRIME_GAR_GA()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Needs only age, sex and smoker status, so no line has to be complete. Like DMA and the six
    ''' per-line riders, it has no Try: an exception reaches CALC_A_GAR_TOUTES's handler, and the
    ''' riders after it in that list are not priced.
    ''' </summary>
    Public Sub CALC_A_PRIME_GAR_AssMal_Comp()
        Dim dPrime_An As Decimal = 0
        Dim dTaux As Decimal = 0
        With m_cProg_A
            If .A_GAR_AssM_Comp_ON Then
                dPrime_An = CALC_A_RABAIS(PAIRE_CALC_A_Prime_GAR_AssMal_Comp(m_cClient_EC.Age_DA, m_cClient_EC.Sexe, m_cClient_EC.Fumeur, dTaux))
            End If
            .A_GAR_AssM_Comp_Prime_An = dPrime_An
            .A_GAR_AssM_Comp_Prime_Ms = CALC_A_Mensuel(dPrime_An)
        End With
        m_cCALC.A_GAR_AssM_Comp_Taux = dTaux
    End Sub

    ''' <summary>
    ''' Priced on the amount chosen from the DMA list, with the discount only.
    ''' </summary>
    Public Sub CALC_A_PRIME_GAR_DMA()
        Dim dPrime_An As Decimal = 0
        Dim dTaux As Decimal = 0
        With m_cProg_A
            If .A_GAR_DMA_ON And .A_GAR_DMA_Mt > 0 Then
                dPrime_An = CALC_A_RABAIS(PAIRE_CALC_A_Prime_GAR_DMA(.A_GAR_DMA_Mt, m_cClient_EC.Age_DA, m_cClient_EC.Sexe, m_cClient_EC.Fumeur, dTaux))
            End If
            .A_GAR_DMA_Prime_An = dPrime_An
            .A_GAR_DMA_Prime_Ms = CALC_A_Mensuel(dPrime_An)
        End With
        m_cCALC.A_GAR_DMA_Taux = dTaux
    End Sub

    ''' <summary>
    ''' The premium refund is a rate applied to the sum of the disability premiums of program A
    ''' (lines and disability riders), with the shortest waiting period of the lines.
    ''' </summary>
    Public Sub CALC_A_PRIME_GAR_Remb_10()
        Dim dPrime_An As Decimal = 0
        Dim dTaux As Decimal = 0
        Dim iMin As Integer = 0
        Dim i As Integer
        Try
            ' The line with the shortest waiting period wins, and a tie keeps the earlier line.
            ' Example: L1 at rank 6 and L2 at rank 4 give iMin 2.
            For i = 1 To 4
                If A_Ligne_Complete(i) Then
                    If iMin = 0 OrElse A_Car_Rang(i) < A_Car_Rang(iMin) Then iMin = i
                End If
            Next
            With m_cProg_A
                ' The sum covers only disability premiums already adjusted by extra premium and
                ' discount: the four line premiums, insurability and the six per-line riders.
                ' Life, AssMal_Comp, DMA and the refund itself are left out. The sum is stored
                ' even when the refund is off.
                .A_GAR_Remb_10_Som_Primes = .A_L1_MtPrimeInval_An + .A_L2_MtPrimeInval_An + .A_L3_MtPrimeInval_An + .A_L4_MtPrimeInval_An + _
                    .A_GAR_GA_Prime_An + _
                    .A_GAR_Prof_Hab_L1_Prime_An + .A_GAR_Prof_Hab_L2_Prime_An + .A_GAR_Prof_Hab_L3_Prime_An + .A_GAR_Prof_Hab_L4_Prime_An + _
                    .A_GAR_Inv_Part_L1_Prime_An + .A_GAR_Inv_Part_L2_Prime_An + .A_GAR_Inv_Part_L3_Prime_An + .A_GAR_Inv_Part_L4_Prime_An + _
                    .A_GAR_Inv_Resid_L1_Prime_An + .A_GAR_Inv_Resid_L2_Prime_An + .A_GAR_Inv_Resid_L3_Prime_An + .A_GAR_Inv_Resid_L4_Prime_An + _
                    .A_GAR_Index_L1_Prime_An + .A_GAR_Index_L2_Prime_An + .A_GAR_Index_L3_Prime_An + .A_GAR_Index_L4_Prime_An + _
                    .A_GAR_IndemRetro_L1_Prime_An + .A_GAR_IndemRetro_L2_Prime_An + .A_GAR_IndemRetro_L3_Prime_An + .A_GAR_IndemRetro_L4_Prime_An + _
                    .A_GAR_VIH_Prof_L1_Prime_An + .A_GAR_VIH_Prof_L2_Prime_An + .A_GAR_VIH_Prof_L3_Prime_An + .A_GAR_VIH_Prof_L4_Prime_An

                ' Waiting period, rank and line number are updated only when a complete line
                ' exists; otherwise their previous values remain.
                If iMin > 0 Then
                    Dim dMt As Decimal, sCar As String = "", sPer As String = ""
                    GET_A_LIGNE(iMin, dMt, sCar, sPer)
                    .A_GAR_Remb_10_Carence = sCar
                    .A_GAR_Remb_10_Carence_Rang = A_Car_Rang(iMin)
                    m_cCALC.A_GAR_Remb_10_Ligne_MIN_Car = iMin.ToString
                End If

                ' Needs the refund ticked, a chosen code, a complete line and a positive sum. No
                ' extra premium or discount is applied to this result.
                If .A_GAR_Remb_10_ON And Trim(.A_GAR_Rdp_Chosen) <> "" And iMin > 0 And .A_GAR_Remb_10_Som_Primes > 0 Then
                    dPrime_An = PAIRE_CALC_A_Prime_GAR_Remb_10(.A_GAR_Remb_10_Som_Primes, .A_StructPrime, .A_GAR_Rdp_Chosen, m_cClient_EC.Age_DA, _
                                        m_cClient_EC.Sexe, m_cClient_EC.Fumeur, .A_GAR_Remb_10_Carence, .Cli_ClasseCd, dTaux)
                End If
                .A_GAR_Remb_10_Prime_An = dPrime_An
                .A_GAR_Remb_10_Prime_Ms = CALC_A_Mensuel(dPrime_An)
            End With
            m_cCALC.A_GAR_Remb_10_Taux = dTaux
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub CALC_A_PRIME_GAR_Remb_10()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Reprices every rider; the premium refund comes last because it rests on the others.
    ''' </summary>
    Public Sub CALC_A_GAR_TOUTES()
        Try
            ' Insurability and the per-line riders are priced first because
            ' CALC_A_PRIME_GAR_Remb_10 adds up their annual premiums. AssMal_Comp and DMA are not
            ' in that sum, so their place does not affect it.
            CALC_A_PRIME_GAR_GA()
            CALC_A_PRIME_GAR_Prof_Hab()
            CALC_A_PRIME_GAR_Inval_Partiel()
            CALC_A_PRIME_GAR_Inval_Resid()
            CALC_A_PRIME_GAR_Index()
            CALC_A_PRIME_GAR_Indem_Retro()
            CALC_A_PRIME_GAR_AssMal_Comp()
            CALC_A_PRIME_GAR_VIH_Prof()
            CALC_A_PRIME_GAR_DMA()
            CALC_A_PRIME_GAR_Remb_10()
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub CALC_A_GAR_TOUTES()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub CALC_A_TOUT()
        Dim i As Integer
        Try
            ' m_b_CALC_A_T_EnCours stays True while the lines and riders are priced and is cleared
            ' before AFFICHER_A_RTB runs.
            m_b_CALC_A_T_EnCours = True
            For i = 1 To 4
                ' Line premiums come before the riders because the refund sums the line disability
                ' premiums.
                CALC_A_PRIME_INVAL(i)
                CALC_A_PRIME_ASS_VIE(i)
            Next
            CALC_A_GAR_TOUTES()
            m_b_CALC_A_T_EnCours = False
            AFFICHER_A_RTB()
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub CALC_A_TOUT()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Annual and monthly totals of program A; the administration fee is added once when there
    ''' is a premium.
    ''' </summary>
    Public Sub CALC_A_TOT_Primes()
        Dim dPrime_An As Decimal = 0
        Dim dPrime_Ms As Decimal = 0
        Try
            With m_cProg_A
                ' The annual total adds life premiums and every rider, the refund included.
                dPrime_An = .A_L1_MtPrimeInval_An + .A_L2_MtPrimeInval_An + .A_L3_MtPrimeInval_An + .A_L4_MtPrimeInval_An + _
                    .A_L1_MtPrimeAssVi_An + .A_L2_MtPrimeAssVi_An + .A_L3_MtPrimeAssVi_An + .A_L4_MtPrimeAssVi_An + _
                    .A_GAR_GA_Prime_An + _
                    .A_GAR_Prof_Hab_L1_Prime_An + .A_GAR_Prof_Hab_L2_Prime_An + .A_GAR_Prof_Hab_L3_Prime_An + .A_GAR_Prof_Hab_L4_Prime_An + _
                    .A_GAR_Inv_Part_L1_Prime_An + .A_GAR_Inv_Part_L2_Prime_An + .A_GAR_Inv_Part_L3_Prime_An + .A_GAR_Inv_Part_L4_Prime_An + _
                    .A_GAR_Inv_Resid_L1_Prime_An + .A_GAR_Inv_Resid_L2_Prime_An + .A_GAR_Inv_Resid_L3_Prime_An + .A_GAR_Inv_Resid_L4_Prime_An + _
                    .A_GAR_Index_L1_Prime_An + .A_GAR_Index_L2_Prime_An + .A_GAR_Index_L3_Prime_An + .A_GAR_Index_L4_Prime_An + _
                    .A_GAR_IndemRetro_L1_Prime_An + .A_GAR_IndemRetro_L2_Prime_An + .A_GAR_IndemRetro_L3_Prime_An + .A_GAR_IndemRetro_L4_Prime_An + _
                    .A_GAR_VIH_Prof_L1_Prime_An + .A_GAR_VIH_Prof_L2_Prime_An + .A_GAR_VIH_Prof_L3_Prime_An + .A_GAR_VIH_Prof_L4_Prime_An + _
                    .A_GAR_AssM_Comp_Prime_An + .A_GAR_DMA_Prime_An + .A_GAR_Remb_10_Prime_An

                ' The monthly total adds the rounded monthly values one by one instead of taking 9
                ' % of the annual total, so the two can differ by a few cents.
                dPrime_Ms = .A_L1_MtPrimeInval_Ms + .A_L2_MtPrimeInval_Ms + .A_L3_MtPrimeInval_Ms + .A_L4_MtPrimeInval_Ms + _
                    .A_L1_MtPrimeAssVi_Ms + .A_L2_MtPrimeAssVi_Ms + .A_L3_MtPrimeAssVi_Ms + .A_L4_MtPrimeAssVi_Ms + _
                    .A_GAR_GA_Prime_Ms + _
                    .A_GAR_Prof_Hab_L1_Prime_Ms + .A_GAR_Prof_Hab_L2_Prime_Ms + .A_GAR_Prof_Hab_L3_Prime_Ms + .A_GAR_Prof_Hab_L4_Prime_Ms + _
                    .A_GAR_Inv_Part_L1_Prime_Ms + .A_GAR_Inv_Part_L2_Prime_Ms + .A_GAR_Inv_Part_L3_Prime_Ms + .A_GAR_Inv_Part_L4_Prime_Ms + _
                    .A_GAR_Inv_Resid_L1_Prime_Ms + .A_GAR_Inv_Resid_L2_Prime_Ms + .A_GAR_Inv_Resid_L3_Prime_Ms + .A_GAR_Inv_Resid_L4_Prime_Ms + _
                    .A_GAR_Index_L1_Prime_Ms + .A_GAR_Index_L2_Prime_Ms + .A_GAR_Index_L3_Prime_Ms + .A_GAR_Index_L4_Prime_Ms + _
                    .A_GAR_IndemRetro_L1_Prime_Ms + .A_GAR_IndemRetro_L2_Prime_Ms + .A_GAR_IndemRetro_L3_Prime_Ms + .A_GAR_IndemRetro_L4_Prime_Ms + _
                    .A_GAR_VIH_Prof_L1_Prime_Ms + .A_GAR_VIH_Prof_L2_Prime_Ms + .A_GAR_VIH_Prof_L3_Prime_Ms + .A_GAR_VIH_Prof_L4_Prime_Ms + _
                    .A_GAR_AssM_Comp_Prime_Ms + .A_GAR_DMA_Prime_Ms + .A_GAR_Remb_10_Prime_Ms
            End With

            '-----
            ' Frais gestion
            '-----------------------
            If dPrime_An > 0 Then dPrime_An += c_A_Mt_FraisAdmin_An
            ' Each fee is added only to a non-zero total. With no premium at all, both totals stay
            ' 0 and no fee is charged.
            If dPrime_Ms > 0 Then dPrime_Ms += c_A_Mt_FraisAdmin_Ms

            With m_cCALC
                .A__Tot_Primes_An = dPrime_An
                .A__Tot_Primes_Ms = dPrime_Ms
            End With
            ' Both totals go to m_cCALC, but only the annual total is also copied into m_cProg_A.
            m_cProg_A.A__Tot_Primes_An = dPrime_An

        Catch Ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub  CALC_A_TOT_Primes()" & vbCrLf & Ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

End Class
