''' <summary>
''' Gathers a date range, a starting sequence number and a name-format definition, then previews the
''' first and last file names a batch would produce. Every input change funnels into ファイル名設定, which
''' recomputes the day count and both preview names through CM置換. CM置換 must be assigned before the
''' form loads, since Load reaches ファイル名設定 without a null check. After closing, 実行指示, 件数 and 定義文字列
''' hold the outcome.
''' </summary>
Public Class Form期間一括作成

    Public 実行指示 As Boolean
    Public 件数 As Integer
    Public 定義文字列 As String
    Public CM置換 As Class文字列置換

    Private Sub Form期間一括作成_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox_Format.DataSource = Form1.DataSet設定.Tables("期間指定一括作成定義")

        Button中止.Select()
        ' Defaults the end to the day before the same date next month, e.g. start March 10 gives
        ' end April 9.
        DateTimePicker終了日.Value = DateTimePicker開始日.Value.AddMonths(1).AddDays(-1)
        ファイル名設定()
        マウスカーソル位置指定(Button中止)
    End Sub

    Private Sub Button中止_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button中止.Click
        実行指示 = False
        Me.Close()
    End Sub

    Private Sub Button一括作成_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button一括作成.Click
        実行指示 = True
        Me.Close()
    End Sub

    Private Sub DateTimePicker開始日_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker開始日.ValueChanged
        ファイル名設定()
    End Sub

    Private Sub DateTimePicker終了日_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker終了日.ValueChanged
        ファイル名設定()
    End Sub

    Private Sub TextBox連番開始番号_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox連番開始番号.TextChanged
        ' CanFocus is false until the form is shown and enabled, so text set during setup skips
        ' the preview.
        If Me.TextBox連番開始番号.CanFocus = True Then
            ファイル名設定()
        End If
    End Sub

    Private Sub ファイル名設定()
        定義文字列 = ComboBox_Format.Text
        件数 = CInt(DateDiff(DateInterval.Day, DateTimePicker開始日.Value, DateTimePicker終了日.Value) + 1)
        ' Val reads only leading digits, so "12a" gives 12 and empty text gives 0.
        Dim 連番 As Integer = CInt(Val(TextBox連番開始番号.Text))

        Label件数.Text = 件数.ToString() & "件"
        TextBox開始日.Text = Make新ファイル名(DateTimePicker開始日.Value, 連番)
        ' The last number is start plus count minus one, e.g. start 5 over 31 days gives 35.
        TextBox終了日.Text = Make新ファイル名(DateTimePicker終了日.Value, 連番 + 件数 - 1)
    End Sub

    Public Function Make新ファイル名(ByVal 指定日付 As DateTime, ByVal 連番 As Integer) As String
        Return CM置換.ファイル名置換(定義文字列, 指定日付, 連番)
    End Function

    Private Sub ComboBox_Format_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Format.SelectedIndexChanged
    End Sub

    Private Sub Button書式定義_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button書式定義.Click
        Dim Form定義文字列編集 As New Form定義文字列編集
        Form定義文字列編集.Text = "期間指定一括ファイル作成 定義"
        ' Points the editor at the same table that the combo box lists in Load.
        Form定義文字列編集.BindingSource1.DataMember = "期間指定一括作成定義"
        Form定義文字列編集.ShowDialog()
        Form定義文字列編集.Dispose()
    End Sub

    Private Sub ComboBox_Format_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Format.TextChanged
        ' Skips the preview while CM置換 is unset, because ファイル名設定 calls into it.
        If CM置換 IsNot Nothing Then
            ファイル名設定()
        End If
    End Sub
End Class
