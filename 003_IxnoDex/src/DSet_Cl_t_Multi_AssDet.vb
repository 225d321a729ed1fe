Partial Class DSet_Cl_t_Multi_AssDet
End Class
