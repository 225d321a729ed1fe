' Holds one flat set of public values that other code fills and reads directly: client fields, the
' MG_, INV_, HOS_ and AUT_ blocks, the Sprime_ fields and a total. Clear is the only method; it
' puts an instance into a known starting state. That state is not the same as a freshly
' constructed object's, because some fields get non-default values. The class performs no
' calculation or validation, so any link between a flag, its amounts and the totals is kept by
' calling code. Option Compare Text makes string comparisons in this file case-insensitive, though
' Clear itself compares nothing.
Option Compare Text

''' <summary>
''' Fields are public and mutable with no properties behind them, so any holder of a reference can
''' change them, and sharing one instance between callers shares all of its state.
''' </summary>
Public Class c_Page_Info

    ''' <summary>
    ''' Until Clear runs, the String fields of a new instance are Nothing rather than empty, so code
    ''' reading them on an uncleared object must handle Nothing.
    ''' </summary>
    Public Cli_NoClient As Integer
    Public Cli_Titulaire As String

    Public MG_Cd_NbMaladie As String

    ''' <summary>
    ''' Each MG sub-block groups a Boolean flag with a String and two Decimal amounts. Nothing here
    ''' ties the amounts to the flag, so a False flag can sit beside non-zero amounts until a caller
    ''' or Clear resets them.
    ''' </summary>
    Public MG_Montant_1 As Decimal
    Public MG_1__GAR_MG_Reg As Boolean
    Public MG_1_T10_20_MG_Reg As String
    Public MG_1_Prime_An_MG_Reg As Decimal
    Public MG_1_Prime_Ms_MG_Reg As Decimal

    Public MG_1__GAR_MG_VIE As Boolean
    Public MG_1_T10_20_MG_VIE As String
    Public MG_1_Prime_An_MG_VIE As Decimal
    Public MG_1_Prime_Ms_MG_VIE As Decimal

    Public MG_1__GAR_MG_RPD As Boolean
    Public MG_1_T10_20_MG_RPD As String
    Public MG_1_Prime_An_MG_RPD As Decimal
    Public MG_1_Prime_Ms_MG_RPD As Decimal


    ''' <summary>
    ''' The second MG block mirrors the first field for field, so a field added to one block needs
    ''' its twin in the other block and in Clear to keep them matching.
    ''' </summary>
    Public MG_Montant_2 As Decimal
    Public MG_2__GAR_MG_Reg As Boolean
    Public MG_2_T10_20_MG_Reg As String
    Public MG_2_Prime_An_MG_Reg As Decimal
    Public MG_2_Prime_Ms_MG_Reg As Decimal

    Public MG_2__GAR_MG_VIE As Boolean
    Public MG_2_T10_20_MG_VIE As String
    Public MG_2_Prime_An_MG_VIE As Decimal
    Public MG_2_Prime_Ms_MG_VIE As Decimal

    Public MG_2__GAR_MG_RPD As Boolean
    Public MG_2_T10_20_MG_RPD As String
    Public MG_2_Prime_An_MG_RPD As Decimal
    Public MG_2_Prime_Ms_MG_RPD As Decimal

    Public MG__GAR_FraisPol_Reduit As Boolean

    Public MG_Alter_Rap_Mt_1 As Decimal
    Public MG_Alter_Rap_Mt_2 As Decimal

    Public INV_Emploi_Remun As Boolean
    Public INV_Emploi_40_Sem As Boolean
    Public INV_Emploi_Impot_Src As Boolean
    ''' <summary>
    ''' INV_SalaireMt is an Integer while the amounts around it are Decimal. Without Option Strict
    ''' On, assigning a Decimal such as 2.5 converts it with banker's rounding to 2; with Option
    ''' Strict On, the implicit narrowing does not compile.
    ''' </summary>
    Public INV_SalaireMt As Integer

    ''' <summary>
    ''' Blocks B to F share one layout: an _ON flag, an amount, two Integer values and two Decimal
    ''' amounts. Block D has no matching INV_Inv_Part_ fields below, unlike B, C, E and F.
    ''' </summary>
    Public INV_B__GAR_Acc_N_Integ_ON As Boolean
    Public INV_B_MtInval_Acc_N_Integ As Decimal
    Public INV_B_Carence_Acc_N_Integ As Integer
    Public INV_B_Duree_Acc_N_Integ As Integer
    Public INV_B_Prime_An_Acc_N_Integ As Decimal
    Public INV_B_Prime_Ms_Acc_N_Integ As Decimal

    Public INV_C__GAR_Acc_O_Integ_ON As Boolean
    Public INV_C_MtInval_Acc_O_Integ As Decimal
    Public INV_C_Carence_Acc_O_Integ As Integer
    Public INV_C_Duree_Acc_O_Integ As Integer
    Public INV_C_Prime_An_Acc_O_Integ As Decimal
    Public INV_C_Prime_Ms_Acc_O_Integ As Decimal


    Public INV_D__GAR_Acc_60_P_ON As Boolean
    Public INV_D_MtInval_Acc_60_P As Decimal
    Public INV_D_Carence_Acc_60_P As Integer
    Public INV_D_Duree_Acc_60_P As Integer
    Public INV_D_Prime_An_Acc_60_P As Decimal
    Public INV_D_Prime_Ms_Acc_60_P As Decimal

    Public INV_E__GAR_Mal_N_Integ_ON As Boolean
    Public INV_E_MtInval_Mal_N_Integ As Decimal
    Public INV_E_Carence_Mal_N_Integ As Integer
    Public INV_E_Duree_Mal_N_Integ As Integer
    Public INV_E_Prime_An_Mal_N_Integ As Decimal
    Public INV_E_Prime_Ms_Mal_N_Integ As Decimal

    Public INV_F__GAR_Mal_O_Integ_ON As Boolean
    Public INV_F_MtInval_Mal_O_Integ As Decimal
    Public INV_F_Carence_Mal_O_Integ As Integer
    Public INV_F_Duree_Mal_O_Integ As Integer
    Public INV_F_Prime_An_Mal_O_Integ As Decimal
    Public INV_F_Prime_Ms_Mal_O_Integ As Decimal

    ''' <summary>
    ''' INV_Inv_Part_GAR_ON is a single flag for the whole Inv_Part group, with no flag per part.
    ''' </summary>
    Public INV_Inv_Part_GAR_ON As Boolean

    Public INV_Inv_Part_B_Prime_An As Decimal
    Public INV_Inv_Part_B_Prime_Ms As Decimal

    Public INV_Inv_Part_C_Prime_An As Decimal
    Public INV_Inv_Part_C_Prime_Ms As Decimal

    Public INV_Inv_Part_E_Prime_An As Decimal
    Public INV_Inv_Part_E_Prime_Ms As Decimal

    Public INV_Inv_Part_F_Prime_An As Decimal
    Public INV_Inv_Part_F_Prime_Ms As Decimal

    ''' <summary>
    ''' These totals are stored, not computed: nothing in this class adds the B, C, E and F parts
    ''' into them, so they keep whatever was last assigned.
    ''' </summary>
    Public INV_Inv_Part_Tot_Prime_Ann As Decimal
    Public INV_Inv_Part_Tot_Prime_Mens As Decimal

    Public HOS_J__GAR_Hosp_Acc_Mal As Boolean
    Public HOS_J_Hosp_Indem_Jour As Integer
    Public HOS_J_Prime_An_Hosp_Acc_M As Decimal
    Public HOS_J_Prime_Ms_Hosp_Acc_M As Decimal

    Public HOS_I__GAR_Hosp_Acc As Boolean
    Public HOS_I_Hosp_Indem_Jour As Integer
    Public HOS_I_Prime_An_Hosp_Acc As Decimal
    Public HOS_I_Prime_Ms_Hosp_Acc As Decimal

    ''' <summary>
    ''' The H and G blocks hold their _Protect value as a String, and Clear resets the two
    ''' differently, so comparisons against them must allow for both starting values.
    ''' </summary>
    Public HOS_H__GAR_RembF_Acc_Mal As Boolean
    Public HOS_H_RembF_Protect As String
    Public HOS_H_Prime_An_RembF_Acc_M As Decimal
    Public HOS_H_Prime_Ms_RembF_Acc_M As Decimal

    Public HOS_G__GAR_RembF_Acc As Boolean
    Public HOS_G_RembF_Protect As String
    Public HOS_G_Prime_An_RembF_Acc As Decimal
    Public HOS_G_Prime_Ms_RembF_Acc As Decimal

    Public HOS_K__GAR_Deces_Mutil As Boolean
    Public HOS_K_Deces_Indem As Integer
    Public HOS_K_Mutil_Indem As Integer
    Public HOS_K_Prime_An_Deces_Mutil As Decimal
    Public HOS_K_Prime_Ms_Deces_Mutil As Decimal

    Public HOS_L__GAR_Ass_Vie As Boolean
    Public HOS_L_Ass_Vie_Indem As Integer
    Public HOS_L_Prime_An_Ass_Vie As Decimal
    Public HOS_L_Prime_Ms_Ass_Vie As Decimal

    Public HOS_M__GAR_Fracture As Boolean
    Public HOS_M_Fracture_CdIndem As String
    Public HOS_M_Fracture_Protect As String
    Public HOS_M_Prime_An_Fracture As Decimal
    Public HOS_M_Prime_Ms_Fracture As Decimal

    Public AUT_A__GAR_Exo_Prime As Boolean
    Public AUT_A_Mt_SommePrime_ann As Decimal
    Public AUT_A_Prime_An_Exo_Prime As Decimal
    Public AUT_A_Prime_Ms_Exo_Prime As Decimal

    Public AUT_N__GAR_Ret_Prime As Boolean
    Public AUT_N_Ret_Prime_Option As String
    Public AUT_N_Prime_An_Ret_Prime As Decimal
    Public AUT_N_Prime_Ms_Ret_Prime As Decimal

    ''' <summary>
    ''' The Sprime_ fields here are Integer whereas the two Sprime_FIXE_ fields are Decimal, so only
    ''' the FIXE fields can hold fractional values.
    ''' </summary>
    Public Sprime_INVAL_Acc As Integer
    Public Sprime_INVAL_Mal As Integer

    Public Sprime_VIE As Integer
    Public Sprime_M_G As Integer
    Public Sprime_EXO As Integer
    Public Sprime_HOSP_REMB As Integer

    Public Sprime_FIXE_VIE As Decimal
    Public Sprime_FIXE_M_G As Decimal

    ''' <summary>
    ''' Like the other totals, Tot_Primes_An is only stored here and is never derived from the
    ''' fields above.
    ''' </summary>
    Public Tot_Primes_An As Decimal

    ''' <summary>
    ''' Resets the instance for reuse. Assigning Nothing to a value-type field stores that type's
    ''' default, so a Decimal holding 12.5 becomes 0D, an Integer becomes 0 and a Boolean becomes
    ''' False. String fields are set to literal strings instead, so after Clear no String field is
    ''' Nothing.
    ''' </summary>
    Public Sub Clear()
        Cli_NoClient = Nothing
        Cli_Titulaire = ""

        MG_Cd_NbMaladie = ""

        ' Both MG blocks are reset along with their amounts, so after Clear each reads as flags
        ' False, strings empty and amounts 0.
        MG_Montant_1 = Nothing
        MG_1__GAR_MG_Reg = Nothing
        MG_1_T10_20_MG_Reg = ""
        MG_1_Prime_An_MG_Reg = Nothing
        MG_1_Prime_Ms_MG_Reg = Nothing

        MG_1__GAR_MG_VIE = Nothing
        MG_1_T10_20_MG_VIE = ""
        MG_1_Prime_An_MG_VIE = Nothing
        MG_1_Prime_Ms_MG_VIE = Nothing

        MG_1__GAR_MG_RPD = Nothing
        MG_1_T10_20_MG_RPD = ""
        MG_1_Prime_An_MG_RPD = Nothing
        MG_1_Prime_Ms_MG_RPD = Nothing

        MG_Montant_2 = Nothing
        MG_2__GAR_MG_Reg = Nothing
        MG_2_T10_20_MG_Reg = ""
        MG_2_Prime_An_MG_Reg = Nothing
        MG_2_Prime_Ms_MG_Reg = Nothing

        MG_2__GAR_MG_VIE = Nothing
        MG_2_T10_20_MG_VIE = ""
        MG_2_Prime_An_MG_VIE = Nothing
        MG_2_Prime_Ms_MG_VIE = Nothing

        MG_2__GAR_MG_RPD = Nothing
        MG_2_T10_20_MG_RPD = ""
        MG_2_Prime_An_MG_RPD = Nothing
        MG_2_Prime_Ms_MG_RPD = Nothing

        MG__GAR_FraisPol_Reduit = Nothing

        MG_Alter_Rap_Mt_1 = Nothing
        MG_Alter_Rap_Mt_2 = Nothing

        ' These two Booleans are set to True, unlike the other flags, so a cleared object differs
        ' from a new one, where they are False. Code that depends on these starting values should
        ' call Clear after construction.
        INV_Emploi_Remun = True
        INV_Emploi_40_Sem = True
        ' Set explicitly to False, which matches the field's default.
        INV_Emploi_Impot_Src = False
        INV_SalaireMt = Nothing

        INV_B__GAR_Acc_N_Integ_ON = Nothing
        INV_B_MtInval_Acc_N_Integ = Nothing
        INV_B_Carence_Acc_N_Integ = Nothing
        INV_B_Duree_Acc_N_Integ = Nothing
        INV_B_Prime_An_Acc_N_Integ = Nothing
        INV_B_Prime_Ms_Acc_N_Integ = Nothing

        INV_C__GAR_Acc_O_Integ_ON = Nothing
        INV_C_MtInval_Acc_O_Integ = Nothing
        INV_C_Carence_Acc_O_Integ = Nothing
        INV_C_Duree_Acc_O_Integ = Nothing
        INV_C_Prime_An_Acc_O_Integ = Nothing
        INV_C_Prime_Ms_Acc_O_Integ = Nothing

        INV_D__GAR_Acc_60_P_ON = Nothing
        INV_D_MtInval_Acc_60_P = Nothing
        INV_D_Carence_Acc_60_P = Nothing
        INV_D_Duree_Acc_60_P = Nothing
        INV_D_Prime_An_Acc_60_P = Nothing
        INV_D_Prime_Ms_Acc_60_P = Nothing

        INV_E__GAR_Mal_N_Integ_ON = Nothing
        INV_E_MtInval_Mal_N_Integ = Nothing
        INV_E_Carence_Mal_N_Integ = Nothing
        INV_E_Duree_Mal_N_Integ = Nothing
        INV_E_Prime_An_Mal_N_Integ = Nothing
        INV_E_Prime_Ms_Mal_N_Integ = Nothing

        INV_F__GAR_Mal_O_Integ_ON = Nothing
        INV_F_MtInval_Mal_O_Integ = Nothing
        INV_F_Carence_Mal_O_Integ = Nothing
        INV_F_Duree_Mal_O_Integ = Nothing
        INV_F_Prime_An_Mal_O_Integ = Nothing
        INV_F_Prime_Ms_Mal_O_Integ = Nothing

        INV_Inv_Part_GAR_ON = Nothing
        INV_Inv_Part_B_Prime_An = Nothing
        INV_Inv_Part_B_Prime_Ms = Nothing

        INV_Inv_Part_C_Prime_An = Nothing
        INV_Inv_Part_C_Prime_Ms = Nothing

        INV_Inv_Part_E_Prime_An = Nothing
        INV_Inv_Part_E_Prime_Ms = Nothing

        INV_Inv_Part_F_Prime_An = Nothing
        INV_Inv_Part_F_Prime_Ms = Nothing

        INV_Inv_Part_Tot_Prime_Ann = Nothing
        INV_Inv_Part_Tot_Prime_Mens = Nothing

        HOS_J__GAR_Hosp_Acc_Mal = Nothing
        HOS_J_Hosp_Indem_Jour = Nothing
        HOS_J_Prime_An_Hosp_Acc_M = Nothing
        HOS_J_Prime_Ms_Hosp_Acc_M = Nothing

        HOS_I__GAR_Hosp_Acc = Nothing
        HOS_I_Hosp_Indem_Jour = Nothing
        HOS_I_Prime_An_Hosp_Acc = Nothing
        HOS_I_Prime_Ms_Hosp_Acc = Nothing

        HOS_H__GAR_RembF_Acc_Mal = Nothing
        HOS_H_RembF_Protect = ""
        HOS_H_Prime_An_RembF_Acc_M = Nothing
        HOS_H_Prime_Ms_RembF_Acc_M = Nothing

        HOS_G__GAR_RembF_Acc = Nothing
        ' HOS_G_RembF_Protect is reset to "0" while HOS_H_RembF_Protect above is reset to "", so a
        ' test for an empty value will not treat the G field as empty after Clear.
        HOS_G_RembF_Protect = "0"
        HOS_G_Prime_An_RembF_Acc = Nothing
        HOS_G_Prime_Ms_RembF_Acc = Nothing

        HOS_K__GAR_Deces_Mutil = Nothing
        HOS_K_Deces_Indem = Nothing
        HOS_K_Mutil_Indem = Nothing
        HOS_K_Prime_An_Deces_Mutil = Nothing
        HOS_K_Prime_Ms_Deces_Mutil = Nothing

        HOS_L__GAR_Ass_Vie = Nothing
        HOS_L_Ass_Vie_Indem = Nothing
        HOS_L_Prime_An_Ass_Vie = Nothing
        HOS_L_Prime_Ms_Ass_Vie = Nothing

        HOS_M__GAR_Fracture = Nothing
        ' Both String codes of the M block are emptied rather than set to Nothing, so reading them
        ' after Clear yields "".
        HOS_M_Fracture_CdIndem = ""
        HOS_M_Fracture_Protect = ""
        HOS_M_Prime_An_Fracture = Nothing
        HOS_M_Prime_Ms_Fracture = Nothing

        AUT_A__GAR_Exo_Prime = Nothing
        AUT_A_Mt_SommePrime_ann = Nothing
        AUT_A_Prime_An_Exo_Prime = Nothing
        AUT_A_Prime_Ms_Exo_Prime = Nothing

        AUT_N__GAR_Ret_Prime = Nothing
        AUT_N_Ret_Prime_Option = ""
        AUT_N_Prime_An_Ret_Prime = Nothing
        AUT_N_Prime_Ms_Ret_Prime = Nothing

        ' The Sprime_ values and the FIXE amounts are zeroed too, so a reused object carries no
        ' earlier values into a new fill.
        Sprime_INVAL_Acc = Nothing
        Sprime_INVAL_Mal = Nothing

        Sprime_VIE = Nothing
        Sprime_M_G = Nothing
        Sprime_EXO = Nothing
        Sprime_HOSP_REMB = Nothing

        Sprime_FIXE_VIE = Nothing
        Sprime_FIXE_M_G = Nothing

        ' The total is reset last, but order among these assignments does not matter, since none
        ' of them reads another field.
        Tot_Primes_An = Nothing


    End Sub

End Class
