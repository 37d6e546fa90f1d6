Namespace Restaurant
Partial Class DailySale
    Partial Class SelectedItemDataTable

    End Class

    Partial Class DataTable1DataTable

    End Class

    Partial Class DataTable2DataTable

    End Class

    Partial Class DataTable3DataTable

    End Class

    Partial Class DataTable4DataTable

    End Class


End Class
End Namespace
