' Attaches handlers to the RowChanging events of the typed dataset's Folders, 新規作成定義 and
' 期間指定一括作成定義 tables, which each table raises before a row change is committed.
Partial Class DataSet1
    Partial Class FoldersDataTable

        ''' <summary>
        ''' Raised for each Folders row change before it is accepted; e.Row and e.Action describe
        ''' the pending change.
        ''' </summary>
        Private Sub FoldersDataTable_FoldersRowChanging(ByVal sender As Object, ByVal e As FoldersRowChangeEvent) Handles Me.FoldersRowChanging

        End Sub

    End Class

    Partial Class 新規作成定義DataTable

        ''' <summary>
        ''' Same hook point for pending 新規作成定義 row changes.
        ''' </summary>
        Private Sub 新規作成定義DataTable_新規作成定義RowChanging(ByVal sender As Object, ByVal e As 新規作成定義RowChangeEvent) Handles Me.新規作成定義RowChanging

        End Sub

    End Class

    Partial Class 期間指定一括作成定義DataTable

        ''' <summary>
        ''' Same hook point for pending 期間指定一括作成定義 row changes.
        ''' </summary>
        Private Sub 期間指定一括作成定義DataTable_期間指定一括作成定義RowChanging(ByVal sender As Object, ByVal e As 期間指定一括作成定義RowChangeEvent) Handles Me.期間指定一括作成定義RowChanging

        End Sub

    End Class

End Class
