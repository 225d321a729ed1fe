Module M_T10T20
    Friend Function ArrondirMtDecimal_2decimalesT10T20(ByVal Mt_Decimal As Double) As Decimal
        'Contrôle des Montant Decimal , pour etre sure que seulement 2 décimales , arrondies

        Dim MtDec_2dec As Decimal
        Dim Mt_Long As Long
        ' Stays 0 and is returned as is when the calculation fails.
        MtDec_2dec = 0.0

        Try

            Dim MtDec As Decimal = 0.0
            ' Int floors after adding 0.005 in Decimal: 12.345 gives 1235.0, floored to 1235, so 12.35;
            ' 12.344 gives 12.34.
            Mt_Long = Int((CDec(Mt_Decimal) + 0.005D) * 100)
            MtDec_2dec = (Mt_Long / 100)
            MtDec = MtDec_2dec

        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & " ArrondirMtDecimal_2decimalesT10T20", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        'J'ai du utiliser un ByVal Dim pour éviter l'erreur de 
        'passer un nombre decimal        ByRef PrimeMensuelTotal As Decimal
        Return MtDec_2dec
    End Function
End Module
