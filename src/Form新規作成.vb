''' <summary>
''' Builds a new file or folder name from a prefix, the chosen format, a suffix and the template's
''' extension, then creates that item in 対象フォルダ, or in the folder in ComboBoxフォルダ when the
''' separate-folder box is checked. Templates are the visible files in newFiles under the startup
''' path, plus a leading " フォルダ" entry that means create a directory. Each change to a name part
''' calls disp新ファイル名, which rebuilds 定義文字列 and passes it to CM置換 together with 指定日付 and 連番. The
''' period button repeats creation once per day over a date range and steps the counter with each
''' day. The chosen template and format are kept in My.Settings between openings.
''' </summary>
Public Class Form新規作成
    Public CM置換 As New Class文字列置換
    ''' <summary>
    ''' The caller sets 指定日付 and 連番 before showing the form, and both feed only the single-file
    ''' preview name.
    ''' </summary>
    Public 指定日付 As Date
    Public 連番 As Integer
    Public 対象フォルダ As String
    ''' <summary>
    ''' This is the pattern handed to CM置換.ファイル名置換, rebuilt on every preview and replaced by the
    ''' bulk dialog's own pattern during bulk creation.
    ''' </summary>
    Public 定義文字列 As String

    ''' <summary>
    ''' The folder entry has no dot, so this is empty for it and folder names get no extension.
    ''' </summary>
    Private 拡張子 As String

    Private Sub Form新規作成_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox_Format.DataSource = Form1.DataSet設定.Tables("新規作成定義")
        ' 別フォルダ保存の候補は登録済フォルダ。表示中のフォルダはそのまま残す
        Dim 保存先 As String = ComboBoxフォルダ.Text
        ComboBoxフォルダ.DataSource = C設定.DS.Tables("Folders")
        ComboBoxフォルダ.Text = 保存先
        ' The list has to exist before the saved selection is restored, because the Contains check
        ' reads its items.
        Me.原型ファイルリスト作成()
        ' 保存した原型が一覧に無ければ先頭(フォルダ)のまま。Mono は一覧に無い SelectedItem で選択を外す
        If ComboBox原型ファイル.Items.Contains(My.Settings.fm原型ファイル) Then ComboBox原型ファイル.SelectedItem = My.Settings.fm原型ファイル
        ' Setting Text raises TextChanged, but disp新ファイル名 returns early while the form cannot take
        ' focus, so the first real preview comes from Shown.
        ComboBox_Format.Text = My.Settings.fmFormat
        Me.フォルダVisible設定()
        マウスカーソル位置指定(Me.Button新規作成)
    End Sub

    Private Sub Form新規作成_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles MyBase.Layout

    End Sub

    Private Sub Form新規作成_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        disp新ファイル名()
        setFocus()
    End Sub
    Private Sub Form新規作成_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' For the folder entry this stores " フォルダ", which the Load check then finds again on the
        ' next opening.
        My.Settings.fm原型ファイル = CStr(ComboBox原型ファイル.SelectedItem)
        My.Settings.fmFormat = ComboBox_Format.Text
    End Sub
    Private Sub Button中止_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button中止.Click
        Me.Close()
    End Sub
    Private Sub Button新規作成_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button新規作成.Click
        ' 新規作成 returns an empty string on success and error text otherwise, and the form closes in
        ' both cases.
        Dim errorMsg As String = Me.新規作成(Me.TextBox新ファイル名.Text)
        If errorMsg <> "" Then
            MsgBox(errorMsg)
        End If
        Me.Close()
    End Sub
    Private Sub 原型ファイルリスト作成()
        Dim 原型rootPath As String = IO.Path.Combine(Application.StartupPath, "newFiles")
        ' GetFiles lists files only, not subfolders, and throws if the newFiles folder is absent.
        Dim 原型FilePathList As String() = System.IO.Directory.GetFiles(原型rootPath)
        With ComboBox原型ファイル
            .Items.Clear()
            ' The bulk handler and 新規作成 compare against this exact text, leading space included,
            ' so all three spellings must match.
            .Items.Add(" フォルダ")
            Dim 属性 As FileAttribute
            For Each 原型EntryPath As String In 原型FilePathList
                属性 = CType(System.IO.File.GetAttributes(原型EntryPath), FileAttribute)
                ' Hidden and system files are left out of the template list.
                If (属性 And (FileAttribute.Hidden Or FileAttribute.System)) = 0 Then
                    Select Case IO.Path.GetExtension(原型EntryPath).ToLower
                        Case ".css" 'css
                            '何もしない
                        Case Else
                            .Items.Add(IO.Path.GetFileName(原型EntryPath))
                    End Select
                End If
            Next
        End With
        ' Index 0 is the folder entry, so it is the default until a saved template is restored.
        ComboBox原型ファイル.SelectedIndex = 0
    End Sub
    Private Sub disp新ファイル名()
        If Me.CanFocus = False Then
            Exit Sub
        End If
        拡張子 = IO.Path.GetExtension(ComboBox原型ファイル.Text)
        定義文字列 = TextBox前付加文字列.Text & ComboBox_Format.Text & TextBox後付加文字列.Text & 拡張子

        TextBox新ファイル名.Text = Make新ファイル名(指定日付, 連番)
        TextBox新ファイル名.Refresh()
    End Sub
    ''' <summary>
    ''' The pattern always comes from the 定義文字列 field, and only the date and counter are taken from
    ''' the arguments, so the bulk loop can pass each day in turn.
    ''' </summary>
    Public Function Make新ファイル名(ByVal 指定日付 As Date, ByVal 連番 As Integer) As String
        Return CM置換.ファイル名置換(定義文字列, 指定日付, 連番)
    End Function
    Private Sub ComboBox_Format_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Format.TextChanged
        disp新ファイル名()
    End Sub

    Private Sub ComboBox_Format_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Format.SelectedIndexChanged
        ' Focus moves to the create button, so pressing Enter creates the item right after a
        ' choice.
        setFocus()
    End Sub

    Private Sub TextBox前付加文字列_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox前付加文字列.TextChanged
        disp新ファイル名()
    End Sub

    Private Sub TextBox後付加文字列_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox後付加文字列.TextChanged
        disp新ファイル名()
    End Sub

    Private Function 新規作成(ByVal newFile As String) As String
        Dim 保存folder As String
        If CheckBox別フォルダ保存.Checked Then
            保存folder = ComboBoxフォルダ.Text
        Else
            保存folder = 対象フォルダ
        End If
        Try
            ' Both branches test for an existing item first, so nothing is overwritten and a clash
            ' returns a message instead.
            Dim newFilePath As String = IO.Path.Combine(保存folder, newFile)
            Dim 原型Name As String = CStr(ComboBox原型ファイル.SelectedItem)
            If 原型Name = " フォルダ" Then
                If IO.Directory.Exists(newFilePath) Then
                    Return newFile & "は既に存在します"
                End If
                IO.Directory.CreateDirectory(newFilePath)
                newFile = " " & newFile
            Else
                If IO.File.Exists(newFilePath) Then
                    Return newFile & "は既に存在します"
                End If
                ' The template path is rebuilt from its name, with a backslash separator inside
                ' the combined string.
                Dim 原型FilePath As String = IO.Path.Combine(Application.StartupPath, "newFiles\" & 原型Name)
                Select Case IO.Path.GetExtension(原型Name).ToLower
                    ' Only these extensions pass through CM置換's text replacement, and every other
                    ' template is copied byte for byte.
                    Case ".txt", ".html", ".htm"
                        Call file置換copy(原型FilePath, newFilePath)
                    Case Else
                        IO.File.Copy(原型FilePath, newFilePath)
                End Select
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
        Return ""
    End Function
    Private Sub file置換copy(ByVal orgFilePath As String, ByVal newFilePath As String)
        Dim str As String
        Try
            ' Reading and writing both use Encoding.Default, so the template's bytes have to suit
            ' that encoding.
            Using sr As New IO.StreamReader(orgFilePath, System.Text.Encoding.Default)
                str = sr.ReadToEnd()
            End Using
        Catch ex As Exception
            ' When reading fails, the replacement runs on an empty string and the new file is
            ' still written.
            str = ""
        End Try

        str = CM置換.文字列置換(str)

        Dim sw As New IO.StreamWriter(newFilePath, False, System.Text.Encoding.Default)
        sw.Write(str)
        sw.Close()
    End Sub
    ''' <summary>
    ''' The copy happens only when the source exists and the target is missing or older. For
    ''' example, a 10:00 source over a 09:00 target is copied, but equal times are skipped.
    ''' </summary>
    Private Sub file更新copy(ByVal 元FilePath As String, 新FilePath As String)
        Try
            If IO.File.Exists(元FilePath) Then
                If IO.File.Exists(新FilePath) Then
                    Dim 元DateTime As Date = IO.File.GetLastWriteTime(元FilePath)
                    Dim 新DateTime As Date = IO.File.GetLastWriteTime(新FilePath)
                    If 元DateTime > 新DateTime Then
                        IO.File.Copy(元FilePath, 新FilePath, True)
                    End If
                Else
                    IO.File.Copy(元FilePath, 新FilePath)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "file更新copy")
        End Try
    End Sub

    Private Sub CheckBox別フォルダ保存_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox別フォルダ保存.CheckedChanged
        Me.フォルダVisible設定()
    End Sub
    Private Sub フォルダVisible設定()
        Dim bl As Boolean = CheckBox別フォルダ保存.Checked
        Me.Button保存フォルダ.Visible = bl
        Me.ComboBoxフォルダ.Visible = bl
        Me.Button参照.Visible = bl
    End Sub
    Private Sub Button保存フォルダ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button保存フォルダ.Click
        外部実行(ComboBoxフォルダ.Text)
    End Sub
    Private Sub Button参照_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button参照.Click
        With Me.FolderBrowserDialog1
            .Description = "保存フォルダ指定"
            ' If the dialog is cancelled, SelectedPath still holds the value set here, so the text
            ' stays unchanged.
            .SelectedPath = ComboBoxフォルダ.Text
            .ShowDialog()
            ComboBoxフォルダ.Text = .SelectedPath
        End With
        Me.Button登録.Visible = True
        マウスカーソル位置指定(Me.Button登録)
    End Sub
    Private Sub Button登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button登録.Click
        ' The text is saved before registering and written back afterwards, so the combo still
        ' shows the folder just registered.
        Dim Folder As String = ComboBoxフォルダ.Text
        C設定.addFolder(ComboBoxフォルダ.Text)
        ComboBoxフォルダ.Text = Folder
        Me.Button登録.Visible = False
    End Sub
    Private Sub Button編集_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button編集.Click
        Call ShowFormFolders()
    End Sub
    Private Sub Button期間指定一括作成_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button期間指定一括作成.Click
        Dim form As New Form期間一括作成
        Dim 作成file As String = ComboBox原型ファイル.SelectedItem.ToString()
        Dim str As String
        Dim message As New System.Text.StringBuilder
        Dim 終了日 As Date
        Dim 開始日 As Date
        Dim 連番 As Integer
        Dim 作成件数 As Integer
        With form
            .CM置換 = CM置換
            ' The bulk range starts from the date CM置換 currently holds.
            .DateTimePicker開始日.Value = CM置換.指定日付
            .Text = 作成file & " 一括作成"
            .StartPosition = FormStartPosition.CenterParent
            .ShowDialog()
            ' 実行指示 False means the dialog was closed without running, and nothing is created.
            If .実行指示 = False Then Exit Sub
            定義文字列 = .定義文字列

            終了日 = .DateTimePicker終了日.Value
            開始日 = .DateTimePicker開始日.Value
            連番 = CInt(Val(.TextBox連番開始番号.Text))
            ' 終了日も作るので1日多い
            作成件数 = 終了日.Subtract(開始日).Days + 1
            ' Above 1000 items a confirmation is shown. For template "memo.txt" the message names
            ' ".txtファイル", and No is the default button.
            If 作成件数 > 1000 Then
                If 作成file <> " フォルダ" Then
                    作成file = IO.Path.GetExtension(作成file) & "ファイル"
                End If
                If MessageBox.Show(作成件数 & "件の日付名" & 作成file & "を作成しますか？" _
                                  , "実行確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation _
                                  , MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
        End With

        Me.ProgressBar1.Visible = True
        Me.ProgressBar1.Value = 0
        ' The maximum equals the loop's day count, e.g. a start and end three days apart give 4.
        Me.ProgressBar1.Maximum = CInt(DateDiff(DateInterval.Day, 開始日, 終了日) + 1)

        Dim 作成日 As Date = 開始日
        Do Until 作成日 > 終了日
            ' Each day is set into CM置換 first, so replacements inside text templates use that day
            ' and not the original date.
            CM置換.指定日付 = 作成日
            Dim newFile As String = Make新ファイル名(作成日, 連番)
            TextBox新ファイル名.Text = newFile
            ' This repaints the name box so the name being created is visible.
            My.Application.DoEvents()
            ' The variable is reused: from here it holds the error text, which is empty on
            ' success.
            newFile = 新規作成(newFile)
            If newFile <> "" Then
                message.AppendLine(newFile)
            End If

            ' Collection stops once error text passes 100000 characters, which ends the run early.
            If message.Length > 100000 Then
                Exit Do
            End If
            Application.DoEvents()
            作成日 = 作成日.AddDays(1)
            連番 += 1
            Me.ProgressBar1.Value += 1
        Loop
        str = message.ToString

        If str <> "" Then
            MessageBox.Show(str, "作成エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Me.Close()
    End Sub
    Private Sub ComboBox原型ファイル_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox原型ファイル.SelectedIndexChanged
        ' 原型の拡張子を新ファイル名に反映する
        disp新ファイル名()
        setFocus()
    End Sub

    Private Sub setFocus()
        Me.Button新規作成.Focus()
    End Sub

    Private Sub Button文字列登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button文字列登録.Click
        Dim Form新規作成文字列 As New Form定義文字列編集
        With Form新規作成文字列
            .Text = "新規作成"
            ' The editor is bound to the same 新規作成定義 table that fills ComboBox_Format.
            .BindingSource1.DataMember = "新規作成定義"
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    Private Sub Label原型_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label原型.Click
        ' This opens the newFiles folder that supplies the template list.
        Dim path As String = My.Application.Info.DirectoryPath
        外部実行(IO.Path.Combine(path, "newFiles"))
    End Sub
End Class
