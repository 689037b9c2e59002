''' <summary>
''' When the form loads, its grid is bound to the Folders table in C設定.DS.
''' </summary>
Public Class FormFolders


    Private Sub FormFolders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FoldersDataGridView.DataSource = C設定.DS.Tables("Folders")
    End Sub
End Class
