' Shows a folder list sized to fit every item; the caller uses the pick only when DialogResult is
' OK.
Option Strict On
Option Explicit On
Public Class Formフォルダ選択

    Private Sub ListBoxFolders_MouseClick(sender As Object, e As MouseEventArgs) Handles ListBoxFolders.MouseClick
        マウスカーソル位置指定(Me.ButtonOK)
    End Sub

    Private Sub Formフォルダ選択_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Non-list height is measured first, so the form grows exactly as the list does.
        Dim OffsetHeight As Integer = Me.Height - Me.ListBoxFolders.Height

        With Me.ListBoxFolders
            ' One spare row is added: 3 items of height 15 give 60 pixels.
            Dim AllItemsHeight As Integer = (.Items.Count + 1) * .ItemHeight
            Me.Height = AllItemsHeight + OffsetHeight
            .Height = AllItemsHeight
        End With
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        ListBoxFolders.Text = ""
        Me.Close()
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        ' 呼び出し元は OK で閉じた時だけ選んだフォルダへ移る
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ListBoxFolders_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxFolders.SelectedIndexChanged
        Me.ButtonOK.Select()
    End Sub

End Class
