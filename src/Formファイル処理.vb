''' <summary>
''' A dialog that copies or moves one file into a chosen folder under a chosen name. The caller sets
''' 処理対象ファイルパス before showing it and reads 処理結果 after it closes. The folder comes from the combo
''' box, a folder browser or a drag-drop onto the box. When a folder is picked by browsing or
''' dropping, the 登録 button appears so the folder can be passed to C設定.addFolder. The form width is
''' saved to settings on close and restored on load.
''' </summary>
Public Class Formファイル処理
    ''' <summary>
    ''' Must be set before Load, which shows its file name as the title, and before copying or
    ''' moving, which use it as the source.
    ''' </summary>
    Public 処理対象ファイルパス As String
    ''' <summary>
    ''' Stays unset if the form is closed by the title bar or after a failed copy or move.
    ''' </summary>
    Public 処理結果 As String

    Private Sub Formファイル処理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = My.Settings.svWidth
        Me.Text = System.IO.Path.GetFileName(処理対象ファイルパス)
        マウスカーソル位置指定(Button移動)
        SendKeys.Send("{Tab}") 'ボタンにフォーカスを設定
    End Sub

    Private Sub Formファイル処理_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        My.Settings.svWidth = Me.Width
    End Sub
    Private Sub Button参照_Click(sender As Object, e As EventArgs) Handles Button参照.Click
        With FolderBrowserDialog1
            .Description = "保存フォルダ指定"
            .SelectedPath = ComboBoxフォルダ.Text
            .ShowDialog()
            ComboBoxフォルダ.Text = .SelectedPath
        End With
        ' This shows even when the browser is cancelled, because SelectedPath then still holds the
        ' earlier combo text.
        Button登録.Visible = True
        マウスカーソル位置指定(Button登録)
    End Sub

    Private Sub ComboBoxフォルダ_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ComboBoxフォルダ.DragEnter
        DragDropEffectSet(e)
    End Sub
    Private Sub ComboBoxフォルダ_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ComboBoxフォルダ.DragDrop
        ComboBoxフォルダ.Text = DragDropGetPath(e)
        Button登録.Visible = True
    End Sub
    Private Sub ComboBoxフォルダ_MouseClick(sender As Object, e As MouseEventArgs) Handles ComboBoxフォルダ.MouseClick
        Button登録.Visible = False
    End Sub
    Private Sub Button開く_Click(sender As Object, e As EventArgs) Handles Button開く.Click
        外部実行(ComboBoxフォルダ.Text)
    End Sub

    Private Sub Button登録_Click(sender As Object, e As EventArgs) Handles Button登録.Click
        ' The typed path is saved before addFolder and written back afterwards, so the box keeps
        ' it whatever the call does to it.
        Dim str As String = ComboBoxフォルダ.Text
        C設定.addFolder(ComboBoxフォルダ.Text)
        ComboBoxフォルダ.Text = str
        Button登録.Visible = False
    End Sub
    Private Sub Button中止_Click(sender As Object, e As EventArgs) Handles Button中止.Click
        処理結果 = "中止"
        Me.Close()
    End Sub

    Private Sub Button複写_Click(sender As Object, e As EventArgs) Handles Button複写.Click
        複写()
    End Sub

    Private Sub Button移動_Click(sender As Object, e As EventArgs) Handles Button移動.Click
        ファイル移動()
    End Sub

    Private Sub 複写()
        ' For example, folder "D:\a" and name "b.txt" give "D:\a\b.txt".
        Dim path As String = System.IO.Path.Combine(ComboBoxフォルダ.Text, TextBoxファイル名.Text)
        If 上書許可(path) = False Then Exit Sub
        Try
            My.Computer.FileSystem.CopyFile(処理対象ファイルパス, path, True)
            処理結果 = "複写"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The form closes after an error too, with 処理結果 left unset.
        Me.Close()
    End Sub

    Private Sub ファイル移動()
        Dim path As String = System.IO.Path.Combine(ComboBoxフォルダ.Text, TextBoxファイル名.Text)
        If 上書許可(path) = False Then Exit Sub
        Try
            My.Computer.FileSystem.MoveFile(処理対象ファイルパス, path, True)
            処理結果 = "移動"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns False only when the checkbox is on, the target exists and the user answers No.
    ''' Otherwise the copy or move runs with overwrite on.
    ''' </summary>
    Public Function 上書許可(path As String) As Boolean
        If CheckBox上書き確認.Checked Then
            If System.IO.File.Exists(path) Then
                If MessageBox.Show(path & vbCrLf & "が既に存在します。更新しますか？", _
                                   "上書き確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                    Return False
                End If
            End If
        End If
        Return True
    End Function

    Private Sub ComboBoxフォルダ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxフォルダ.SelectedIndexChanged
    End Sub

    Private Sub Button編集_Click(sender As Object, e As EventArgs) Handles Button編集.Click
        ShowFormFolders()
    End Sub

    Private Sub ComboBoxフォルダ_MouseEnter(sender As Object, e As EventArgs) Handles ComboBoxフォルダ.MouseEnter
        ' The edit button shows only while the pointer is over the box, and hides again when the
        ' pointer leaves the box or the button.
        Button編集.Visible = True
    End Sub

    Private Sub ComboBoxフォルダ_MouseLeave(sender As Object, e As EventArgs) Handles ComboBoxフォルダ.MouseLeave
        Button編集.Visible = False
    End Sub

    Private Sub Button編集_MouseLeave(sender As Object, e As EventArgs) Handles Button編集.MouseLeave
        Button編集.Visible = False
    End Sub
End Class
