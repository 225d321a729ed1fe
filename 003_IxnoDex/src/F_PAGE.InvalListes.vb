' Fills the invalidity dropdown lists on the page form with fixed choices of benefit duration and
' waiting period, each held in a small in-memory DataTable and not read from any outside source.
' Each table has a French label, a numeric code and an English label. Every combo shows one label
' column, picked from the global language flag g_s_Lang, and returns the hidden code as its value.
' Accident and illness combos draw on different tables, and some pairs of combos share one table
' instance. Each loader catches its own errors and reports them in a message box, so a failure
' stops the remaining combo setup without reaching the caller.
Option Compare Text
Option Strict Off
Option Explicit On
Imports Infragistics.Win.UltraWinGrid
Partial Public Class F_PAGE
    Inherits Form

#Region "Remplis les Drops Down Invalidité"
    ''' <summary>
    ''' Builds three duration tables of decreasing length and binds them. The accident new and old
    ''' combos get all four choices, the accident 60_P combo gets only 12 and 24, and both illness
    ''' combos get 12, 24 and 60. It must run after the combos exist, since it reads their Width and
    ''' DisplayLayout.
    ''' </summary>
    Public Sub LOAD_CBO_INV_Duree()


        ' Names the step shown in the error message. It is set only once, so any failure in this
        ' method reports the same step.
        Dim sEtape As String = vbNullString

        Try
            sEtape = " Remplir cbo_Duree  "


            ' Column order matters: Rows.Add below fills values by position, so each row must list
            ' the French label, then the code, then the English label.
            Dim dtDur_INV_DurNouv As New DataTable 'Dur_Ben
            With dtDur_INV_DurNouv
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(Int16))
                .Columns.Add("Desc_Ang", GetType(String))

                ' For these rows the code equals the number of months in the label; for example,
                ' "5 years" is stored as 60.
                .Rows.Add("12 mois", 12, "12 months")
                .Rows.Add("24 mois", 24, "24 months")
                .Rows.Add("5 ans ", 60, "5 years")
                ' Unlike the rows above, this code is not the month count shown in its label.
                .Rows.Add("à 65 ans", 650, "to age 65")

            End With

            ' Has the same layout as the table above, without the age 65 row. It is bound to both
            ' illness combos.
            Dim dtDur_DIR_Dur_INV_Init As New DataTable 'Dur_Ben
            With dtDur_DIR_Dur_INV_Init
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(Int16))
                .Columns.Add("Desc_Ang", GetType(String))

                .Rows.Add("12 mois", 12, "12 months")
                .Rows.Add("24 mois", 24, "24 months")
                .Rows.Add("5 ans ", 60, "5 years")
            End With
            ' The shortest list, with 12 and 24 only. It is bound only to the accident 60_P combo.
            Dim dtDur_DIR_Dur_INV_FIN As New DataTable 'Dur_Ben
            With dtDur_DIR_Dur_INV_FIN
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(Int16))
                .Columns.Add("Desc_Ang", GetType(String))

                .Rows.Add("12 mois", 12, "12 months")
                .Rows.Add("24 mois", 24, "24 months")
            End With

            ' Both accident combos bind the same DataTable instance, so a row added to or removed
            ' from it later appears in both lists.
            With cbo_INV_Acc_Duree_N_Integ
                .DataSource = dtDur_INV_DurNouv
                ' Option Compare Text makes this match case-insensitive, so "f" selects French
                ' too. Any other value matches neither case, which leaves DisplayMember unset and
                ' both label columns at their default visibility.
                Select Case g_s_Lang
                    Case "F"
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    Case "A"
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                End Select
                ' The Code column is hidden but is still the value member, so the combo's Value is
                ' the code, e.g. 24 for "24 mois"/"24 months".
                .ValueMember = "Code"
                ' Both label columns take the full combo width; only one is visible after the
                ' language switch, so that one fills the dropdown.
                .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
                .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width
                ' Headers and the code column are hidden so the list shows a single column of
                ' labels.
                .DisplayLayout.Bands(0).ColHeadersVisible = False
                .DisplayLayout.Bands(0).Columns("Code").Hidden = True
            End With
            ' Gets the same setup as the combo above, on the shared four-row duration table.
            With cbo_INV_Acc_Duree_O_Integ
                .DataSource = dtDur_INV_DurNouv
                Select Case g_s_Lang
                    Case "F"
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    Case "A"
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
            ' Uses the two-row table, so this combo offers only 12 or 24 months.
            With cbo_INV_Acc_Duree_60_P
                .DataSource = dtDur_DIR_Dur_INV_FIN
                Select Case g_s_Lang
                    Case "F"
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    Case "A"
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
            ' Both illness combos share the three-row table built for them.
            With cbo_INV_Mal_Duree_N_Integ
                .DataSource = dtDur_DIR_Dur_INV_Init
                Select Case g_s_Lang
                    Case "F"
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    Case "A"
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
            With cbo_INV_Mal_Duree_O_Integ
                .DataSource = dtDur_DIR_Dur_INV_Init
                Select Case g_s_Lang
                    Case "F"
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    Case "A"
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

        Catch ex As Exception
            ' Reports the form, method, step and exception text and does not rethrow. Combos
            ' configured before the failure keep their setup, and the later ones are left
            ' untouched.
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  LOAD_CBO_INV_Duree()" & vbNewLine & " Etape = " & sEtape & vbNewLine &
                    ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the duration loader, for waiting periods in days. The accident
    ''' new and old combos get seven choices from 1 to 120 days, the accident 60_P combo gets 14 or
    ''' 30, and both illness combos get six choices from 7 to 120.
    ''' </summary>
    Public Sub LOAD_CBO_INV_Carence()


        Dim sEtape As String = vbNullString

        Try
            sEtape = " Remplir cbo_Carence  "


            ' Each code equals the number of days in its label; for example, "30 jours"/"30 days"
            ' has code 30. The column order again matches the positional Rows.Add calls.
            Dim dtCAR_INV_CarenceNouv As New DataTable ' Garantie
            With dtCAR_INV_CarenceNouv
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(Int16))
                .Columns.Add("Desc_Ang", GetType(String))
                .Rows.Add("1 jour", 1, "1 day")
                .Rows.Add("7 jours", 7, "7 days")
                .Rows.Add("14 jours", 14, "14 days")
                .Rows.Add("30 jours", 30, "30 days")
                .Rows.Add("60 jours", 60, "60 days")
                .Rows.Add("90 jours", 90, "90 days")
                .Rows.Add("120 jours", 120, "120 days")
            End With
            ' The full list minus the 1 day choice.
            Dim dtCAR_INV_Mal_CarenceINIT As New DataTable ' Garantie
            With dtCAR_INV_Mal_CarenceINIT
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(Int16))
                .Columns.Add("Desc_Ang", GetType(String))
                .Rows.Add("7 jours", 7, "7 days")
                .Rows.Add("14 jours", 14, "14 days")
                .Rows.Add("30 jours", 30, "30 days")
                .Rows.Add("60 jours", 60, "60 days")
                .Rows.Add("90 jours", 90, "90 days")
                .Rows.Add("120 jours", 120, "120 days")
            End With
            ' Offers only 14 and 30 days.
            Dim dtCAR_INV_Mal_CarenceFin As New DataTable ' Garantie
            With dtCAR_INV_Mal_CarenceFin
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(Int16))
                .Columns.Add("Desc_Ang", GetType(String))
                .Rows.Add("14 jours", 14, "14 days")
                .Rows.Add("30 jours", 30, "30 days")
            End With

            ' Both accident combos share this seven-row table, so later changes to its rows show
            ' in both.
            With cbo_INV_Acc_Carence_N_Integ
                .DataSource = dtCAR_INV_CarenceNouv
                Select Case g_s_Lang
                    Case "F"
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    Case "A"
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
            With cbo_INV_Acc_Carence_O_Integ
                .DataSource = dtCAR_INV_CarenceNouv
                Select Case g_s_Lang
                    Case "F"
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    Case "A"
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

            ' Bound to the two-row table, unlike the two accident combos above.
            With cbo_INV_Acc_Carence_60_P
                .DataSource = dtCAR_INV_Mal_CarenceFin
                Select Case g_s_Lang
                    Case "F"
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    Case "A"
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
            ' Both illness combos share the six-row table, whose first choice is 7 days.
            With cbo_INV_Mal_Carence_N_Integ
                .DataSource = dtCAR_INV_Mal_CarenceINIT
                Select Case g_s_Lang
                    Case "F"
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    Case "A"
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
            With cbo_INV_Mal_Carence_O_Integ
                .DataSource = dtCAR_INV_Mal_CarenceINIT
                Select Case g_s_Lang
                    Case "F"
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    Case "A"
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


        Catch ex As Exception
            ' Reports errors the same way as the duration loader. The step text is fixed, so the
            ' method name in the message is what locates the failure.
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  LOAD_CBO_INV_Carence()" & vbNewLine & " Etape = " & sEtape & vbNewLine &
                    ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub


#End Region

#Region "Zone de test"
    ''' <summary>
    ''' All three subs in this region are empty; calling any of them has no effect.
    ''' </summary>
    Public Sub Z_test_Age_PPA()


    End Sub
    Public Sub Z_test_Age_EN_Jours()

    End Sub
    Public Sub Z_Test_CBO_Rows()


    End Sub

#End Region


End Class
