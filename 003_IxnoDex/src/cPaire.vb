' Holds the working state of a premium calculation as plain public fields, split into sections A,
' B and C plus a separate AD set, with no calculation logic of its own. cPaire_A carries the
' client block, the per-line amounts and choices, and the _Prime_An/_Prime_Ms fields of every
' section. cCALC_Paire and cCALC_AssDette carry the _Taux, _Rang, maximum and total figures. Each
' class only offers Clear_ methods that put one section's fields back to 0, "" or False, so a
' caller can reset one section without disturbing the others, and no call order between those
' resets is enforced. Option Compare Text makes every string = in this file case-insensitive,
' which changes how PeriodeIndemniteFGE matches its codes.
Option Compare Text
Option Explicit On
''' <summary>
''' Figures for sections A, B and C, set by callers; the A, B or C prefix of each field tells which
''' Clear_ method resets it.
''' </summary>
Public Class cCALC_Paire
    Public A__Max_Classe As Decimal                  ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    Public A__Max_Salaire As Decimal                 ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    Public A__Max_Tot As Decimal                     ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    '
    Public A__Tot_Primes_An As Decimal               ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    Public A__Tot_Primes_Ms As Decimal               ' NÉCESSAIRE POUR AFFICHER DEDANS LES ÉTAPES
    '
    Public A_L1_Inval_Taux As Decimal
    ''' <summary>
    ''' The _Rang fields are Int16 while the matching _Taux fields are Decimal; Clear_A sets both to
    ''' 0, so 0 is what a reader sees for any line not set since the last reset.
    ''' </summary>
    Public A_L1_Inval_Car_Rang As Int16              ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    Public A_L1_Inval_Per_Rang As Int16              ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    Public A_L1_AssVi_Taux As Decimal
    Public A_L2_Inval_Taux As Decimal
    Public A_L2_Inval_Car_Rang As Int16
    Public A_L2_Inval_Per_Rang As Int16
    Public A_L2_AssVi_Taux As Decimal
    Public A_L3_Inval_Taux As Decimal
    Public A_L3_Inval_Car_Rang As Int16
    Public A_L3_Inval_Per_Rang As Int16
    Public A_L3_AssVi_Taux As Decimal
    Public A_L4_Inval_Taux As Decimal
    Public A_L4_Inval_Car_Rang As Int16
    Public A_L4_Inval_Per_Rang As Int16
    Public A_L4_AssVi_Taux As Decimal
    ''' <summary>
    ''' A single value for the whole section, unlike the per-line fields above it.
    ''' </summary>
    Public A_Lx_SoldeDisp_Mt As Decimal
    '
    Public A_GAR_GA_Ligne_MAX_Car_Per As String
    Public A_GAR_GA_Taux As Decimal
    ''' <summary>
    ''' The A_GAR_ groups hold either one value for the whole section (GA, Remb_10, AssM_Comp, DMA)
    ''' or one value per line with suffix L1 to L4.
    ''' </summary>
    Public A_GAR_Prof_Hab_Taux_L1 As Decimal
    Public A_GAR_Prof_Hab_Taux_L2 As Decimal
    Public A_GAR_Prof_Hab_Taux_L3 As Decimal
    Public A_GAR_Prof_Hab_Taux_L4 As Decimal
    Public A_GAR_Inval_Part_Taux_L1 As Decimal
    Public A_GAR_Inval_Part_Taux_L2 As Decimal
    Public A_GAR_Inval_Part_Taux_L3 As Decimal
    Public A_GAR_Inval_Part_Taux_L4 As Decimal
    Public A_GAR_Inval_Resid_Taux_L1 As Decimal
    Public A_GAR_Inval_Resid_Taux_L2 As Decimal
    Public A_GAR_Inval_Resid_Taux_L3 As Decimal
    Public A_GAR_Inval_Resid_Taux_L4 As Decimal
    '
    Public A_GAR_Remb_10_Ligne_MIN_Car As String
    Public A_GAR_Remb_10_Taux As Decimal
    Public A_GAR_Index_Taux_L1 As Decimal
    Public A_GAR_Index_Taux_L2 As Decimal
    Public A_GAR_Index_Taux_L3 As Decimal
    Public A_GAR_Index_Taux_L4 As Decimal
    Public A_GAR_IndemRetro_L1_Taux As Decimal
    Public A_GAR_IndemRetro_L2_Taux As Decimal
    Public A_GAR_IndemRetro_L3_Taux As Decimal
    Public A_GAR_IndemRetro_L4_Taux As Decimal
    Public A_GAR_AssM_Comp_Taux As Decimal
    Public A_GAR_VIH_Prof_L1_Taux As Decimal
    Public A_GAR_VIH_Prof_L2_Taux As Decimal
    Public A_GAR_VIH_Prof_L3_Taux As Decimal
    Public A_GAR_VIH_Prof_L4_Taux As Decimal
    Public A_GAR_DMA_Taux As Decimal
    '
    Public B__Tot_Primes_An As Decimal      ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    Public B__Tot_Primes_Ms As Decimal      ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    '
    Public B_L1_Inval_Taux As Decimal
    '
    Public C__Max_Classe As Decimal                  ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    '
    Public C__Tot_Primes_An As Decimal      ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    Public C__Tot_Primes_Ms As Decimal      ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    '
    Public C_FGE_Taux As Decimal
    Public C_SoldeDisp_Mt As Decimal
    Public C_GAR_Inval_Part_Taux As Decimal
    Public C_GAR_GA_Taux As Decimal
    Public C_GAR_VIH_Prof_Taux As Decimal
    '
    Public Sub Clear_A()
        A__Max_Classe = 0
        A__Max_Salaire = 0
        A__Max_Tot = 0
        ''
        A__Tot_Primes_An = 0
        A__Tot_Primes_Ms = 0
        A_L1_Inval_Taux = 0
        A_L1_Inval_Car_Rang = 0
        A_L1_Inval_Per_Rang = 0
        A_L1_AssVi_Taux = 0
        A_L2_Inval_Taux = 0
        A_L2_Inval_Car_Rang = 0
        A_L2_Inval_Per_Rang = 0
        A_L2_AssVi_Taux = 0
        A_L3_Inval_Taux = 0
        A_L3_Inval_Car_Rang = 0
        A_L3_Inval_Per_Rang = 0
        A_L3_AssVi_Taux = 0
        A_L4_Inval_Taux = 0
        A_L4_Inval_Car_Rang = 0
        A_L4_Inval_Per_Rang = 0
        A_L4_AssVi_Taux = 0
        A_Lx_SoldeDisp_Mt = 0
        ''
        A_GAR_GA_Ligne_MAX_Car_Per = ""
        A_GAR_GA_Taux = 0
        A_GAR_Prof_Hab_Taux_L1 = 0
        A_GAR_Prof_Hab_Taux_L2 = 0
        A_GAR_Prof_Hab_Taux_L3 = 0
        A_GAR_Prof_Hab_Taux_L4 = 0
        A_GAR_Inval_Part_Taux_L1 = 0
        A_GAR_Inval_Part_Taux_L2 = 0
        A_GAR_Inval_Part_Taux_L3 = 0
        A_GAR_Inval_Part_Taux_L4 = 0
        A_GAR_Inval_Resid_Taux_L1 = 0
        A_GAR_Inval_Resid_Taux_L2 = 0
        A_GAR_Inval_Resid_Taux_L3 = 0
        A_GAR_Inval_Resid_Taux_L4 = 0
        ''
        A_GAR_Remb_10_Ligne_MIN_Car = ""
        A_GAR_Remb_10_Taux = 0
        A_GAR_Index_Taux_L1 = 0
        A_GAR_Index_Taux_L2 = 0
        A_GAR_Index_Taux_L3 = 0
        A_GAR_Index_Taux_L4 = 0
        A_GAR_IndemRetro_L1_Taux = 0
        A_GAR_IndemRetro_L2_Taux = 0
        A_GAR_IndemRetro_L3_Taux = 0
        A_GAR_IndemRetro_L4_Taux = 0
        A_GAR_AssM_Comp_Taux = 0
        A_GAR_VIH_Prof_L1_Taux = 0
        A_GAR_VIH_Prof_L2_Taux = 0
        A_GAR_VIH_Prof_L3_Taux = 0
        A_GAR_VIH_Prof_L4_Taux = 0
        A_GAR_DMA_Taux = 0
    End Sub
    '
    Public Sub Clear_B()
        B__Tot_Primes_An = 0
        B__Tot_Primes_Ms = 0
        B_L1_Inval_Taux = 0
    End Sub
    '
    Public Sub Clear_C()
        C__Max_Classe = 0
        ''
        C__Tot_Primes_An = 0
        C__Tot_Primes_Ms = 0
        ''
        C_FGE_Taux = 0
        C_SoldeDisp_Mt = 0
        C_GAR_Inval_Part_Taux = 0
        C_GAR_GA_Taux = 0
        C_GAR_VIH_Prof_Taux = 0
    End Sub
    '
End Class
'
Public Class cPaire_A
    '
    ' Client * Assurabilité
    Public Cli_NoClient As Integer
    Public Cli_Titulaire As String
    Public Cli_ClasseCd As String
    Public Cli_SalaireAnn As Integer
    Public Cli_TravDomicile As Boolean
    Public Cli_RabaisPcent As Integer               '*
    Public Cli_RabaisGrp As String                  '*
    Public Cli_RIG_ON As Boolean                    '*
    Public Cli_SprimeInvalPcent As Integer          '* (Assurabilité)
    Public Cli_SprimeAssViePcent As Integer         '* (Assurabilité)
    '
    Public A_StructPrime As String                  ' 1PAI / 3MAX / 3MAO
    ''' <summary>
    ''' A_PrestImposab is reset in Clear_A but B_PrestImposab in Clear_B, so each flag follows the
    ''' reset of its own section.
    ''' </summary>
    Public A_PrestImposab As Boolean                ' AccordGlobal
    Public B_PrestImposab As Boolean                ' AccordGlobal
    '
    Public A_L1_MtInval As Decimal
    Public A_L1_Carence As String                   ' Qui est aussi Selection/Coche pour type de carence sur cette ligne
    Public A_L1_Periode As String                   ' Qui est aussi Selection/Coche pour type de période sur cette ligne
    Public A_L1_MtAssVie As Decimal
    Public A_L1_MtPrimeInval_An As Decimal
    Public A_L1_MtPrimeAssVi_An As Decimal
    Public A_L1_MtPrimeInval_Ms As Decimal
    Public A_L1_MtPrimeAssVi_Ms As Decimal
    '
    Public A_L2_MtInval As Decimal
    Public A_L2_Carence As String                   ' Qui est aussi Selection/Coche pour type de carence sur cette ligne
    Public A_L2_Periode As String                   ' Qui est aussi Selection/Coche pour type de période sur cette ligne
    Public A_L2_MtAssVie As Decimal
    Public A_L2_MtPrimeInval_An As Decimal
    Public A_L2_MtPrimeAssVi_An As Decimal
    Public A_L2_MtPrimeInval_Ms As Decimal
    Public A_L2_MtPrimeAssVi_Ms As Decimal
    '
    Public A_L3_MtInval As Decimal
    Public A_L3_Carence As String                   ' Qui est aussi Selection/Coche pour type de carence sur cette ligne
    Public A_L3_Periode As String                   ' Qui est aussi Selection/Coche pour type de période sur cette ligne
    Public A_L3_MtAssVie As Decimal
    Public A_L3_MtPrimeInval_An As Decimal
    Public A_L3_MtPrimeAssVi_An As Decimal
    Public A_L3_MtPrimeInval_Ms As Decimal
    Public A_L3_MtPrimeAssVi_Ms As Decimal
    '
    Public A_L4_MtInval As Decimal
    Public A_L4_Carence As String                   ' Qui est aussi Selection/Coche pour type de carence sur cette ligne
    Public A_L4_Periode As String                   ' Qui est aussi Selection/Coche pour type de période sur cette ligne
    Public A_L4_MtAssVie As Decimal
    Public A_L4_MtPrimeInval_An As Decimal
    Public A_L4_MtPrimeAssVi_An As Decimal
    Public A_L4_MtPrimeInval_Ms As Decimal
    Public A_L4_MtPrimeAssVi_Ms As Decimal
    '
    Public A_GAR_GA_ON As Boolean                   ' PAS NÉCESSAIRE
    Public A_GAR_GA_Mt As Decimal
    Public A_GAR_GA_Nb_Tranches As Int16            ' PAS NÉCESSAIRE
    Public A_GAR_GA_Carence As String
    Public A_GAR_GA_Periode As String
    Public A_GAR_GA_Prime_An As Decimal
    Public A_GAR_GA_Prime_Ms As Decimal
    '
    Public A_GAR_Prof_Hab_ON As Boolean 'NÉCESSAIRE
    Public A_GAR_Prof_Hab_CdDuree As String
    Public A_GAR_Prof_Hab_L1_Prime_An As Decimal
    Public A_GAR_Prof_Hab_L1_Prime_Ms As Decimal
    Public A_GAR_Prof_Hab_L2_Prime_An As Decimal
    Public A_GAR_Prof_Hab_L2_Prime_Ms As Decimal
    Public A_GAR_Prof_Hab_L3_Prime_An As Decimal
    Public A_GAR_Prof_Hab_L3_Prime_Ms As Decimal
    Public A_GAR_Prof_Hab_L4_Prime_An As Decimal
    Public A_GAR_Prof_Hab_L4_Prime_Ms As Decimal
    '
    Public A_GAR_Inv_Part_ON As Boolean 'NÉCESSAIRE
    Public A_GAR_Inv_Part_CdDuree As String
    Public A_GAR_Inv_Part_L1_Prime_An As Decimal
    Public A_GAR_Inv_Part_L1_Prime_Ms As Decimal
    Public A_GAR_Inv_Part_L2_Prime_An As Decimal
    Public A_GAR_Inv_Part_L2_Prime_Ms As Decimal
    Public A_GAR_Inv_Part_L3_Prime_An As Decimal
    Public A_GAR_Inv_Part_L3_Prime_Ms As Decimal
    Public A_GAR_Inv_Part_L4_Prime_An As Decimal
    Public A_GAR_Inv_Part_L4_Prime_Ms As Decimal
    '
    Public A_GAR_Inv_Resid_ON As Boolean 'NÉCESSAIRE
    Public A_GAR_Inv_Resid_L1_Prime_An As Decimal
    Public A_GAR_Inv_Resid_L1_Prime_Ms As Decimal
    Public A_GAR_Inv_Resid_L2_Prime_An As Decimal
    Public A_GAR_Inv_Resid_L2_Prime_Ms As Decimal
    Public A_GAR_Inv_Resid_L3_Prime_An As Decimal
    Public A_GAR_Inv_Resid_L3_Prime_Ms As Decimal
    Public A_GAR_Inv_Resid_L4_Prime_An As Decimal
    Public A_GAR_Inv_Resid_L4_Prime_Ms As Decimal
    '
    Public A_GAR_Remb_10_ON As Boolean 'NÉCESSAIRE
    ''' <summary>
    ''' A_GAR_Rdp_Chosen has no Remb_10 in its name but sits in this group and is cleared with it in
    ''' Clear_A.
    ''' </summary>
    Public A_GAR_Rdp_Chosen As String
    Public A_GAR_Remb_10_Som_Primes As Decimal
    Public A_GAR_Remb_10_Carence As String
    ''' <summary>
    ''' An Int16 rank next to the string A_GAR_Remb_10_Carence; Clear_A resets the rank to 0 and the
    ''' string to "".
    ''' </summary>
    Public A_GAR_Remb_10_Carence_Rang As Int16
    Public A_GAR_Remb_10_Prime_An As Decimal
    Public A_GAR_Remb_10_Prime_Ms As Decimal
    '
    Public A_GAR_Index_ON As Boolean 'NÉCESSAIRE
    Public A_GAR_Index_L1_Prime_An As Decimal
    Public A_GAR_Index_L1_Prime_Ms As Decimal
    Public A_GAR_Index_L2_Prime_An As Decimal
    Public A_GAR_Index_L2_Prime_Ms As Decimal
    Public A_GAR_Index_L3_Prime_An As Decimal
    Public A_GAR_Index_L3_Prime_Ms As Decimal
    Public A_GAR_Index_L4_Prime_An As Decimal
    Public A_GAR_Index_L4_Prime_Ms As Decimal
    '
    Public A_GAR_IndemRetro_ON As Boolean 'NÉCESSAIRE
    Public A_GAR_IndemRetro_L1_Prime_An As Decimal
    Public A_GAR_IndemRetro_L1_Prime_Ms As Decimal
    Public A_GAR_IndemRetro_L2_Prime_An As Decimal
    Public A_GAR_IndemRetro_L2_Prime_Ms As Decimal
    Public A_GAR_IndemRetro_L3_Prime_An As Decimal
    Public A_GAR_IndemRetro_L3_Prime_Ms As Decimal
    Public A_GAR_IndemRetro_L4_Prime_An As Decimal
    Public A_GAR_IndemRetro_L4_Prime_Ms As Decimal
    '
    Public A_GAR_AssM_Comp_ON As Boolean
    Public A_GAR_AssM_Comp_Prime_An As Decimal
    Public A_GAR_AssM_Comp_Prime_Ms As Decimal
    '
    Public A_GAR_VIH_Prof_ON As Boolean
    Public A_GAR_VIH_Prof_L1_Prime_An As Decimal
    Public A_GAR_VIH_Prof_L1_Prime_Ms As Decimal
    Public A_GAR_VIH_Prof_L2_Prime_An As Decimal
    Public A_GAR_VIH_Prof_L2_Prime_Ms As Decimal
    Public A_GAR_VIH_Prof_L3_Prime_An As Decimal 'NÉCESSAIRE
    Public A_GAR_VIH_Prof_L3_Prime_Ms As Decimal
    Public A_GAR_VIH_Prof_L4_Prime_An As Decimal
    Public A_GAR_VIH_Prof_L4_Prime_Ms As Decimal
    '
    Public A_GAR_DMA_ON As Boolean
    Public A_GAR_DMA_Mt As Decimal
    Public A_GAR_DMA_Prime_An As Decimal
    Public A_GAR_DMA_Prime_Ms As Decimal
    '
    ' Client * Invalidite
    Public B_L1_MtInval As Decimal
    Public B_L1_MtPrimeInval_An As Decimal
    Public B_L1_MtPrimeInval_Ms As Decimal
    '
    ' CLients * Frais Genéraux Employé
    Public C_StructPrime As String
    Public C_FGE_MtInval As Decimal
    Public C_FGE_Carence As String
    Public C_FGE_Prime_An As Decimal
    Public C_FGE_Prime_Ms As Decimal
    '
    ' Clients ** Garanties Additionnelles
    Public C_GAR_Inv_Part_ON As Boolean
    Public C_GAR_Inv_Part_CdDuree As String
    Public C_GAR_Inv_Part_Prime_An As Decimal
    Public C_GAR_Inv_Part_Prime_Ms As Decimal
    '
    Public C_GAR_GA_ON As Boolean
    Public C_GAR_GA_Mt As Decimal
    Public C_GAR_GA_Nb_Tranches As Int16
    Public C_GAR_GA_Prime_An As Decimal
    Public C_GAR_GA_Prime_Ms As Decimal
    '
    Public C_GAR_VIH_Prof_ON As Boolean
    Public C_GAR_VIH_Prof_Prime_An As Decimal
    Public C_GAR_VIH_Prof_Prime_Ms As Decimal
    '
    Public C_FGE_RestoCD_ON As Boolean
    ''' <summary>
    ''' Read by PeriodeIndemniteFGE, which turns this code into 12, 24 or 0.
    ''' </summary>
    Public C_FGE_PeriodeIndemn As String
    '
    ' AJOUTS POUR CALCULS
    '
    Public A__Tot_Primes_An As Decimal
    Public B__Tot_Primes_An As Decimal
    Public C__Tot_Primes_An As Decimal
    '
    Public Sub Clear_A()
        Cli_NoClient = 0
        Cli_Titulaire = ""
        Cli_ClasseCd = ""
        Cli_SalaireAnn = 0
        Cli_TravDomicile = False
        Cli_RabaisPcent = 0
        Cli_RabaisGrp = ""
        Cli_RIG_ON = False
        Cli_SprimeInvalPcent = 0
        Cli_SprimeAssViePcent = 0
        '
        A_StructPrime = ""
        A_PrestImposab = False
        '
        A_L1_MtInval = 0
        A_L1_Carence = ""
        A_L1_Periode = ""
        A_L1_MtAssVie = 0
        A_L1_MtPrimeInval_An = 0
        A_L1_MtPrimeAssVi_An = 0
        A_L1_MtPrimeInval_Ms = 0
        A_L1_MtPrimeAssVi_Ms = 0
        '
        A_L2_MtInval = 0
        A_L2_Carence = ""
        A_L2_Periode = ""
        A_L2_MtAssVie = 0
        A_L2_MtPrimeInval_An = 0
        A_L2_MtPrimeAssVi_An = 0
        A_L2_MtPrimeInval_Ms = 0
        A_L2_MtPrimeAssVi_Ms = 0
        '
        A_L3_MtInval = 0
        A_L3_Carence = ""
        A_L3_Periode = ""
        A_L3_MtAssVie = 0
        A_L3_MtPrimeInval_An = 0
        A_L3_MtPrimeAssVi_An = 0
        A_L3_MtPrimeInval_Ms = 0
        A_L3_MtPrimeAssVi_Ms = 0
        '
        A_L4_MtInval = 0
        A_L4_Carence = ""
        A_L4_Periode = ""
        A_L4_MtAssVie = 0
        A_L4_MtPrimeInval_An = 0
        A_L4_MtPrimeAssVi_An = 0
        A_L4_MtPrimeInval_Ms = 0
        A_L4_MtPrimeAssVi_Ms = 0
        '
        A_GAR_GA_ON = False
        A_GAR_GA_Mt = 0
        A_GAR_GA_Nb_Tranches = 0
        A_GAR_GA_Carence = ""
        A_GAR_GA_Periode = ""
        A_GAR_GA_Prime_An = 0
        A_GAR_GA_Prime_Ms = 0
        '
        A_GAR_Prof_Hab_ON = False
        A_GAR_Prof_Hab_CdDuree = ""
        A_GAR_Prof_Hab_L1_Prime_An = 0
        A_GAR_Prof_Hab_L1_Prime_Ms = 0
        A_GAR_Prof_Hab_L2_Prime_An = 0
        A_GAR_Prof_Hab_L2_Prime_Ms = 0
        A_GAR_Prof_Hab_L3_Prime_An = 0
        A_GAR_Prof_Hab_L3_Prime_Ms = 0
        A_GAR_Prof_Hab_L4_Prime_An = 0
        A_GAR_Prof_Hab_L4_Prime_Ms = 0
        '
        A_GAR_Inv_Part_ON = False
        A_GAR_Inv_Part_CdDuree = ""
        A_GAR_Inv_Part_L1_Prime_An = 0
        A_GAR_Inv_Part_L1_Prime_Ms = 0
        A_GAR_Inv_Part_L2_Prime_An = 0
        A_GAR_Inv_Part_L2_Prime_Ms = 0
        A_GAR_Inv_Part_L3_Prime_An = 0
        A_GAR_Inv_Part_L3_Prime_Ms = 0
        A_GAR_Inv_Part_L4_Prime_An = 0
        A_GAR_Inv_Part_L4_Prime_Ms = 0
        '
        A_GAR_Inv_Resid_ON = False
        A_GAR_Inv_Resid_L1_Prime_An = 0
        A_GAR_Inv_Resid_L1_Prime_Ms = 0
        A_GAR_Inv_Resid_L2_Prime_An = 0
        A_GAR_Inv_Resid_L2_Prime_Ms = 0
        A_GAR_Inv_Resid_L3_Prime_An = 0
        A_GAR_Inv_Resid_L3_Prime_Ms = 0
        A_GAR_Inv_Resid_L4_Prime_An = 0
        A_GAR_Inv_Resid_L4_Prime_Ms = 0
        '
        A_GAR_Remb_10_ON = False
        A_GAR_Rdp_Chosen = ""
        A_GAR_Remb_10_Som_Primes = 0
        A_GAR_Remb_10_Carence = ""
        A_GAR_Remb_10_Carence_Rang = 0
        A_GAR_Remb_10_Prime_An = 0
        A_GAR_Remb_10_Prime_Ms = 0
        '
        A_GAR_Index_ON = False
        A_GAR_Index_L1_Prime_An = 0
        A_GAR_Index_L1_Prime_Ms = 0
        A_GAR_Index_L2_Prime_An = 0
        A_GAR_Index_L2_Prime_Ms = 0
        A_GAR_Index_L3_Prime_An = 0
        A_GAR_Index_L3_Prime_Ms = 0
        A_GAR_Index_L4_Prime_An = 0
        A_GAR_Index_L4_Prime_Ms = 0
        '
        A_GAR_IndemRetro_ON = False
        A_GAR_IndemRetro_L1_Prime_An = 0
        A_GAR_IndemRetro_L1_Prime_Ms = 0
        A_GAR_IndemRetro_L2_Prime_An = 0
        A_GAR_IndemRetro_L2_Prime_Ms = 0
        A_GAR_IndemRetro_L3_Prime_An = 0
        A_GAR_IndemRetro_L3_Prime_Ms = 0
        A_GAR_IndemRetro_L4_Prime_An = 0
        A_GAR_IndemRetro_L4_Prime_Ms = 0
        '
        A_GAR_AssM_Comp_ON = False
        A_GAR_AssM_Comp_Prime_An = 0
        A_GAR_AssM_Comp_Prime_Ms = 0
        '
        A_GAR_VIH_Prof_ON = False
        A_GAR_VIH_Prof_L1_Prime_An = 0
        A_GAR_VIH_Prof_L1_Prime_Ms = 0
        A_GAR_VIH_Prof_L2_Prime_An = 0
        A_GAR_VIH_Prof_L2_Prime_Ms = 0
        A_GAR_VIH_Prof_L3_Prime_An = 0
        A_GAR_VIH_Prof_L3_Prime_Ms = 0
        A_GAR_VIH_Prof_L4_Prime_An = 0
        A_GAR_VIH_Prof_L4_Prime_Ms = 0
        '
        A_GAR_DMA_ON = False
        A_GAR_DMA_Mt = 0
        A_GAR_DMA_Prime_An = 0
        A_GAR_DMA_Prime_Ms = 0
        '
    End Sub
    '
    Public Sub Clear_B()
        B_PrestImposab = False
        B_L1_MtInval = 0
        B_L1_MtPrimeInval_An = 0
        B_L1_MtPrimeInval_Ms = 0
    End Sub
    '
    Public Sub Clear_C()
        C_StructPrime = ""
        C_FGE_MtInval = 0
        C_FGE_Carence = ""
        C_FGE_Prime_An = 0
        C_FGE_Prime_Ms = 0
        C_GAR_Inv_Part_ON = False
        C_GAR_Inv_Part_CdDuree = ""
        C_GAR_Inv_Part_Prime_An = 0
        C_GAR_Inv_Part_Prime_Ms = 0
        C_GAR_GA_ON = False
        C_GAR_GA_Mt = 0
        C_GAR_GA_Nb_Tranches = 0
        C_GAR_GA_Prime_An = 0
        C_GAR_GA_Prime_Ms = 0
        C_GAR_VIH_Prof_ON = False
        C_GAR_VIH_Prof_Prime_An = 0
        C_GAR_VIH_Prof_Prime_Ms = 0
        C_FGE_RestoCD_ON = False
        C_FGE_PeriodeIndemn = ""
        A__Tot_Primes_An = 0
        B__Tot_Primes_An = 0
        C__Tot_Primes_An = 0
    End Sub
    '
    ReadOnly Property PeriodeIndemniteFGE() As Int32
        Get
            ' Under Option Compare Text the test ignores case, so "12m" also returns 12; a field
            ' still Nothing compares like "" in Visual Basic and falls through to 0.
            If C_FGE_PeriodeIndemn = "12M" Then
                Return 12
            ElseIf C_FGE_PeriodeIndemn = "24M" Then
                Return 24
            Else
                Return 0
            End If
        End Get
    End Property
    '
End Class
'
Public Class cCALC_AssDette
    '
    Public AD__Max_Tot As Decimal                    ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    '
    Public AD__Tot_Primes_An As Decimal              ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    Public AD__Tot_Primes_Ms As Decimal              ' NÉCESSAIRE POUR AFFICHER DEDANS LES ÉTAPES
    '
    Public AD_L1_Inval_Taux As Decimal
    Public AD_L1_Inval_Car_Rang As Int16              ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    Public AD_L1_Inval_Per_Rang As Int16              ' NÉCESSAIRE POUR AFFICHER DANS LES ÉTAPES
    Public AD_L1_AssVi_Taux As Decimal
    Public AD_L2_Inval_Taux As Decimal
    Public AD_L2_Inval_Car_Rang As Int16
    Public AD_L2_Inval_Per_Rang As Int16
    Public AD_L2_AssVi_Taux As Decimal
    Public AD_L3_Inval_Taux As Decimal
    Public AD_L3_Inval_Car_Rang As Int16
    Public AD_L3_Inval_Per_Rang As Int16
    Public AD_L3_AssVi_Taux As Decimal
    ''' <summary>
    ''' One value for the whole set, like A_Lx_SoldeDisp_Mt in cCALC_Paire.
    ''' </summary>
    Public AD_SoldeDisp_Mt As Decimal
    '
    Public AD_GAR_GA_Ligne_MAX_Car_Per As String
    Public AD_GAR_GA_Taux As Decimal
    Public AD_GAR_Prof_Hab_Taux_L1 As Decimal
    Public AD_GAR_Prof_Hab_Taux_L2 As Decimal
    Public AD_GAR_Inval_Part_Taux_L1 As Decimal
    Public AD_GAR_Inval_Part_Taux_L2 As Decimal
    '
    Public AD_GAR_Remb_15_Ligne_MIN_Car As String
    Public AD_GAR_Remb_15_Taux As Decimal
    Public AD_GAR_IndemRetro_L1_Taux As Decimal
    Public AD_GAR_IndemRetro_L2_Taux As Decimal
    Public AD_GAR_VIH_Prof_L1_Taux As Decimal
    Public AD_GAR_VIH_Prof_L2_Taux As Decimal
    ''' <summary>
    ''' ProlongInv and CreanceConj rates exist only in this class, not in cCALC_Paire.
    ''' </summary>
    Public AD_GAR_ProlongInv_L1_Taux As Decimal
    Public AD_GAR_ProlongInv_L2_Taux As Decimal
    Public AD_GAR_CreanceConj_L1_Taux As Decimal
    Public AD_GAR_CreanceConj_L2_Taux As Decimal
    '
    Public Sub Clear_AD()
        AD__Max_Tot = 0
        ''
        AD__Tot_Primes_An = 0
        AD__Tot_Primes_Ms = 0
        AD_L1_Inval_Taux = 0
        AD_L1_Inval_Car_Rang = 0
        AD_L1_Inval_Per_Rang = 0
        AD_L1_AssVi_Taux = 0
        AD_L2_Inval_Taux = 0
        AD_L2_Inval_Car_Rang = 0
        AD_L2_Inval_Per_Rang = 0
        AD_L2_AssVi_Taux = 0
        AD_L3_Inval_Taux = 0
        AD_L3_Inval_Car_Rang = 0
        AD_L3_Inval_Per_Rang = 0
        AD_L3_AssVi_Taux = 0
        AD_SoldeDisp_Mt = 0
        ''
        AD_GAR_GA_Ligne_MAX_Car_Per = ""
        AD_GAR_GA_Taux = 0
        AD_GAR_Prof_Hab_Taux_L1 = 0
        AD_GAR_Prof_Hab_Taux_L2 = 0
        AD_GAR_Inval_Part_Taux_L1 = 0
        AD_GAR_Inval_Part_Taux_L2 = 0
        ''
        AD_GAR_Remb_15_Ligne_MIN_Car = ""
        AD_GAR_Remb_15_Taux = 0
        AD_GAR_IndemRetro_L1_Taux = 0
        AD_GAR_IndemRetro_L2_Taux = 0
        AD_GAR_VIH_Prof_L1_Taux = 0
        AD_GAR_VIH_Prof_L2_Taux = 0
        AD_GAR_ProlongInv_L1_Taux = 0
        AD_GAR_ProlongInv_L2_Taux = 0
        AD_GAR_CreanceConj_L1_Taux = 0
        AD_GAR_CreanceConj_L2_Taux = 0
        '
        AD_GAR_CreanceConj_L2_Taux = 0
        '
    End Sub
    '
End Class
'
