Option Compare Text

Namespace DSet_Cl_Paire_CTableAdapters
    
    Partial Public Class t_Client_PaireTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update( _
                    ByVal PAIR_NoClient As Integer,  _
                    ByVal PAIR_bTitulaire As Boolean,  _
                    ByVal PAIR_TitulaireNom As String,  _
                    ByVal PAIR_Age As Global.System.Nullable(Of Short),  _
                    ByVal PAIR_Sexe As String,  _
                    ByVal PAIR_Fumeur As String,  _
                    ByVal PAIR_Classe As String,  _
                    ByVal PAIR_MtSalaireAnn As Global.System.Nullable(Of Decimal),  _
                    ByVal PAIR_bTravailDomicile As Boolean,  _
                    ByVal PAIR_SurprimAsInval_Pc As Global.System.Nullable(Of Short),  _
                    ByVal PAIR_SurprimAsVie_Pc As Global.System.Nullable(Of Short),  _
                    ByVal PAIR_Rabais_Groupe As String,  _
                    ByVal PAIR_Rabais_Pc As Global.System.Nullable(Of Short),  _
                    ByVal PAIR_A_RIG As Boolean,  _
                    ByVal PAIR_A_StructPrime As String,  _
                    ByVal PAIR_A_bPrestImposable As Boolean,  _
                    ByVal PAIR_A_L1_MtInval_Integre_N As Global.System.Nullable(Of Decimal),  _
                    ByVal PAIR_A_L1_Carence As String,  _
                    ByVal PAIR_A_L1_Car_Rang As Global.System.Nullable(Of Short),  _
                    ByVal PAIR_A_L1_Periode As String,  _
                    ByVal PAIR_A_L1_Per_Rang As Global.System.Nullable(Of Short),  _
                    ByVal PAIR_A_L1_MtAss_Vie As Global.System.Nullable(Of Decimal),  _
                    ByVal PAIR_A_L2_MtInval_Integre_N As Global.System.Nullable(Of Decimal),  _
                    ByVal PAIR_A_L2_Carence As String,  _
                    ByVal PAIR_A_L2_Car_Rang As Global.System.Nullable(Of Short),  _
                    ByVal PAIR_A_L2_Periode As String,  _
                    ByVal PAIR_A_L2_Per_Rang As Global.System.Nullable(Of Short),  _
                    ByVal PAIR_A_L2_MtAss_Vie As Global.System.Nullable(Of Decimal),  _
                    ByVal PAIR_A_L3_MtInval_Integre_O As Global.System.Nullable(Of Decimal),  _
                    ByVal PAIR_A_L3_Carence As String,  _
                    ByVal PAIR_A_L3_Car_Rang As Global.System.Nullable(Of Short),  _
                    ByVal PAIR_A_L3_Periode As String,  _
                    ByVal PAIR_A_L3_Per_Rang As Global.System.Nullable(Of Short),  _
                    ByVal PAIR_A_L3_MtAss_Vie As Global.System.Nullable(Of Decimal),  _
                    ByVal PAIR_A_L4_MtInval_Integre_O As Global.System.Nullable(Of Decimal),  _
                    ByVal PAIR_A_L4_Carence As String,  _
                    ByVal PAIR_A_L4_Car_Rang As Global.System.Nullable(Of Short),  _
                    ByVal PAIR_A_L4_Periode As String,  _
                    ByVal PAIR_A_L4_Per_Rang As Global.System.Nullable(Of Short),  _
                    ByVal PAIR_A_L4_MtAss_Vie As Global.System.Nullable(Of Decimal),  _
                    ByVal PAIR_A_bGar_Assurabil As Boolean,  _
                    ByVal PAIR_A_Mt_Gar_Assurabil As Global.System.Nullable(Of Decimal),  _
                    ByVal PAIR_A_bGar_ProfHabit As Boolean,  _
                    ByVal PAIR_A_Gar_ProfHabit_Periode As String,  _
                    ByVal PAIR_A_bGar_InvalPartiel As Boolean,  _
                    ByVal PAIR_A_Gar_InvalPartiel_Periode As String,  _
                    ByVal PAIR_A_bGar_InvalResiduel As Boolean,  _
                    ByVal PAIRE_A_bGar_Rdp_Chosen As String,  _
                    ByVal PAIR_A_bGar_Indexation As Boolean,  _
                    ByVal PAIR_A_bGar_IndemRetro As Boolean,  _
                    ByVal PAIR_A_bGar_AssMalComp As Boolean,  _
                    ByVal PAIR_A_bGar_VIH_Prof As Boolean,  _
                    ByVal PAIR_A_bGar_DMA As Boolean,  _
                    ByVal PAIR_A_Gar_DMA_Mt As Global.System.Nullable(Of Decimal),  _
                    ByVal PAIR_B_L1_MtInval_Integre_N As Global.System.Nullable(Of Decimal),  _
                    ByVal PAIR_B_bPrestImposable As Boolean,  _
                    ByVal PAIR_C_StructPrime As String,  _
                    ByVal PAIR_C_FGE_MtIndem As Global.System.Nullable(Of Decimal),  _
                    ByVal PAIR_C_FGE_Carence As String,  _
                    ByVal PAIR_C_bGar_InvalPartiel As Boolean,  _
                    ByVal PAIR_C_Gar_InvalPartiel_Periode As String,  _
                    ByVal PAIR_C_bGar_Assurabil As Boolean,  _
                    ByVal PAIR_C_Mt_Gar_Assurabil As Global.System.Nullable(Of Decimal),  _
                    ByVal PAIR_C_bGar_VIH_Prof As Boolean,  _
                    ByVal PAIR_C_FGE_Periode_Indem As String,  _
                    ByVal PAIR_C_RestoCD As Boolean,  _
                    ByVal PAIR_DtCree As Global.System.Nullable(Of Date),  _
                    ByVal PAIR_DtDerniereMaj As Global.System.Nullable(Of Date),  _
                    ByVal Original_PAIR_NoClient As Integer,  _
                    ByVal Original_PAIR_bTitulaire As Boolean,  _
                    ByVal Original_PAIR_TitulaireNom As String,  _
                    ByVal Original_PAIR_Age As Global.System.Nullable(Of Short),  _
                    ByVal Original_PAIR_Sexe As String,  _
                    ByVal Original_PAIR_Fumeur As String,  _
                    ByVal Original_PAIR_Classe As String,  _
                    ByVal Original_PAIR_MtSalaireAnn As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PAIR_bTravailDomicile As Boolean,  _
                    ByVal Original_PAIR_SurprimAsInval_Pc As Global.System.Nullable(Of Short),  _
                    ByVal Original_PAIR_SurprimAsVie_Pc As Global.System.Nullable(Of Short),  _
                    ByVal Original_PAIR_Rabais_Groupe As String,  _
                    ByVal Original_PAIR_Rabais_Pc As Global.System.Nullable(Of Short),  _
                    ByVal Original_PAIR_A_RIG As Boolean,  _
                    ByVal Original_PAIR_A_StructPrime As String,  _
                    ByVal Original_PAIR_A_bPrestImposable As Boolean,  _
                    ByVal Original_PAIR_A_L1_MtInval_Integre_N As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PAIR_A_L1_Carence As String,  _
                    ByVal Original_PAIR_A_L1_Car_Rang As Global.System.Nullable(Of Short),  _
                    ByVal Original_PAIR_A_L1_Periode As String,  _
                    ByVal Original_PAIR_A_L1_Per_Rang As Global.System.Nullable(Of Short),  _
                    ByVal Original_PAIR_A_L1_MtAss_Vie As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PAIR_A_L2_MtInval_Integre_N As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PAIR_A_L2_Carence As String,  _
                    ByVal Original_PAIR_A_L2_Car_Rang As Global.System.Nullable(Of Short),  _
                    ByVal Original_PAIR_A_L2_Periode As String,  _
                    ByVal Original_PAIR_A_L2_Per_Rang As Global.System.Nullable(Of Short),  _
                    ByVal Original_PAIR_A_L2_MtAss_Vie As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PAIR_A_L3_MtInval_Integre_O As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PAIR_A_L3_Carence As String,  _
                    ByVal Original_PAIR_A_L3_Car_Rang As Global.System.Nullable(Of Short),  _
                    ByVal Original_PAIR_A_L3_Periode As String,  _
                    ByVal Original_PAIR_A_L3_Per_Rang As Global.System.Nullable(Of Short),  _
                    ByVal Original_PAIR_A_L3_MtAss_Vie As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PAIR_A_L4_MtInval_Integre_O As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PAIR_A_L4_Carence As String,  _
                    ByVal Original_PAIR_A_L4_Car_Rang As Global.System.Nullable(Of Short),  _
                    ByVal Original_PAIR_A_L4_Periode As String,  _
                    ByVal Original_PAIR_A_L4_Per_Rang As Global.System.Nullable(Of Short),  _
                    ByVal Original_PAIR_A_L4_MtAss_Vie As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PAIR_A_bGar_Assurabil As Boolean,  _
                    ByVal Original_PAIR_A_Mt_Gar_Assurabil As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PAIR_A_bGar_ProfHabit As Boolean,  _
                    ByVal Original_PAIR_A_Gar_ProfHabit_Periode As String,  _
                    ByVal Original_PAIR_A_bGar_InvalPartiel As Boolean,  _
                    ByVal Original_PAIR_A_Gar_InvalPartiel_Periode As String,  _
                    ByVal Original_PAIR_A_bGar_InvalResiduel As Boolean,  _
                    ByVal Original_PAIRE_A_bGar_Rdp_Chosen As String,  _
                    ByVal Original_PAIR_A_bGar_Indexation As Boolean,  _
                    ByVal Original_PAIR_A_bGar_IndemRetro As Boolean,  _
                    ByVal Original_PAIR_A_bGar_AssMalComp As Boolean,  _
                    ByVal Original_PAIR_A_bGar_VIH_Prof As Boolean,  _
                    ByVal Original_PAIR_A_bGar_DMA As Boolean,  _
                    ByVal Original_PAIR_A_Gar_DMA_Mt As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PAIR_B_L1_MtInval_Integre_N As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PAIR_B_bPrestImposable As Boolean,  _
                    ByVal Original_PAIR_C_StructPrime As String,  _
                    ByVal Original_PAIR_C_FGE_MtIndem As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PAIR_C_FGE_Carence As String,  _
                    ByVal Original_PAIR_C_bGar_InvalPartiel As Boolean,  _
                    ByVal Original_PAIR_C_Gar_InvalPartiel_Periode As String,  _
                    ByVal Original_PAIR_C_bGar_Assurabil As Boolean,  _
                    ByVal Original_PAIR_C_Mt_Gar_Assurabil As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_PAIR_C_bGar_VIH_Prof As Boolean,  _
                    ByVal Original_PAIR_C_FGE_Periode_Indem As String,  _
                    ByVal Original_PAIR_C_RestoCD As Boolean,  _
                    ByVal Original_PAIR_DtCree As Global.System.Nullable(Of Date),  _
                    ByVal Original_PAIR_DtDerniereMaj As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(PAIR_NoClient,Integer)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(PAIR_bTitulaire,Boolean)
            If (PAIR_TitulaireNom Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(PAIR_TitulaireNom,String)
            End If
            If (PAIR_Age.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(PAIR_Age.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (PAIR_Sexe Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(PAIR_Sexe,String)
            End If
            If (PAIR_Fumeur Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(PAIR_Fumeur,String)
            End If
            If (PAIR_Classe Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(PAIR_Classe,String)
            End If
            If (PAIR_MtSalaireAnn.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(PAIR_MtSalaireAnn.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(PAIR_bTravailDomicile,Boolean)
            If (PAIR_SurprimAsInval_Pc.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(PAIR_SurprimAsInval_Pc.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (PAIR_SurprimAsVie_Pc.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(PAIR_SurprimAsVie_Pc.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (PAIR_Rabais_Groupe Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(PAIR_Rabais_Groupe,String)
            End If
            If (PAIR_Rabais_Pc.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(PAIR_Rabais_Pc.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(PAIR_A_RIG,Boolean)
            If (PAIR_A_StructPrime Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(PAIR_A_StructPrime,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(PAIR_A_bPrestImposable,Boolean)
            If (PAIR_A_L1_MtInval_Integre_N.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(PAIR_A_L1_MtInval_Integre_N.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L1_Carence Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(PAIR_A_L1_Carence,String)
            End If
            If (PAIR_A_L1_Car_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(PAIR_A_L1_Car_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L1_Periode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(PAIR_A_L1_Periode,String)
            End If
            If (PAIR_A_L1_Per_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(PAIR_A_L1_Per_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L1_MtAss_Vie.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(PAIR_A_L1_MtAss_Vie.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L2_MtInval_Integre_N.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(PAIR_A_L2_MtInval_Integre_N.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L2_Carence Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(PAIR_A_L2_Carence,String)
            End If
            If (PAIR_A_L2_Car_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(PAIR_A_L2_Car_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L2_Periode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(PAIR_A_L2_Periode,String)
            End If
            If (PAIR_A_L2_Per_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(PAIR_A_L2_Per_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L2_MtAss_Vie.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(PAIR_A_L2_MtAss_Vie.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L3_MtInval_Integre_O.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(PAIR_A_L3_MtInval_Integre_O.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L3_Carence Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(PAIR_A_L3_Carence,String)
            End If
            If (PAIR_A_L3_Car_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(PAIR_A_L3_Car_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L3_Periode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(PAIR_A_L3_Periode,String)
            End If
            If (PAIR_A_L3_Per_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(PAIR_A_L3_Per_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L3_MtAss_Vie.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(PAIR_A_L3_MtAss_Vie.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L4_MtInval_Integre_O.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(PAIR_A_L4_MtInval_Integre_O.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L4_Carence Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(PAIR_A_L4_Carence,String)
            End If
            If (PAIR_A_L4_Car_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(PAIR_A_L4_Car_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L4_Periode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(PAIR_A_L4_Periode,String)
            End If
            If (PAIR_A_L4_Per_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(PAIR_A_L4_Per_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L4_MtAss_Vie.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(PAIR_A_L4_MtAss_Vie.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(40).Value = CType(PAIR_A_bGar_Assurabil,Boolean)
            If (PAIR_A_Mt_Gar_Assurabil.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(PAIR_A_Mt_Gar_Assurabil.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(42).Value = CType(PAIR_A_bGar_ProfHabit,Boolean)
            If (PAIR_A_Gar_ProfHabit_Periode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(PAIR_A_Gar_ProfHabit_Periode,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(44).Value = CType(PAIR_A_bGar_InvalPartiel,Boolean)
            If (PAIR_A_Gar_InvalPartiel_Periode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(PAIR_A_Gar_InvalPartiel_Periode,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(46).Value = CType(PAIR_A_bGar_InvalResiduel,Boolean)
            If (PAIRE_A_bGar_Rdp_Chosen Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(PAIRE_A_bGar_Rdp_Chosen,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(48).Value = CType(PAIR_A_bGar_Indexation,Boolean)
            Me.Adapter.UpdateCommand.Parameters(49).Value = CType(PAIR_A_bGar_IndemRetro,Boolean)
            Me.Adapter.UpdateCommand.Parameters(50).Value = CType(PAIR_A_bGar_AssMalComp,Boolean)
            Me.Adapter.UpdateCommand.Parameters(51).Value = CType(PAIR_A_bGar_VIH_Prof,Boolean)
            Me.Adapter.UpdateCommand.Parameters(52).Value = CType(PAIR_A_bGar_DMA,Boolean)
            If (PAIR_A_Gar_DMA_Mt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(PAIR_A_Gar_DMA_Mt.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (PAIR_B_L1_MtInval_Integre_N.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(PAIR_B_L1_MtInval_Integre_N.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(55).Value = CType(PAIR_B_bPrestImposable,Boolean)
            If (PAIR_C_StructPrime Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(PAIR_C_StructPrime,String)
            End If
            If (PAIR_C_FGE_MtIndem.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(PAIR_C_FGE_MtIndem.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (PAIR_C_FGE_Carence Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(PAIR_C_FGE_Carence,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(59).Value = CType(PAIR_C_bGar_InvalPartiel,Boolean)
            If (PAIR_C_Gar_InvalPartiel_Periode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(PAIR_C_Gar_InvalPartiel_Periode,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(61).Value = CType(PAIR_C_bGar_Assurabil,Boolean)
            If (PAIR_C_Mt_Gar_Assurabil.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(PAIR_C_Mt_Gar_Assurabil.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(63).Value = CType(PAIR_C_bGar_VIH_Prof,Boolean)
            If (PAIR_C_FGE_Periode_Indem Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(PAIR_C_FGE_Periode_Indem,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(65).Value = CType(PAIR_C_RestoCD,Boolean)
            If (PAIR_DtCree.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(PAIR_DtCree.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (PAIR_DtDerniereMaj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(PAIR_DtDerniereMaj.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_PAIR_NoClient,Integer)
            Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_PAIR_bTitulaire,Boolean)
            If (Original_PAIR_TitulaireNom Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_PAIR_TitulaireNom,String)
            End If
            If (Original_PAIR_Age.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_PAIR_Age.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_Sexe Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_PAIR_Sexe,String)
            End If
            If (Original_PAIR_Fumeur Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_PAIR_Fumeur,String)
            End If
            If (Original_PAIR_Classe Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_PAIR_Classe,String)
            End If
            If (Original_PAIR_MtSalaireAnn.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_PAIR_MtSalaireAnn.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_PAIR_bTravailDomicile,Boolean)
            If (Original_PAIR_SurprimAsInval_Pc.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_PAIR_SurprimAsInval_Pc.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_SurprimAsVie_Pc.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_PAIR_SurprimAsVie_Pc.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_Rabais_Groupe Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_PAIR_Rabais_Groupe,String)
            End If
            If (Original_PAIR_Rabais_Pc.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_PAIR_Rabais_Pc.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_PAIR_A_RIG,Boolean)
            If (Original_PAIR_A_StructPrime Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_PAIR_A_StructPrime,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_PAIR_A_bPrestImposable,Boolean)
            If (Original_PAIR_A_L1_MtInval_Integre_N.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_PAIR_A_L1_MtInval_Integre_N.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L1_Carence Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_PAIR_A_L1_Carence,String)
            End If
            If (Original_PAIR_A_L1_Car_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_PAIR_A_L1_Car_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L1_Periode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_PAIR_A_L1_Periode,String)
            End If
            If (Original_PAIR_A_L1_Per_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_PAIR_A_L1_Per_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L1_MtAss_Vie.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_PAIR_A_L1_MtAss_Vie.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L2_MtInval_Integre_N.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_PAIR_A_L2_MtInval_Integre_N.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L2_Carence Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_PAIR_A_L2_Carence,String)
            End If
            If (Original_PAIR_A_L2_Car_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_PAIR_A_L2_Car_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L2_Periode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_PAIR_A_L2_Periode,String)
            End If
            If (Original_PAIR_A_L2_Per_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_PAIR_A_L2_Per_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L2_MtAss_Vie.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_PAIR_A_L2_MtAss_Vie.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L3_MtInval_Integre_O.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_PAIR_A_L3_MtInval_Integre_O.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L3_Carence Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_PAIR_A_L3_Carence,String)
            End If
            If (Original_PAIR_A_L3_Car_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_PAIR_A_L3_Car_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L3_Periode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_PAIR_A_L3_Periode,String)
            End If
            If (Original_PAIR_A_L3_Per_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_PAIR_A_L3_Per_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L3_MtAss_Vie.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_PAIR_A_L3_MtAss_Vie.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L4_MtInval_Integre_O.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_PAIR_A_L4_MtInval_Integre_O.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L4_Carence Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_PAIR_A_L4_Carence,String)
            End If
            If (Original_PAIR_A_L4_Car_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_PAIR_A_L4_Car_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L4_Periode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_PAIR_A_L4_Periode,String)
            End If
            If (Original_PAIR_A_L4_Per_Rang.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_PAIR_A_L4_Per_Rang.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_A_L4_MtAss_Vie.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_PAIR_A_L4_MtAss_Vie.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_PAIR_A_bGar_Assurabil,Boolean)
            If (Original_PAIR_A_Mt_Gar_Assurabil.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_PAIR_A_Mt_Gar_Assurabil.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_PAIR_A_bGar_ProfHabit,Boolean)
            If (Original_PAIR_A_Gar_ProfHabit_Periode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_PAIR_A_Gar_ProfHabit_Periode,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_PAIR_A_bGar_InvalPartiel,Boolean)
            If (Original_PAIR_A_Gar_InvalPartiel_Periode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_PAIR_A_Gar_InvalPartiel_Periode,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_PAIR_A_bGar_InvalResiduel,Boolean)
            If (Original_PAIRE_A_bGar_Rdp_Chosen Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_PAIRE_A_bGar_Rdp_Chosen,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_PAIR_A_bGar_Indexation,Boolean)
            Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_PAIR_A_bGar_IndemRetro,Boolean)
            Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_PAIR_A_bGar_AssMalComp,Boolean)
            Me.Adapter.UpdateCommand.Parameters(169).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_PAIR_A_bGar_VIH_Prof,Boolean)
            Me.Adapter.UpdateCommand.Parameters(171).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_PAIR_A_bGar_DMA,Boolean)
            If (Original_PAIR_A_Gar_DMA_Mt.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_PAIR_A_Gar_DMA_Mt.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_B_L1_MtInval_Integre_N.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_PAIR_B_L1_MtInval_Integre_N.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(177).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_PAIR_B_bPrestImposable,Boolean)
            If (Original_PAIR_C_StructPrime Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_PAIR_C_StructPrime,String)
            End If
            If (Original_PAIR_C_FGE_MtIndem.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_PAIR_C_FGE_MtIndem.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_C_FGE_Carence Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_PAIR_C_FGE_Carence,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(185).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_PAIR_C_bGar_InvalPartiel,Boolean)
            If (Original_PAIR_C_Gar_InvalPartiel_Periode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_PAIR_C_Gar_InvalPartiel_Periode,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(189).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(190).Value = CType(Original_PAIR_C_bGar_Assurabil,Boolean)
            If (Original_PAIR_C_Mt_Gar_Assurabil.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(Original_PAIR_C_Mt_Gar_Assurabil.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(193).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(194).Value = CType(Original_PAIR_C_bGar_VIH_Prof,Boolean)
            If (Original_PAIR_C_FGE_Periode_Indem Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(Original_PAIR_C_FGE_Periode_Indem,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(197).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(198).Value = CType(Original_PAIR_C_RestoCD,Boolean)
            If (Original_PAIR_DtCree.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(Original_PAIR_DtCree.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = Global.System.DBNull.Value
            End If
            If (Original_PAIR_DtDerniereMaj.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(Original_PAIR_DtDerniereMaj.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
