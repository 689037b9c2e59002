''' <summary>
''' On close, commits pending grid and binding-source edits so edited holiday definitions stay in
''' the bound data.
''' </summary>
Public Class Form祝日定義

    Private Sub Form祝日定義_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' かならずフォーカスを失わせる
        Me.DataGridView1.EndEdit()
        ' Runs after the grid commit so the cell's value reaches the bound row first.
        Me.祝日定義BindingSource.EndEdit()
        ' 更新後のデータがそのまま残る

    End Sub


    Private Sub Form祝日定義_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
