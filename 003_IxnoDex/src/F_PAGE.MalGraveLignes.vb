Option Compare Text
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc

Partial Public Class F_PAGE
    Inherits System.Windows.Forms.Form

#Region "MALADIES GRAVES - lignes"

    ''' <summary>
    ''' Contrôles d'une ligne de maladies graves : bloc "1" ou "2", garantie REG, VIE ou RPD.
    ''' </summary>
    Private Sub GET_MG_Ctrl_Ligne(ByVal sBloc As String, ByVal sGar As String, ByRef chkGar As UltraCheckEditor, _
                                  ByRef chkT10 As UltraCheckEditor, ByRef chkT20 As UltraCheckEditor, _
                                  ByRef lblT10 As UltraLabel, ByRef lblT20 As UltraLabel)
        ' The two arguments are joined into one key, such as "1" and "REG" giving "1REG". Option
        ' Compare Text makes the match ignore case. Only the six listed keys assign anything. Any
        ' other key leaves all five ByRef arguments as the caller passed them, which in every
        ' caller here is Nothing, so that caller's first use of a control throws and its own Catch
        ' reports it.
        Select Case sBloc & sGar
            Case "1REG" : chkGar = chk_MAL_1_Mal_Grave : chkT10 = chk_MAL_1_Mal_Grave_T10 : chkT20 = chk_MAL_1_Mal_Grave_T20 : lblT10 = lbl_MAL_1_Prime_REG_T10 : lblT20 = lbl_MAL_1_Prime_REG_T20
            Case "1VIE" : chkGar = chk_MAL_1_MalGrave_Vie : chkT10 = chk_MAL_1_MalGrave_Vie_T10 : chkT20 = chk_MAL_1_MalGrave_Vie_T20 : lblT10 = lbl_MAL_1_Prime_VIE_T10 : lblT20 = lbl_MAL_1_Prime_VIE_T20
            Case "1RPD" : chkGar = chk_MAL_1_MalGrave_RetP : chkT10 = chk_MAL_1_MalGrave_RetP_T10 : chkT20 = chk_MAL_1_MalGrave_RetP_T20 : lblT10 = lbl_MAL_1_Prime_RPD_T10 : lblT20 = lbl_MAL_1_Prime_RPD_T20
            Case "2REG" : chkGar = chk_MAL_2_Mal_Grave : chkT10 = chk_MAL_2_Mal_Grave_T10 : chkT20 = chk_MAL_2_Mal_Grave_T20 : lblT10 = lbl_MAL_2_Prime_REG_T10 : lblT20 = lbl_MAL_2_Prime_REG_T20
            Case "2VIE" : chkGar = chk_MAL_2_MalGrave_Vie : chkT10 = chk_MAL_2_MalGrave_Vie_T10 : chkT20 = chk_MAL_2_MalGrave_Vie_T20 : lblT10 = lbl_MAL_2_Prime_VIE_T10 : lblT20 = lbl_MAL_2_Prime_VIE_T20
            Case "2RPD" : chkGar = chk_MAL_2_MalGrave_RetP : chkT10 = chk_MAL_2_MalGrave_RetP_T10 : chkT20 = chk_MAL_2_MalGrave_RetP_T20 : lblT10 = lbl_MAL_2_Prime_RPD_T10 : lblT20 = lbl_MAL_2_Prime_RPD_T20
        End Select
    End Sub

    ' Les champs d'une ligne portent le bloc et la garantie dans leur nom (ex. MG_1_Prime_An_MG_Reg,
    ' MG_B1_REG_T10Prime_An) : ils sont lus et écrits par leur nom.
    Private Function GET_Champ(ByVal o As Object, ByVal sChamp As String) As Object
        ' Reads a public instance field by name, ignoring case. Properties are not found. GetField
        ' returns Nothing for an unknown name, so a misspelled name throws on GetValue instead of
        ' returning a default.
        Return o.GetType.GetField(sChamp, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase).GetValue(o)
    End Function

    Private Sub SET_Champ(ByVal o As Object, ByVal sChamp As String, ByVal oValeur As Object)
        ' Writes a field found by the same lookup as GET_Champ. SetValue needs a value the field's
        ' type can accept, so callers pass Decimal, Boolean or String values that match the field.
        o.GetType.GetField(sChamp, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase).SetValue(o, oValeur)
    End Sub

    ''' <summary>
    ''' Calcule une ligne : les primes T10 et T20 sont affichées côte à côte pour comparaison, la
    ''' prime retenue est celle de la durée cochée.
    ''' </summary>
    Public Sub CALC_MG_LIGNE(ByVal sBloc As String, ByVal sGar As String)

        Dim chkGar As UltraCheckEditor = Nothing, chkT10 As UltraCheckEditor = Nothing, chkT20 As UltraCheckEditor = Nothing
        Dim lblT10 As UltraLabel = Nothing, lblT20 As UltraLabel = Nothing
        Dim dMt As Decimal
        Dim sT10_20 As String = ""
        Dim dAn10 As Decimal = 0, dAn20 As Decimal = 0, dTx10 As Decimal = 0, dTx20 As Decimal = 0
        Dim dAn As Decimal = 0
        Dim bErr As Boolean = False
        ' Field-name prefixes. For bloc "1" and guarantee "REG", sCalc is "MG_B1_REG_" (giving
        ' MG_B1_REG_T10_Taux) and sInfo is "MG_1_". Adding "_GAR_MG_" to sInfo gives
        ' MG_1__GAR_MG_REG, with the double underscore used elsewhere in this file.
        Dim sCalc As String = "MG_B" & sBloc & "_" & sGar & "_"
        Dim sInfo As String = "MG_" & sBloc & "_"
        Try
            GET_MG_Ctrl_Ligne(sBloc, sGar, chkGar, chkT10, chkT20, lblT10, lblT20)
            ' The amount is read back from MG_Montant_1 or MG_Montant_2, as stored by
            ' TRAITER_MG_Montant, not from the text box.
            dMt = CDec(GET_Champ(m_cpi, "MG_Montant_" & sBloc))

            ' Both durations are priced only when the guarantee is on, the amount is positive and
            ' a number of illnesses is chosen. Otherwise every amount stays 0, so the writes below
            ' zero the m_cpc fields and blank both labels.
            If CBool(GET_Champ(m_cpi, sInfo & "_GAR_MG_" & sGar)) And dMt > 0 And m_cpi.MG_Cd_NbMaladie.Length > 0 Then
                dAn10 = CALC_MG_PRIMES_UNE_A_La_Fois(dMt, sGar, g_c_MG_T10, bErr, dTx10)
                dAn20 = CALC_MG_PRIMES_UNE_A_La_Fois(dMt, sGar, g_c_MG_T20, bErr, dTx20)
                sT10_20 = CStr(GET_Champ(m_cpi, sInfo & "T10_20_MG_" & sGar))
            End If

            SET_Champ(m_cpc, sCalc & "T10_Taux", dTx10)
            SET_Champ(m_cpc, sCalc & "T10Prime_An", dAn10)
            ' The monthly premium is the annual one times 0.09, rounded to two decimals. An annual
            ' premium of 1 200 gives 108.00.
            SET_Champ(m_cpc, sCalc & "T10Prime_Ms", ArondirMtDecimal_2decimales(dAn10 * 0.09))
            SET_Champ(m_cpc, sCalc & "T20_Taux", dTx20)
            SET_Champ(m_cpc, sCalc & "T20Prime_An", dAn20)
            SET_Champ(m_cpc, sCalc & "T20Prime_Ms", ArondirMtDecimal_2decimales(dAn20 * 0.09))
            ' A zero premium shows an empty label rather than a formatted zero.
            lblT10.Text = IIf(dAn10 > 0, FORMATER_Dollar_AvecCenne(dAn10), "")
            lblT20.Text = IIf(dAn20 > 0, FORMATER_Dollar_AvecCenne(dAn20), "")

            ' The retained premium follows the stored duration. When that is neither T10 nor T20,
            ' for instance after the guarantee is unchecked, dAn stays 0 and the line's retained
            ' premiums are zeroed.
            If sT10_20 = g_c_MG_T10 Then dAn = dAn10
            If sT10_20 = g_c_MG_T20 Then dAn = dAn20
            SET_Champ(m_cpi, sInfo & "Prime_An_MG_" & sGar, dAn)
            SET_Champ(m_cpi, sInfo & "Prime_Ms_MG_" & sGar, ArondirMtDecimal_2decimales(dAn * 0.09))

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CALC_MG_LIGNE()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    Public Sub CALC_MG_TOUT()
        ' Recalculates all six lines, bloc 1 before bloc 2, each line as REG, VIE, then RPD.
        For Each sBloc As String In New String() {"1", "2"}
            For Each sGar As String In New String() {g_c_MG_GAR_REG, g_c_MG_GAR_VIE, g_c_MG_GAR_RPD}
                CALC_MG_LIGNE(sBloc, sGar)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Une garantie cochée prend la durée T10 si aucune n'est cochée ; décochée, elle perd sa durée
    ''' et sa prime.
    ''' </summary>
    Public Sub TRAITER_MG_GAR(ByVal sBloc As String, ByVal sGar As String)

        Dim chkGar As UltraCheckEditor = Nothing, chkT10 As UltraCheckEditor = Nothing, chkT20 As UltraCheckEditor = Nothing
        Dim lblT10 As UltraLabel = Nothing, lblT20 As UltraLabel = Nothing
        Dim bON As Boolean
        Dim sT10_20 As String = ""
        Try
            ' Programmatic changes made under m_b_Posting raise change events again. This guard
            ' makes those nested calls return at once.
            If m_b_Loading Or m_b_Posting Then Exit Sub
            GET_MG_Ctrl_Ligne(sBloc, sGar, chkGar, chkT10, chkT20, lblT10, lblT20)
            bON = chkGar.Checked

            ' The flag is raised only while the duration checks are changed by code. It is lowered
            ' again before the recalculation, and the Catch also resets it if an exception is
            ' thrown in between.
            m_b_Posting = True
            chkT10.Enabled = bON
            chkT20.Enabled = bON
            If bON Then
                ' If T20 was already checked it is kept. Otherwise T10 becomes the default, so a
                ' checked guarantee always has exactly one duration.
                If Not chkT20.Checked Then chkT10.Checked = True
                sT10_20 = IIf(chkT20.Checked, g_c_MG_T20, g_c_MG_T10)
            Else
                chkT10.Checked = False
                chkT20.Checked = False
            End If
            m_b_Posting = False

            ' The model is updated after the controls. CALC_MG_LIGNE reads the guarantee flag and
            ' the duration from m_cpi, so these two writes must come before it.
            SET_Champ(m_cpi, "MG_" & sBloc & "__GAR_MG_" & sGar, bON)
            SET_Champ(m_cpi, "MG_" & sBloc & "_T10_20_MG_" & sGar, sT10_20)
            CALC_MG_LIGNE(sBloc, sGar)

            ' After a bloc 1 change, bloc 2 is adjusted. The amount is then validated again,
            ' because a checked guarantee makes its bloc's amount required.
            If sBloc = "1" Then SET_MG_AJUSTER_BLOC_2()
            VALIDER_MG_Montant(sBloc)
            AFFICHER_RTB()

        Catch ex As Exception
            m_b_Posting = False
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub TRAITER_MG_GAR()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    ''' <summary>
    ''' T10 et T20 s'excluent : cocher l'une décoche l'autre, décocher l'une coche l'autre.
    ''' </summary>
    Public Sub TRAITER_MG_T10_T20(ByVal sBloc As String, ByVal sGar As String, ByVal sT10_20 As String)

        Dim chkGar As UltraCheckEditor = Nothing, chkT10 As UltraCheckEditor = Nothing, chkT20 As UltraCheckEditor = Nothing
        Dim lblT10 As UltraLabel = Nothing, lblT20 As UltraLabel = Nothing
        Dim chkCe As UltraCheckEditor, chkAutre As UltraCheckEditor
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            GET_MG_Ctrl_Ligne(sBloc, sGar, chkGar, chkT10, chkT20, lblT10, lblT20)
            ' Durations of an unchecked guarantee are disabled and left alone.
            If Not chkGar.Checked Then Exit Sub
            ' The single-line If puts both assignments on each side. chkCe is the check the user
            ' just changed and chkAutre is its partner.
            If sT10_20 = g_c_MG_T10 Then chkCe = chkT10 : chkAutre = chkT20 Else chkCe = chkT20 : chkAutre = chkT10

            m_b_Posting = True
            ' The partner always takes the opposite state. Checking T20 unchecks T10, and
            ' unchecking T10 checks T20, so exactly one duration stays checked.
            chkAutre.Checked = Not chkCe.Checked
            m_b_Posting = False

            ' The stored duration is taken from T20's state alone, which is enough since the two
            ' are now opposite.
            SET_Champ(m_cpi, "MG_" & sBloc & "_T10_20_MG_" & sGar, IIf(chkT20.Checked, g_c_MG_T20, g_c_MG_T10))
            CALC_MG_LIGNE(sBloc, sGar)
            AFFICHER_RTB()

        Catch ex As Exception
            m_b_Posting = False
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub TRAITER_MG_T10_T20()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    ''' <summary>
    ''' Affiche une ligne lue de la soumission (sous m_b_Posting).
    ''' </summary>
    Private Sub AFFICHER_MG_LIGNE(ByVal sBloc As String, ByVal sGar As String)
        Dim chkGar As UltraCheckEditor = Nothing, chkT10 As UltraCheckEditor = Nothing, chkT20 As UltraCheckEditor = Nothing
        Dim lblT10 As UltraLabel = Nothing, lblT20 As UltraLabel = Nothing
        ' Controls are set from the model only, without recalculating premiums.
        Dim bON As Boolean = CBool(GET_Champ(m_cpi, "MG_" & sBloc & "__GAR_MG_" & sGar))
        Dim sT10_20 As String = CStr(GET_Champ(m_cpi, "MG_" & sBloc & "_T10_20_MG_" & sGar))

        GET_MG_Ctrl_Ligne(sBloc, sGar, chkGar, chkT10, chkT20, lblT10, lblT20)
        chkGar.Checked = bON
        ' With the guarantee off, both durations show unchecked even if a duration is still
        ' stored.
        chkT10.Checked = bON And sT10_20 = g_c_MG_T10
        chkT20.Checked = bON And sT10_20 = g_c_MG_T20
        chkT10.Enabled = bON
        chkT20.Enabled = bON
    End Sub

    Public Sub CLEAR_MG_LIGNE(ByVal sCode As String)
        ' sCode : "B1REG", "B2VIE", ...
        Dim sBloc As String = Mid(sCode, 2, 1)
        ' Mid is 1-based. "B1REG" gives bloc "1" and guarantee "REG". The leading "B" is skipped.
        Dim sGar As String = Mid(sCode, 3)
        Dim chkGar As UltraCheckEditor = Nothing, chkT10 As UltraCheckEditor = Nothing, chkT20 As UltraCheckEditor = Nothing
        Dim lblT10 As UltraLabel = Nothing, lblT20 As UltraLabel = Nothing
        ' The previous flag is restored in Finally, not forced to False. When
        ' CLEAR_CONTROLS_INIT_MG calls this with the flag already raised, it stays raised for the
        ' rest of that reset.
        Dim bOldPosting As Boolean = m_b_Posting
        Try
            m_b_Posting = True
            GET_MG_Ctrl_Ligne(sBloc, sGar, chkGar, chkT10, chkT20, lblT10, lblT20)
            chkGar.Checked = False
            chkT10.Checked = False
            chkT20.Checked = False
            chkT10.Enabled = False
            chkT20.Enabled = False
            SET_Champ(m_cpi, "MG_" & sBloc & "__GAR_MG_" & sGar, False)
            SET_Champ(m_cpi, "MG_" & sBloc & "_T10_20_MG_" & sGar, "")
            ' Only the retained premiums in m_cpi are zeroed here. Labels and the m_cpc T10/T20
            ' values are cleared by separate calls.
            SET_Champ(m_cpi, "MG_" & sBloc & "_Prime_An_MG_" & sGar, 0D)
            SET_Champ(m_cpi, "MG_" & sBloc & "_Prime_Ms_MG_" & sGar, 0D)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CLEAR_MG_LIGNE()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            m_b_Posting = bOldPosting
        End Try
    End Sub

    Public Sub CLEAR_MG_Labels_T10_T20(ByVal Cd_Bloc As String)
        ' Takes "B1" or "B2". Any other code clears nothing.
        Select Case Cd_Bloc
            Case "B1"
                lbl_MAL_1_Prime_REG_T10.Text = "" : lbl_MAL_1_Prime_REG_T20.Text = ""
                lbl_MAL_1_Prime_VIE_T10.Text = "" : lbl_MAL_1_Prime_VIE_T20.Text = ""
                lbl_MAL_1_Prime_RPD_T10.Text = "" : lbl_MAL_1_Prime_RPD_T20.Text = ""
            Case "B2"
                lbl_MAL_2_Prime_REG_T10.Text = "" : lbl_MAL_2_Prime_REG_T20.Text = ""
                lbl_MAL_2_Prime_VIE_T10.Text = "" : lbl_MAL_2_Prime_VIE_T20.Text = ""
                lbl_MAL_2_Prime_RPD_T10.Text = "" : lbl_MAL_2_Prime_RPD_T20.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Remet l'onglet maladies graves à neuf : nombre de maladies, montants, blocs 1 et 2, frais de
    ''' police et montants comparés.
    ''' </summary>
    Public Sub CLEAR_CONTROLS_INIT_MG()
        Dim bOldPosting As Boolean = m_b_Posting
        Try
            ' Every change below fires control events. They are made under m_b_Posting, so the
            ' handlers in this file ignore them.
            m_b_Posting = True
            chk_MAL_4_Mal.Checked = False
            chk_MAL_25_Mal.Checked = False
            ' An empty number of illnesses makes later CALC_MG_LIGNE calls price nothing until 4
            ' or 25 is chosen again.
            m_cpi.MG_Cd_NbMaladie = ""
            m_cpi.MG_Montant_1 = 0
            With txt_MAL_1_MalGrave_Mt
                .Text = ""
                .Enabled = False
            End With
            ' Bloc 1 is cleared in order: lines, bloc controls, labels, then the T10/T20 premiums.
            ' Bloc 2 is then reset as a whole and its group box is collapsed.
            CLEAR_MG_LIGNE("B1REG")
            CLEAR_MG_LIGNE("B1VIE")
            CLEAR_MG_LIGNE("B1RPD")
            AUTORISER_MG_BLOC("B1", False)
            CLEAR_MG_Labels_T10_T20("B1")
            CLEAR_MG_PRIMES_T10_T20("B1")
            CLEAR_CONTROLS_INIT_MG_Bloc_2()
            GBox_MAL_2.Expanded = False

            chk_MAL_Frais_Pol_Fam.Checked = False
            m_cpi.MG__GAR_FraisPol_Reduit = False

            ' The comparison amounts go back to their defaults and are shown in dollar format
            ' without cents.
            m_MG_Alter_Rap_Mt_1 = m_MG_Alter_Rap_Mt_1_Defaut
            m_MG_Alter_Rap_Mt_2 = m_MG_Alter_Rap_Mt_2_Defaut
            txt_Rap_MG_1_CompareMt.Text = FORMATER_Dollar_PasCenne(m_MG_Alter_Rap_Mt_1)
            txt_Rap_MG_2_CompareMt.Text = FORMATER_Dollar_PasCenne(m_MG_Alter_Rap_Mt_2)

            ' Error flags are cleared together with their visible markers, so saving and printing
            ' are no longer blocked by a bloc that no longer exists.
            m_b_ERR_MG_Cd_Maladie = False
            m_b_ERR_MG_Mt_1 = False
            m_b_ERR_MG_Mt_2 = False
            m_b_Err_MG_Mt_Tot_Couv = False
            lbl_MG_Somme_Couv_ERR.Visible = False
            Err_Provider.SetError(txt_MAL_1_MalGrave_Mt, "")
            Err_Provider.SetError(txt_MAL_2_MalGrave_Mt, "")
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub CLEAR_CONTROLS_INIT_MG()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            m_b_Posting = bOldPosting
        End Try
    End Sub

    ''' <summary>
    ''' Vrai quand le bloc 1 est choisi et valide : nombre de maladies, montant et au moins une
    ''' garantie.
    ''' </summary>
    Public Function GET_MG_Oui_et_VALIDE() As Boolean
        With m_cpi
            ' Only bloc 1 is tested. chk_MAL_Nb_CheckedChanged uses this result to decide whether
            ' bloc 2 may open.
            Return (.MG_1__GAR_MG_Reg Or .MG_1__GAR_MG_VIE Or .MG_1__GAR_MG_RPD) And .MG_Montant_1 > 0 _
                   And .MG_Cd_NbMaladie.Length > 0 And Not m_b_ERR_MG_Mt_1 And Not m_b_Err_MG_Mt_Tot_Couv
        End With
    End Function

    ''' <summary>
    ''' Le montant d'un bloc est obligatoire dès qu'une de ses garanties est cochée ; la somme des
    ''' deux blocs ne dépasse pas 1 000 000 $.
    ''' </summary>
    Public Sub VALIDER_MG_Montant(ByVal sBloc As String)
        Dim sMsg As String = ""
        Dim bErr As Boolean
        ' The message exists only in the two handled languages.
        Select Case g_s_Lang
            Case g_c_FRA : sMsg = " Le montant est obligatoire "
            Case g_c_ANG : sMsg = " The amount is required "
        End Select
        With m_cpi
            If sBloc = "1" Then
                ' A bloc is in error only when at least one of its guarantees is checked and its
                ' amount is 0. A bloc with no guarantee needs no amount.
                bErr = (.MG_1__GAR_MG_Reg Or .MG_1__GAR_MG_VIE Or .MG_1__GAR_MG_RPD) And .MG_Montant_1 = 0
                m_b_ERR_MG_Mt_1 = bErr
                Err_Provider.SetError(txt_MAL_1_MalGrave_Mt, IIf(bErr, sMsg, ""))
            Else
                bErr = (.MG_2__GAR_MG_Reg Or .MG_2__GAR_MG_VIE Or .MG_2__GAR_MG_RPD) And .MG_Montant_2 = 0
                m_b_ERR_MG_Mt_2 = bErr
                Err_Provider.SetError(txt_MAL_2_MalGrave_Mt, IIf(bErr, sMsg, ""))
            End If
            ' The total test runs whichever bloc is validated. 600 000 plus 500 000 gives 1 100
            ' 000, which is an error. A total of exactly 1 000 000 is accepted.
            m_b_Err_MG_Mt_Tot_Couv = (.MG_Montant_1 + .MG_Montant_2 > 1000000)
            lbl_MG_Somme_Couv_ERR.Visible = m_b_Err_MG_Mt_Tot_Couv
        End With
        ' Called after all flags are set, so saving and printing follow the new error state.
        SET_SAVE_PRINT_SELON_ERR()
    End Sub

    ''' <summary>
    ''' Montant saisi d'un bloc : les garanties du bloc s'ouvrent et ses lignes sont recalculées.
    ''' </summary>
    Public Sub TRAITER_MG_Montant(ByVal sBloc As String, ByVal oTxt As TextBox)
        Dim sMontant As String = Trim(oTxt.Text)
        Dim dMt As Decimal = 0
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            ' On focus the box shows plain digits, and KeyPress accepts only digits, so CDec
            ' usually gets a plain integer. Any text CDec cannot read throws and is reported by
            ' the Catch, leaving the stored amount unchanged.
            If sMontant.Length > 0 Then dMt = CDec(sMontant)
            SET_Champ(m_cpi, "MG_Montant_" & sBloc, dMt)
            ' Shown again in dollar format, and empty for 0.
            oTxt.Text = IIf(dMt > 0, FORMATER_Dollar_PasCenne(dMt), "")

            VALIDER_MG_Montant(sBloc)
            ' A bloc's guarantees open only with a positive amount and a chosen number of
            ' illnesses. All three lines are then recalculated from the new amount.
            AUTORISER_MG_BLOC("B" & sBloc, dMt > 0 And m_cpi.MG_Cd_NbMaladie.Length > 0)
            For Each sGar As String In New String() {g_c_MG_GAR_REG, g_c_MG_GAR_VIE, g_c_MG_GAR_RPD}
                CALC_MG_LIGNE(sBloc, sGar)
            Next
            If sBloc = "1" Then SET_MG_AJUSTER_BLOC_2()
            AFFICHER_RTB()

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub TRAITER_MG_Montant()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    Private Sub AFFICHER_MG_Montant_Edition(ByVal oTxt As TextBox, ByVal dMt As Decimal)
        ' The "0" format writes the amount as digits only, with no separators or symbol. 250000
        ' shows as "250000", which TRAITER_MG_Montant can parse back.
        If dMt = 0 Then oTxt.Text = "" Else oTxt.Text = dMt.ToString("0")
    End Sub

    ''' <summary>
    ''' Maladies graves offertes à partir de 30 jours de vie.
    ''' </summary>
    Public Sub SET_GAR_MAL_GRAVE_Disp()
        Try
            ' Unavailable only when Age_PPA is 0 and the age in days is under 30. At 20 days the
            ' coverage is withdrawn and the whole tab reset. At 30 days it is offered.
            m_b_Mal_Grave_Gar_Disp = Not (m_cClient_EC.Age_PPA = 0 And m_cClient_EC.Age_enJours < 30)
            If Not m_b_Mal_Grave_Gar_Disp Then CLEAR_CONTROLS_INIT_MG()
            chk_MAL_4_Mal.Enabled = m_b_Mal_Grave_Gar_Disp
            chk_MAL_25_Mal.Enabled = m_b_Mal_Grave_Gar_Disp
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub SET_GAR_MAL_GRAVE_Disp()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

#End Region

#Region "MALADIES GRAVES - événements"

    ' 4 ou 25 maladies : l'un ou l'autre
    Public Sub chk_MAL_Nb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_MAL_4_Mal.CheckedChanged, chk_MAL_25_Mal.CheckedChanged
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            ' Unchecking the other box raises this handler again. The flag makes that nested call
            ' return.
            m_b_Posting = True
            If sender Is chk_MAL_4_Mal And chk_MAL_4_Mal.Checked Then chk_MAL_25_Mal.Checked = False
            If sender Is chk_MAL_25_Mal And chk_MAL_25_Mal.Checked Then chk_MAL_4_Mal.Checked = False
            m_b_Posting = False

            ' With neither box checked, the tab is reset. Both boxes are then enabled again
            ' according to availability, so the user can choose anew.
            If Not chk_MAL_4_Mal.Checked And Not chk_MAL_25_Mal.Checked Then
                CLEAR_CONTROLS_INIT_MG()
                chk_MAL_4_Mal.Enabled = m_b_Mal_Grave_Gar_Disp
                chk_MAL_25_Mal.Enabled = m_b_Mal_Grave_Gar_Disp
            Else
                ' Bloc 2 opens only when its own amount is positive and bloc 1 is valid. All six
                ' lines are then recalculated for the chosen number of illnesses.
                m_cpi.MG_Cd_NbMaladie = IIf(chk_MAL_4_Mal.Checked, g_c_MG_04Mal, g_c_MG_25Mal)
                m_b_ERR_MG_Cd_Maladie = False
                txt_MAL_1_MalGrave_Mt.Enabled = True
                AUTORISER_MG_BLOC("B1", m_cpi.MG_Montant_1 > 0)
                AUTORISER_MG_BLOC("B2", m_cpi.MG_Montant_2 > 0 And GET_MG_Oui_et_VALIDE())
                CALC_MG_TOUT()
            End If
            AFFICHER_RTB()
            SET_SAVE_PRINT_SELON_ERR()
        Catch ex As Exception
            m_b_Posting = False
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub chk_MAL_Nb_CheckedChanged()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

    Public Sub chk_MAL_Frais_Pol_Fam_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_MAL_Frais_Pol_Fam.CheckedChanged
        If m_b_Loading Or m_b_Posting Then Exit Sub
        ' Only the model flag changes. No premium is recalculated here.
        m_cpi.MG__GAR_FraisPol_Reduit = chk_MAL_Frais_Pol_Fam.Checked
        AFFICHER_RTB()
    End Sub

    Public Sub txt_MAL_1_MalGrave_Mt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_MAL_1_MalGrave_Mt.GotFocus
        ' Replaces the dollar-formatted text with plain digits while the box has focus.
        AFFICHER_MG_Montant_Edition(txt_MAL_1_MalGrave_Mt, m_cpi.MG_Montant_1)
    End Sub

    Public Sub txt_MG_Montant_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_MAL_1_MalGrave_Mt.KeyDown, _
                txt_Rap_MG_1_CompareMt.KeyDown, txt_Rap_MG_2_CompareMt.KeyDown
        ' Enter is noted in KeyDown. The KeyPress that follows for the same key consumes it.
        m_b_SendTab = (e.KeyValue = System.Windows.Forms.Keys.Enter)
    End Sub

    Public Sub txt_MG_Montant_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_MAL_1_MalGrave_Mt.KeyPress, _
                txt_Rap_MG_1_CompareMt.KeyPress, txt_Rap_MG_2_CompareMt.KeyPress
        ' The Enter character is swallowed and a Tab is sent instead. Focus then moves on, and
        ' LostFocus processes the amount.
        If m_b_SendTab Then
            e.Handled = True
            m_b_SendTab = False
            SendKeys.Send("{TAB}")
            Exit Sub
        End If
        ' Any character that is neither a digit nor a control character is rejected, so decimal
        ' points, signs and separators cannot be typed.
        If Not Char.IsControl(e.KeyChar) And Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    Public Sub txt_MAL_1_MalGrave_Mt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_MAL_1_MalGrave_Mt.LostFocus
        TRAITER_MG_Montant("1", txt_MAL_1_MalGrave_Mt)
    End Sub

    ' ---- Montants comparés de la soumission alternative ----
    Public Sub txt_Rap_MG_CompareMt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Rap_MG_1_CompareMt.GotFocus, txt_Rap_MG_2_CompareMt.GotFocus
        If sender Is txt_Rap_MG_1_CompareMt Then
            AFFICHER_MG_Montant_Edition(txt_Rap_MG_1_CompareMt, m_MG_Alter_Rap_Mt_1)
        Else
            AFFICHER_MG_Montant_Edition(txt_Rap_MG_2_CompareMt, m_MG_Alter_Rap_Mt_2)
        End If
    End Sub

    Public Sub txt_Rap_MG_CompareMt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Rap_MG_1_CompareMt.LostFocus, txt_Rap_MG_2_CompareMt.LostFocus
        Dim oTxt As TextBox = CType(sender, TextBox)
        Dim dMt As Decimal = 0
        Dim bErr As Boolean
        Dim sMsg As String = ""
        Try
            If m_b_Loading Or m_b_Posting Then Exit Sub
            Select Case g_s_Lang
                Case g_c_FRA : sMsg = " Le montant doit être entre 1 $ et 1 000 000 $"
                Case g_c_ANG : sMsg = " The amount must be between $1 and $1,000,000"
            End Select
            ' Empty text counts as 0 and so fails the range check.
            If Trim(oTxt.Text).Length > 0 Then dMt = CDec(Trim(oTxt.Text))
            ' Accepted range is 1 to 1 000 000. 0 and 1 000 001 are errors, and 1 000 000 is
            ' accepted.
            bErr = (dMt <= 0 Or dMt > 1000000)
            Err_Provider.SetError(oTxt, IIf(bErr, sMsg, ""))
            If oTxt Is txt_Rap_MG_1_CompareMt Then
                m_b_ERR_MG_Alter_Rap_Mt_1 = bErr
                ' An invalid entry keeps the previous stored amount and leaves the typed text as
                ' it is, with the error marker shown.
                If Not bErr Then m_MG_Alter_Rap_Mt_1 = dMt
            Else
                m_b_ERR_MG_Alter_Rap_Mt_2 = bErr
                If Not bErr Then m_MG_Alter_Rap_Mt_2 = dMt
            End If
            If Not bErr Then oTxt.Text = FORMATER_Dollar_PasCenne(dMt)
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Sub txt_Rap_MG_CompareMt_LostFocus()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub

#End Region

#Region "T10T20 - soumission complète et rapport"

    ''' <summary>
    ''' Calcule les primes T10/T20 de la soumission complète dans m_cT10T20Rap. Faux quand le
    ''' formulaire est invalide, que la configuration ne se lit pas ou qu'un calcul échoue.
    ''' </summary>
    Private Function FaireT10T20Complete() As Boolean
        Dim sMsg As String = ""
        ' The form is checked before any calculation. On failure the incomplete-submission message
        ' and sMsg are shown, and nothing is computed.
        If Not FormulaireT10T20Valide(sMsg) Then
            MsgBox(coT10T20_Labels.SoumissionIncomplete & vbCrLf & vbCrLf & sMsg, MsgBoxStyle.Critical, coT10T20_Labels.ErreurUCASE)
            Return False
        End If
        ' The result of the full calculation is returned as is, with its values placed in
        ' m_cT10T20Rap.
        Return CALC_T10T20_Complete(m_cT10T20Rap, m_cClient_EC, chk_T10.Checked, txt_CapAssT10.Value, chk_T20.Checked, txt_CapAssT20.Value, _
                                    chk_exo_primes.Checked, chk_DMA.Checked, txt_DMA_CapAss.Value)
    End Function

    ''' <summary>
    ''' Rapport T10/T20 joint à la soumission : complet (toutes les sections) ou abrégé (couverture
    ''' et sous-alternatives). Retourne le PDF produit, ou "" quand aucun n'est demandé.
    ''' </summary>
    Private Function RAP_T10T20_Main() As String
        Dim sFichier As String = ""
        Dim sRapName As String = ""
        Dim bCreer As Boolean = False
        Try
            With m_cT10T20Rap
                .Rap_Terminee = False
                ' The coverage section always follows m_b_Sec_Couv. The other sections depend on
                ' the report type chosen.
                .b_Sec_Couv = m_b_Sec_Couv
                .b_Sec_DescSousAlter = False
                ' Complete is tested first, so when both boxes are checked the complete report is
                ' produced.
                If chk_T10T20_Complete.Checked Then
                    bCreer = True
                    .b_Sec_Somaire = True
                    .b_Sec_DescComplete = True
                    .b_Sec_Taux_Renouvellement = True
                    .b_Sec_DescSousAlter = True
                Else
                    .b_Sec_Somaire = False
                    .b_Sec_DescComplete = False
                    .b_Sec_Taux_Renouvellement = False
                    If chk_T10T20_Abregee.Checked Then
                        bCreer = True
                        .b_Sec_DescSousAlter = True
                    End If
                End If
            End With
            ' With neither type checked, no report definition is loaded and "" is returned.
            If Not bCreer Then Return ""

            Select Case g_s_Lang
                Case g_c_FRA : sRapName = "rap_T10T20_fr\rap_T10T20_f.c1d"
                Case g_c_ANG : sRapName = "rap_T10T20_an\rap_T10T20_a.c1d"
            End Select
            ' The report engine is cleared, then loaded from the language's definition file under
            ' GET_PATH_RAP(), using the report named rap_T10T20_MAIN.
            C1R_T10T20.Clear()
            C1R_T10T20.Load(GET_PATH_RAP() & sRapName, "rap_T10T20_MAIN")

            With m_cT10T20Rap
                ' The report object, client and current representative are set before Traiter_Rap,
                ' which receives sFichier.
                .T10T20_C1RAP = C1R_T10T20
                .Rap_Client = m_cClient_EC
                .Rap_Rep = frmRep.GET_RepActuel()
                .Traiter_Rap(sFichier, False)
            End With

        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbNewLine & " Function RAP_T10T20_Main()" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
        ' Returns sFichier as it stands after Traiter_Rap. After a caught exception, it returns
        ' whatever sFichier held when the error occurred.
        Return sFichier
    End Function

#End Region

End Class
