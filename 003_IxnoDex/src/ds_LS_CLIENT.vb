Partial Class ds_LS_CLIENT


    Partial Public Class t_RepresentantDataTable

    End Class

End Class
