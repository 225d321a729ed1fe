Option Compare Text

Partial Public Class F_AssDette
    Inherits System.Windows.Forms.Form

    '=================================================================
    ' Calcul des primes ASSUR-DETTE : les lignes 1 et 2 (bloc 65 ans) et 3 (bloc 100 ans),
    ' les avenants et les totaux, par les fonctions du module M_AssDette
    '=================================================================
    Private Const c_Mt_MaxParLigne As Decimal = 2500D               'Indemnité mensuelle maximum par ligne
    ''' <summary>
    ''' Find_Max_Tot uses this to round the monthly maximum down to whole hundreds.
    ''' </summary>
    Private Const c_Mt_MultipleLigne As Integer = 100                'Chaque indemnité est un multiple de 100 $
    ''' <summary>
    ''' CALC_GAR_GA_BASE_Mnt counts how many whole tranches of this size fit in the available
    ''' balance.
    ''' </summary>
    Private Const c_Mt_Tranche_GA As Decimal = 500D                 'Tranche de la garantie d'assurabilité élargie
    ''' <summary>
    ''' Find_Max_Tot applies this to the annual salary before dividing by 12.
    ''' </summary>
    Private Const c_Pc_MaxSalaire As Decimal = 0.6D                 'Total des indemnités <= 60 % du salaire mensuel

    ''' <summary>
    ''' Shape shared by the rider premium functions passed with AddressOf to CALC_PRIME_GAR_Ligne;
    ''' Taux_trace is ByRef and receives the rate used, which the callers store in m_cCALC for the
    ''' trace.
    ''' </summary>
    Private Delegate Function dlg_CALC_PRIME_GAR(ByVal MtCouv As Decimal, ByVal CdStructPrim As String, ByVal Age As Integer, _
            ByVal Sexe As String, ByVal Fumeur As String, ByVal CdClasse As String, ByVal CdCarence As String, _
            ByVal NbPeriode As Integer, ByRef Taux_trace As Decimal) As Decimal

    '==============================================================
    Friend Shared Sub WriteErrLog(ByVal sProcName As String, ByVal sErrMess As String)
        ' FreeFile gives a file number not in use by other open VB files.
        Dim lFileNum As Integer = FreeFile()
        ' The log is written in the application's folder, as returned by
        ' My.Application.Info.DirectoryPath.
        Dim sPath As String = AddBackslash(My.Application.Info.DirectoryPath.ToString, "\")
        ' Any failure inside this Try is swallowed, so the Catch blocks that call this routine
        ' still go on to show their message box.
        Try
            ' Append mode keeps earlier entries, and shared access lets another process read the
            ' file while it is open.
            FileOpen(lFileNum, sPath & "zAD_Error.log", OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
            ' Each entry is one line: current time, procedure name and message, separated by " -
            ' ".
            PrintLine(lFileNum, Now.ToString & " - " & sProcName & " - " & sErrMess)
            FileClose(lFileNum)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Montant, délai de carence, période et montant d'assurance vie de la ligne 1, 2 ou 3.
    ''' </summary>
    Private Sub GET_LIGNE_Base(ByVal iLigne As Integer, ByRef dMtInval As Decimal, ByRef sCarence As String, _
                               ByRef sPeriode As String, ByRef dMtAssVie As Decimal)
        ' For a line number other than 1, 2 or 3, no ByRef argument is assigned and the caller
        ' keeps its own values.
        With m_cProg_A
            Select Case iLigne
                ' Appending "" turns a Nothing string into an empty one, so callers can test the
                ' carence and period against "" alone.
                Case 1 : dMtInval = .AD_L1_MtInval : sCarence = .AD_L1_Carence & "" : sPeriode = .AD_L1_Periode & "" : dMtAssVie = .AD_L1_MtAssVie
                Case 2 : dMtInval = .AD_L2_MtInval : sCarence = .AD_L2_Carence & "" : sPeriode = .AD_L2_Periode & "" : dMtAssVie = .AD_L2_MtAssVie
                Case 3 : dMtInval = .AD_L3_MtInval : sCarence = .AD_L3_Carence & "" : sPeriode = .AD_L3_Periode & "" : dMtAssVie = .AD_L3_MtAssVie
            End Select
        End With
    End Sub

    '==============================================================
    ' Invalidité totale de la ligne : ASSDETTE_CALC_PRIME_Base, bloc 1 (DIA65/DIA10) pour les
    ' lignes 1 et 2, bloc 2 (DIA75) pour la ligne 3; surprime, prime minimum par ligne, puis
    ' l'assurance vie, les avenants et les totaux.
    '==============================================================
    Friend Sub CALC_PRIME_INVALIDITE(ByVal iLigne As Integer)
        ' All results start at zero; when a condition below fails they stay zero and are still
        ' written back, which clears the line's previous premium and rate.
        Dim dMt As Decimal = 0
        Dim dVie As Decimal = 0
        Dim sCarence As String = ""
        Dim sPeriode As String = ""
        Dim dPrime_An As Decimal = 0
        Dim dPrime_Ms As Decimal = 0
        Dim dTaux As Decimal = 0
        Dim bErreur As Boolean
        Try
            GET_LIGNE_Base(iLigne, dMt, sCarence, sPeriode, dVie)
            ' The error flags are set elsewhere for an invalid amount; when the flag of this line
            ' is set no premium is computed and the line is cleared to zero.
            bErreur = (iLigne = 1 And m_b_ERR_L1_Mt_Inval) Or (iLigne = 2 And m_b_ERR_L2_Mt_Inval) Or (iLigne = 3 And m_b_ERR_L3_Mt_Inval)

            ' La structure de primes est requise pour le bloc 65 ans seulement
            If Not bErreur And dMt > 0 And sCarence <> "" And sPeriode <> "" _
                    And (iLigne = 3 Or m_cProg_A.AD_StructPrime <> "") Then
                dPrime_An = ASSDETTE_CALC_PRIME_Base(dMt, CShort(IIf(iLigne = 3, 2, 1)), m_cProg_A.AD_StructPrime & "", _
                                m_cClient_EC.Fumeur, m_cClient_EC.Sexe, CInt(sPeriode), sCarence, _
                                m_cProg_A.Cli_ClasseCd & "", m_cClient_EC.Age_DA, dTaux)
                ' A zero base premium skips the surcharge and the floor, so the line stays at 0
                ' instead of being raised to the minimum.
                If dPrime_An <> 0 Then
                    '---	GESTION de la SURPRIME
                    dPrime_An = ArondirMtDecimal_2decimales(dPrime_An * (100 + m_cProg_A.Cli_SprimeInvalPcent) / 100)
                    ' The surcharge is applied first, then the floor: a base of 200 with a 25 %
                    ' surcharge gives 200 × 125 / 100 = 250; a base of 60 with no surcharge stays
                    ' 60, which the floor raises to c_Mt_MinParLigne (100).
                    If dPrime_An < c_Mt_MinParLigne Then dPrime_An = c_Mt_MinParLigne
                    ' The monthly premium is 9 % of the annual one after surcharge and floor: 250
                    ' × 0.09 = 22.50.
                    dPrime_Ms = ArondirMtDecimal_2decimales(dPrime_An * 0.09)
                End If
            End If

            ' Skipped when an exception occurs above, so the line then keeps its earlier stored
            ' premium and rate.
            With m_cProg_A
                Select Case iLigne
                    Case 1 : .AD_L1_MtPrimeInval_An = dPrime_An : .AD_L1_MtPrimeInval_Ms = dPrime_Ms : m_cCALC.AD_L1_Inval_Taux = dTaux
                    Case 2 : .AD_L2_MtPrimeInval_An = dPrime_An : .AD_L2_MtPrimeInval_Ms = dPrime_Ms : m_cCALC.AD_L2_Inval_Taux = dTaux
                    Case 3 : .AD_L3_MtPrimeInval_An = dPrime_An : .AD_L3_MtPrimeInval_Ms = dPrime_Ms : m_cCALC.AD_L3_Inval_Taux = dTaux
                End Select
            End With

        Catch ex As Exception
            ' The error is logged and shown, and execution continues to the rider and display
            ' updates below.
            WriteErrLog(" Sub  CALC_PRIME_INVALIDITE()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  CALC_PRIME_INVALIDITE()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

        ' Les avenants et l'assurance vie reposent sur les montants d'invalidité
        CALC_GAR_TOUTES()
        ' AFFICHER_RTB recomputes the totals before displaying them, so the new line premium and
        ' the riders just recomputed are included.
        AFFICHER_RTB()
    End Sub

    '==============================================================
    ' Assurance vie de la ligne : bloc 1 (DVIE) lignes 1 et 2, bloc 2 (DVI75) ligne 3
    '==============================================================
    Sub CALC_PRIME_ASS_VIE(ByVal iLigne As Integer)
        ' Same pattern as CALC_PRIME_INVALIDITE, but only the disability amount, the life amount
        ' and the period are required; the carence and premium structure are not used.
        Dim dMt As Decimal = 0
        Dim dVie As Decimal = 0
        Dim sCarence As String = ""
        Dim sPeriode As String = ""
        Dim dPrime_An As Decimal = 0
        Dim dPrime_Ms As Decimal = 0
        Dim dTaux As Decimal = 0
        Try
            GET_LIGNE_Base(iLigne, dMt, sCarence, sPeriode, dVie)
            ' A line needs a disability amount for its life insurance to be priced, even though
            ' the premium is based on dVie.
            If dMt > 0 And dVie > 0 And sPeriode <> "" Then
                dPrime_An = ASSDETTE_CALC_PRIME_ASS_VIE(dVie, CShort(IIf(iLigne = 3, 2, 1)), m_cClient_EC.Age_DA, _
                                m_cClient_EC.Sexe, m_cClient_EC.Fumeur, CInt(sPeriode), dTaux)
                If dPrime_An <> 0 Then
                    ' The life surcharge percentage is used here, and unlike disability there is
                    ' no per-line minimum.
                    dPrime_An = ArondirMtDecimal_2decimales(dPrime_An * (100 + m_cProg_A.Cli_SprimeAssViePcent) / 100)
                    dPrime_Ms = ArondirMtDecimal_2decimales(dPrime_An * 0.09)
                End If
            End If
            With m_cProg_A
                Select Case iLigne
                    Case 1 : .AD_L1_MtPrimeAssVi_An = dPrime_An : .AD_L1_MtPrimeAssVi_Ms = dPrime_Ms : m_cCALC.AD_L1_AssVi_Taux = dTaux
                    Case 2 : .AD_L2_MtPrimeAssVi_An = dPrime_An : .AD_L2_MtPrimeAssVi_Ms = dPrime_Ms : m_cCALC.AD_L2_AssVi_Taux = dTaux
                    Case 3 : .AD_L3_MtPrimeAssVi_An = dPrime_An : .AD_L3_MtPrimeAssVi_Ms = dPrime_Ms : m_cCALC.AD_L3_AssVi_Taux = dTaux
                End Select
            End With
        Catch ex As Exception
            WriteErrLog(" Sub  CALC_PRIME_ASS_VIE()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  CALC_PRIME_ASS_VIE()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Prime annuelle d'un avenant sur la ligne 1 ou 2 : 0 sans montant, délai ou période.
    ''' iNbPeriode remplace la période de la ligne quand il est donné.
    ''' </summary>
    Private Function CALC_PRIME_GAR_Ligne(ByVal fnPrime As dlg_CALC_PRIME_GAR, ByVal iLigne As Integer, _
                                          ByRef dTaux As Decimal, Optional ByVal iNbPeriode As Integer = 0) As Decimal
        Dim dMt As Decimal = 0
        Dim dVie As Decimal = 0
        Dim sCarence As String = ""
        Dim sPeriode As String = ""
        ' The rate is reset first so a line that returns 0 below also reports a rate of 0.
        dTaux = 0
        GET_LIGNE_Base(iLigne, dMt, sCarence, sPeriode, dVie)
        ' A line without an amount, carence or period returns 0 without calling fnPrime.
        If dMt <= 0 Or sCarence = "" Or sPeriode = "" Then Return 0
        ' Zero means no override; a period code such as "05" becomes 5.
        If iNbPeriode = 0 Then iNbPeriode = CInt(sPeriode)
        Return fnPrime(dMt, m_cProg_A.AD_StructPrime & "", m_cClient_EC.Age_DA, m_cClient_EC.Sexe, m_cClient_EC.Fumeur, _
                       m_cProg_A.Cli_ClasseCd & "", sCarence, iNbPeriode, dTaux)
    End Function

    '==============================================================
    ' Base de la garantie d'assurabilité élargie : la ligne du bloc 65 ans au délai de carence
    ' (puis à la période) le plus long, et le nombre de tranches de 500 $ disponibles.
    '==============================================================
    Sub CALC_GAR_GA_BASE_Mnt()
        ' 0 means no line qualifies; the base carence and period are then cleared and no tranche
        ' is offered.
        Dim iLigne As Integer = 0
        Try
            ' Refreshes AD_SoldeDisp_Mt from the current line amounts before the tranche count
            ' below uses it.
            CALC_Solde_Disponible_Tot()
            With m_cProg_A
                If .AD_L1_MtInval > 0 And .AD_L1_Carence <> "" Then iLigne = 1
                If .AD_L2_MtInval > 0 And .AD_L2_Carence <> "" Then
                    If iLigne = 0 OrElse (m_cCALC.AD_L2_Inval_Car_Rang * 10 + m_cCALC.AD_L2_Inval_Per_Rang) > _
                                         (m_cCALC.AD_L1_Inval_Car_Rang * 10 + m_cCALC.AD_L1_Inval_Per_Rang) Then iLigne = 2
                End If

                .AD_GAR_GA_BaseMt = .AD_L1_MtInval + .AD_L2_MtInval
                Select Case iLigne
                    Case 1 : .AD_GAR_GA_BaseCarence = .AD_L1_Carence : .AD_GAR_GA_BasePeriode = .AD_L1_Periode
                    Case 2 : .AD_GAR_GA_BaseCarence = .AD_L2_Carence : .AD_GAR_GA_BasePeriode = .AD_L2_Periode
                    Case Else : .AD_GAR_GA_BaseCarence = "" : .AD_GAR_GA_BasePeriode = ""
                End Select
                ' The working carence and period are reset to the base values on each call,
                ' replacing any earlier value.
                .AD_GAR_GA_Carence = .AD_GAR_GA_BaseCarence
                .AD_GAR_GA_Periode = .AD_GAR_GA_BasePeriode
                ' Records which line supplied the base, as "L1" or "L2", or "" when none did.
                m_cCALC.AD_GAR_GA_Ligne_MAX_Car_Per = IIf(iLigne = 0, "", "L" & iLigne.ToString)

                ' Les tranches tiennent dans le solde disponible du maximum total
                If iLigne = 0 Or m_cCALC.AD_SoldeDisp_Mt < c_Mt_Tranche_GA Then
                    .AD_GAR_GA_Nb_Tranches = 0
                Else
                    ' The count is rounded down: a balance of 1,250 gives 1,250 / 500 = 2.5, so 2
                    ' tranches.
                    .AD_GAR_GA_Nb_Tranches = CShort(Math.Floor(m_cCALC.AD_SoldeDisp_Mt / c_Mt_Tranche_GA))
                End If
            End With
        Catch ex As Exception
            WriteErrLog(" Sub  CALC_GAR_GA_BASE_Mnt()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  CALC_GAR_GA_BASE_Mnt()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Sub CALC_PRIME_GAR_GA()
        Dim dPrime_An As Decimal = 0
        Dim dTaux As Decimal = 0
        Try
            With m_cProg_A
                ' Depends on the base carence and period set by CALC_GAR_GA_BASE_Mnt, so that
                ' routine must run first; without a base line the premium and rate are 0.
                If .AD_GAR_GA_ON And .AD_GAR_GA_Mt > 0 And .AD_GAR_GA_BaseCarence <> "" And .AD_GAR_GA_BasePeriode <> "" Then
                    dPrime_An = ASSDETTE_CALC_PRIME_GAR_GA(.AD_GAR_GA_Mt, .AD_StructPrime & "", m_cClient_EC.Age_DA, m_cClient_EC.Sexe, _
                                    m_cClient_EC.Fumeur, .Cli_ClasseCd & "", .AD_GAR_GA_BaseCarence, CInt(.AD_GAR_GA_BasePeriode), dTaux)
                End If
                .AD_GAR_GA_Prime_An = dPrime_An
                ' Computed even when the premium is 0, which resets the monthly figure as well.
                .AD_GAR_GA_Prime_Ms = ArondirMtDecimal_2decimales(dPrime_An * 0.09)
            End With
            m_cCALC.AD_GAR_GA_Taux = dTaux
        Catch ex As Exception
            WriteErrLog(" Sub  CALC_PRIME_GAR_GA()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  CALC_PRIME_GAR_GA()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    '==============================================================
    ' Profession habituelle : durée de l'avenant (05 ou 65), jamais plus longue que la période
    ' de la ligne; une ligne de 2 ans n'y a pas droit.
    '==============================================================
    Sub CALC_PRIME_GAR_Prof_Hab()
        ' These locals start at 0 on each call; a period stays 0 when no duration is chosen or the
        ' line's period is empty or "02".
        Dim dTaux1, dTaux2 As Decimal
        Dim iPer1, iPer2 As Integer
        Try
            With m_cProg_A
                If .AD_GAR_Prof_Hab_CdDuree <> "" Then
                    ' The rider never runs longer than the line: duration "65" with a line period
                    ' "10" gives Min(65, 10) = 10; duration "05" with the same line gives 5.
                    If .AD_L1_Periode <> "" And .AD_L1_Periode <> "02" Then iPer1 = Math.Min(CInt(.AD_GAR_Prof_Hab_CdDuree), CInt(.AD_L1_Periode))
                    If .AD_L2_Periode <> "" And .AD_L2_Periode <> "02" Then iPer2 = Math.Min(CInt(.AD_GAR_Prof_Hab_CdDuree), CInt(.AD_L2_Periode))
                End If
                ' A zero period gives a zero premium; otherwise the shortened period replaces the
                ' line's own period in CALC_PRIME_GAR_Ligne.
                .AD_GAR_Prof_Hab_L1_Prime_An = IIf(iPer1 = 0, 0D, CALC_PRIME_GAR_Ligne(AddressOf ASSDETTE_CALC_PRIME_GAR_Prof_Hab, 1, dTaux1, iPer1))
                .AD_GAR_Prof_Hab_L2_Prime_An = IIf(iPer2 = 0, 0D, CALC_PRIME_GAR_Ligne(AddressOf ASSDETTE_CALC_PRIME_GAR_Prof_Hab, 2, dTaux2, iPer2))
                .AD_GAR_Prof_Hab_L1_Prime_Ms = ArondirMtDecimal_2decimales(.AD_GAR_Prof_Hab_L1_Prime_An * 0.09)
                .AD_GAR_Prof_Hab_L2_Prime_Ms = ArondirMtDecimal_2decimales(.AD_GAR_Prof_Hab_L2_Prime_An * 0.09)
            End With
            m_cCALC.AD_GAR_Prof_Hab_Taux_L1 = dTaux1
            m_cCALC.AD_GAR_Prof_Hab_Taux_L2 = dTaux2
        Catch ex As Exception
            WriteErrLog(" Sub  CALC_PRIME_GAR_Prof_Hab()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  CALC_PRIME_GAR_Prof_Hab()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Sub CALC_PRIME_GAR_Inval_Partiel()
        Dim dTaux(2) As Decimal
        Dim dPrime(2) As Decimal
        Dim dMt As Decimal = 0
        Dim dVie As Decimal = 0
        Dim sCarence As String = ""
        Dim sPeriode As String = ""
        Try
            With m_cProg_A
                For iLigne As Integer = 1 To 2
                    GET_LIGNE_Base(iLigne, dMt, sCarence, sPeriode, dVie)
                    ' A line is priced only when a duration is chosen and the line has an amount,
                    ' carence and period; otherwise its premium and rate stay 0.
                    If .AD_GAR_Inv_Part_CdDuree <> "" And dMt > 0 And sCarence <> "" And sPeriode <> "" Then
                        dPrime(iLigne) = ASSDETTE_CALC_PRIME_GAR_Inval_Partiel(dMt, .AD_GAR_Inv_Part_CdDuree, .AD_StructPrime & "", _
                                            m_cClient_EC.Age_DA, m_cClient_EC.Sexe, m_cClient_EC.Fumeur, .Cli_ClasseCd & "", _
                                            sCarence, CInt(sPeriode), dTaux(iLigne))
                    End If
                Next
                .AD_GAR_Inv_Part_L1_Prime_An = dPrime(1)
                .AD_GAR_Inv_Part_L2_Prime_An = dPrime(2)
                .AD_GAR_Inv_Part_L1_Prime_Ms = ArondirMtDecimal_2decimales(dPrime(1) * 0.09)
                .AD_GAR_Inv_Part_L2_Prime_Ms = ArondirMtDecimal_2decimales(dPrime(2) * 0.09)
            End With
            m_cCALC.AD_GAR_Inval_Part_Taux_L1 = dTaux(1)
            m_cCALC.AD_GAR_Inval_Part_Taux_L2 = dTaux(2)
        Catch ex As Exception
            WriteErrLog(" Sub  CALC_PRIME_GAR_Inval_Partiel()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  CALC_PRIME_GAR_Inval_Partiel()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Sub CALC_PRIME_GAR_Indem_Retro()
        Dim dTaux1, dTaux2 As Decimal
        Try
            With m_cProg_A
                ' Each line is priced on its own period; a line missing its amount, carence or
                ' period gets 0.
                .AD_GAR_IndemRetro_L1_Prime_An = CALC_PRIME_GAR_Ligne(AddressOf ASSDETTE_CALC_PRIME_GAR_Indem_Retro, 1, dTaux1)
                .AD_GAR_IndemRetro_L2_Prime_An = CALC_PRIME_GAR_Ligne(AddressOf ASSDETTE_CALC_PRIME_GAR_Indem_Retro, 2, dTaux2)
                .AD_GAR_IndemRetro_L1_Prime_Ms = ArondirMtDecimal_2decimales(.AD_GAR_IndemRetro_L1_Prime_An * 0.09)
                .AD_GAR_IndemRetro_L2_Prime_Ms = ArondirMtDecimal_2decimales(.AD_GAR_IndemRetro_L2_Prime_An * 0.09)
            End With
            m_cCALC.AD_GAR_IndemRetro_L1_Taux = dTaux1
            m_cCALC.AD_GAR_IndemRetro_L2_Taux = dTaux2
        Catch ex As Exception
            WriteErrLog(" Sub  CALC_PRIME_GAR_Indem_Retro()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  CALC_PRIME_GAR_Indem_Retro()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Sub CALC_PRIME_GAR_VIH_Prof()
        Dim dTaux1, dTaux2 As Decimal
        Try
            With m_cProg_A
                ' Priced like CALC_PRIME_GAR_Indem_Retro: each line on its own period, with 0 for
                ' an incomplete line.
                .AD_GAR_VIH_Prof_L1_Prime_An = CALC_PRIME_GAR_Ligne(AddressOf ASSDETTE_CALC_PRIME_GAR_VIH_Prof, 1, dTaux1)
                .AD_GAR_VIH_Prof_L2_Prime_An = CALC_PRIME_GAR_Ligne(AddressOf ASSDETTE_CALC_PRIME_GAR_VIH_Prof, 2, dTaux2)
                .AD_GAR_VIH_Prof_L1_Prime_Ms = ArondirMtDecimal_2decimales(.AD_GAR_VIH_Prof_L1_Prime_An * 0.09)
                .AD_GAR_VIH_Prof_L2_Prime_Ms = ArondirMtDecimal_2decimales(.AD_GAR_VIH_Prof_L2_Prime_An * 0.09)
            End With
            m_cCALC.AD_GAR_VIH_Prof_L1_Taux = dTaux1
            m_cCALC.AD_GAR_VIH_Prof_L2_Taux = dTaux2
        Catch ex As Exception
            WriteErrLog(" Sub  CALC_PRIME_GAR_VIH_Prof()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  CALC_PRIME_GAR_VIH_Prof()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Sub CALC_PRIME_GAR_ProlongInv()
        Dim dTaux1, dTaux2 As Decimal
        Try
            With m_cProg_A
                ' The rider amounts copy the current line amounts; the premium below is computed
                ' from the line amount read by GET_LIGNE_Base, not from these copies.
                .AD_GAR_ProlongInv_L1_Mt = .AD_L1_MtInval
                .AD_GAR_ProlongInv_L2_Mt = .AD_L2_MtInval
                .AD_GAR_ProlongInv_L1_Prime_An = CALC_PRIME_GAR_Ligne(AddressOf ASSDETTE_CALC_PRIME_GAR_ProlongInv, 1, dTaux1)
                .AD_GAR_ProlongInv_L2_Prime_An = CALC_PRIME_GAR_Ligne(AddressOf ASSDETTE_CALC_PRIME_GAR_ProlongInv, 2, dTaux2)
                .AD_GAR_ProlongInv_L1_Prime_Ms = ArondirMtDecimal_2decimales(.AD_GAR_ProlongInv_L1_Prime_An * 0.09)
                .AD_GAR_ProlongInv_L2_Prime_Ms = ArondirMtDecimal_2decimales(.AD_GAR_ProlongInv_L2_Prime_An * 0.09)
            End With
            m_cCALC.AD_GAR_ProlongInv_L1_Taux = dTaux1
            m_cCALC.AD_GAR_ProlongInv_L2_Taux = dTaux2
        Catch ex As Exception
            WriteErrLog(" Sub  CALC_PRIME_GAR_ProlongInv()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  CALC_PRIME_GAR_ProlongInv()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Sub CALC_PRIME_GAR_CreanceConjointe()
        Dim dTaux1, dTaux2 As Decimal
        Try
            With m_cProg_A
                ' As in CALC_PRIME_GAR_ProlongInv, the amounts follow the lines and the premiums
                ' come from CALC_PRIME_GAR_Ligne.
                .AD_GAR_CreanceConj_L1_Mt = .AD_L1_MtInval
                .AD_GAR_CreanceConj_L2_Mt = .AD_L2_MtInval
                .AD_GAR_CreanceConj_L1_Prime_An = CALC_PRIME_GAR_Ligne(AddressOf ASSDETTE_CALC_PRIME_GAR_CreanceConjointe, 1, dTaux1)
                .AD_GAR_CreanceConj_L2_Prime_An = CALC_PRIME_GAR_Ligne(AddressOf ASSDETTE_CALC_PRIME_GAR_CreanceConjointe, 2, dTaux2)
                .AD_GAR_CreanceConj_L1_Prime_Ms = ArondirMtDecimal_2decimales(.AD_GAR_CreanceConj_L1_Prime_An * 0.09)
                .AD_GAR_CreanceConj_L2_Prime_Ms = ArondirMtDecimal_2decimales(.AD_GAR_CreanceConj_L2_Prime_An * 0.09)
            End With
            m_cCALC.AD_GAR_CreanceConj_L1_Taux = dTaux1
            m_cCALC.AD_GAR_CreanceConj_L2_Taux = dTaux2
        Catch ex As Exception
            WriteErrLog(" Sub  CALC_PRIME_GAR_CreanceConjointe()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  CALC_PRIME_GAR_CreanceConjointe()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    '==============================================================
    ' Remboursement de primes (R15 ou R65) : taux sur la somme des primes annuelles, au plus
    ' court délai de carence des lignes.
    '==============================================================
    Sub CALC_PRIME_GAR_Remb_15()
        Dim dPrime_An As Decimal = 0
        Dim dTaux As Decimal = 0
        Dim iRang As Integer = 0
        Try
            With m_cProg_A
                ' Reset before the search, so with no eligible line the carence and the source
                ' line both stay "".
                .AD_GAR_Remb_15_Carence = "" : .AD_GAR_Remb_15_Carence_Rang = 0 : m_cCALC.AD_GAR_Remb_15_Ligne_MIN_Car = ""
                For iLigne As Integer = 1 To 3
                    ' Declared with initializers inside the loop, so they are reset on each pass.
                    Dim dMt As Decimal = 0, dVie As Decimal = 0, sCarence As String = "", sPeriode As String = ""
                    GET_LIGNE_Base(iLigne, dMt, sCarence, sPeriode, dVie)
                    ' Choose picks the carence rank of the current line by its index 1, 2 or 3.
                    iRang = Choose(iLigne, m_cCALC.AD_L1_Inval_Car_Rang, m_cCALC.AD_L2_Inval_Car_Rang, m_cCALC.AD_L3_Inval_Car_Rang)
                    If dMt > 0 And sCarence <> "" And (.AD_GAR_Remb_15_Carence_Rang = 0 Or iRang < .AD_GAR_Remb_15_Carence_Rang) Then
                        .AD_GAR_Remb_15_Carence = sCarence
                        .AD_GAR_Remb_15_Carence_Rang = CShort(iRang)
                        m_cCALC.AD_GAR_Remb_15_Ligne_MIN_Car = "L" & iLigne.ToString
                    End If
                Next

                ' The base is every other premium, so this must run after the lines and all other
                ' riders; its own premium is left out of the sum.
                .AD_GAR_Remb_15_Som_Primes = SOMME_Primes_An()

                ' Needs the rider on, a chosen code in AD_GAR_Rdp_Chosen and a positive base;
                ' otherwise the premium and rate are 0.
                If .AD_GAR_Remb_15_ON And .AD_GAR_Rdp_Chosen <> "" And .AD_GAR_Remb_15_Som_Primes > 0 Then
                    dPrime_An = ASSDETTE_CALC_PRIME_GAR_Remb_15(.AD_GAR_Remb_15_Som_Primes, .AD_GAR_Rdp_Chosen, m_cClient_EC.Age_DA, _
                                    m_cClient_EC.Sexe, m_cClient_EC.Fumeur, .Cli_ClasseCd & "", .AD_GAR_Remb_15_Carence, dTaux)
                End If
                .AD_GAR_Remb_15_Prime_An = dPrime_An
                .AD_GAR_Remb_15_Prime_Ms = ArondirMtDecimal_2decimales(dPrime_An * 0.09)
            End With
            m_cCALC.AD_GAR_Remb_15_Taux = dTaux
        Catch ex As Exception
            WriteErrLog(" Sub  CALC_PRIME_GAR_Remb_15()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  CALC_PRIME_GAR_Remb_15()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Somme des primes annuelles des lignes et des avenants, sans le remboursement de primes.
    ''' </summary>
    Private Function SOMME_Primes_An() As Decimal
        ' Includes line disability and life premiums and every rider except the premium refund;
        ' admin fees are not included.
        With m_cProg_A
            Return .AD_L1_MtPrimeInval_An + .AD_L2_MtPrimeInval_An + .AD_L3_MtPrimeInval_An _
                + .AD_L1_MtPrimeAssVi_An + .AD_L2_MtPrimeAssVi_An + .AD_L3_MtPrimeAssVi_An + .AD_GAR_GA_Prime_An _
                + .AD_GAR_Prof_Hab_L1_Prime_An + .AD_GAR_Prof_Hab_L2_Prime_An + .AD_GAR_Inv_Part_L1_Prime_An + .AD_GAR_Inv_Part_L2_Prime_An _
                + .AD_GAR_IndemRetro_L1_Prime_An + .AD_GAR_IndemRetro_L2_Prime_An + .AD_GAR_VIH_Prof_L1_Prime_An + .AD_GAR_VIH_Prof_L2_Prime_An _
                + .AD_GAR_ProlongInv_L1_Prime_An + .AD_GAR_ProlongInv_L2_Prime_An _
                + .AD_GAR_CreanceConj_L1_Prime_An + .AD_GAR_CreanceConj_L2_Prime_An
        End With
    End Function

    '==============================================================
    ' Totaux : somme des primes, plus les frais administratifs quand une prime existe
    '==============================================================
    Sub CALC_TOT_Primes()
        Dim dPrime_An As Decimal = 0
        Dim dPrime_Ms As Decimal = 0
        Try
            With m_cProg_A
                ' The refund premium is added here since SOMME_Primes_An leaves it out.
                dPrime_An = SOMME_Primes_An() + .AD_GAR_Remb_15_Prime_An
                ' The monthly total is the sum of the per-item monthly premiums, each derived on
                ' its own, so it need not equal 9 % of the annual total.
                dPrime_Ms = .AD_L1_MtPrimeInval_Ms + .AD_L2_MtPrimeInval_Ms + .AD_L3_MtPrimeInval_Ms _
                    + .AD_L1_MtPrimeAssVi_Ms + .AD_L2_MtPrimeAssVi_Ms + .AD_L3_MtPrimeAssVi_Ms + .AD_GAR_GA_Prime_Ms _
                    + .AD_GAR_Prof_Hab_L1_Prime_Ms + .AD_GAR_Prof_Hab_L2_Prime_Ms + .AD_GAR_Inv_Part_L1_Prime_Ms + .AD_GAR_Inv_Part_L2_Prime_Ms _
                    + .AD_GAR_IndemRetro_L1_Prime_Ms + .AD_GAR_IndemRetro_L2_Prime_Ms + .AD_GAR_VIH_Prof_L1_Prime_Ms + .AD_GAR_VIH_Prof_L2_Prime_Ms _
                    + .AD_GAR_ProlongInv_L1_Prime_Ms + .AD_GAR_ProlongInv_L2_Prime_Ms _
                    + .AD_GAR_CreanceConj_L1_Prime_Ms + .AD_GAR_CreanceConj_L2_Prime_Ms + .AD_GAR_Remb_15_Prime_Ms

                ' Frais de gestion
                If dPrime_An > 0 Then dPrime_An += m_FraisAdmin_An
                ' A fee is added only when there is a premium, so an empty quote totals 0; the
                ' monthly fee is c_Mt_FraisAdmin_Ms while the annual fee comes from
                ' m_FraisAdmin_An.
                If dPrime_Ms > 0 Then dPrime_Ms += c_Mt_FraisAdmin_Ms
                ' Only the annual total is stored in m_cProg_A; m_cCALC gets both the annual and
                ' monthly totals.
                .AD__Tot_Primes_An = dPrime_An
            End With
            With m_cCALC
                .AD__Tot_Primes_An = dPrime_An
                .AD__Tot_Primes_Ms = dPrime_Ms
            End With
        Catch ex As Exception
            WriteErrLog(" Sub  CALC_TOT_Primes()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  CALC_TOT_Primes()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    '==============================================================
    ' Recalcule toutes les lignes, puis une seule fois les avenants et les totaux
    '==============================================================
    Sub CALC_TOUT()
        Try
            ' The flag is True while the three lines are recomputed; CALC_TOUT then calls
            ' CALC_GAR_TOUTES and AFFICHER_RTB itself after clearing it.
            m_b_Tout_A_Calculer = True
            CALC_PRIME_INVALIDITE(1)
            CALC_PRIME_INVALIDITE(2)
            CALC_PRIME_INVALIDITE(3)
            m_b_Tout_A_Calculer = False
            CALC_GAR_TOUTES()
            AFFICHER_RTB()
        Catch ex As Exception
            WriteErrLog(" Sub  CALC_TOUT()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  CALC_TOUT()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Cleared again here so an exception during the line calculations cannot leave it
            ' True.
            m_b_Tout_A_Calculer = False
        End Try
    End Sub

    '==============================================================
    ' Maximum total des indemnités mensuelles : 60 % du salaire mensuel, au multiple de 100 $
    '==============================================================
    Function Find_Max_Tot() As Decimal
        ' 0 is returned when the class is blank, the salary is not positive, or an exception
        ' occurs.
        Dim dMax As Decimal = 0
        Try
            With m_cProg_A
                If Trim(.Cli_ClasseCd & "") <> "" And .Cli_SalaireAnn > 0 Then
                    ' Rounded down to a multiple of 100: an annual salary of 45,250 gives 45,250 ×
                    ' 0.6 / 12 = 2,262.50, then Floor(22.625) × 100 = 2,200.
                    dMax = Math.Floor(.Cli_SalaireAnn * c_Pc_MaxSalaire / 12 / c_Mt_MultipleLigne) * c_Mt_MultipleLigne
                End If
            End With
        Catch ex As Exception
            WriteErrLog(" Function  Find_Max_Tot()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Function  Find_Max_Tot()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        Return dMax
    End Function

    Sub CALC_Solde_Disponible_Tot()
        With m_cProg_A
            ' Uses AD__Max_Tot as already stored; the balance goes negative when the three lines
            ' together exceed the maximum.
            m_cCALC.AD_SoldeDisp_Mt = m_cCALC.AD__Max_Tot - (.AD_L1_MtInval + .AD_L2_MtInval + .AD_L3_MtInval)
            m_d_Mt_MAX_INV65 = m_cCALC.AD_SoldeDisp_Mt + .AD_L1_MtInval + .AD_L2_MtInval
            m_d_Mt_MAX_INV100 = m_cCALC.AD_SoldeDisp_Mt + .AD_L3_MtInval
        End With
    End Sub

    Sub AFFICHER_MT_Max()
        ' Only the two language constants are handled; any other language leaves the label
        ' unchanged.
        Select Case g_s_Lang
            Case g_c_FRA
                lbl_A_MaxIndem.Text = " Maximum : " & FORMATER_Dollar_PasCenne(m_cCALC.AD__Max_Tot) & _
                                      "    Disponible : " & FORMATER_Dollar_PasCenne(m_cCALC.AD_SoldeDisp_Mt)
            Case g_c_ANG
                lbl_A_MaxIndem.Text = " Maximum: " & FORMATER_Dollar_PasCenne(m_cCALC.AD__Max_Tot) & _
                                      "    Available: " & FORMATER_Dollar_PasCenne(m_cCALC.AD_SoldeDisp_Mt)
        End Select
    End Sub

    '==============================================================
    ' Totaux, grille des primes et, si elle est active, la trace des taux
    '==============================================================
    Sub AFFICHER_RTB()
        Dim sLigne, sTaux, sPrime As String
        Try
            ' Totals are recomputed before each display, so callers need not call CALC_TOT_Primes
            ' themselves.
            CALC_TOT_Primes()
            AFFICHER_Primes("A")

            ' The grid is always refreshed; the text trace is written only when m_b_RTB_Actif is
            ' set.
            If m_b_RTB_Actif = False Then Exit Sub

            ' The labels stay empty for a language other than the two handled.
            sLigne = "" : sTaux = "" : sPrime = ""
            Select Case g_s_Lang
                Case g_c_FRA : sLigne = "Ligne " : sTaux = " taux = " : sPrime = " prime annuelle = "
                Case g_c_ANG : sLigne = "Line " : sTaux = " rate = " : sPrime = " annual premium = "
            End Select
            With rtb_CalcPrimes
                ' The trace is rebuilt from scratch and lists only the three disability lines and
                ' the totals, annual then monthly.
                .Clear()
                .AppendText("ASSUR-DETTE" & vbCrLf)
                .AppendText(sLigne & "1 :" & sTaux & m_cCALC.AD_L1_Inval_Taux.ToString & sPrime & FORMATER_Dollar_AvecCenne(m_cProg_A.AD_L1_MtPrimeInval_An) & vbCrLf)
                .AppendText(sLigne & "2 :" & sTaux & m_cCALC.AD_L2_Inval_Taux.ToString & sPrime & FORMATER_Dollar_AvecCenne(m_cProg_A.AD_L2_MtPrimeInval_An) & vbCrLf)
                .AppendText(sLigne & "3 :" & sTaux & m_cCALC.AD_L3_Inval_Taux.ToString & sPrime & FORMATER_Dollar_AvecCenne(m_cProg_A.AD_L3_MtPrimeInval_An) & vbCrLf)
                .AppendText("Total :" & FORMATER_Dollar_AvecCenne(m_cCALC.AD__Tot_Primes_An) & " / " & FORMATER_Dollar_AvecCenne(m_cCALC.AD__Tot_Primes_Ms) & vbCrLf)
            End With
        Catch ex As Exception
            WriteErrLog(" Sub  AFFICHER_RTB()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  AFFICHER_RTB()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

End Class
