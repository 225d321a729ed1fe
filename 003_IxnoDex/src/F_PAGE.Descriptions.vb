' Turns stored policy codes into display text in the current language, and resets one section of
' the form on cancel. Each lookup function first fills its label variables from g_s_Lang, then
' picks one by matching the code, so an unknown language or code returns an empty string. Option
' Compare Text makes every Select Case on strings here case-insensitive, so "f" and "F" match
' alike. Errors are shown in a message box, and the Finally block still returns whatever text was
' set.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System
Imports C1.C1Report
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win


Partial Public Class F_PAGE
	Inherits System.Windows.Forms.Form
	
#Region "Cadre Gestion"

#Region "Objets"
#End Region


#Region "Methodes"

#Region "Retourne la descriptions  de la DUREE en fonction de la langue en cours"
    ''' <summary>
    ''' NoDuree is a count in months, except 650, which selects the to-age-65 label; for example 24
    ''' gives "24 months" when g_s_Lang is "A", while 36 gives an empty string.
    ''' </summary>
    Public Function PAGE_GET_Desc_Duree(ByVal NoDuree As Integer) As String


        Dim s_Desc_Duree As String = ""
        Dim sAn1 As String = ""
        Dim sAn2 As String = ""
        Dim sAn5 As String = ""
        Dim sfindcv As String = ""

        Try

            ' Only "F" and "A" fill the labels; any other language leaves them empty, so every
            ' case below then returns an empty string.
            Select Case g_s_Lang
                Case "F"
                    sAn1 = "12 mois"
                    sAn2 = "24 mois"
                    sAn5 = "5 ans"
                    sfindcv = "à 65 ans"

                Case "A"
                    sAn1 = "12 months"
                    sAn2 = "24 months"
                    sAn5 = "5 years"
                    sfindcv = "to age 65"

            End Select

            '-- Retourne la description de la durée 
            Select Case NoDuree
                Case 12
                    s_Desc_Duree = sAn1
                Case 24
                    s_Desc_Duree = sAn2
                Case 60
                    s_Desc_Duree = sAn5
                Case 650
                    s_Desc_Duree = sfindcv

            End Select


        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  PAGE_GET_Desc_Duree()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)


        Finally
            ' Assigning in Finally makes the function return the text even after an exception; the
            ' text is empty if the failure came before the match.
            PAGE_GET_Desc_Duree = s_Desc_Duree
        End Try

    End Function
#End Region

#Region "Retourne la descriptions du TYPE DE PROTECTION en fonction de la langue en cours"
    Public Function PAGE_GET_Desc_Protection(ByVal cdProtect As String) As String
        Dim s_Desc_Protect As String = ""
        Dim sProtectIndivid As String = ""
        Dim sProtectFamil As String = ""
        Dim sProtectCouple As String = ""
        Dim sProtectMono As String = ""

        Try

            Select Case g_s_Lang
                Case "F"
                    sProtectIndivid = "Individuelle"
                    sProtectFamil = "Familiale"
                    sProtectCouple = "Couple"
                    sProtectMono = "Monoparentale"

                Case "A"
                    sProtectIndivid = "Individual"
                    sProtectFamil = "Family"
                    sProtectCouple = "Couple"
                    sProtectMono = "Single Parent"
            End Select

            ' Codes I, F, C and M map to the four labels; because of Option Compare Text a
            ' lowercase code matches too, and any other code returns an empty string.
            Select Case cdProtect
                Case "I"
                    s_Desc_Protect = sProtectIndivid
                Case "F"
                    s_Desc_Protect = sProtectFamil
                Case "C"
                    s_Desc_Protect = sProtectCouple
                Case "M"
                    s_Desc_Protect = sProtectMono
            End Select


        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  PAGE_GET_Desc_Protection()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)


        Finally
            PAGE_GET_Desc_Protection = s_Desc_Protect
        End Try

    End Function
#End Region

#Region "Retourne la descriptions de l'option de FRACTURE D'INDEMNITE en fonction de la langue en cours"
    Public Function PAGE_GET_Desc_Fracture_Indem(ByVal cdFracture As String) As String
        Dim s_Desc_Fracture_Indem As String = ""
        Dim s_frac_Option_5 As String = ""
        Dim s_frac_Option_10 As String = ""

        Try


            Select Case g_s_Lang
                Case "F"
                    ' Both amounts start with a space, which stays in the returned text; French
                    ' places the dollar sign after the amount and English places it before.
                    s_frac_Option_5 = " 5 000 $"
                    s_frac_Option_10 = " 10 000 $"

                Case "A"
                    s_frac_Option_5 = " $5,000"
                    s_frac_Option_10 = " $10,000"


            End Select


            ' Only S and D are recognised; any other code, including an empty one, returns an
            ' empty string.
            Select Case cdFracture
                Case "S"
                    s_Desc_Fracture_Indem = s_frac_Option_5
                Case "D"
                    s_Desc_Fracture_Indem = s_frac_Option_10
            End Select


        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  PAGE_GET_Desc_Fracture_Indem()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)


        Finally
            PAGE_GET_Desc_Fracture_Indem = s_Desc_Fracture_Indem
        End Try

    End Function
#End Region

#Region "Retourne la descriptions de l'option du REMBOURSEMENT DE PRIME en fonction de la langue en cours"
    Public Function PAGE_GET_Desc_RDP_Option(ByVal cdOption As String) As String
        Dim s_Desc_RDP_Option As String = ""
        Dim s_option_65 As String = ""
        Dim s_option_15 As String = ""

        Try


            Select Case g_s_Lang
                Case "F"
                    s_option_65 = " Remboursement à 65 ans"
                    s_option_15 = " Remboursement aux 15 ans"

                Case "A"
                    s_option_65 = " at age 65"
                    s_option_15 = " 15-year Refund"


            End Select


            ' The option codes must match exactly apart from letter case; for example "A_65a"
            ' still returns the age-65 label because of Option Compare Text.
            Select Case cdOption
                Case "a_65A"
                    s_Desc_RDP_Option = s_option_65
                Case "au_10A"
                    s_Desc_RDP_Option = s_option_15
            End Select


        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  PAGE_GET_Desc_RDP_Option()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)


        Finally
            PAGE_GET_Desc_RDP_Option = s_Desc_RDP_Option
        End Try

    End Function
#End Region

#End Region

#Region "Evènements"

	''' <summary>
	''' Runs the four reset steps in order while m_b_Posting is True and a wait cursor is shown;
	''' Finally restores the cursor and sets the flag back to False, so both return to their earlier
	''' state even if a step throws.
	''' </summary>
	Public Sub cmd_MG_Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_MG_Annuler.Click
        ' The current cursor is captured before the switch to the wait cursor, so Finally puts
        ' back whatever cursor was showing, not just the default.
        Dim CursorSav As Windows.Forms.Cursor = Me.Cursor

        Try
            Me.Cursor = Cursors.WaitCursor
            m_b_Posting = True
            CLEAR_CONTROLS_INIT_MG()
            SET_GAR_MAL_GRAVE_Disp()
            AFFICHER_RTB()
            SET_SAVE_PRINT_SELON_ERR()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub  cmd_MG_Annuler_Click ()" & vbCrLf & " Etape = " & " sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            Me.Cursor = CursorSav
            m_b_Posting = False

        End Try


    End Sub
#End Region

#End Region
End Class
