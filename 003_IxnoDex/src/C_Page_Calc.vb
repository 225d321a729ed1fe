''' <summary>
''' Holds the working figures of one calculation page as public fields that callers fill and read
''' directly; nothing in the class computes them. There are Taux fields for lettered items under
''' INV, HOS and AUT, plus, for each of the B1 and B2 groups, a Taux and an _An/_Ms premium pair for
''' every mix of REG, VIE or RPD with T10 or T20, beside fee and total pairs. Clear sets every field
''' back to zero for reuse, except INV_B_Mt_Max_Acc_N_Integ, which it never touches and which
''' therefore keeps its last assigned value.
''' </summary>
Public Class c_Page_Calc
  Public Frais_Admin_An As Decimal
  Public Frais_Admin_Ms As Decimal
  Public Tot_Primes_An As Decimal
  Public Tot_Primes_Ms As Decimal


  Public INV_B_Mt_Max_Acc_N_Integ As Decimal

  Public INV_B_Taux_Acc_N_Integ As Decimal
  Public INV_C_Taux_Acc_O_Integ As Decimal
  Public INV_D_Taux_Acc_60_P As Decimal
  Public INV_E_Taux_Mal_N_Integ As Decimal
  Public INV_F_Taux_Mal_O_Integ As Decimal
  Public INV_Inv_Part__Nb_GetTaux As Integer
  Public INV_Inv_Part_Taux_B_Partiel As Decimal
  Public INV_Inv_Part_Taux_C_Partiel As Decimal
  Public INV_Inv_Part_Taux_E_Partiel As Decimal
  Public INV_Inv_Part_Taux_F_Partiel As Decimal

  Public HOS_J_Taux_Hosp_Acc_Mal As Decimal
  Public HOS_I_Taux_Hosp_Acc As Decimal
  Public HOS_H_Taux_RembF_Acc_Mal As Decimal
  Public HOS_G_Taux_RembF_Acc As Decimal
  Public HOS_K_Taux_Deces_Mutil As Decimal
  Public HOS_L_Taux_Ass_Vie As Decimal
  Public HOS_M_Taux_Fracture As Decimal

  Public AUT_A_Taux_Exo_Prime As Decimal
  Public AUT_N_Taux_Ret_Prime As Decimal

  Public MG_B1_REG_T10_Taux As Decimal
  Public MG_B1_REG_T20_Taux As Decimal
  Public MG_B1_VIE_T10_Taux As Decimal
  Public MG_B1_VIE_T20_Taux As Decimal
  Public MG_B1_RPD_T10_Taux As Decimal
  Public MG_B1_RPD_T20_Taux As Decimal

  Public MG_B1_REG_T10Prime_An As Decimal
  Public MG_B1_REG_T10Prime_Ms As Decimal
  Public MG_B1_REG_T20Prime_An As Decimal
  Public MG_B1_REG_T20Prime_Ms As Decimal
  Public MG_B1_VIE_T10Prime_An As Decimal
  Public MG_B1_VIE_T10Prime_Ms As Decimal
  Public MG_B1_VIE_T20Prime_An As Decimal
  Public MG_B1_VIE_T20Prime_Ms As Decimal
  Public MG_B1_RPD_T10Prime_An As Decimal
  Public MG_B1_RPD_T10Prime_Ms As Decimal
  Public MG_B1_RPD_T20Prime_An As Decimal
  Public MG_B1_RPD_T20Prime_Ms As Decimal

  Public MG_B2_REG_T10_Taux As Decimal
  Public MG_B2_REG_T20_Taux As Decimal
  Public MG_B2_VIE_T10_Taux As Decimal
  Public MG_B2_VIE_T20_Taux As Decimal
  Public MG_B2_RPD_T10_Taux As Decimal
  Public MG_B2_RPD_T20_Taux As Decimal

  Public MG_B2_REG_T10Prime_An As Decimal
  Public MG_B2_REG_T10Prime_Ms As Decimal
  Public MG_B2_REG_T20Prime_An As Decimal
  Public MG_B2_REG_T20Prime_Ms As Decimal
  Public MG_B2_VIE_T10Prime_An As Decimal
  Public MG_B2_VIE_T10Prime_Ms As Decimal
  Public MG_B2_VIE_T20Prime_An As Decimal
  Public MG_B2_VIE_T20Prime_Ms As Decimal
  Public MG_B2_RPD_T10Prime_An As Decimal
  Public MG_B2_RPD_T10Prime_Ms As Decimal
  Public MG_B2_RPD_T20Prime_An As Decimal
  Public MG_B2_RPD_T20Prime_Ms As Decimal

  Sub Clear()
    Me.Frais_Admin_An = 0
    Me.Frais_Admin_Ms = 0
    Me.Tot_Primes_An = 0
    Me.Tot_Primes_Ms = 0

    Me.INV_B_Taux_Acc_N_Integ = 0
    Me.INV_C_Taux_Acc_O_Integ = 0
    Me.INV_D_Taux_Acc_60_P = 0
    Me.INV_E_Taux_Mal_N_Integ = 0
    Me.INV_F_Taux_Mal_O_Integ = 0
    Me.INV_Inv_Part__Nb_GetTaux = 0
    Me.INV_Inv_Part_Taux_B_Partiel = 0
    Me.INV_Inv_Part_Taux_C_Partiel = 0
    Me.INV_Inv_Part_Taux_E_Partiel = 0
    Me.INV_Inv_Part_Taux_F_Partiel = 0

    Me.HOS_J_Taux_Hosp_Acc_Mal = 0
    Me.HOS_I_Taux_Hosp_Acc = 0
    Me.HOS_H_Taux_RembF_Acc_Mal = 0
    Me.HOS_G_Taux_RembF_Acc = 0
    Me.HOS_K_Taux_Deces_Mutil = 0
    Me.HOS_L_Taux_Ass_Vie = 0
    Me.HOS_M_Taux_Fracture = 0

    Me.AUT_A_Taux_Exo_Prime = 0
    Me.AUT_N_Taux_Ret_Prime = 0

    Me.MG_B1_REG_T10_Taux = 0
    Me.MG_B1_REG_T20_Taux = 0
    Me.MG_B1_VIE_T10_Taux = 0
    Me.MG_B1_VIE_T20_Taux = 0
    Me.MG_B1_RPD_T10_Taux = 0
    Me.MG_B1_RPD_T20_Taux = 0

    Me.MG_B1_REG_T10Prime_An = 0
    Me.MG_B1_REG_T10Prime_Ms = 0
    Me.MG_B1_REG_T20Prime_An = 0
    Me.MG_B1_REG_T20Prime_Ms = 0
    Me.MG_B1_VIE_T10Prime_An = 0
    Me.MG_B1_VIE_T10Prime_Ms = 0
    Me.MG_B1_VIE_T20Prime_An = 0
    Me.MG_B1_VIE_T20Prime_Ms = 0
    Me.MG_B1_RPD_T10Prime_An = 0
    Me.MG_B1_RPD_T10Prime_Ms = 0
    Me.MG_B1_RPD_T20Prime_An = 0
    Me.MG_B1_RPD_T20Prime_Ms = 0

    Me.MG_B2_REG_T10_Taux = 0
    Me.MG_B2_REG_T20_Taux = 0
    Me.MG_B2_VIE_T10_Taux = 0
    Me.MG_B2_VIE_T20_Taux = 0
    Me.MG_B2_RPD_T10_Taux = 0
    Me.MG_B2_RPD_T20_Taux = 0

    Me.MG_B2_REG_T10Prime_An = 0
    Me.MG_B2_REG_T10Prime_Ms = 0
    Me.MG_B2_REG_T20Prime_An = 0
    Me.MG_B2_REG_T20Prime_Ms = 0
    Me.MG_B2_VIE_T10Prime_An = 0
    Me.MG_B2_VIE_T10Prime_Ms = 0
    Me.MG_B2_VIE_T20Prime_An = 0
    Me.MG_B2_VIE_T20Prime_Ms = 0
    Me.MG_B2_RPD_T10Prime_An = 0
    Me.MG_B2_RPD_T10Prime_Ms = 0
    Me.MG_B2_RPD_T20Prime_An = 0
    Me.MG_B2_RPD_T20Prime_Ms = 0

  End Sub
End Class
