' Builds the two-language premium summary for the debt-insurance form and keeps rider check boxes
' in line with the chosen waiting and benefit periods. AFFICHER_Primes rebuilds the two-column
' table m_datPrimes (label, amount) from per-rank amounts and rider flags in m_cProg_A and totals
' in m_cCALC. GET_Desc_CARENCE and GET_Desc_Periode turn stored codes into display text.
' SET_GAR_Disp_Selon_Carencee and SET_GAR_Disp_Selon_Periode use the Existe_* checks on the rank
' values in m_cCALC to enable riders or withdraw them, writing the result back into m_cProg_A and
' the check boxes. Text comes from g_s_Lang, and only "F" and "A" have wording; any other value
' leaves the labels empty.
Option Compare Text
Option Strict Off
Option Explicit On

Imports C1.C1Report

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors


Partial Public Class F_AssDette
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the premium table from scratch. It writes a title row, then total-disability
    ''' sections for ranks 1 to 3, then a riders section with one row per active rider, then a fixed
    ''' administrative fee and the annual and monthly totals. Each block sets B_Ajout_Prime in both
    ''' branches. A row is therefore added only when the current block's own test passes, never
    ''' because of an earlier block.
    ''' </summary>
    Sub AFFICHER_Primes(cdProg As String)
        '..................................................

        '..................................................

        Dim B_Ajout_Prime As Boolean = False

        ' Row indexes of section headers, captured right after each header is appended: the rank-1
        ' header, the rank-3 header and the riders header. They stay 0 when a section is skipped.
        Dim i_RDT1 As Integer = 0
        Dim i_ASV1 As Integer = 0
        Dim i_GEP1 As Integer = 0
        Dim i_AV1 As Integer = 0
        Dim Encore As Boolean = False

        ' Shared label/amount pair. Every block writes its row text and annual premium here just
        ' before adding its row.
        Dim s_Desc_Carence As String = ""
        Dim d_Mt_Prime As Decimal = 0
        Dim sEtape As String

        Dim s_Titre_Primes As String = ""
        Dim s_Desc_InvTot As String = ""
        Dim s_Desc_Prime_1 As String = ""
        Dim sDesc_Inv_Prime As String = ""
        Dim s_AVENANTS As String = ""
        Dim d_Mt_Prime_Inval As Decimal = 0

        Dim s_Tit_AIE As String = ""
        Dim s_Tit_AV As String = ""
        Dim s_Txt_AV_Prof_Hab As String = ""
        Dim s_Txt_AV_Inv_Part As String = ""
        Dim s_AV_Remb_15 As String = ""
        Dim s_AV_Remb_Age_65 As String = ""
        Dim s_AV_Rdt As String = ""
        Dim s_VIH_Professionnel As String = ""
        Dim s_Droit_Transform_InvTot As String = ""
        Dim s_Garantie_Paiem_100pourCent As String = ""

        Dim s_Frais_Adm As String = ""
        Dim s_Prime_Tot_An As String = ""
        Dim s_Prime_Tot_Ms As String = ""
        Dim s_Droit_Transform_InvTot_24Mois As String = ""
        ' Single character built from code 9679. It is placed, followed by two spaces, in front of
        ' the section headings.
        Dim s_Caract_Gras As String = System.Convert.ToChar(9679).ToString 'chrW(9679)

        '_____________________________________________________
        Try ' 
            '_____________________________________________________

            '---- Définir les textes en FR / EN

            Select Case g_s_Lang

                ' Option Compare Text makes these matches case-insensitive, so "f" or "a" also
                ' select a language. Any other value leaves every label empty, and the rows show
                ' blank label cells.
                Case Is = "F"

                    s_Titre_Primes = "ASSUR-DETTE"
                    s_Desc_InvTot = s_Caract_Gras & "  Invalidité totale"
                    s_Desc_Prime_1 = "Prime annuelle"
                    sDesc_Inv_Prime = s_Caract_Gras & "  Invalidité totale"

                    s_AVENANTS = s_Caract_Gras & "  Avenants"
                    s_Tit_AIE = "Assurance vie"
                    s_Tit_AV = "Garantie d'assurabilité élargie"
                    s_Txt_AV_Prof_Hab = "Profession habituelle"
                    s_Txt_AV_Inv_Part = "Invalidité partielle"
                    s_AV_Remb_15 = "Remboursement primes aux 15 ans"
                    s_AV_Remb_Age_65 = "Remboursement primes à 65 ans"
                    s_AV_Rdt = "Indemnité rétroactive"
                    s_VIH_Professionnel = "VIH professionnel"
                    s_Droit_Transform_InvTot = "Droit de transformation de l'invalidité totale"
                    s_Garantie_Paiem_100pourCent = "Garantie de paiement à 100 % sur créance personnelle conjointe"

                    s_Frais_Adm = "Frais administratifs"
                    s_Prime_Tot_An = "Prime annuelle  totale"
                    s_Prime_Tot_Ms = "Prime mensuelle totale"
                    ' Suffix shown after the rank-3 waiting period, used instead of a
                    ' benefit-period lookup.
                    s_Droit_Transform_InvTot_24Mois = " 24 mois"
                Case Is = "A"

                    s_Titre_Primes = "ASSURE-DEBT"
                    s_Desc_InvTot = s_Caract_Gras & "  Total disability"
                    s_Desc_Prime_1 = "Annual premium"
                    sDesc_Inv_Prime = s_Caract_Gras & "  Total disability"

                    s_AVENANTS = s_Caract_Gras & "  Riders"
                    s_Tit_AIE = "Life insurance"
                    s_Tit_AV = "Guaranteed insurability (expanded)"
                    s_Txt_AV_Prof_Hab = "Regular occupation"
                    s_Txt_AV_Inv_Part = "Partial disability"
                    s_AV_Remb_15 = "15-year premium refund"
                    s_AV_Remb_Age_65 = "Premium refund at age 65"
                    s_AV_Rdt = "Retroactive benefit"
                    s_VIH_Professionnel = "Occupational HIV"
                    s_Droit_Transform_InvTot = "Conversion privilege for total disability"
                    s_Garantie_Paiem_100pourCent = "100% payment Rider for joint personal Eligible Debt"

                    s_Frais_Adm = "Administrative fees"
                    s_Prime_Tot_An = "Total annual  premium"
                    s_Prime_Tot_Ms = "Total monthly premium"

                    s_Droit_Transform_InvTot_24Mois = " 24 months"
            End Select

            '---- Vider les Grids les  prímes
            m_datPrimes.Clear()
            If m_bSaveEnabled = False Then SET_SAVE_PRINT_SELON_ERR()

            '---- Débuter les Grids des primes
            With m_datPrimes

                ' The title row is added before the zero-total test, so a program with no premium
                ' still shows its title and nothing else.
                .Rows.Add(New Object() {s_Titre_Primes, ""})

                ' A total of zero or less ends the method here, inside the Try, so no sections,
                ' fees or totals are listed.
                If m_cCALC.AD__Tot_Primes_An <= 0 Then
                    Exit Sub ' aucune garantie, on quitte
                End If


                '---- Invalidité rang 1
                With m_cProg_A
                    ' Rank 1 is listed only when its amount has no error flag, is positive, and
                    ' has both a waiting-period code and a benefit-period code. VB And evaluates
                    ' all four operands, with no short-circuit.
                    If m_b_ERR_L1_Mt_Inval = False And _
                       .AD_L1_MtInval > 0 And _
                       .AD_L1_Carence <> "" And _
                       .AD_L1_Periode <> "" Then

                        B_Ajout_Prime = True
                        ' Example: waiting code "060" and period "05" in French give the amount
                        ' without cents, then "    60/60", then "     5 ans". That is three
                        ' separator spaces plus each lookup's own leading spaces. An unknown code
                        ' yields an empty piece, not an error.
                        s_Desc_Carence = FORMATER_Dollar_PasCenne(.AD_L1_MtInval) & "   " & _
                                         GET_Desc_CARENCE(.AD_L1_Carence) & "   " & _
                                         GET_Desc_Periode(.AD_L1_Periode)
                        ' Annual disability premium for rank 1. It is shown with cents in the
                        ' detail row.
                        d_Mt_Prime_Inval = .AD_L1_MtPrimeInval_An

                    Else
                        B_Ajout_Prime = False

                    End If
                End With


                '---- Literal Prime: Mt invalidité + Carence + périoder
                If B_Ajout_Prime Then
                    ' The header row carries the section name, with the annual-premium caption in
                    ' the amount column. An empty spacer row and the detail row follow.
                    .Rows.Add(New Object() {s_Desc_InvTot, s_Desc_Prime_1})
                    ' The header was just appended, so its index is Count - 1.
                    i_RDT1 = .Rows.Count - 1

                    .Rows.Add(New Object() {"", ""})

                    .Rows.Add(New Object() {s_Desc_Carence, FORMATER_Dollar_AvecCenne(d_Mt_Prime_Inval)})

                End If '---- Literal Prime: Mt invalidité + Carence + Période

                '---- Invalidité rang 2
                With m_cProg_A
                    If m_b_ERR_L2_Mt_Inval = False And _
                       .AD_L2_MtInval > 0 And _
                       .AD_L2_Carence <> "" And _
                       .AD_L2_Periode <> "" Then

                        B_Ajout_Prime = True
                        s_Desc_Carence = FORMATER_Dollar_PasCenne(.AD_L2_MtInval) & "   " & _
                                         GET_Desc_CARENCE(.AD_L2_Carence) & "   " & _
                                         GET_Desc_Periode(.AD_L2_Periode)
                        d_Mt_Prime_Inval = .AD_L2_MtPrimeInval_An

                    Else
                        B_Ajout_Prime = False

                    End If
                End With
                '---- Literal Prime: Mt invalidité + Carence + périoder
                If B_Ajout_Prime Then

                    ' Rank 2 adds only a detail row, with no header. It sits under the rank-1
                    ' header when rank 1 was listed, and directly after the title otherwise.
                    .Rows.Add(New Object() {s_Desc_Carence, FORMATER_Dollar_AvecCenne(d_Mt_Prime_Inval)})
                End If '---- Literal Prime: Mt invalidité + Carence + Période

                '---- Invalidité rang 3
                With m_cProg_A
                    If m_b_ERR_L3_Mt_Inval = False And _
                       .AD_L3_MtInval > 0 And _
                       .AD_L3_Carence <> "" And _
                       .AD_L3_Periode <> "" Then

                        B_Ajout_Prime = True
                        ' Rank 3 ends its description with the fixed 24-month text instead of
                        ' GET_Desc_Periode. Its period code must still be non-empty to pass the
                        ' test above.
                        s_Desc_Carence = FORMATER_Dollar_PasCenne(.AD_L3_MtInval) & "   " & _
                                         GET_Desc_CARENCE(.AD_L3_Carence) & "   " & _
                                         s_Droit_Transform_InvTot_24Mois
                        d_Mt_Prime_Inval = .AD_L3_MtPrimeInval_An

                    Else
                        B_Ajout_Prime = False

                    End If
                End With

                '---- Literal Prime: Mt invalidité + Carence + périoder
                If B_Ajout_Prime Then
                    ' Rank 3 opens its own header, with the same total-disability text as rank 1
                    ' and an empty amount column.
                    .Rows.Add(New Object() {sDesc_Inv_Prime, ""})
                    i_ASV1 = .Rows.Count - 1

                    .Rows.Add(New Object() {"", ""})

                    .Rows.Add(New Object() {s_Desc_Carence, FORMATER_Dollar_AvecCenne(d_Mt_Prime_Inval)})

                End If '---- Literal Prime: Mt invalidité + Carence + Période



                '---- SECTION AVENANTS ----------- SECTION AVENANTS ----------- SECTION AVENANTS -------------------------------- 
                '---- SECTION AVENANTS ----------- SECTION AVENANTS ----------- SECTION AVENANTS -------------------------------- 
                .Rows.Add(New Object() {"", ""})

                ' The riders header is written whenever the total is positive, even if no rider
                ' row follows, so it can stand alone above the fees.
                .Rows.Add(New Object() {s_AVENANTS, ""})
                i_AV1 = .Rows.Count - 1

                .Rows.Add(New Object() {"", ""})

                '--------
                Dim d_Mt_AssVie As Decimal = 0
                '---- Assurance-vie
                With m_cProg_A
                    ' Life insurance is pooled over the three ranks into one row, shown only when
                    ' the summed amount is positive. Its premium is the sum of the three annual
                    ' life premiums. Example: amounts 100000, 0 and 50000 sum to 150000, so the
                    ' row appears.
                    d_Mt_AssVie = .AD_L1_MtAssVie + .AD_L2_MtAssVie + .AD_L3_MtAssVie
                    If d_Mt_AssVie > 0 Then
                        B_Ajout_Prime = True
                        s_Desc_Carence = s_Tit_AIE

                        d_Mt_Prime_Inval =
                                    .AD_L1_MtPrimeAssVi_An + .AD_L2_MtPrimeAssVi_An + .AD_L3_MtPrimeAssVi_An

                    Else
                        B_Ajout_Prime = False
                    End If
                End With

                '---- Literal Prime: Assurance-Vie
                If B_Ajout_Prime Then

                    .Rows.Add(New Object() {s_Desc_Carence, FORMATER_Dollar_AvecCenne(d_Mt_Prime_Inval)})
                End If

                '---- Garantie Assurabilité Elargie
                With m_cProg_A
                    ' This rider needs both its flag and a positive annual premium. The riders
                    ' tested below on their flag alone are listed even with a zero premium.
                    If .AD_GAR_GA_ON And _
                           .AD_GAR_GA_Prime_An > 0 Then

                        B_Ajout_Prime = True

                        s_Desc_Carence = s_Tit_AV
                        d_Mt_Prime_Inval = .AD_GAR_GA_Prime_An

                    Else
                        B_Ajout_Prime = False

                    End If
                End With

                '---- Literal Prime: Assurance-Vie
                If B_Ajout_Prime Then

                    .Rows.Add(New Object() {s_Desc_Carence, FORMATER_Dollar_AvecCenne(d_Mt_Prime_Inval)})
                End If

                '---- Garantie Profession Habituelle
                With m_cProg_A
                    ' Flag-only test. The premium is the rank-1 rider premium plus the rank-2
                    ' rider premium; rank 3 is not included.
                    If .AD_GAR_Prof_Hab_ON Then

                        B_Ajout_Prime = True

                        s_Desc_Carence = s_Txt_AV_Prof_Hab
                        d_Mt_Prime_Inval = .AD_GAR_Prof_Hab_L1_Prime_An + .AD_GAR_Prof_Hab_L2_Prime_An

                    Else
                        B_Ajout_Prime = False

                    End If
                End With

                '---- Literal Prime: Profession Habituelle
                If B_Ajout_Prime Then

                    .Rows.Add(New Object() {s_Desc_Carence, FORMATER_Dollar_AvecCenne(d_Mt_Prime_Inval)})
                End If



                '---- Garantie Invalidité partielle
                With m_cProg_A
                    ' Same pattern as the regular-occupation rider: flag only, premium summed over
                    ' ranks 1 and 2.
                    If .AD_GAR_Inv_Part_ON Then

                        B_Ajout_Prime = True

                        s_Desc_Carence = s_Txt_AV_Inv_Part
                        d_Mt_Prime_Inval = .AD_GAR_Inv_Part_L1_Prime_An + .AD_GAR_Inv_Part_L2_Prime_An

                    Else
                        B_Ajout_Prime = False

                    End If
                End With

                '---- Literal Prime: invalidit partielle
                If B_Ajout_Prime Then

                    .Rows.Add(New Object() {s_Desc_Carence, FORMATER_Dollar_AvecCenne(d_Mt_Prime_Inval)})
                End If


                '---- Garantie Remboursement primes aux 15 ans
                With m_cProg_A
                    If .AD_GAR_Remb_15_ON Then

                        B_Ajout_Prime = True

                        ' "R15" selects the 15-year refund text and "R65" the age-65 text. Both
                        ' share the premium field AD_GAR_Remb_15_Prime_An.
                        If .AD_GAR_Rdp_Chosen = "R15" Then s_Desc_Carence = s_AV_Remb_15
                        If .AD_GAR_Rdp_Chosen = "R65" Then s_Desc_Carence = s_AV_Remb_Age_65

                        d_Mt_Prime_Inval = .AD_GAR_Remb_15_Prime_An

                    Else
                        B_Ajout_Prime = False

                    End If
                End With

                '---- Literal Prime: Remboursement primes aux 15 ans
                If B_Ajout_Prime Then

                    .Rows.Add(New Object() {s_Desc_Carence, FORMATER_Dollar_AvecCenne(d_Mt_Prime_Inval)})
                End If

                '---- Garantie Indemnité retroactive
                With m_cProg_A
                    ' Flag-only test. The premium is the rank-1 retroactive-benefit premium plus
                    ' the rank-2 one.
                    If .AD_GAR_IndemRetro_ON Then

                        B_Ajout_Prime = True

                        s_Desc_Carence = s_AV_Rdt
                        d_Mt_Prime_Inval = .AD_GAR_IndemRetro_L1_Prime_An + .AD_GAR_IndemRetro_L2_Prime_An

                    Else
                        B_Ajout_Prime = False

                    End If
                End With

                '---- Literal Prime: Indemnité retroactive
                If B_Ajout_Prime Then

                    .Rows.Add(New Object() {s_Desc_Carence, FORMATER_Dollar_AvecCenne(d_Mt_Prime_Inval)})
                End If


                '---- Garantie VIH professionnel
                With m_cProg_A
                    If .AD_GAR_VIH_Prof_ON Then

                        B_Ajout_Prime = True
                        s_Desc_Carence = s_VIH_Professionnel
                        d_Mt_Prime_Inval = .AD_GAR_VIH_Prof_L1_Prime_An + .AD_GAR_VIH_Prof_L2_Prime_An

                    Else
                        B_Ajout_Prime = False

                    End If
                End With

                '---- Literal Prime: VIH professionnel
                If B_Ajout_Prime Then

                    .Rows.Add(New Object() {s_Desc_Carence, FORMATER_Dollar_AvecCenne(d_Mt_Prime_Inval)})
                End If


                '---- Garantie Droit de transformation de l'invalidité totale
                With m_cProg_A
                    ' The conversion-privilege row is driven by the ProlongInv flag and premium
                    ' fields.
                    If .AD_GAR_ProlongInv_ON Then

                        B_Ajout_Prime = True
                        s_Desc_Carence = s_Droit_Transform_InvTot
                        d_Mt_Prime_Inval = .AD_GAR_ProlongInv_L1_Prime_An + .AD_GAR_ProlongInv_L2_Prime_An

                    Else
                        B_Ajout_Prime = False

                    End If
                End With

                '---- Literal Prime: prodongation de l'invalidité totale
                If B_Ajout_Prime Then

                    .Rows.Add(New Object() {s_Desc_Carence, FORMATER_Dollar_AvecCenne(d_Mt_Prime_Inval)})
                End If

                '---- Garantie de paiement à 100 % sur créance personnelle conjointe
                With m_cProg_A
                    ' The premium is summed before the test because this row needs both the flag
                    ' and a positive total.
                    d_Mt_Prime_Inval = .AD_GAR_CreanceConj_L1_Prime_An + .AD_GAR_CreanceConj_L2_Prime_An
                End With
                If m_cProg_A.AD_GAR_CreanceConj_ON And d_Mt_Prime_Inval > 0 Then
                    .Rows.Add(New Object() {s_Garantie_Paiem_100pourCent, FORMATER_Dollar_AvecCenne(d_Mt_Prime_Inval)})
                End If

                '---- Frais administratifs ------------------------------------------------------------
                .Rows.Add(New Object() {"", ""})

                ' The administrative-fee row is the constant 75.00, not read from m_cCALC or
                ' m_cProg_A.
                .Rows.Add(New Object() {s_Frais_Adm, FORMATER_Dollar_AvecCenne(75D)})

                '---- Ligne blanche
                .Rows.Add(New Object() {"", ""})

                '---- Primes totales: annuelle et mensuelle --------------------------------------------
                .Rows.Add(New Object() {s_Prime_Tot_An, FORMATER_Dollar_AvecCenne(m_cCALC.AD__Tot_Primes_An)})
                ' Both totals come straight from m_cCALC, not from adding up the rows shown above.
                .Rows.Add(New Object() {s_Prime_Tot_Ms, FORMATER_Dollar_AvecCenne(m_cCALC.AD__Tot_Primes_Ms)})

            End With  'End WITH m_datPrimes

            '_____________________________________________________
        Catch ex As System.Exception
            ' Rows added before a failure stay in the table. The error is logged and shown, and
            ' the method then returns normally.
            WriteErrLog(" Sub AFFICHER_Primes()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub AFFICHER_Primes()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking the tool strip alternately raises and lowers the premium grid. The Static
    ''' flag keeps its value between calls and starts True. The first double-click brings the grid
    ''' to the front, the second sends it back, and so on. m_b_RTB_Actif is set on every call.
    ''' </summary>
    Public Sub TStrip_AssDette_DoubleClick(sender As Object, e As System.EventArgs) Handles TStrip_AssDette.DoubleClick
        m_b_RTB_Actif = True
        Static bBoving As Boolean = True
        If bBoving = True Then
            grd_Primes.BringToFront()
        Else
            grd_Primes.SendToBack()
        End If
        bBoving = Not bBoving ' True -> False; False -> True
    End Sub

    ''' <summary>
    ''' Opens the help form on the occupation list for the current language. The form is shown
    ''' first, then given its file and title, then brought to the front. With a language other than
    ''' F or A, an empty file name and title are passed.
    ''' </summary>
    Public Sub cmd_CategEmploi_Click(sender As Object, e As System.EventArgs) Handles cmd_CategEmploi.Click

        Dim sFichier As String = ""
        Dim sTitre As String = ""
        Select Case g_s_Lang
            Case Is = "F"
                sFichier = "Liste_Occupations_fr.rtf"
                sTitre = " Catégorie d'emploi"
            Case Is = "A"
                sFichier = "Liste_Occupations_an.rtf"
                sTitre = " Occupational class"
        End Select

        With frmAide
            .WindowState = FormWindowState.Normal
            .Show()
            .SET_Fichier_Aide(sFichier, sTitre)
            .BringToFront()
        End With
    End Sub

    ''' <summary>
    ''' Maps a waiting-period code to its display text: "030", "060" and "090" give " 30/30", "
    ''' 60/60" and " 90/90". Any other code, including an empty one, gives an empty string. The
    ''' result is assigned in Finally, so the caller gets a string even after an error.
    ''' </summary>
    Function GET_Desc_CARENCE(cdCarence As String) As String
        Dim cDesc_Carence As String = ""

        Try ' 
            Select Case cdCarence
                Case Is = "030"

                    cDesc_Carence = " 30/30"

                Case Is = "060"

                    cDesc_Carence = " 60/60"

                Case Is = "090"

                    cDesc_Carence = " 90/90"

            End Select

            '**********************************************************************
        Catch ex As System.Exception
            WriteErrLog(" Sub  GET_Desc_CARENCE()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  GET_Desc_CARENCE()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            GET_Desc_CARENCE = cDesc_Carence
        End Try

    End Function
    ''' <summary>
    ''' Maps a benefit-period code to text in the current language: "02", "05" and "65" give two
    ''' years, five years and to age 65. Any other code, or a language other than F or A, gives an
    ''' empty string. Like GET_Desc_CARENCE, it returns from Finally.
    ''' </summary>
    Function GET_Desc_Periode(cdPeriode As String) As String
        Dim cDesc_Periode As String = ""
        Dim cDesc_Periode_2 As String = ""
        Dim cDesc_Periode_5 As String = ""
        Dim cDesc_Periode_65 As String = ""

        Try ' 
            Select Case g_s_Lang
                Case Is = "F"
                    cDesc_Periode_2 = "  2 ans"
                    cDesc_Periode_5 = "  5 ans"
                    cDesc_Periode_65 = " Jusqu'à 65 ans"
                Case Is = "A"
                    cDesc_Periode_2 = "  2 years"
                    cDesc_Periode_5 = "  5 years"
                    cDesc_Periode_65 = " To age 65"
            End Select

            Select Case cdPeriode
                Case Is = "02"

                    cDesc_Periode = cDesc_Periode_2
                Case Is = "05"

                    cDesc_Periode = cDesc_Periode_5
                Case Is = "65"

                    cDesc_Periode = cDesc_Periode_65

            End Select


        Catch ex As System.Exception
            WriteErrLog(" Sub  Main()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  Main()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            GET_Desc_Periode = cDesc_Periode

        End Try

    End Function
    ''' <summary>
    ''' Moves the bar from 5 to 95 in steps of 5 over 19 passes, pausing longer each time. The pause
    ''' is 3 × i, so the waits run 3, 6, … 57 and add up to 570 units passed to Pauser_Execution.
    ''' The loop stops at 95.
    ''' </summary>
    Sub Marcher_Prog_Bar()

        Try ' 
            Dim i_TEMPO As Long = 0

            For i_Compte As Integer = 1 To 19

                i_TEMPO = 3 * i_Compte

                tbarProgrBar.Value = i_Compte * 5

                Pauser_Execution(i_TEMPO)

            Next 'i_Compte

            '**********************************************************************
        Catch ex As System.Exception
            WriteErrLog(" Sub  Marcher_Prog_Bar()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  Marcher_Prog_Bar()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Enables or withdraws the retroactive-benefit and premium-refund riders according to the
    ''' waiting periods. It also sets the form-level title s_Titre_Mbox used by its message boxes.
    ''' </summary>
    Public Sub SET_GAR_Disp_Selon_Carencee()

        Dim sTitreMsgBox As String = ""

        Dim sAV_Delai_60_Message_A As String = ""
        Dim sAV_Delai_60_Message_B As String = ""
        Dim sAV_Remb_15_Message_A As String = ""
        Dim sAV_Remb_15_Message_B As String = ""

        '_____________________________________________________
        Try ' 
            '_____________________________________________________

            '---- Définir les textes en FR / EN

            Select Case g_s_Lang

                Case Is = "F"

                    sAV_Delai_60_Message_A = " L'avenant indemnité rétroactive n'est plus disponible. "
                    sAV_Delai_60_Message_B = " Il faut un délai de 60 jours ou plus"
                    '---- 
                    sAV_Remb_15_Message_A = " L'avenant remboursement de primes aux 15 ans n'est plus disponible. "
                    sAV_Remb_15_Message_B = " Il faut un délai de 60 jours ou moins"

                    s_Titre_Mbox = "Boréal Vie - Soumission"

                Case Is = "A"

                    sAV_Delai_60_Message_A = " Retroactive benefit rider is no longer available. "
                    sAV_Delai_60_Message_B = " A 60 days or longer waiting period is required."
                    '---- 
                    sAV_Remb_15_Message_A = " 15-year premium refund rider is no longer available. "
                    sAV_Remb_15_Message_B = " A 60 days or less waiting period is required."

                    s_Titre_Mbox = "Boréal Vie - Illustration"

            End Select


            '---- Si on a invalidité: On n'affiche pas message d'erreur, faut régler ça d'abord.
            If m_b_ERR_L1_Mt_Inval = True Or _
               m_b_ERR_L2_Mt_Inval = True Or _
               m_b_ERR_L3_Mt_Inval = True Then

                ' When any rank has an amount error, nothing changes. The check boxes keep their
                ' state until the amount is corrected.
                Exit Sub

            End If

            '---- AVENANT: Indemnité retroactive.
            If Existe_Carence_60_ouPlus() = True Then
                Me.chk_Gar_IndemRetro.Enabled = True

            Else
                ' The warning appears only when the rider was on. The rider is then withdrawn
                ' either way, with both the check box and the stored flag cleared so the program
                ' data match the screen.
                If m_cProg_A.AD_GAR_IndemRetro_ON = True Then
                    MsgBox(sAV_Delai_60_Message_A & vbCrLf & _
                           sAV_Delai_60_Message_B, _
                           MsgBoxStyle.Exclamation, s_Titre_Mbox)
                    ' Processes pending window messages before the controls are changed.
                    Application.DoEvents()
                End If

                Me.chk_Gar_IndemRetro.Enabled = False
                Me.chk_Gar_IndemRetro.Checked = False
                m_cProg_A.AD_GAR_IndemRetro_ON = False

            End If

            '---- AVENANT: Remboursement des primes.
            If m_b_Gar_Remb_Disp = True Then
                ' Refund availability comes from the field m_b_Gar_Remb_Disp rather than from a
                ' check made in this method.
                Me.chk_Gar_Remb15.Enabled = True

            Else '---- CaREnce 60/60: jours indemnité retroactive.
                ' Unlike the retroactive rider, the refund rider is cleared without any warning
                ' message, and clearRDP runs as well.
                Me.chk_Gar_Remb15.Checked = False
                Me.chk_Gar_Remb15.Enabled = False
                clearRDP()

            End If

            '**********************************************************************
        Catch ex As System.Exception
            WriteErrLog(" Sub  SET_GAR_Disp_Selon_Carencee()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  SET_GAR_Disp_Selon_Carencee()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' True when rank 1 or rank 2 has a waiting-period rank above 4; rank 3 is not consulted.
    ''' Example: L1 rank 3 and L2 rank 5 fail the first test and pass the ElseIf, giving True. Exit
    ''' Try jumps to Finally, which returns the flag. After an error, the flag keeps whatever value
    ''' it had.
    ''' </summary>
    Function Existe_Carence_60_ouPlus() As Boolean

        Dim bCarencee60_Ou_Plus As Boolean

        '_____________________________________________________
        Try
            '_____________________________________________________

            bCarencee60_Ou_Plus = False
            '---- Vérifier si une .L? contient cette .Carence .
            With m_cCALC
                If .AD_L1_Inval_Car_Rang > 4 Then 'Plus que "04"

                    bCarencee60_Ou_Plus = True
                    Exit Try

                ElseIf .AD_L2_Inval_Car_Rang > 4 Then 'Plus que "04"

                    bCarencee60_Ou_Plus = True
                    Exit Try

                End If

            End With
            '**********************************************************************
        Catch ex As System.Exception
            WriteErrLog(" Function  Existe_Carence_60_ouPlus()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Function  Existe_Carence_60_ouPlus()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            Existe_Carence_60_ouPlus = bCarencee60_Ou_Plus

        End Try

    End Function
    ''' <summary>
    ''' True when rank 1 or rank 2 has a waiting-period rank from 1 to 6 inclusive; a rank of 0
    ''' never counts. Example: L1 rank 0 and L2 rank 6 give True. L1 rank 7 and L2 rank 0 give
    ''' False.
    ''' </summary>
    Function Existe_Carence_60_ouMoins() As Boolean

        Dim bCarencee60_ou_Moins As Boolean

        '_____________________________________________________
        Try
            '_____________________________________________________

            bCarencee60_ou_Moins = False
            '---- Vérifier si une  .L? contient cette .Carence.
            With m_cCALC
                If .AD_L1_Inval_Car_Rang > 0 And _
                   .AD_L1_Inval_Car_Rang < 7 Then

                    bCarencee60_ou_Moins = True
                    Exit Try

                ElseIf .AD_L2_Inval_Car_Rang > 0 And _
                       .AD_L2_Inval_Car_Rang < 7 Then

                    bCarencee60_ou_Moins = True
                    Exit Try

                End If

            End With
            '**********************************************************************
        Catch ex As System.Exception
            WriteErrLog(" Function  Existe_Carence_60_ouMoins()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Function  Existe_Carence_60_ouMoins()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            Existe_Carence_60_ouMoins = bCarencee60_ou_Moins

        End Try

    End Function
    ''' <summary>
    ''' Withdraws the regular-occupation rider when every used rank has a two-year benefit period,
    ''' and enables it otherwise. It exits early on amount errors and sets the shared message title,
    ''' the same way SET_GAR_Disp_Selon_Carencee does.
    ''' </summary>
    Public Sub SET_GAR_Disp_Selon_Periode()

        Dim sAV_Indexation_2An_Message_A As String = ""
        Dim sAV_Indexation_2An_Message_B As String = ""
        Dim sAV_Indexation_2An_Message_C As String = ""
        Dim sAV_Prof_Hab_Indexation_Message_A As String = ""

        '_____________________________________________________
        Try ' 
            '_____________________________________________________

            '---- Définir les textes en FR / EN
            Select Case g_s_Lang
                Case Is = "F"

                    sAV_Indexation_2An_Message_A = " L'avenant indexation n'est plus disponible. "
                    sAV_Indexation_2An_Message_B = " Il faut une période différente de "
                    sAV_Indexation_2An_Message_C = "2 ans"
                    '---- 
                    sAV_Prof_Hab_Indexation_Message_A = " L'avenant profession habituelle n'est plus disponible. "

                    s_Titre_Mbox = "Boréal Vie - Soumission"

                Case Is = "A"

                    sAV_Indexation_2An_Message_A = " Indexation of disability benefit rider is no longer available. "
                    sAV_Indexation_2An_Message_B = " The benefit period must be different from "
                    sAV_Indexation_2An_Message_C = "2 years"
                    '---- 
                    sAV_Prof_Hab_Indexation_Message_A = " Regular occupation rider is no longer available. "

                    s_Titre_Mbox = "Boréal Vie - Illustration"

            End Select

            '---- Si on a invalidité: On n'affiche pas message d'erreur, faut régler ça d'abord.
            If m_b_ERR_L1_Mt_Inval = True Or _
               m_b_ERR_L2_Mt_Inval = True Or _
               m_b_ERR_L3_Mt_Inval = True Then

                Exit Sub

            End If

            '---- Vérifier si tous les rangs ont la 2 ans .
            If Existe_Periode_2An_Tous() = False Then
                Me.chk_Gar_Prof_Hab.Enabled = True
            Else

                ' The message is shown only if the rider was on. It says the rider is no longer
                ' available, then that the period must differ from the two-year text, which
                ' Chr(34) wraps in double quotes.
                If m_cProg_A.AD_GAR_Prof_Hab_ON = True Then

                    '---- Retirer l'avenant profession habituelle.

                    MsgBox(sAV_Prof_Hab_Indexation_Message_A & vbCrLf & _
                           sAV_Indexation_2An_Message_B & Chr(34) & sAV_Indexation_2An_Message_C & Chr(34), _
                           MsgBoxStyle.Exclamation, s_Titre_Mbox)
                    Application.DoEvents()

                End If

                ' Clears the screen controls and the stored rider data together: the flag, the
                ' duration code and the duration combo. No duration stays selected once the rider
                ' is off.
                Me.chk_Gar_Prof_Hab.Enabled = False
                Me.chk_Gar_Prof_Hab.Checked = False
                m_cProg_A.AD_GAR_Prof_Hab_ON = False
                m_cProg_A.AD_GAR_Prof_Hab_CdDuree = ""
                Me.cbo_Prof_Hab.Enabled = False
                Me.cbo_Prof_Hab.Text = ""

            End If

            '**********************************************************************
        Catch ex As System.Exception
            WriteErrLog(" Sub  SET_GAR_Disp_Selon_Periode()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  SET_GAR_Disp_Selon_Periode()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    '////
    '////  V E R I F I C A T I O N S
    '////
    Function Existe_Periode_2An_Tous() As Boolean


        ' Starts True and turns False at the first used rank, meaning a benefit-period rank above
        ' 0, whose period code is not "02". Unused ranks are skipped, so with no rank in use the
        ' answer is True and the caller withdraws the rider. Example: L1 rank 2 with "02" and L2
        ' rank 3 with "05" fail the L1 test, pass the L2 test, and give False.
        Dim bTous_2_Ans As Boolean

        '_____________________________________________________
        Try ' 
            '_____________________________________________________

            '---- Vérifier si toutes les .L? ont la 2 ans .
            bTous_2_Ans = True
            With m_cCALC
                ' The rank comes from m_cCALC while the period code comes from m_cProg_A. The
                ' ElseIf chain moves to the next rank whenever the current rank is unused or
                ' already two-year.
                If .AD_L1_Inval_Per_Rang > 0 And _
                Not (m_cProg_A.AD_L1_Periode = "02") Then
                    bTous_2_Ans = False
                    Exit Try
                ElseIf .AD_L2_Inval_Per_Rang > 0 And _
                   Not (m_cProg_A.AD_L2_Periode = "02") Then
                    bTous_2_Ans = False
                    Exit Try
                ElseIf .AD_L3_Inval_Per_Rang > 0 And _
                   Not (m_cProg_A.AD_L3_Periode = "02") Then
                    bTous_2_Ans = False
                    Exit Try
                End If

            End With
            '**********************************************************************
        Catch ex As System.Exception
            WriteErrLog(" Function  Existe_Periode_2An_Tous()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Function  Existe_Periode_2An_Tous()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            Existe_Periode_2An_Tous = bTous_2_Ans

        End Try

    End Function

End Class
