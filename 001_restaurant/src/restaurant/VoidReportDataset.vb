Namespace Restaurant
Partial Class VoidReportDataset
End Class
End Namespace
