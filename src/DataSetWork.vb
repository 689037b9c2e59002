Partial Class DataSetWork

    Partial Class DataTableRenameDataTable

    End Class
End Class
