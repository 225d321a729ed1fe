Option Compare Text
Option Strict On
Option Explicit On
Public Class c_PageRap_Info

    Const cMOD_NAME As String = " Classe PageRap Info  "

#Region "c_PageRap_Info"

    Public s_Test As String = "0" 'la valeur de expiration de la 1ere sous-proposition est nothing ou aucune'
    Public Mt_Test As Decimal = CDec(0) 'la valeur de expiration ORIGINAL de la 1ere sous-proposition (meme si = aucune)'
    Public Integre As Boolean = False 'S-Prime Representant
    Public MtSprime_Fixe_MG As String

#End Region

#Region "Public procedures c_Representant"

#End Region

    ''' <summary>
    ''' Clear leaves s_Test empty rather than its initial "0", and does not touch Integre, which
    ''' keeps its last value.
    ''' </summary>
    Friend Sub Clear()

        s_Test = ""
        Mt_Test = CDec(0)

        MtSprime_Fixe_MG = ""

    End Sub

End Class
