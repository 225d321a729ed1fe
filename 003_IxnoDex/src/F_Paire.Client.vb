' Handles the client side of the insurance-quote form: loading an incoming client, refreshing the
' premium-structure choices, and showing a one-line summary of the client. INIT_CLIENT compares
' the incoming client with the one held in m_cClient_EC. If the number is the same but sex, smoker
' status or age changed, it reloads the premium-structure lists and recalculates both programs. If
' the number is the same it stops there; otherwise it loads the quote and related controls for the
' new client. Option Compare Text makes every "=" and "<>" on strings here ignore case, so "non"
' matches "Non" and "h" matches "H".
Option Compare Text

Imports System.Drawing.Printing
Imports C1.C1Report
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The monthly fee times twelve (6.75 × 12 = 81) is more than the annual fee of 75.
    ''' </summary>
    Private Const c_A_Mt_FraisAdmin_An As Decimal = 75       '$/an
    Private Const c_A_Mt_FraisAdmin_Ms As Decimal = 6.75D    '$/mois
    Private Const c_A_Mt_MinParLigne As Decimal = 100


    ''' <summary>
    ''' Loads Cli_arivant into the form. The tab control is disabled and m_b_Posting is raised for
    ''' the whole call; the Finally block restores both on every exit path.
    ''' </summary>
    Friend Sub INIT_CLIENT(ByVal Cli_arivant As c_Client)

        Dim b_ClientPop As Boolean = True
        Dim b_PremiereFois As Boolean
        Dim b_AgeChanged As Boolean
        Dim b_NoClientChanged As Boolean
        Dim s_A_Message As String = ""
        Dim s_C_Message As String = ""
        Dim b_missingSalary As Boolean

        Try
            ' populate client attributes

            Select Case g_s_Lang
                Case "F"
                    s_A_Message = " PAIRE - SVP Refaire la sélection de la structure de primes"
                    s_C_Message = " P.A.I.E - SVP Refaire la sélection de la structure de primes"
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A"
                    s_A_Message = " PAIRE - Please re-select the premium structure"
                    s_C_Message = " P.A.I.E - Please re-select the premium structure"
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select

            ' Check if this client is a new one or is the same as previous one
            b_NoClientChanged = (m_cClient_EC.No_Client <> Cli_arivant.No_Client)
            ' b_NoClientChanged is True when the client number differs. b_PremiereFois is True
            ' when a client with a number above zero was already held, despite its name.
            b_PremiereFois = (m_cClient_EC.No_Client > 0)

            tab_Paire.Enabled = False
            Application.DoEvents()
            m_b_Posting = True


            ' Runs only when a client is already loaded and the incoming number is the same, so
            ' only the attributes that affect premiums are compared here.
            If b_PremiereFois And Not b_NoClientChanged Then
                'CONTROL Fields that can change without the client no changing, if changed, recalculate everything

                b_AgeChanged = False

                ' Sexe
                If m_cClient_EC.Sexe <> Cli_arivant.Sexe Then
                    ' A change of sex or smoker status sets the same recalculation flag as an age
                    ' change.
                    b_AgeChanged = True
                    m_cClient_EC.Sexe = Cli_arivant.Sexe
                End If
                ' Fumeur
                If m_cClient_EC.Fumeur <> Cli_arivant.Fumeur Then
                    b_AgeChanged = True
                    m_cClient_EC.Fumeur = Cli_arivant.Fumeur
                End If

                ' âGE
                If m_cClient_EC.Age_DA <> Cli_arivant.Age_DA Then

                    b_AgeChanged = True
                    m_cClient_EC.Age_DA = Cli_arivant.Age_DA

                    'redefine the structure des primes can change
                    LOAD_A_CBO_StructPrimes()
                    ' The structure list was just rebuilt for the new age, so any structure chosen
                    ' earlier is flagged to the user for re-selection.
                    If m_cProg_A.A_StructPrime <> "" Then MsgBox(s_A_Message, MsgBoxStyle.Exclamation, s_Titre_Mbox)

                    ' With a positive annual total, the combo is dropped down and the code of its
                    ' active row becomes the program's structure. The same steps follow for the C
                    ' program.
                    If m_cCALC.A__Tot_Primes_An > 0 Then
                        cbo_A_StrPrime.PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.Dropdown)
                        m_cProg_A.A_StructPrime = cbo_A_StrPrime.ActiveRow.Cells("Code").Value.ToString

                    End If


                    LOAD_C_CBO_StructPrimes()
                    If m_cProg_A.C_StructPrime <> "" Then MsgBox(s_C_Message, MsgBoxStyle.Exclamation, s_Titre_Mbox)

                    If m_cCALC.C__Tot_Primes_An > 0 Then
                        cbo_C_StrPrime.PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.Dropdown)
                        m_cProg_A.C_StructPrime = cbo_C_StrPrime.ActiveRow.Cells("Code").Value.ToString
                    End If

                    SET_GAR_A_Disp()
                    SET_GAR_C_Disp()

                    b_missingSalary = True
                    ' Class maxima are recomputed only when a class code is set (not empty and not
                    ' "X" after trimming) and the annual salary is above zero.
                    If m_cProg_A.Cli_ClasseCd = "" Or m_cProg_A.Cli_ClasseCd.Trim = "X" Then
                        b_missingSalary = False
                    End If

                    If m_cProg_A.Cli_SalaireAnn > 0 And b_missingSalary Then
                        TRAITER_A_MAX_Classe_Salaire()
                        TRAITER_C_MAX_Classe()
                    End If


                End If

                ' The form is shown and pending messages are processed before both programs are
                ' recalculated with the updated sex, smoker status and age.
                If b_AgeChanged Then
                    Show()
                    Application.DoEvents()
                    CALC_A_TOUT()
                    CALC_C_TOUT()
                End If

            End If

            'ASSIGN VALUES FROM Cli_arivant INTO m_cClient_EC PROPERTIES
            With m_cClient_EC                        ' stored
                ' The stored client is cleared and every listed field is copied on every call,
                ' whether or not the client changed.
                .ClearClient()
                .No_Client = Cli_arivant.No_Client
                .Nom = Cli_arivant.Nom
                .Prenom = Cli_arivant.Prenom
                .DtNais = Cli_arivant.DtNais
                .Age_DA = Cli_arivant.Age_DA
                .Age_PPA = Cli_arivant.Age_PPA
                .Sexe = Cli_arivant.Sexe
                .Fumeur = Cli_arivant.Fumeur
                .Adresse = Cli_arivant.Adresse
                .Ville = Cli_arivant.Ville
                .Province = Cli_arivant.Province
                .CodePostal = Cli_arivant.CodePostal
                .Telephone = Cli_arivant.Telephone
                .Notes = Cli_arivant.Notes
            End With

            ' Clients caracteristics clabel
            AFFICHER_Client_Label()

            ' The RDP choice is reset on every call: list reloaded, checkbox off, combo disabled
            ' and blank, and both program RDP settings cleared.
            LOAD_A_CBO_RDP()
            chk_A_Gar_Rdp.Checked = False
            cbo_A_Paire_Rdp.Enabled = False
            cbo_A_Paire_Rdp.Value = ""
            m_b_A_Gar_REMB_10_Disp = False
            m_cProg_A.A_GAR_Remb_10_ON = False
            m_cProg_A.A_GAR_Rdp_Chosen = ""

            ' For the same client number the saved quote is not reloaded. The form is only shown
            ' with its first tab selected, and the Finally block still runs.
            If Not b_NoClientChanged Then
                ' Same client code as before
                m_b_Posting = False
                Show()
                BringToFront()
                tab_Paire.Tabs(0).Selected = True
                Exit Sub
            End If

            m_b_Posting = True
            LOAD_A_CBO_StructPrimes()
            LOAD_C_CBO_StructPrimes()

            ' GET THE SOUMISSION
            GET_SOUMISSION_Paire()
            ' This must follow the copy into m_cClient_EC, because the related T10/T20 controls
            ' are loaded for the new client number.
            CHARGER_T10T20_Connexe(C_T10T20Connexe.eConnexeParentType.PairA, m_cClient_EC.No_Client, chk_T10T20_Abregee_PairA, chk_T10T20_Complete_PairA, chk_T10_PairA, chk_T20_PairA, _
                                   chk_exo_primes_PairA, chk_DMA_PairA, txt_CapAssT10_PairA, txt_CapAssT20_PairA, txt_DMA_CapAss_PairA, txt_CapAss1_PairA, txt_CapAss2_PairA, txt_CapAss3_PairA)

            rtb_CalcPrimes.Clear()

            ' b_ClientPop is always True, so the second branch runs when a quote exists. A missing
            ' quote clears the controls and resets guarantee display.
            Select Case m_AEC_bSoumisExiste
                Case False
                    CLEAR_CONTROLS_Init_NouvelleSoumis()
                    SET_GAR_A_Disp()
                    SET_GAR_C_Disp()

                Case b_ClientPop
                    RELOAD_A_CBO_Carence()
                    AFFICHER_SOUMISSION_Existante()
                    LOAD_A_CBO_RDP()
                    ' The chosen RDP value was blanked earlier in this method, so the combo shows
                    ' a value only if the calls just before set it again.
                    cbo_A_Paire_Rdp.Value = m_cProg_A.A_GAR_Rdp_Chosen

            End Select

            ' Select the 1st tab
            tab_A_Paire.Tabs("k_p_a_protection").Selected = True

            Show()
            BringToFront()

            ' Focus is moved only when the field can take it, so no focus call is made on a hidden
            ' or disabled control.
            If txt_Titulaire.CanFocus Then txt_Titulaire.Focus()


        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf &
                   " Sub  INIT_CLIENT() " & vbCrLf &
                   " Etape =  sEtape " & vbCrLf &
                    ex.Message,
            MsgBoxStyle.Exclamation)
        Finally
            m_b_Posting = False
            Me.Cursor = Cursors.Default
            tab_Paire.Enabled = True

        End Try
    End Sub
    ''' <summary>
    ''' Builds the client summary label in French or English. Example in English for first name "A",
    ''' last name "B", age 40, sex "H", smoker "Non": " Client: A B,    age = 40 years,  Male ,
    ''' Non-smoker ". If the language is neither "F" nor "A", all the wording stays empty and only
    ''' the name and age number appear.
    ''' </summary>
    Public Sub AFFICHER_Client_Label()
        Dim s_Genre As String = ""
        Dim s_Fumeur As String = ""
        Dim s_Client As String = ""
        Dim s_ClientDATA As String = ""

        Dim s_Age As String = ""
        Dim s_ans As String = ""         ' ans for  FR   or years for ENG
        Dim s_an As String = ""          ' an  for  FR   or year  for ENG

        Try
            Select Case g_s_Lang
                Case Is = "F"
                    ' Any sex value other than "H" is shown as female, and any smoker value other
                    ' than "Non" as smoker.
                    If m_cClient_EC.Sexe = "H" Then
                        s_Genre = " Homme "
                    Else
                        s_Genre = " Femme "
                    End If

                    If m_cClient_EC.Fumeur = "Non" Then
                        s_Fumeur = ", Non-fumeur "
                    Else
                        s_Fumeur = ", Fumeur"
                    End If

                    s_Client = " Client : "
                    s_Age = "  âge = "
                    s_ans = " ans, "
                    s_an = " an, "

                Case Is = "A"
                    If m_cClient_EC.Sexe = "H" Then
                        s_Genre = " Male "
                    Else
                        s_Genre = " Female "
                    End If

                    If m_cClient_EC.Fumeur = "Non" Then
                        s_Fumeur = ", Non-smoker "
                    Else
                        s_Fumeur = ", Smoker"
                    End If

                    s_Client = " Client: "
                    s_Age = "  age = "
                    s_ans = " years, "
                    s_an = " year, "
            End Select


            If m_cClient_EC.Prenom.Length > 0 Then s_ClientDATA = m_cClient_EC.Prenom & " "

            s_ClientDATA = s_ClientDATA & m_cClient_EC.Nom & ",  "

            ' Ages 0 and 1 take the singular unit word; ages above 1 take the plural.
            If m_cClient_EC.Age_DA > 1 Then
                s_ClientDATA = s_ClientDATA & s_Age & CStr(m_cClient_EC.Age_DA) & s_ans
            Else
                s_ClientDATA = s_ClientDATA & s_Age & CStr(m_cClient_EC.Age_DA) & s_an
            End If

            s_ClientDATA = s_ClientDATA & s_Genre

            ' Smoker status is added only for clients aged 18 or over.
            If m_cClient_EC.Age_DA >= 18 Then
                s_ClientDATA = s_ClientDATA & s_Fumeur
            End If

            lbl_Client_InfoBase.Text = s_Client & s_ClientDATA


        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf &
          " Afficher_Client_Label()" & vbCrLf &
          ex.Message,
          MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' OK and Cancel both only collapse the class group box; neither one reverts values here.
    ''' </summary>
    Public Sub cmd_ClasseOK_Click(sender As Object, e As System.EventArgs) Handles cmd_ClasseOK.Click
        Expand_GBox_Classe.Expanded = False
    End Sub

    Public Sub cmd_ClasseCancel_Click(sender As Object, e As System.EventArgs) Handles cmd_ClasseCancel.Click
        Expand_GBox_Classe.Expanded = False
    End Sub
End Class
