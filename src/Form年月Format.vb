''' <summary>
''' Builds a year-month format string from the form's checkboxes, combo boxes and prefix/suffix text
''' boxes, and previews it on today's date. Every control change calls サンプル表示, which rebuilds the
''' format field and the sample text. Button書式変更 stores that field in My.Settings.年月書式 and sets
''' 書式変更指令, while Button中止 closes the form without saving.
''' </summary>
Public Class Form年月Format
    Public ymd As Date
    ''' <summary>
    ''' Reset to False on each Load, so it is True only after the user confirms.
    ''' </summary>
    Public 書式変更指令 As Boolean
    Private format As String = ""

    Private Sub Form年月Format_Load(sender As Object, e As EventArgs) Handles Me.Load
        書式変更指令 = False
        ymd = Today()
        サンプル表示()
        マウスカーソル位置指定(Button書式変更)
    End Sub


    Private Sub Button書式変更_Click(sender As Object, e As EventArgs) Handles Button書式変更.Click
        ' Saves the format from the latest preview; with no edits, that is the one built at Load.
        My.Settings.年月書式 = format
        書式変更指令 = True
        Me.Close()
    End Sub

    Private Sub Button中止_Click(sender As Object, e As EventArgs) Handles Button中止.Click
        Me.Close()
    End Sub

    Private Sub サンプル表示()
        Dim ary As String = ""
        ' 年号 only matters when 和暦 is checked, so it is hidden otherwise.
        CheckBox年号.Visible = CheckBox和暦.Checked
        If CheckBox和暦.Checked = True Then
            ary = "和暦"
            If CheckBox年号.Checked = True Then
                ary &= "g"
            End If
        End If
        ' For example, with 和暦 off, prefix A and suffix B, this gives "A", then the year, link and
        ' month texts, then "B".
        format = """" & TextBox前付加.Text & """" & ary & ComboBox年.Text & ComboBox連結.Text & ComboBox月.Text & """" & TextBox後付加.Text & """"
        TextBoxサンプル表示.Text = 日付toString(ymd, format)

    End Sub

    Private Sub CheckBox和暦_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox和暦.CheckedChanged
        サンプル表示()
    End Sub

    Private Sub ComboBox年号_TextChanged(sender As Object, e As EventArgs)
        サンプル表示()
    End Sub

    Private Sub CheckBox年号_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox年号.CheckedChanged
        サンプル表示()
    End Sub

    Private Sub ComboBox年_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox年.SelectedIndexChanged
        サンプル表示()
    End Sub

    Private Sub TextBox前付加_TextChanged(sender As Object, e As EventArgs) Handles TextBox前付加.TextChanged
        サンプル表示()
    End Sub
    Private Sub TextBox後付加_TextChanged(sender As Object, e As EventArgs) Handles TextBox後付加.TextChanged
        サンプル表示()
    End Sub

    Private Sub ComboBox連結_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox連結.SelectedIndexChanged
        サンプル表示()
    End Sub

    Private Sub ComboBox月_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox月.SelectedIndexChanged
        サンプル表示()
    End Sub


End Class
