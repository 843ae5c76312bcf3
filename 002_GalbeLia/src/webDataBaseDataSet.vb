Partial Class webDataBaseDataSet
    Partial Public Class SeriesDesDataTable

    End Class

End Class
