''' <summary>
''' A dialog that builds a new name for the selected file from a prefix, a date-format string and a
''' suffix. It passes that text through CM置換 and Module1's file-name check, then appends the
''' original extension. Load fills the format list from the settings table and the saved format,
''' Shown runs the first build, and every edit rebuilds the preview. After the dialog closes, the
''' caller reads 中止フラグ to tell a rename from a cancel, and the format text is saved to settings.
''' </summary>
Public Class Form日付ファイル名変更

    Public 選択ファイルパス As String
    Public 中止フラグ As Boolean

    '置換クラスの実体
    Public CM置換 As New Class文字列置換

    Private 拡張子 As String ' ファイル名変更に必要な詳細情報

#Region "フォームコントロール"
    '-------------------------------------------------------------------------------
    ' フォームロード処理
    '
    Private Sub Form日付ファイル名変更_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' It starts as true, so any close other than the rename button, including the window's
        ' close box, counts as a cancel.
        Me.中止フラグ = True
        ' Keeps the dot, e.g. "report.xlsx" gives ".xlsx", or "" when there is none. It is
        ' appended after the name check, so the check never alters the extension. Set first:
        ' under Mono the TextChanged below already builds the name.
        Me.拡張子 = System.IO.Path.GetExtension(CM置換.選択ファイル名)
        'DataSource
        Me.ComboBox_Format.DataSource = Form1.DataSet設定.Tables("Format文字列")
        'テキスト
        Me.ComboBox_Format.Text = My.Settings.fnFormat
        Me.TextBoxファイル.Text = CM置換.選択ファイル名

        Me.Text = "指定日付:" & CM置換.指定日付.ToString("yyyy/MM/dd")
        'マウスカーソルを移動する
        Module1.マウスカーソル位置指定(Me.Buttonファイル名変更)
        '変更ボタンを選択状態にしておく
        Me.Buttonファイル名変更.Select()
    End Sub
    Private Sub Form日付ファイル名変更_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Call disp新ファイル名()
    End Sub

    '-------------------------------------------------------------------------------
    ' フォームclose処理
    '
    Private Sub Form日付ファイル名変更_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'ComboBox_formatのプロパティへ保存
        My.Settings.fnFormat = Me.ComboBox_Format.Text
    End Sub
#End Region

    '-------------------------------------------------------------------------------
    ' 現在の情報から新ファイル名を取得し、ファイル名テキストボックスへ書き込む
    ' Form_Shownイベントで１回
    ' 前付加・日時フォーマット・後付加のTextChangedイベントで実行
    '
    Private Sub disp新ファイル名()
        ' While the form cannot take focus, for example before it is shown, the build is skipped.
        ' The Shown handler then runs it once.
        If Me.CanFocus = False Then Exit Sub

        '新ファイル名をTextBox新ファイル名に出力する
        Dim 新ファイル名 As String = Me.TextBox前付加.Text & Me.ComboBox_Format.Text & Me.TextBox後付加.Text
        ' If the prefix, format and suffix are all empty, the preview keeps its previous text
        ' instead of showing only the extension.
        If 新ファイル名 = "" Then Exit Sub  '初回コール時、 新ファイル名 = "" となっている

        新ファイル名 = 文字列置換(新ファイル名)

        '新ファイル名の有効文字チェック
        新ファイル名 = Module1.ファイル名検査修正(新ファイル名)
        'ファイル名の表示
        Me.TextBox新ファイル名.Text = 新ファイル名 & Me.拡張子

        ' Repaints the box at once, so the preview keeps up while the user types.
        Me.TextBox新ファイル名.Refresh()
    End Sub

    '-------------------------------------------------------------------------------
    ' 前付加・日時フォーマット・後付加に変更があったときに新規ファイル名を作り直す
    '
    Private Sub TextBox前付加_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox前付加.TextChanged
        Call disp新ファイル名()
    End Sub
    Private Sub TextBox後付加_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox後付加.TextChanged
        Call disp新ファイル名()
    End Sub
    Private Sub ComboBox_Format_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Format.TextChanged
        Call disp新ファイル名()
    End Sub


    '-------------------------------------------------------------------------------
    '文字列置換処理関数
    '
    Public Function 文字列置換(ByVal 文字列 As String) As String

        ' Uses the same CM置換 instance whose 選択ファイル名 and 指定日付 the Load handler reads.
        Return CM置換.文字列置換(文字列)

    End Function


#Region "ボタンイベント"
    Private Sub Buttonファイル名変更_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonファイル名変更.Click
        ' False is the only value that tells the caller to go ahead with the rename.
        Me.中止フラグ = False
        Me.Close()
    End Sub

    Private Sub Button中止_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button中止.Click
        Me.中止フラグ = True
        Me.Close()
    End Sub
    Private Sub Button文字列登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button文字列登録.Click
        Dim fm As New Form定義文字列編集
        fm.Text = "日付ファイル名変更 定義"
        ' The editor is pointed at the same table name that feeds ComboBox_Format.
        fm.BindingSource1.DataMember = "Format文字列"
        fm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        fm.Dispose()
    End Sub


#End Region

    Private Sub ComboBox_Format_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_Format.SelectedIndexChanged

    End Sub
End Class
