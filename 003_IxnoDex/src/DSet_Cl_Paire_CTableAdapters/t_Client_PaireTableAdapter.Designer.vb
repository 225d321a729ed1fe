Option Strict Off
Option Explicit On

Namespace DSet_Cl_Paire_CTableAdapters
    
    Partial Public Class t_Client_PaireTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal PAIR_NoClient As Integer, ByVal PAIR_bTitulaire As Boolean, ByVal PAIR_TitulaireNom As String, ByVal PAIR_Age As Global.System.Nullable(Of Short), ByVal PAIR_Sexe As String, ByVal PAIR_Fumeur As String, ByVal PAIR_Classe As String, ByVal PAIR_MtSalaireAnn As Global.System.Nullable(Of Decimal), ByVal PAIR_bTravailDomicile As Boolean, ByVal PAIR_SurprimAsInval_Pc As Global.System.Nullable(Of Short), ByVal PAIR_SurprimAsVie_Pc As Global.System.Nullable(Of Short), ByVal PAIR_Rabais_Groupe As String, ByVal PAIR_Rabais_Pc As Global.System.Nullable(Of Short), ByVal PAIR_A_RIG As Boolean, ByVal PAIR_A_StructPrime As String, ByVal PAIR_A_bPrestImposable As Boolean, ByVal PAIR_A_L1_MtInval_Integre_N As Global.System.Nullable(Of Decimal), ByVal PAIR_A_L1_Carence As String, ByVal PAIR_A_L1_Car_Rang As Global.System.Nullable(Of Short), ByVal PAIR_A_L1_Periode As String, ByVal PAIR_A_L1_Per_Rang As Global.System.Nullable(Of Short), ByVal PAIR_A_L1_MtAss_Vie As Global.System.Nullable(Of Decimal), ByVal PAIR_A_L2_MtInval_Integre_N As Global.System.Nullable(Of Decimal), ByVal PAIR_A_L2_Carence As String, ByVal PAIR_A_L2_Car_Rang As Global.System.Nullable(Of Short), ByVal PAIR_A_L2_Periode As String, ByVal PAIR_A_L2_Per_Rang As Global.System.Nullable(Of Short), ByVal PAIR_A_L2_MtAss_Vie As Global.System.Nullable(Of Decimal), ByVal PAIR_A_L3_MtInval_Integre_O As Global.System.Nullable(Of Decimal), ByVal PAIR_A_L3_Carence As String, ByVal PAIR_A_L3_Car_Rang As Global.System.Nullable(Of Short), ByVal PAIR_A_L3_Periode As String, ByVal PAIR_A_L3_Per_Rang As Global.System.Nullable(Of Short), ByVal PAIR_A_L3_MtAss_Vie As Global.System.Nullable(Of Decimal), ByVal PAIR_A_L4_MtInval_Integre_O As Global.System.Nullable(Of Decimal), ByVal PAIR_A_L4_Carence As String, ByVal PAIR_A_L4_Car_Rang As Global.System.Nullable(Of Short), ByVal PAIR_A_L4_Periode As String, ByVal PAIR_A_L4_Per_Rang As Global.System.Nullable(Of Short), ByVal PAIR_A_L4_MtAss_Vie As Global.System.Nullable(Of Decimal), ByVal PAIR_A_bGar_Assurabil As Boolean, ByVal PAIR_A_Mt_Gar_Assurabil As Global.System.Nullable(Of Decimal), ByVal PAIR_A_bGar_ProfHabit As Boolean, ByVal PAIR_A_Gar_ProfHabit_Periode As String, ByVal PAIR_A_bGar_InvalPartiel As Boolean, ByVal PAIR_A_Gar_InvalPartiel_Periode As String, ByVal PAIR_A_bGar_InvalResiduel As Boolean, ByVal PAIRE_A_bGar_Rdp_Chosen As String, ByVal PAIR_A_bGar_Indexation As Boolean, ByVal PAIR_A_bGar_IndemRetro As Boolean, ByVal PAIR_A_bGar_AssMalComp As Boolean, ByVal PAIR_A_bGar_VIH_Prof As Boolean, ByVal PAIR_A_bGar_DMA As Boolean, ByVal PAIR_A_Gar_DMA_Mt As Global.System.Nullable(Of Decimal), ByVal PAIR_B_L1_MtInval_Integre_N As Global.System.Nullable(Of Decimal), ByVal PAIR_B_bPrestImposable As Boolean, ByVal PAIR_C_StructPrime As String, ByVal PAIR_C_FGE_MtIndem As Global.System.Nullable(Of Decimal), ByVal PAIR_C_FGE_Carence As String, ByVal PAIR_C_bGar_InvalPartiel As Boolean, ByVal PAIR_C_Gar_InvalPartiel_Periode As String, ByVal PAIR_C_bGar_Assurabil As Boolean, ByVal PAIR_C_Mt_Gar_Assurabil As Global.System.Nullable(Of Decimal), ByVal PAIR_C_bGar_VIH_Prof As Boolean, ByVal PAIR_C_FGE_Periode_Indem As String, ByVal PAIR_C_RestoCD As Boolean, ByVal PAIR_DtCree As Global.System.Nullable(Of Date), ByVal PAIR_DtDerniereMaj As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(PAIR_NoClient,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(PAIR_bTitulaire,Boolean)
            If (PAIR_TitulaireNom Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(PAIR_TitulaireNom,String)
            End If
            If (PAIR_Age.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(PAIR_Age.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (PAIR_Sexe Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(PAIR_Sexe,String)
            End If
            If (PAIR_Fumeur Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(PAIR_Fumeur,String)
            End If
            If (PAIR_Classe Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(PAIR_Classe,String)
            End If
            If (PAIR_MtSalaireAnn.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(PAIR_MtSalaireAnn.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(PAIR_bTravailDomicile,Boolean)
            If (PAIR_SurprimAsInval_Pc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(PAIR_SurprimAsInval_Pc.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (PAIR_SurprimAsVie_Pc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(PAIR_SurprimAsVie_Pc.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (PAIR_Rabais_Groupe Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(PAIR_Rabais_Groupe,String)
            End If
            If (PAIR_Rabais_Pc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(PAIR_Rabais_Pc.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(PAIR_A_RIG,Boolean)
            If (PAIR_A_StructPrime Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(PAIR_A_StructPrime,String)
            End If
            Me.Adapter.InsertCommand.Parameters(15).Value = CType(PAIR_A_bPrestImposable,Boolean)
            If (PAIR_A_L1_MtInval_Integre_N.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(PAIR_A_L1_MtInval_Integre_N.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L1_Carence Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(PAIR_A_L1_Carence,String)
            End If
            If (PAIR_A_L1_Car_Rang.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(PAIR_A_L1_Car_Rang.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L1_Periode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(PAIR_A_L1_Periode,String)
            End If
            If (PAIR_A_L1_Per_Rang.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(PAIR_A_L1_Per_Rang.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L1_MtAss_Vie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(PAIR_A_L1_MtAss_Vie.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L2_MtInval_Integre_N.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(PAIR_A_L2_MtInval_Integre_N.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L2_Carence Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(PAIR_A_L2_Carence,String)
            End If
            If (PAIR_A_L2_Car_Rang.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(PAIR_A_L2_Car_Rang.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L2_Periode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(PAIR_A_L2_Periode,String)
            End If
            If (PAIR_A_L2_Per_Rang.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(PAIR_A_L2_Per_Rang.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L2_MtAss_Vie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(PAIR_A_L2_MtAss_Vie.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L3_MtInval_Integre_O.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(PAIR_A_L3_MtInval_Integre_O.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L3_Carence Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(PAIR_A_L3_Carence,String)
            End If
            If (PAIR_A_L3_Car_Rang.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(PAIR_A_L3_Car_Rang.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L3_Periode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(PAIR_A_L3_Periode,String)
            End If
            If (PAIR_A_L3_Per_Rang.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(PAIR_A_L3_Per_Rang.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L3_MtAss_Vie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(PAIR_A_L3_MtAss_Vie.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L4_MtInval_Integre_O.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(PAIR_A_L4_MtInval_Integre_O.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L4_Carence Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(PAIR_A_L4_Carence,String)
            End If
            If (PAIR_A_L4_Car_Rang.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(PAIR_A_L4_Car_Rang.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L4_Periode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(PAIR_A_L4_Periode,String)
            End If
            If (PAIR_A_L4_Per_Rang.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(PAIR_A_L4_Per_Rang.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (PAIR_A_L4_MtAss_Vie.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(PAIR_A_L4_MtAss_Vie.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(40).Value = CType(PAIR_A_bGar_Assurabil,Boolean)
            If (PAIR_A_Mt_Gar_Assurabil.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(PAIR_A_Mt_Gar_Assurabil.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(42).Value = CType(PAIR_A_bGar_ProfHabit,Boolean)
            If (PAIR_A_Gar_ProfHabit_Periode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(PAIR_A_Gar_ProfHabit_Periode,String)
            End If
            Me.Adapter.InsertCommand.Parameters(44).Value = CType(PAIR_A_bGar_InvalPartiel,Boolean)
            If (PAIR_A_Gar_InvalPartiel_Periode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(PAIR_A_Gar_InvalPartiel_Periode,String)
            End If
            Me.Adapter.InsertCommand.Parameters(46).Value = CType(PAIR_A_bGar_InvalResiduel,Boolean)
            If (PAIRE_A_bGar_Rdp_Chosen Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(PAIRE_A_bGar_Rdp_Chosen,String)
            End If
            Me.Adapter.InsertCommand.Parameters(48).Value = CType(PAIR_A_bGar_Indexation,Boolean)
            Me.Adapter.InsertCommand.Parameters(49).Value = CType(PAIR_A_bGar_IndemRetro,Boolean)
            Me.Adapter.InsertCommand.Parameters(50).Value = CType(PAIR_A_bGar_AssMalComp,Boolean)
            Me.Adapter.InsertCommand.Parameters(51).Value = CType(PAIR_A_bGar_VIH_Prof,Boolean)
            Me.Adapter.InsertCommand.Parameters(52).Value = CType(PAIR_A_bGar_DMA,Boolean)
            If (PAIR_A_Gar_DMA_Mt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(PAIR_A_Gar_DMA_Mt.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (PAIR_B_L1_MtInval_Integre_N.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(PAIR_B_L1_MtInval_Integre_N.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(55).Value = CType(PAIR_B_bPrestImposable,Boolean)
            If (PAIR_C_StructPrime Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(PAIR_C_StructPrime,String)
            End If
            If (PAIR_C_FGE_MtIndem.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(PAIR_C_FGE_MtIndem.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (PAIR_C_FGE_Carence Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(PAIR_C_FGE_Carence,String)
            End If
            Me.Adapter.InsertCommand.Parameters(59).Value = CType(PAIR_C_bGar_InvalPartiel,Boolean)
            If (PAIR_C_Gar_InvalPartiel_Periode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(PAIR_C_Gar_InvalPartiel_Periode,String)
            End If
            Me.Adapter.InsertCommand.Parameters(61).Value = CType(PAIR_C_bGar_Assurabil,Boolean)
            If (PAIR_C_Mt_Gar_Assurabil.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(PAIR_C_Mt_Gar_Assurabil.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(63).Value = CType(PAIR_C_bGar_VIH_Prof,Boolean)
            If (PAIR_C_FGE_Periode_Indem Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(PAIR_C_FGE_Periode_Indem,String)
            End If
            Me.Adapter.InsertCommand.Parameters(65).Value = CType(PAIR_C_RestoCD,Boolean)
            If (PAIR_DtCree.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(PAIR_DtCree.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (PAIR_DtDerniereMaj.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(PAIR_DtDerniereMaj.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
