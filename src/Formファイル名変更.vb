' Lets the user edit a file's base name with the extension in its own box; the caller sets 新ファイル名,
' shows the form, then reads 新ファイル名 and 実行指令.
Option Strict On
Option Explicit On
Public Class Formファイル名変更
    Public 実行指令 As Boolean
    Public 新ファイル名 As String

    Private Sub Formファイル名変更_Load(sender As Object, e As EventArgs) Handles Me.Load
        マウスカーソル位置指定(Me.Button実行)
        実行指令 = False
        ' For "report.txt" this gives ".txt" and "report"; renaming to "final" yields "final.txt".
        TextBox拡張子.Text = IO.Path.GetExtension(新ファイル名)
        TextBox新ファイル名we.Text = IO.Path.GetFileNameWithoutExtension(新ファイル名)

        TextBox新ファイル名we.Select()
    End Sub

    ''' <summary>
    ''' Runs on every close, 中止 included, so only 実行指令 tells whether to rename.
    ''' </summary>
    Private Sub Formファイル名変更_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        新ファイル名 = TextBox新ファイル名we.Text & TextBox拡張子.Text
    End Sub

    Private Sub Button実行_Click(sender As Object, e As EventArgs) Handles Button実行.Click
        実行指令 = True
        Me.Close()
    End Sub

    Private Sub Button中止_Click(sender As Object, e As EventArgs) Handles Button中止.Click
        Me.Close()
    End Sub

    Private Sub TextBox新ファイル名we_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox新ファイル名we.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Focus moves to 実行, so a second Enter confirms.
            e.SuppressKeyPress = True
            Me.Button実行.Select()
        End If
    End Sub

    Private Sub TextBox新ファイル名we_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox新ファイル名we.KeyPress

    End Sub

    Private Sub TextBox新ファイル名we_TextChanged(sender As Object, e As EventArgs) Handles TextBox新ファイル名we.TextChanged

    End Sub

End Class
