Partial Class DataSet_G2
    Partial Class t_0104DataTable

    End Class

    Partial Class t_0105DataTable

    End Class
End Class
