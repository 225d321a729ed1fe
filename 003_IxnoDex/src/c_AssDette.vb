''' <summary>
''' Carries one quote's client data, choices and resulting premiums as public fields that other code
''' sets and reads; the class calculates nothing itself. Lines L1 to L3 each hold amounts, Carence
''' and Periode codes and _An/_Ms premiums, and each AD_GAR group is switched by its own _ON flag.
''' Clear_AD resets numbers to 0, strings to "" and flags to False, except AD_ProtectPerso, which it
''' sets to True. It leaves the ProlongInv L1–L3 and CreanceConj L1–L2 _Mt amounts untouched, so
''' those carry over into the next quote unless assigned again.
''' </summary>
Public Class c_AssDette

  Public Cli_NoClient As Integer
  Public Cli_Titulaire As String
  Public Cli_ClasseCd As String
  Public Cli_SalaireAnn As Integer
  Public Cli_TravDomicile As Boolean
  Public Cli_SprimeInvalPcent As Integer
  Public Cli_SprimeAssViePcent As Integer

  Public AD_StructPrime As String
  Public AD_ProtectPerso As Boolean
  Public AD_ProtectCom As Boolean
  Public AD_ProtectMulti As Boolean
  Public AD_ProtectMedecin As Boolean
  Public AD_DroitTransform As Boolean

  Public AD_L1_MtInval As Decimal
  Public AD_L1_Carence As String
  Public AD_L1_Periode As String
  Public AD_L1_MtAssVie As Decimal
  Public AD_L1_MtPrimeInval_An As Decimal
  Public AD_L1_MtPrimeAssVi_An As Decimal
  Public AD_L1_MtPrimeInval_Ms As Decimal
  Public AD_L1_MtPrimeAssVi_Ms As Decimal

  Public AD_L2_MtInval As Decimal
  Public AD_L2_Carence As String
  Public AD_L2_Periode As String
  Public AD_L2_MtAssVie As Decimal
  Public AD_L2_MtPrimeInval_An As Decimal
  Public AD_L2_MtPrimeAssVi_An As Decimal
  Public AD_L2_MtPrimeInval_Ms As Decimal
  Public AD_L2_MtPrimeAssVi_Ms As Decimal

  Public AD_L3_MtInval As Decimal
  Public AD_L3_Carence As String
  Public AD_L3_Periode As String
  Public AD_L3_MtAssVie As Decimal
  Public AD_L3_MtPrimeInval_An As Decimal
  Public AD_L3_MtPrimeAssVi_An As Decimal
  Public AD_L3_MtPrimeInval_Ms As Decimal
  Public AD_L3_MtPrimeAssVi_Ms As Decimal

  Public AD_GAR_GA_ON As Boolean
  Public AD_GAR_GA_Mt As Decimal
  Public AD_GAR_GA_Nb_Tranches As Short
  Public AD_GAR_GA_Carence As String
  Public AD_GAR_GA_Periode As String

  Public AD_GAR_GA_Prime_An As Decimal
  Public AD_GAR_GA_Prime_Ms As Decimal

  Public AD_GAR_GA_BaseMt As Decimal
  Public AD_GAR_GA_BaseCarence As String
  Public AD_GAR_GA_BasePeriode As String

  Public AD_GAR_Prof_Hab_ON As Boolean
  Public AD_GAR_Prof_Hab_CdDuree As String
  Public AD_GAR_Prof_Hab_L1_Prime_An As Decimal
  Public AD_GAR_Prof_Hab_L1_Prime_Ms As Decimal
  Public AD_GAR_Prof_Hab_L2_Prime_An As Decimal
  Public AD_GAR_Prof_Hab_L2_Prime_Ms As Decimal

  Public AD_GAR_Inv_Part_ON As Boolean
  Public AD_GAR_Inv_Part_CdDuree As String
  Public AD_GAR_Inv_Part_L1_Prime_An As Decimal
  Public AD_GAR_Inv_Part_L1_Prime_Ms As Decimal
  Public AD_GAR_Inv_Part_L2_Prime_An As Decimal
  Public AD_GAR_Inv_Part_L2_Prime_Ms As Decimal

  Public AD_GAR_Remb_15_ON As Boolean
  Public AD_GAR_Rdp_Chosen As String
  Public AD_GAR_Remb_15_Som_Primes As Decimal
  Public AD_GAR_Remb_15_Carence As String
  Public AD_GAR_Remb_15_Carence_Rang As Short
  Public AD_GAR_Remb_15_Prime_An As Decimal
  Public AD_GAR_Remb_15_Prime_Ms As Decimal

  Public AD_GAR_IndemRetro_ON As Boolean
  Public AD_GAR_IndemRetro_L1_Prime_An As Decimal
  Public AD_GAR_IndemRetro_L1_Prime_Ms As Decimal
  Public AD_GAR_IndemRetro_L2_Prime_An As Decimal
  Public AD_GAR_IndemRetro_L2_Prime_Ms As Decimal

  Public AD_GAR_VIH_Prof_ON As Boolean
  Public AD_GAR_VIH_Prof_L1_Prime_An As Decimal
  Public AD_GAR_VIH_Prof_L1_Prime_Ms As Decimal
  Public AD_GAR_VIH_Prof_L2_Prime_An As Decimal
  Public AD_GAR_VIH_Prof_L2_Prime_Ms As Decimal

  Public AD_GAR_ProlongInv_ON As Boolean
  Public AD_GAR_ProlongInv_L1_Mt As Decimal
  Public AD_GAR_ProlongInv_L2_Mt As Decimal
  Public AD_GAR_ProlongInv_L3_Mt As Decimal
  Public AD_GAR_ProlongInv_L1_Prime_An As Decimal
  Public AD_GAR_ProlongInv_L1_Prime_Ms As Decimal
  Public AD_GAR_ProlongInv_L2_Prime_An As Decimal
  Public AD_GAR_ProlongInv_L2_Prime_Ms As Decimal

  Public AD_GAR_CreanceConj_ON As Boolean
  Public AD_GAR_CreanceConj_L1_Mt As Decimal
  Public AD_GAR_CreanceConj_L2_Mt As Decimal
  Public AD_GAR_CreanceConj_L1_Prime_An As Decimal
  Public AD_GAR_CreanceConj_L1_Prime_Ms As Decimal
  Public AD_GAR_CreanceConj_L2_Prime_An As Decimal
  Public AD_GAR_CreanceConj_L2_Prime_Ms As Decimal

  Public AD__Tot_Primes_An As Decimal

  Public sub Clear_AD()
        Cli_NoClient             = 0
        Cli_Titulaire            = ""
        Cli_ClasseCd             = ""
        Cli_SalaireAnn           = 0

        Cli_TravDomicile         = False
        Cli_SprimeInvalPcent     = 0
        Cli_SprimeAssViePcent    = 0

        AD_StructPrime           = ""
        AD_ProtectPerso          = True
        AD_ProtectCom            = False
        AD_ProtectMulti          = False
        AD_ProtectMedecin        = False
        AD_DroitTransform        = False

        AD_L1_MtInval            = 0
        AD_L1_Carence            = ""
        AD_L1_Periode            = ""
        AD_L1_MtAssVie           = 0
        AD_L1_MtPrimeInval_An    = 0
        AD_L1_MtPrimeAssVi_An    = 0
        AD_L1_MtPrimeInval_Ms    = 0
        AD_L1_MtPrimeAssVi_Ms    = 0

        AD_L2_MtInval            = 0
        AD_L2_Carence            = ""
        AD_L2_Periode            = ""
        AD_L2_MtAssVie           = 0
        AD_L2_MtPrimeInval_An    = 0
        AD_L2_MtPrimeAssVi_An    = 0
        AD_L2_MtPrimeInval_Ms    = 0
        AD_L2_MtPrimeAssVi_Ms    = 0

        AD_L3_MtInval            = 0
        AD_L3_Carence            = ""
        AD_L3_Periode            = ""
        AD_L3_MtAssVie           = 0
        AD_L3_MtPrimeInval_An    = 0
        AD_L3_MtPrimeAssVi_An    = 0
        AD_L3_MtPrimeInval_Ms    = 0
        AD_L3_MtPrimeAssVi_Ms    = 0

        AD_GAR_GA_ON             = False
        AD_GAR_GA_Mt             = 0
        AD_GAR_GA_Nb_Tranches    = 0
        AD_GAR_GA_Carence        = ""
        AD_GAR_GA_Periode        = ""
        AD_GAR_GA_Prime_An       = 0
        AD_GAR_GA_Prime_Ms       = 0
        AD_GAR_GA_BaseMt         = 0
        AD_GAR_GA_BaseCarence    = ""
        AD_GAR_GA_BasePeriode    = ""

        AD_GAR_Prof_Hab_ON         = False
        AD_GAR_Prof_Hab_CdDuree    = ""
        AD_GAR_Prof_Hab_L1_Prime_An   = 0
        AD_GAR_Prof_Hab_L1_Prime_Ms   = 0
        AD_GAR_Prof_Hab_L2_Prime_An   = 0
        AD_GAR_Prof_Hab_L2_Prime_Ms   = 0

        AD_GAR_Inv_Part_ON        = False
        AD_GAR_Inv_Part_CdDuree   = ""
        AD_GAR_Inv_Part_L1_Prime_An  = 0
        AD_GAR_Inv_Part_L1_Prime_Ms  = 0
        AD_GAR_Inv_Part_L2_Prime_An  = 0
        AD_GAR_Inv_Part_L2_Prime_Ms  = 0

        AD_GAR_Remb_15_ON                 = False
        AD_GAR_Rdp_Chosen                 = ""
        AD_GAR_Remb_15_Som_Primes         = 0
        AD_GAR_Remb_15_Carence            = ""
        AD_GAR_Remb_15_Carence_Rang       = 0
        AD_GAR_Remb_15_Prime_An           = 0
        AD_GAR_Remb_15_Prime_Ms           = 0

        AD_GAR_IndemRetro_ON              = False
        AD_GAR_IndemRetro_L1_Prime_An     = 0
        AD_GAR_IndemRetro_L1_Prime_Ms     = 0
        AD_GAR_IndemRetro_L2_Prime_An     = 0
        AD_GAR_IndemRetro_L2_Prime_Ms     = 0

        AD_GAR_VIH_Prof_ON                = False
        AD_GAR_VIH_Prof_L1_Prime_An       = 0
        AD_GAR_VIH_Prof_L1_Prime_Ms       = 0
        AD_GAR_VIH_Prof_L2_Prime_An       = 0
        AD_GAR_VIH_Prof_L2_Prime_Ms       = 0

        AD_GAR_ProlongInv_ON              = False
        AD_GAR_ProlongInv_L1_Prime_An     = 0
        AD_GAR_ProlongInv_L1_Prime_Ms     = 0
        AD_GAR_ProlongInv_L2_Prime_An     = 0
        AD_GAR_ProlongInv_L2_Prime_Ms     = 0

        AD_GAR_CreanceConj_ON             = False
        AD_GAR_CreanceConj_L1_Prime_An    = 0
        AD_GAR_CreanceConj_L1_Prime_Ms    = 0
        AD_GAR_CreanceConj_L2_Prime_An    = 0
        AD_GAR_CreanceConj_L2_Prime_Ms    = 0

        AD__Tot_Primes_An     = 0

  End Sub

End Class
