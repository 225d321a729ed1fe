' Holds fixed text codes as constants: single-letter codes private to the module, and Friend codes
' grouped by prefix for use elsewhere in the program. Option Compare Text affects only comparisons
' written in this file, so code elsewhere that compares against these values follows its own
' file's compare setting.
Option Compare Text
Option Strict Off
Option Explicit On
Partial Friend Module M_Paire

    Private Const cMOD_NAME As String = "Module PAIRE"
    ' -----------------------------------------------------------------------
    Private Const m_CAPS_HOMME As String = "M"
    Private Const m_CAPS_FEMME As String = "F"
    Private Const m_CAPS_FUMENon As String = "N"
    Private Const m_CAPS_FUMEOui As String = "S"

    ' -----------------------------------------------------------------------
    Friend Const g_c_StructPrime_C10 As String = "C10"
    Friend Const g_c_StructPrime_A65 As String = "A65"

    ' -----------------------------------------------------------------------
    Friend Const g_c_Carence_014 As String = "014"
    Friend Const g_c_Carence_14P As String = "14+"
    Friend Const g_c_Carence_030 As String = "030"
    Friend Const g_c_Carence_30P As String = "30+"
    Friend Const g_c_Carence_060 As String = "060"
    Friend Const g_c_Carence_60P As String = "60+"
    Friend Const g_c_Carence_090 As String = "090"
    Friend Const g_c_Carence_90P As String = "90+"
    Friend Const g_c_Carence_120 As String = "120"
    Friend Const g_c_Carence_730 As String = "730"

    ' -----------------------------------------------------------------------
    Friend Const g_c_Periode_02 As String = "02"
    Friend Const g_c_Periode_05 As String = "05"
    Friend Const g_c_Periode_65 As String = "65"

    ' -----------------------------------------------------------------------
    Friend Const g_c_A_Prof_Hab_05 As String = "05"
    Friend Const g_c_A_Prof_Hab_65 As String = "65"

    ' -----------------------------------------------------------------------
    Friend Const g_c_A_InvalPartiel_6m As String = "06M"
    Friend Const g_c_A_InvalPartiel_12m As String = "12M"
    Friend Const g_c_A_InvalPartiel_2an As String = "02A"

    ' -----------------------------------------------------------------------
    Friend Const g_c_C_FraisGeneraux_12m As String = "12M"
    Friend Const g_c_C_FraisGeneraux_24m As String = "24M"

    ' -----------------------------------------------------------------------
    Friend Const g_c_Rdp_15 As String = "R15"
    Friend Const g_c_Rdp_65 As String = "R65"

End Module
