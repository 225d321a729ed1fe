' Builds and opens the P.A.G.E. report, saves the quote, and loads an arriving client into the
' form. Printing runs cmd_Print_Click, then RAP_1_Main, then RAP_2_Main_Init. These load the
' language's C1Report template, hand the data objects to m_cPageRap, render a PDF in the temp
' folder, optionally merge a second PDF, and open the result. While m_cPageRap.Rap_Terminee is
' False, the shared timer's tick logic animates tbarProgrBar; setting it True stops the animation.
' INIT_CLIENT compares the arriving client with m_cClient_EC, recalculates when its age data
' changed, then shows or resets the quote. Option Compare Text makes string tests such as Sexe =
' "H" case-insensitive.
Option Compare Text

Imports C1.C1Report

Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System
Imports System.Drawing


Partial Public Class F_PAGE
    Inherits System.Windows.Forms.Form

#Region "         DECL"


#End Region
#Region "                         MODIF RAP"

    ''' <summary>
    ''' Produces the report for the current quote and opens it. The Finally block restores the
    ''' cursor on every exit, including the early return when Traiter_Rap fails.
    ''' </summary>
    Public Sub RAP_1_Main()


        Me.Cursor = Cursors.WaitCursor


        ' The bar starts at 1 and TIMER_EventProcessor advances it, so the user sees activity
        ' while the report is built.
        tbarProgrBar.Visible = True
        tbarProgrBar.Value = 1

        ' Rap_Terminee must be False before the timer starts; otherwise the first tick would stop
        ' the animation at once.
        With m_cPageRap
            .Rap_Terminee = False
            .b_Sec_Couv = m_b_Sec_Couv
            .b_Sec_Somaire = m_b_Sec_Somaire
            .b_Sec_Resume = m_b_Sec_Resume
            .b_Sec_DescComplete = m_b_Sec_DescComplete
            .b_Sec_Alter_MG = m_b_Sec_Alter_MG
        End With

        ' The timer starts before the Try, so the Catch sets Rap_Terminee to True; that lets a
        ' later tick stop the animation after a failure.
        phTimer.Start()

        Try

            ' Exceptions from the template load, such as a missing .c1d file, reach the Catch
            ' below before Traiter_Rap runs.
            RAP_2_Main_Init()

            ' These two amounts are copied into m_cpi before m_cpi is handed to m_cPageRap as
            ' Page_Info.
            m_cpi.MG_Alter_Rap_Mt_1 = m_MG_Alter_Rap_Mt_1
            m_cpi.MG_Alter_Rap_Mt_2 = m_MG_Alter_Rap_Mt_2


            Dim bRapOK As Boolean

            ' Wires the loaded report, the page info and calculation objects, the report info, the
            ' current client and the current representative into m_cPageRap before processing.
            With m_cPageRap
                .Page_C1RAP = C1R_Page
                .Page_Info = m_cpi
                .Page_Calc = m_cpc
                .Rap_Info = m_cPageRap_Info

                .Rap_Client = m_cClient_EC
                .Rap_Rep = frmRep.GET_RepActuel

            End With

            With m_cPageRap
                .b_Sec_Couv = m_b_Sec_Couv
                ' Traiter_Rap fills C1R_Page; a False result returns before any PDF is rendered.
                bRapOK = .Traiter_Rap(C1R_Page)
            End With

            If Not bRapOK Then Exit Sub


            Dim s_Path_doc_tmp As String
            Dim sFichTemp1 As String
            Dim sFichTemp2 As String
            Dim sFichMerge As String

            s_Path_doc_tmp = Path.GetTempPath
            sFichTemp1 = ""
            sFichTemp2 = ""
            sFichMerge = ""


            ' Unrecognised letters and the underscores in the format string are copied literally,
            ' so the name is PRI_ followed by the day, month, year, hour, minute and second. Two
            ' renders within the same second produce the same file name.
            sFichTemp1 = s_Path_doc_tmp & System.DateTime.Now.ToString("PRI_dd_M_yyyy_HH_mm_ss") & ".pdf"

            ' PDFEmbedFonts writes the fonts into the PDF, so it displays the same on machines
            ' that lack them.
            C1R_Page.RenderToFile(sFichTemp1, C1.C1Report.FileFormatEnum.PDFEmbedFonts)


            m_cPageRap.FlushData()

            ' L'avenant T10/T20 accompagne les maladies graves
            If (chk_MAL_4_Mal.Checked Or chk_MAL_25_Mal.Checked) AndAlso ManageT10T20() Then sFichTemp2 = RAP_T10T20_Main()

            ' Only a non-blank path from RAP_T10T20_Main triggers a merge; otherwise the main PDF
            ' alone is opened.
            If Trim(sFichTemp2) <> "" Then
                '4 MERGE
                sFichMerge = MergeRapports(sFichTemp1, sFichTemp2)

            Else
                sFichMerge = sFichTemp1

            End If

            ' On affiche le resultat
            Process.Start(sFichMerge)

            ' Clears the loaded report definition; the next print reloads it in RAP_2_Main_Init.
            C1R_Page.Clear()

            Application.DoEvents()

        Catch ex As Exception
            ' Besides showing the error, marks the report finished so the timer stops animating
            ' the bar.
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  RAP_1_Main()" & vbNewLine & " Etape =  sEtape" & " " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
            m_cPageRap.Rap_Terminee = True
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Selects the template file by g_s_Lang ("F" or "A") and loads the report named rap_Page_MAIN
    ''' from it into C1R_Page. For any other language value sRapName stays empty, so Load receives
    ''' only the folder path.
    ''' </summary>
    Public Sub RAP_2_Main_Init()

        Dim sRapName As String = ""
        Dim sRapNamePath As String


        Select Case g_s_Lang
            Case "F"
                sRapName = "rap_PAGE_fr\rap_PAGE_f.c1d"

            Case "A"
                sRapName = "rap_PAGE_an\rap_PAGE_a.c1d"

        End Select

        ' Errors are passed on, so RAP_1_Main shows them and stops before Traiter_Rap when the
        ' template did not load.
        sRapNamePath = GET_PATH_RAP()

        ' Clears any definition left from an earlier print before the new load.
        C1R_Page.Clear()


        C1R_Page.Load(sRapNamePath & sRapName, "rap_Page_MAIN")

        Application.DoEvents()

    End Sub


#End Region
#Region "        TOOLS bARE SAVE"

    ''' <summary>
    ''' Saves the quote only when saving is enabled and the required fields pass VALIDER_Save_Rap.
    ''' The progress bar is hidden in Finally whether the save succeeds or fails.
    ''' </summary>
    Public Sub tbarBtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarBtnSave.Click
        Try
            ' FORCE LA SAISIE AU CONTROLE PERDANT LE FOCUS
            SendKeys.Send("{TAB}")
            ' DoEvents lets the sent TAB be handled, so the last edited control commits its value
            ' before validation reads it.
            Application.DoEvents()

            If Not m_bSaveEnabled Then Exit Sub

            '    	Validation des champs requis....
            If Not VALIDER_Save_Rap() Then Exit Sub


            tbarProgrBar.Visible = True
            tbarProgrBar.Value = 2
            Application.DoEvents()

            'Extract les données du Client
            frmCli.ExtSaveClient()

            SAVE_SOUMISSION_PAGE()


            Marcher_Prog_Bar()


        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  tbarBtnSave_Click()" & vbNewLine & " Etape =  sEtape" & " " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
            Exit Sub
        Finally
            tbarProgrBar.Visible = False
        End Try

    End Sub

    ''' <summary>
    ''' Animates the bar after a save. Step incr sets the value to incr*5 (5, 10 … 95) and pauses
    ''' for incr*3 (3, 6 … 57), so the pauses total 3*190 = 570 units of Pauser_Execution. A Maximum
    ''' below 95 raises an exception that is shown in the MsgBox.
    ''' </summary>
    Public Sub Marcher_Prog_Bar()

        Try
            Dim its As Long = 0

            For incr As Integer = 1 To 19
                its = incr * 3
                tbarProgrBar.Value = incr * 5

                Pauser_Execution(its)
            Next

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  Marcher_Prog_Bar()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try


    End Sub

#End Region


#Region "         init Client"

    ''' <summary>
    ''' Loads the arriving client into m_cClient_EC. If the same client is already loaded, changes
    ''' in sex, smoker status or age refresh the coverage displays and trigger CALC_TOUT. For a
    ''' different client, the saved quote is loaded, or the controls are reset. m_b_Posting stays
    ''' True during the update and is reset in Finally.
    ''' </summary>
    Friend Sub INIT_CLIENT(ByVal Cli_arivant As c_Client)

        Dim b_AffGD_Mnt As Boolean = True
        Dim b_ClientExist As Boolean
        Dim b_AgeIdentique As Boolean
        Dim sWarnMsg As String = ""


        Dim dSUR_TOTAL As Decimal = 0.0

        Try

            Select Case g_s_Lang
                Case "F" : sWarnMsg = "L'âge du client dépasse 100 ans"
                Case "A" : sWarnMsg = "The client's age exceeds 100 years"
            End Select

            ' True when the arriving client number differs from the loaded one, meaning a
            ' different client.
            b_ClientExist = (Not m_cClient_EC.No_Client = Cli_arivant.No_Client)

            ' True when a client is already loaded (number above 0).
            b_AgeIdentique = (m_cClient_EC.No_Client > 0)

            Application.DoEvents()
            ' The over-100 warning is informational; loading continues.
            If Cli_arivant.Age_PPA > 100 Then

                MsgBox(sWarnMsg, MsgBoxStyle.Exclamation, g_TitreMsgBox)

            End If

            m_b_Posting = True

            ' Same client reopened: only changed attributes are copied, and the displays they
            ' affect are refreshed.
            If b_AgeIdentique And Not b_ClientExist Then

                Dim b_AgeChang As Boolean = False

                If m_cClient_EC.Sexe <> Cli_arivant.Sexe Then
                    b_AgeChang = True
                    m_cClient_EC.Sexe = Cli_arivant.Sexe

                End If

                If m_cClient_EC.Fumeur <> Cli_arivant.Fumeur Then
                    b_AgeChang = True
                    m_cClient_EC.Fumeur = Cli_arivant.Fumeur

                End If

                ' An age change alters which coverages are available, so every coverage display is
                ' refreshed.
                If m_cClient_EC.Age_PPA <> Cli_arivant.Age_PPA Then
                    b_AgeChang = True
                    m_cClient_EC.Age_PPA = Cli_arivant.Age_PPA
                    m_cClient_EC.Age_enJours = Cli_arivant.Age_enJours

                    SET_GAR_INVAL_Disp()
                    SET_INV_Gar_B_ou_D_Enabled()
                    SET_GAR_HOSP_Disp()
                    SET_GAR_INV_RDP_Disp()
                    SET_GAR_MAL_GRAVE_Disp()

                End If

                Dim b_AgeBeb As Boolean = False

                ' Newborn case when nothing else changed: age 0 in years with under 30 days, or
                ' age 0 with a different day count. Example: stored 40 days, arriving 45 days, age
                ' 0, so b_AgeBeb is True and the hospital and major-illness displays are
                ' refreshed.
                If (Not b_AgeChang) And (Cli_arivant.Age_PPA = 0 And Cli_arivant.Age_enJours < 30) Then
                    b_AgeBeb = True
                End If

                If (Not b_AgeChang) And (Cli_arivant.Age_PPA = 0 And Not Cli_arivant.Age_enJours = m_cClient_EC.Age_enJours) Then
                    b_AgeBeb = True
                End If

                If b_AgeBeb Then
                    m_cClient_EC.Age_PPA = Cli_arivant.Age_PPA
                    m_cClient_EC.Age_enJours = Cli_arivant.Age_enJours

                    SET_GAR_HOSP_Disp()
                    SET_GAR_MAL_GRAVE_Disp()

                End If

                ' The form is shown first, so CALC_TOUT runs with the form visible.
                If b_AgeChang Or b_AgeBeb Then
                    Me.Show()
                    Application.DoEvents()

                    CALC_TOUT()

                End If

            End If


            ' The full client record is copied in every case, replacing the partial updates above.
            With m_cClient_EC
                .ClearClient()
                .No_Client = Cli_arivant.No_Client
                .Nom = Cli_arivant.Nom
                .Prenom = Cli_arivant.Prenom
                .DtNais = Cli_arivant.DtNais
                .Age_DA = Cli_arivant.Age_DA
                .Age_PPA = Cli_arivant.Age_PPA
                .Age_enJours = Cli_arivant.Age_enJours
                .Sexe = Cli_arivant.Sexe
                .Fumeur = Cli_arivant.Fumeur
                .Adresse = Cli_arivant.Adresse
                .Ville = Cli_arivant.Ville
                .Province = Cli_arivant.Province
                .CodePostal = Cli_arivant.CodePostal
                .Telephone = Cli_arivant.Telephone
                .Notes = Cli_arivant.Notes
            End With

            AFFICHER_CLIENT_Label()

            ' For the same client, the method stops here and keeps the quote already on screen
            ' instead of reloading it.
            If Not b_ClientExist Then
                m_b_Posting = False
                Me.Show()
                Me.BringToFront()
                Exit Sub
            End If


            m_b_Posting = True

            GET_SOUMISSION_Page()

            rtb_CalcPrimes.Clear()


            ' Branches on m_AEC_bSoumisExiste as read after GET_SOUMISSION_Page.
            Select Case m_AEC_bSoumisExiste
                Case False

                    CLEAR_CONTROLS_Init_NouvelleSoumis()

                    SET_GAR_INVAL_Disp()
                    SET_INV_Gar_B_ou_D_Enabled()
                    SET_GAR_HOSP_Disp()
                    SET_GAR_INV_RDP_Disp()
                    SET_GAR_MAL_GRAVE_Disp()

                    GBox_Surprime.Expanded = False
                    GBox_MAL_2.Expanded = False
                    GBox_Titulaire.Expanded = False


                ' b_AffGD_Mnt is True and never changes, so this case handles an existing quote.
                Case b_AffGD_Mnt
                    'début AFFICHER_SOUMISSION__Existante

                    AFFICHER_SOUMISSION__Existante()

                    ' Sums all surcharges. For example, if only Sprime_VIE is 12.50, the total is
                    ' 12.50 and the surcharge group opens.
                    With m_cpi
                        dSUR_TOTAL = .Sprime_INVAL_Acc + .Sprime_INVAL_Mal + .Sprime_VIE + .Sprime_M_G + .Sprime_EXO + .Sprime_FIXE_VIE + .Sprime_FIXE_M_G + .Sprime_HOSP_REMB
                    End With

                    If dSUR_TOTAL > 0 Then
                        GBox_Surprime.Expanded = True
                    Else
                        GBox_Surprime.Expanded = False

                    End If

                    If m_cpi.MG_Montant_2 > 0 Then
                        GBox_MAL_2.Expanded = True
                    Else
                        GBox_MAL_2.Expanded = False

                    End If

                    ' A non-empty holder name opens the holder group.
                    If m_cpi.Cli_Titulaire.Length > 0 Then
                        GBox_Titulaire.Expanded = True
                    Else
                        GBox_Titulaire.Expanded = False

                    End If

            End Select

            showHideT10T20()

            ' Tabs(1) is the second tab of the page control.
            tab_PAGE.Tabs(1).Selected = True
            Me.Show()
            Me.BringToFront()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  INIT_CLIENT() " & vbNewLine & " Etape =  sEtape" & " " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
            Exit Sub
        Finally
            m_b_Posting = False
            Me.Cursor = Cursors.Default     ' Change cursor to normal.

        End Try

    End Sub

#End Region
#Region "         AFFICHER_CLIENT_Label"

    ''' <summary>
    ''' Builds the one-line client summary in the current language: name, age in years, sex, then
    ''' smoker status for adults. For any language other than "F" or "A", all label parts stay empty
    ''' and only the name and age show. Any Sexe other than "H" is shown as female, and any Fumeur
    ''' other than "Non" is shown as smoker.
    ''' </summary>
    Public Sub AFFICHER_CLIENT_Label()

        Dim s_Civil As String
        Dim s_Smoker As String
        Dim s_NomComplet As String
        Dim s_ClientSexe As String
        Dim s_Libelle_Age As String
        Dim s_Libelle_age1 As String
        Dim s_Libelle_age2 As String

        s_ClientSexe = ""
        s_Civil = ""
        s_Smoker = ""
        s_NomComplet = ""
        s_Libelle_Age = ""
        s_Libelle_age1 = ""
        s_Libelle_age2 = ""

        Try

            Select Case g_s_Lang
                Case "F"

                    If m_cClient_EC.Sexe = "H" Then
                        s_ClientSexe = " Homme "
                    Else
                        s_ClientSexe = " Femme "
                    End If

                    If m_cClient_EC.Fumeur = "Non" Then
                        s_Smoker = ", Non-fumeur "
                    Else
                        s_Smoker = ", Fumeur"
                    End If

                    s_Civil = " Client : "
                    s_Libelle_Age = "  âge (PPA) = "
                    s_Libelle_age1 = " ans, "
                    s_Libelle_age2 = " an, "

                Case "A"

                    If m_cClient_EC.Sexe = "H" Then
                        s_ClientSexe = " Male "
                    Else
                        s_ClientSexe = " Female "
                    End If

                    If m_cClient_EC.Fumeur = "Non" Then
                        s_Smoker = ", Non-smoker "
                    Else
                        s_Smoker = ", Smoker"
                    End If

                    s_Civil = " Client: "
                    s_Libelle_Age = "  Age (NB) = "
                    s_Libelle_age1 = " years, "
                    s_Libelle_age2 = " year, "

            End Select

            If m_cClient_EC.Prenom.Length > 0 Then
                s_NomComplet = m_cClient_EC.Prenom & " "
            End If

            s_NomComplet = s_NomComplet & m_cClient_EC.Nom & ",  "

            ' Ages 0 and 1 take the singular unit, and 2 or more take the plural. For example, age
            ' 1 in French gives "âge (PPA) = 1 an,".
            If (m_cClient_EC.Age_PPA > 1) Then
                s_NomComplet = s_NomComplet & s_Libelle_Age & m_cClient_EC.Age_PPA & s_Libelle_age1
            Else
                s_NomComplet = s_NomComplet & s_Libelle_Age & m_cClient_EC.Age_PPA & s_Libelle_age2
            End If

            s_NomComplet = s_NomComplet & s_ClientSexe

            ' Smoker status is added only from age 18 on.
            If (m_cClient_EC.Age_PPA >= 18) Then s_NomComplet = s_NomComplet & s_Smoker

            lbl_Client_InfoBase.Text = s_Civil & s_NomComplet

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " AFFICHER_CLIENT_Label()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

    End Sub

#End Region

#Region "        TIMER_handler"

    ''' <summary>
    ''' Shared, so one timer serves every F_PAGE instance.
    ''' </summary>
    Private Shared phTimer As System.Windows.Forms.Timer

    ''' <summary>
    ''' Stops the animation when the value exceeds Maximum or the report is finished; finishing also
    ''' hides the cancel button. Otherwise the value grows by 1 and wraps from 90 back to 10, so the
    ''' bar cycles 10 to 90 (90, then 10, then 11).
    ''' </summary>
    Public Sub TIMER_EventProcessor(ByVal myObject As Object, ByVal myEventArgs As EventArgs)

        Try
            If tbarProgrBar.Value > tbarProgrBar.Maximum Then
                phTimer.Enabled = False
                With tbarProgrBar
                    .Visible = False
                    .Value = 1
                End With
                Exit Sub
            End If

            If m_cPageRap.Rap_Terminee Then
                phTimer.Enabled = False
                cmd_Print_Cancel.Visible = False

                With tbarProgrBar
                    .Visible = False
                    .Value = 1
                End With
                Exit Sub

            End If

            If tbarProgrBar.Value = 90 Then tbarProgrBar.Value = 10


            tbarProgrBar.Value = tbarProgrBar.Value + 1

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  TIMER_EventProcessor()" & vbNewLine & " Etape =  sEtape" & " " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

#End Region
#Region "      PRINT and PREVIEW"

    ''' <summary>
    ''' Prints only when saving is enabled and neither alteration amount is flagged in error while
    ''' that section is selected. Totals are recalculated before RAP_1_Main. Navigation is locked
    ''' for the duration and unlocked in Finally.
    ''' </summary>
    Public Sub cmd_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Print.Click
        Dim s_NotifMsg As String = ""
        Select Case g_s_Lang
            Case "F" : s_NotifMsg = "ERREUR - Montants comparés  "
            Case "A" : s_NotifMsg = "ERROR - Benefit amount compared "
        End Select

        Application.DoEvents()


        If Not m_bSaveEnabled Then Exit Sub


        If m_b_Sec_Alter_MG _
            AndAlso (m_b_ERR_MG_Alter_Rap_Mt_1 Or m_b_ERR_MG_Alter_Rap_Mt_2) Then
            MsgBox(s_NotifMsg, MsgBoxStyle.Exclamation, g_TitreMsgBox)

            Exit Sub
        End If

        '	Validation des champs requis....
        If Not VALIDER_Save_Rap() Then Exit Sub


        Try

            ' Frees memory before the report rendering allocates its own.
            zCollectGarbage()

            Rap_LockNav(True)

            TOTAUX_Re_CALCULER_Avant_Save_Print()

            ' Si le btn print est enable la soumis est valide pour rap
            RAP_1_Main()


        Catch ex As Exception
        Finally

            Rap_LockNav(False)

        End Try


    End Sub

    ''' <summary>
    ''' Stops the timer directly rather than waiting for the next tick to see Rap_Terminee.
    ''' </summary>
    Public Sub cmd_Print_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Print_Cancel.Click
        Try
            ' Met fin à l'attente de l'impression : minuterie, barre de progression et navigation
            m_cPageRap.Rap_Terminee = True
            phTimer.Enabled = False
            With tbarProgrBar
                .Visible = False
                .Value = 1
            End With
            Rap_LockNav(False)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub  cmd_Print_Cancel_Click()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

#End Region

#Region "        HIDE_Page"

    Public Sub TStrip_Page_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TStrip_Page.DoubleClick

    End Sub


    ''' <summary>
    ''' Hides this form, returns to the client form and re-enables calculations in the main form.
    ''' </summary>
    Public Sub tbarBtnHideForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarBtnHideForm.Click

        Dim s_param As String = ""
        Dim Calc_TOTAL As Decimal = 0.0


        Me.Hide()

        frmCli.Show()
        frmCli.BringToFront()

        fMain.ENABLE_Calculs(True)

    End Sub

#End Region
#Region "         TEST"


    Public Sub z_PH_TEST_GET_SAVE_DA()


    End Sub


    ''' <summary>
    ''' Creates an OleDb adapter for the given query and derives the delete, insert and update
    ''' commands from it. OleDbCommandBuilder can build the update and delete commands only when the
    ''' query returns a primary key or unique column.
    ''' </summary>
    Function z_PH_CreateDataAdapter_OleDb(ByVal cn As OleDb.OleDbConnection, ByVal sql As String) As OleDb.OleDbDataAdapter


        ' Create a adapter.
        Dim adapter As New OleDb.OleDbDataAdapter(sql, cn)

        ' Create a command builder.
        Dim builder As New OleDb.OleDbCommandBuilder(adapter)

        ' Deduce other commands from it.
        adapter.DeleteCommand = builder.GetDeleteCommand()
        adapter.InsertCommand = builder.GetInsertCommand()
        adapter.UpdateCommand = builder.GetUpdateCommand()

        ' Free the builder.
        builder.Dispose()

        ' The derived commands stay on the adapter after the builder is disposed.
        Return adapter

    End Function

#End Region

End Class
