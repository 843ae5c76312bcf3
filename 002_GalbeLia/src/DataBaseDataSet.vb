Partial Class DataBaseDataSet
    Partial Public Class FileDataTable

    End Class

End Class
