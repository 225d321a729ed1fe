' Redisplays the pair form in the current language (g_s_Lang) and puts back the program amounts
' the form shows. INIT_Langue works only after loading has finished. It refreshes labels and tips,
' reloads the guarantee and life-coverage dropdowns and reselects their stored amounts, swaps the
' label and report objects, and switches twelve grid dropdowns between the Desc_Fra and Desc_Ang
' columns. It ends by recomputing premiums for the selected tab. The shared m_b_Posting flag stays
' True during the reassignments. The two tranche helpers show one fifth of a guarantee amount.
' Option Compare Text makes the string cases case-insensitive, so "f" matches "F".
Option Compare Text

Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form

    Friend Sub INIT_Langue()
        ' Holds the caller's m_b_Posting so it can be restored rather than forced back to False.
        Dim bOldPosting As Boolean
        ' The amounts and premiums below are copied out of m_cProg_A before each dropdown is
        ' reloaded. They are written back after the reload and the Value assignment, so whatever
        ' those steps changed on m_cProg_A is replaced by the earlier figures.
        Dim dA_GAR_GA_Mt As Decimal
        Dim dA_GAR_GA_Prime_An As Decimal
        Dim dA_GAR_GA_Prime_Ms As Decimal

        Dim dA_L1_MtAssVie As Decimal
        Dim dA_L1_MtPrimeAssVi_An As Decimal
        Dim dA_L1_MtPrimeAssVi_Ms As Decimal

        Dim dA_L2_MtAssVie As Decimal
        Dim dA_L2_MtPrimeAssVi_An As Decimal
        Dim dA_L2_MtPrimeAssVi_Ms As Decimal

        Dim dA_L3_MtAssVie As Decimal
        Dim dA_L3_MtPrimeAssVi_An As Decimal
        Dim dA_L3_MtPrimeAssVi_Ms As Decimal

        Dim dA_L4_MtAssVie As Decimal
        Dim dA_L4_MtPrimeAssVi_An As Decimal
        Dim dA_L4_MtPrimeAssVi_Ms As Decimal

        Dim dC_GAR_GA_Mt As Decimal
        Dim dC_GAR_GA_Prime_An As Decimal
        Dim dC_GAR_GA_Prime_Ms As Decimal

        bOldPosting = m_b_Posting
        ' Stays True while the lists are reloaded and their values reassigned. The caller's value
        ' is put back on the early return below and after the Try block, so a caller that was
        ' already posting keeps that state.
        m_b_Posting = True

        ' Before loading has finished, the method puts the caller's value back and exits here,
        ' without any reload and without the premium refresh at the end.
        If Not m_b_Fin_Load Then
            m_b_Posting = bOldPosting
            Return
        End If

        ' An exception anywhere in the reload or the language switch is reported and swallowed.
        ' Execution then continues to the restore of m_b_Posting and the premium refresh below.
        Try
            'MAJ des Labels, TextBox et Tip
            Me.AFFICHER_Client_Label()
            Me.INIT_Langue_2_Lbl_Txt_Tip()

            dA_GAR_GA_Mt = Decimal.Zero
            dA_GAR_GA_Prime_An = m_cProg_A.A_GAR_GA_Prime_An
            dA_GAR_GA_Prime_Ms = m_cProg_A.A_GAR_GA_Prime_Ms

            With m_cProg_A
                dA_GAR_GA_Mt = .A_GAR_GA_Mt
                dA_GAR_GA_Prime_An = .A_GAR_GA_Prime_An
                dA_GAR_GA_Prime_Ms = .A_GAR_GA_Prime_Ms
            End With
            ' Only a positive guarantee amount triggers the reload. With zero or a negative
            ' amount, the dropdown keeps its current list and the tranche label is not refreshed.
            If dA_GAR_GA_Mt > Decimal.Zero Then
                ' The list is rebuilt before Value is set. DoEvents lets pending window messages
                ' run first, so the new rows are in place when the stored amount is selected.
                LOAD_A_CBO_GAR_Assurabil()
                Application.DoEvents()
                cbo_A_GarAssurabil.Value = dA_GAR_GA_Mt
                With m_cProg_A
                    ' Puts back the annual and monthly premiums captured before the reload,
                    ' together with the amount.
                    .A_GAR_GA_Mt = dA_GAR_GA_Mt
                    .A_GAR_GA_Prime_An = dA_GAR_GA_Prime_An
                    .A_GAR_GA_Prime_Ms = dA_GAR_GA_Prime_Ms
                End With
                ' Refreshes the tranche label from the restored amount, for example 50000 shows
                ' 10000.
                Afficher_A_GA_Tranche()
            End If

            dA_L1_MtAssVie = Decimal.Zero
            dA_L1_MtPrimeAssVi_An = Decimal.Zero
            dA_L1_MtPrimeAssVi_Ms = Decimal.Zero
            With m_cProg_A
                dA_L1_MtAssVie = .A_L1_MtAssVie
                dA_L1_MtPrimeAssVi_An = .A_L1_MtPrimeAssVi_An
                dA_L1_MtPrimeAssVi_Ms = .A_L1_MtPrimeAssVi_Ms
            End With


            If dA_L1_MtAssVie > Decimal.Zero Then
                LOAD_A_CBO_Ass_Vie(1, m_cProg_A.A_L1_MtInval)
                Application.DoEvents()
                cbo_A_L1_AssVie.Value = dA_L1_MtAssVie
                With m_cProg_A
                    ' Writes back the amount and both premiums captured before this line's reload.
                    .A_L1_MtAssVie = dA_L1_MtAssVie
                    .A_L1_MtPrimeAssVi_An = dA_L1_MtPrimeAssVi_An
                    .A_L1_MtPrimeAssVi_Ms = dA_L1_MtPrimeAssVi_Ms
                End With
            End If

            dA_L2_MtAssVie = Decimal.Zero
            dA_L2_MtPrimeAssVi_An = Decimal.Zero
            dA_L2_MtPrimeAssVi_Ms = Decimal.Zero
            With m_cProg_A
                dA_L2_MtAssVie = .A_L2_MtAssVie
                dA_L2_MtPrimeAssVi_An = .A_L2_MtPrimeAssVi_An
                dA_L2_MtPrimeAssVi_Ms = .A_L2_MtPrimeAssVi_Ms
            End With


            If dA_L2_MtAssVie > Decimal.Zero Then
                LOAD_A_CBO_Ass_Vie(2, m_cProg_A.A_L2_MtInval)
                Application.DoEvents()
                cbo_A_L2_AssVie.Value = dA_L2_MtAssVie
                With m_cProg_A
                    .A_L2_MtAssVie = dA_L2_MtAssVie
                    .A_L2_MtPrimeAssVi_An = dA_L2_MtPrimeAssVi_An
                    .A_L2_MtPrimeAssVi_Ms = dA_L2_MtPrimeAssVi_Ms
                End With
            End If

            dA_L3_MtAssVie = Decimal.Zero
            dA_L3_MtPrimeAssVi_An = Decimal.Zero
            dA_L3_MtPrimeAssVi_Ms = Decimal.Zero
            With m_cProg_A
                dA_L3_MtAssVie = .A_L3_MtAssVie
                dA_L3_MtPrimeAssVi_An = .A_L3_MtPrimeAssVi_An
                dA_L3_MtPrimeAssVi_Ms = .A_L3_MtPrimeAssVi_Ms
            End With

            If dA_L3_MtAssVie > Decimal.Zero Then
                LOAD_A_CBO_Ass_Vie(3, m_cProg_A.A_L3_MtInval)
                Application.DoEvents()
                cbo_A_L3_AssVie.Value = dA_L3_MtAssVie
                With m_cProg_A
                    .A_L3_MtAssVie = dA_L3_MtAssVie
                    .A_L3_MtPrimeAssVi_An = dA_L3_MtPrimeAssVi_An
                    .A_L3_MtPrimeAssVi_Ms = dA_L3_MtPrimeAssVi_Ms
                End With
            End If
            dA_L4_MtAssVie = Decimal.Zero
            dA_L4_MtPrimeAssVi_An = Decimal.Zero
            dA_L4_MtPrimeAssVi_Ms = Decimal.Zero
            With m_cProg_A
                dA_L4_MtAssVie = .A_L4_MtAssVie
                dA_L4_MtPrimeAssVi_An = .A_L4_MtPrimeAssVi_An
                dA_L4_MtPrimeAssVi_Ms = .A_L4_MtPrimeAssVi_Ms
            End With

            If dA_L4_MtAssVie > Decimal.Zero Then
                LOAD_A_CBO_Ass_Vie(4, m_cProg_A.A_L4_MtInval)
                Application.DoEvents()
                cbo_A_L4_AssVie.Value = dA_L4_MtAssVie
                With m_cProg_A
                    .A_L4_MtAssVie = dA_L4_MtAssVie
                    .A_L4_MtPrimeAssVi_An = dA_L4_MtPrimeAssVi_An
                    .A_L4_MtPrimeAssVi_Ms = dA_L4_MtPrimeAssVi_Ms
                End With
            End If

            ' The C guarantee values are also read from m_cProg_A, through its C_-prefixed
            ' members, and restored the same way as the A guarantee.
            dC_GAR_GA_Mt = Decimal.Zero
            dC_GAR_GA_Prime_An = m_cProg_A.C_GAR_GA_Prime_An
            dC_GAR_GA_Prime_Ms = m_cProg_A.C_GAR_GA_Prime_Ms

            With m_cProg_A
                dC_GAR_GA_Mt = .C_GAR_GA_Mt
                dC_GAR_GA_Prime_An = .C_GAR_GA_Prime_An
                dC_GAR_GA_Prime_Ms = .C_GAR_GA_Prime_Ms
            End With
            If dC_GAR_GA_Mt > Decimal.Zero Then
                LOAD_C_CBO_GAR_Assurabil()
                Application.DoEvents()
                cbo_C_GarAssurabil.Value = dC_GAR_GA_Mt
                With m_cProg_A
                    .C_GAR_GA_Mt = dC_GAR_GA_Mt
                    .C_GAR_GA_Prime_An = dC_GAR_GA_Prime_An
                    .C_GAR_GA_Prime_Ms = dC_GAR_GA_Prime_Ms
                End With
                ' Refreshes the C tranche label only when the C amount is positive.
                Afficher_C_GA_Tranche()
            End If

            ' Any value other than "F" or "A" skips both branches. The label and report objects
            ' and the dropdown display columns then keep their previous language.
            Select Case g_s_Lang
                Case "F"

                    ' Fresh label and report objects replace the previous ones, so text they
                    ' produce follows the new language.
                    coT10T20_Labels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.French)
                    m_cT10T20Rap = New C_T10T20Rap(C_T10T20_Labels.eLanguage.French)

                    ' For each dropdown, DisplayMember and the visible dropdown column are
                    ' switched together. The closed box and the open list then show the same
                    ' language, and the other description column is hidden.
                    With cbo_A_StrPrime
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    End With
                    With cbo_A_L1_Periode
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    End With

                    With cbo_A_L2_Periode
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    End With

                    With cbo_A_L3_Periode
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    End With

                    With cbo_A_L4_Periode
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    End With

                    With cbo_A_Prof_Hab
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    End With

                    With cbo_A_DMA
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    End With

                    With cbo_A_Inval_Partiel
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    End With

                    With cbo_A_Paire_Rdp
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    End With

                    With cbo_C_Inval_Partiel
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    End With

                    With cbo_C_FGE_PeriodeIndemn
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    End With

                    With cbo_C_StrPrime
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    End With

                ' Mirrors the French branch for English: Desc_Ang is displayed and Desc_Fra hidden
                ' on the same twelve dropdowns.
                Case "A"

                    ' English label and report objects replace the previous ones.
                    coT10T20_Labels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.English)
                    m_cT10T20Rap = New C_T10T20Rap(C_T10T20_Labels.eLanguage.English)

                    With cbo_A_StrPrime
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                    End With

                    With cbo_A_L1_Periode
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                    End With

                    With cbo_A_L2_Periode
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                    End With

                    With cbo_A_L3_Periode
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                    End With

                    With cbo_A_L4_Periode
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                    End With

                    With cbo_A_Prof_Hab
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                    End With

                    With cbo_A_DMA
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                    End With

                    With cbo_A_Inval_Partiel
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                    End With

                    With cbo_A_Paire_Rdp
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                    End With

                    With cbo_C_Inval_Partiel
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                    End With

                    With cbo_C_FGE_PeriodeIndemn
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                    End With

                    With cbo_C_StrPrime
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                    End With

            End Select

        Catch ex As Exception
            ' Shows the form name, the method name and the exception message, then continues
            ' without rethrowing.
            MsgBox("Forme Paire" & vbNewLine & "Sub INIT_Langue()" & vbNewLine & " Etape =  sEtape " & vbNewLine & ex.Message,
               MsgBoxStyle.Exclamation)
        Finally

        End Try

        ' Restored here rather than in Finally. It is put back after the handled exception too,
        ' because the Catch does not rethrow.
        m_b_Posting = bOldPosting

        'Ajusté quand même les primes
        Dim sProg As String = ""
        ' The tab key is lowercased before the match. A key other than the three listed leaves
        ' sProg empty, and an empty string is what AFFICHER_Primes then receives.
        Select Case tab_Paire.SelectedTab.Key.ToLower
            Case "k_prog_a"
                sProg = "A"
            Case "k_prog_b"
                sProg = "B"
            Case "k_prog_c"
                sProg = "C"
        End Select
        ' Premiums are recomputed for the selected program even when the Try block reported an
        ' error. This step is not reached on the early return for an unfinished load.
        AFFICHER_Primes(sProg)


    End Sub

    ''' <summary>
    ''' Shows one fifth of the A guarantee amount. The Decimal quotient is converted to Long on
    ''' assignment, which rounds to the nearest whole number with ties to even. For example, 12503 /
    ''' 5 = 2500.6 gives 2501, and 12.5 / 5 = 2.5 gives 2.
    ''' </summary>
    Sub Afficher_A_GA_Tranche()
        Dim lTranche As Long = 0

        lTranche = m_cProg_A.A_GAR_GA_Mt / 5
        Dim sMsg As String = ""
        ' The prefix depends on the language. With any other g_s_Lang it stays empty and the label
        ' shows only the formatted amount.
        Select Case g_s_Lang
            Case "F"
                sMsg = " Tranche = "
            Case "A"
                sMsg = " Option = "
        End Select

        ' The label text is the prefix followed by the rounded tranche formatted by
        ' FORMATER_Dollar_PasCenne.
        Me.lbl_A_GA_Tranche.Text = sMsg & FORMATER_Dollar_PasCenne(lTranche)

    End Sub

    ''' <summary>
    ''' Same calculation and prefix rule as the A version, applied to C_GAR_GA_Mt on m_cProg_A and
    ''' written to the C tranche label.
    ''' </summary>
    Sub Afficher_C_GA_Tranche()
        Dim lTranche As Long = 0

        lTranche = m_cProg_A.C_GAR_GA_Mt / 5
        Dim sMsg As String = ""
        Select Case g_s_Lang
            Case "F"
                sMsg = " Tranche = "
            Case "A"
                sMsg = " Option = "
        End Select

        Me.lbl_C_GA_Tranche.Text = sMsg & FORMATER_Dollar_PasCenne(lTranche)

    End Sub


End Class
