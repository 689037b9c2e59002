' Reacts to a selection in the file list and drives the commands that act on it. 項目を選択 sorts the
' selected entry by its first character: a space marks a subfolder, a colon a named special
' folder, and a dot the current folder; anything else is a file or shortcut. It stores the
' resolved name, path and kind in form-level fields, then ファイル内容表示 picks the text box, picture
' box, icon box or web browser by extension. Open, delete, rename, move, clipboard, image
' rotate/save and folder-choosing routines later read those same fields, so a selection must come
' first. Most menu and button handlers only forward to these routines.
Option Explicit On

Imports System.IO
Imports System.Text
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps four fixed labels to their special folders through Environment.GetFolderPath; any other
    ''' label returns an empty string. The parameter is untyped, so Select Case compares whatever is
    ''' passed against the string labels.
    ''' </summary>
    Public Function 特殊名のpath(ByVal 特殊名) As String
        Select Case 特殊名
            Case "デスクトップ"
                Return System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            Case "マイドキュメント"
                Return System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Case "マイピクチャ"
                Return System.Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            Case "お気に入り"
                Return System.Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' An empty list text returns at once and leaves every selection field as it was; otherwise the
    ''' fields are rewritten before any viewer is touched, so later commands see the new entry even
    ''' if displaying it fails.
    ''' </summary>
    Private Sub 項目を選択()

        Dim 選択項目 As String = ListBoxFiles.Text
        Dim リンク先 As String
        Dim 表示パス As String
        Dim フォールバック As Boolean

        If 選択項目 = "" Then Exit Sub

        表示パス = ""
        フォールバック = False
        連番 = ListBoxFiles.SelectedIndex
        選択項目種別 = Mid(選択項目, 1, 1)
        ' A lone "." gets kind "" and so takes the file branch below as a name inside 対象フォルダ; any
        ' longer entry whose first character is a dot keeps kind "." and takes the
        ' folder-in-browser branch.
        If 選択項目 = "." Then
            選択項目種別 = ""
        End If

        ' Every branch, including the display and size steps, runs inside this Try, so a missing
        ' path or an unreadable file ends in the text-box message below rather than an unhandled
        ' exception.
        Try

            Select Case 選択項目種別
                ' Subfolder entry: the text after the leading space is the folder name, timestamps
                ' come from Directory, and the fallback flag makes a representative file inside it
                ' be shown instead of the folder itself.
                Case " "
                    選択ファイル名 = Mid(選択項目, 2)
                    選択ファイルパス = Path.Combine(対象フォルダ, 選択ファイル名)
                    作成日時 = System.IO.Directory.GetCreationTime(選択ファイルパス)
                    更新日時 = System.IO.Directory.GetLastWriteTime(選択ファイルパス)
                    表示パス = 選択ファイルパス
                    フォールバック = True

                ' Shows 対象フォルダ in the web browser and returns early, so the title-size step and
                ' DefoSelect are skipped here; Web表示 sets the title itself.
                Case "."
                    選択ファイルパス = 対象フォルダ
                    Web表示(選択ファイルパス)
                    Exit Sub

                ' Special-folder entry: the label after the colon is turned into a path by
                ' 特殊名のpath, and like a subfolder it is shown through a representative file.
                Case ":"
                    選択ファイルパス = 特殊名のpath(Mid(選択項目, 2))
                    表示パス = 選択ファイルパス
                    フォールバック = True

                ' Kind is reset to "" here, which is what 実行, 選択ファイルを削除する and 選択ファイル保存 treat as a
                ' plain file.
                Case Else
                    選択項目種別 = ""
                    選択ファイル名 = 選択項目
                    選択ファイルパス = Path.Combine(対象フォルダ, 選択ファイル名)
                    ' The extension is upper-cased, so "memo.lnk" and "memo.LNK" both match. For a
                    ' shortcut, the timestamps keep their previous values.
                    If Path.GetExtension(選択ファイル名).ToUpper = ".LNK" Then
                        リンク先 = LnkPath(選択ファイルパス)
                        ' A shortcut to a folder is handled like a subfolder; a shortcut to a file
                        ' shows the target file. If the target is neither, 表示パス stays "", and
                        ' ファイル内容表示 then clears the text box and zeroes size and dimensions.
                        If Directory.Exists(リンク先) Then
                            表示パス = リンク先
                            フォールバック = True
                        ElseIf File.Exists(リンク先) Then
                            表示パス = リンク先
                        End If
                    Else
                        表示パス = 選択ファイルパス
                        作成日時 = System.IO.File.GetCreationTime(選択ファイルパス)
                        更新日時 = System.IO.File.GetLastWriteTime(選択ファイルパス)
                    End If

            End Select

            ' Folder-like entries show only the folder path as title. Exit Try skips the size and
            ' dimension text but still reaches DefoSelect after End Try.
            If フォールバック Then
                Dim 代表サーチ As New 代表ファイルサーチ
                表示パス = 代表サーチ.フォルダから代表ファイルを獲得する(表示パス)
                ファイル内容表示(表示パス)
                Me.Text = 選択ファイルパス
                Exit Try
            Else
                ファイル内容表示(表示パス)
            End If

            ' ファイルサイズ was set by ファイル内容表示. Each unit is used until the value reaches 10 of it, and
            ' the shown number is rounded up. Example: 15,000 bytes gives 15000/1024 = 14.6, which
            ' is not below 10, and 15000/1024^2 is below 10, so the text is Ceiling(14.6) =
            ' "15KB"; 5,000 bytes stays "5,000Byte".
            Dim サイズ As String
            If ファイルサイズ / 1024 < 10 Then
                サイズ = Format(ファイルサイズ, "#,##0") & "Byte"
            ElseIf ファイルサイズ / 1024 ^ 2 < 10 Then
                サイズ = Format(Math.Ceiling(ファイルサイズ / 1024), "#,##0") & "KB"
            ElseIf ファイルサイズ / 1024 ^ 3 < 10 Then
                サイズ = Format(Math.Ceiling(ファイルサイズ / 1024 ^ 2), "#,##0") & "MB"
            Else
                サイズ = Format(Math.Ceiling(ファイルサイズ / 1024 ^ 3), "#,##0") & "GB"
            End If

            Dim 画像寸法 As String = ""
            ' Only set after an image was decoded, because non-images zero 画像高. Both ratios are
            ' printed to three decimals: a 1600×1200 picture adds "1600×1200(1.333/0.750)".
            If 画像高 > 0 Then
                画像寸法 = "　" & 画像幅 & "×" & 画像高 & "(" & (画像幅 / 画像高).ToString("F3") & "/" & (画像高 / 画像幅).ToString("F3") & ")"
            End If

            Me.Text = 選択ファイルパス & "　 " & サイズ & 画像寸法

        Catch ex As Exception
            ' Any failure in the branches or the display brings the text box forward with the path
            ' and the exception message, and the title keeps just the path.
            TextBox表示.BringToFront()
            TextBox表示.Text = 選択ファイルパス & vbCrLf & ex.Message
            Me.Text = 選択ファイルパス
        End Try

        ' Focus goes back to Button開 after each selection, except for an empty text and the "."
        ' branch, which both return before this point.
        Call DefoSelect()

    End Sub

    ''' <summary>
    ''' An empty path means nothing to show: size and dimensions are zeroed, so the title step in
    ''' 項目を選択 prints "0Byte" with no dimensions, and the text box is cleared and brought forward.
    ''' </summary>
    Private Sub ファイル内容表示(ByVal filePath As String)
        If filePath = "" Then
            ファイルサイズ = 0 : 画像幅 = 0 : 画像高 = 0
            TextBox表示.BringToFront()
            TextBox表示.Text = ""
            Exit Sub
        End If

        ' The wait cursor covers the size lookup and the viewer loading and is reset at the end of
        ' this method.
        Cursor = Cursors.WaitCursor

        ファイルサイズ = getFileSize(filePath)

        ' The extension is lower-cased, so ".TXT" and ".txt" take the same branch.
        Dim ftype As String = Path.GetExtension(filePath).ToLower
        If 画像拡張子です(ftype) Then
            '画像はそのまま表示
            Call 画像表示(filePath)
        Else
            画像幅 = 0
            画像高 = 0

            Dim url As String
            Select Case ftype
                Case ".txt", ".bat", ".cmd", ".ini"
                    'テキスト系
                    TextBox表示.BringToFront()
                    Call テキスト表示(filePath)

                ' Internet shortcut: the URL is read out of the file. If none is found, the
                ' browser is still brought forward but keeps its previous page.
                Case ".url"
                    WebBrowser表示.BringToFront()
                    url = getURLfromURLfile(filePath)
                    If url <> "" Then
                        WebBrowser表示.Navigate(url)
                        ' Recording the address lets Web表示 skip navigating again to the same page.
                        urlSave = url
                    End If
                ' Local HTML files are navigated to by their file path, which is also how 説明 shows
                ' info.html.
                Case ".htm", ".html"
                    WebBrowser表示.BringToFront()
                    WebBrowser表示.Navigate(filePath)
                    urlSave = filePath

                ' Any other file shows the icon its type is associated with. The previous icon
                ' bitmap is disposed before it is replaced, and the Icon is disposed once ToBitmap
                ' has produced a separate bitmap from it.
                Case Else
                    TextBox表示.BringToFront()
                    TextBox表示.Text = ""
                    PictureBoxIcon.BringToFront()
                    Dim Icon As System.Drawing.Icon
                    Icon = System.Drawing.Icon.ExtractAssociatedIcon(filePath)
                    If PictureBoxIcon.Image IsNot Nothing Then PictureBoxIcon.Image.Dispose()
                    PictureBoxIcon.Image = Icon.ToBitmap()
                    Icon.Dispose()
            End Select
        End If

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Decodes from a read-only stream, then puts a copy made with New Bitmap into the picture box.
    ''' A bitmap loaded from a stream needs that stream while it lives, so the copy lets the Using
    ''' block close the file and dispose the decoded original. The previous picture is disposed only
    ''' after the new one is in place. On failure, dimensions are zeroed and the error is shown in
    ''' the text box.
    ''' </summary>
    Private Sub 画像表示(ByVal jpgPath As String)
        表示種別 = "画像"
        Try
            Using fs As New System.IO.FileStream(jpgPath,
                    System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Dim newImage As Bitmap
                newImage = Bitmap.FromStream(fs)
                画像幅 = newImage.Width : 画像高 = newImage.Height
                Dim 前の画像 As Image = PictureBox1.Image
                PictureBox1.Image = New Bitmap(newImage)
                If 前の画像 IsNot Nothing Then 前の画像.Dispose()
                newImage.Dispose()
                PictureBox1.BringToFront()
            End Using
        Catch ex As Exception
            画像幅 = 0 : 画像高 = 0
            TextBox表示.BringToFront()
            TextBox表示.Text = jpgPath & vbCrLf & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Reads the whole file with Encoding.Default, the platform's default encoding, and a read
    ''' error is shown in the text box in place of the content.
    ''' </summary>
    Private Sub テキスト表示(ByVal filePath As String)
        表示種別 = "文字"
        Cursor = Cursors.WaitCursor
        Try
            Using sr As New System.IO.StreamReader(filePath, System.Text.Encoding.Default)
                TextBox表示.Text = sr.ReadToEnd()
            End Using
        Catch ex As Exception
            TextBox表示.Text = filePath & vbCrLf & ex.Message
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sets the title to the address shown, whether or not navigation happened.
    ''' </summary>
    Private Sub Web表示(url As String)
        表示種別 = "WEB"
        ' A URL equal to the last one navigated is not reloaded; ファイル内容表示 updates urlSave
        ' too.
        If url <> urlSave Then
            urlSave = url
            WebBrowser表示.Navigate(url)
        Else
            url = urlSave
        End If
        WebBrowser表示.BringToFront()
        Me.Text = url
    End Sub

    ''' <summary>
    ''' Each finished page load, including those started by ファイル内容表示 and Web表示, hands focus back to
    ''' Button開.
    ''' </summary>
    Private Sub WebBrowser表示_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser表示.DocumentCompleted
        Call DefoSelect()
    End Sub

    ''' <summary>
    ''' Clears only the viewer named by 表示種別, which is set by 画像表示, テキスト表示 and Web表示; then it resets
    ''' the title to the form's Name.
    ''' </summary>
    Private Sub 内容表示消去()
        Select Case 表示種別
            Case "画像"
                PictureBox1.Image = Nothing
            Case "文字"
                TextBox表示.Text = ""
            Case "WEB"
                WebBrowser表示.Url = Nothing
        End Select
        Me.Text = Me.Name
    End Sub

    ''' <summary>
    ''' Special-folder entries move straight into that folder instead of opening the menu.
    ''' </summary>
    Private Sub ファイル関連メニュー呼び出し()

        If 選択項目種別 = ":" Then
            選択項目からフォルダ移動()
            Exit Sub
        End If

        Dim pNt As New System.Drawing.Point
        With ListBoxFiles
            pNt.X = 0
            ' Places the menu under the selected row: index 7, top index 5 and item height 16 give
            ' (7 - 5 + 1) * 16 = 48 pixels below the list's top edge, converted to screen
            ' coordinates.
            pNt.Y = (.SelectedIndex - .TopIndex + 1) * .ItemHeight
            pNt = .PointToScreen(pNt)
        End With
        Me.ContextMenuStripM.Show(pNt)

    End Sub

    Private Sub 親フォルダToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 親フォルダToolStripMenuItem.Click
        Call 親フォルダへ()
    End Sub

    Private Sub マイコンピュータCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles マイコンピュータCToolStripMenuItem.Click
        外部実行(対象フォルダ)
    End Sub

    Private Sub 一覧ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Call 自フォルダへ()
    End Sub

    ''' <summary>
    ''' Selects the first list entry when the list is not empty; an empty list is left alone.
    ''' </summary>
    Private Sub 自フォルダへ()
        If ListBoxFiles.Items.Count > 0 Then
            ListBoxFiles.SelectedIndex = 0
        End If
    End Sub

    Private Sub DefoSelect()
        Button開.Select()
    End Sub

    Private Sub ToolStripMenuItemフォルダ指定_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemフォルダ指定.Click
        Call 登録済フォルダから選択()
    End Sub

    Private Sub フォルダをダイアログで選択DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles フォルダをダイアログで選択DToolStripMenuItem.Click
        Call フォルダダイアログで選択()
    End Sub

    Private Sub フォルダ記憶WToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles フォルダ記憶WToolStripMenuItem.Click
        Call 現在のフォルダを登録()
    End Sub

    Private Sub ToolStripMenuItem親フォルダ_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem親フォルダ.Click
        Call 親フォルダへ()
    End Sub

    Private Sub ToolStripMenuItem自フォルダ_Click(sender As Object, e As EventArgs)
        Call 自フォルダへ()
    End Sub

    Private Sub ToolStripMenuItemフォルダ姉_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Call フォルダ姉()
    End Sub

    Private Sub ToolStripMenuItemフォルダ妹_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        Call フォルダ妹()
    End Sub

    Private Sub 一括名前変更ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 一括名前変更ToolStripMenuItem.Click
        Call ファイル名一括変更()
    End Sub

    ''' <summary>
    ''' The list is bound to the "folders" table and preselects the current folder. The dialog is
    ''' placed so the cursor sits half its width in and a quarter of its height down: a 400×300
    ''' dialog is shifted by (200, 75) from the cursor.
    ''' </summary>
    Private Sub 登録済フォルダから選択()
        Dim frmFolder As New Formフォルダ選択
        frmFolder.ListBoxFolders.DataSource = DataSet設定.Tables("folders")

        Dim pNt As Point = Cursor.Position
        pNt -= New Point(CInt(frmFolder.Width / 2), CInt(frmFolder.Height / 4))
        frmFolder.StartPosition = FormStartPosition.Manual
        frmFolder.Location = pNt
        frmFolder.ListBoxFolders.Text = 対象フォルダ

        ' Only OK moves; Cancel leaves the selection in the list, so its text is not read then.
        If frmFolder.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' An empty or non-existent folder is ignored.
        Dim フォルダ As String = frmFolder.ListBoxFolders.Text

        ' A chosen folder goes through 履歴してフォルダ設定 only when it is non-empty and still exists on
        ' disk.
        If フォルダ <> "" AndAlso Directory.Exists(フォルダ) Then
            Call 履歴してフォルダ設定(フォルダ)
        End If

    End Sub

    Private Sub フォルダ登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles フォルダ登録ToolStripMenuItem.Click
        Call 現在のフォルダを登録()
    End Sub

    ''' <summary>
    ''' Asks before registering 対象フォルダ through C設定.addFolder. The folder list dialog, bound to the
    ''' "Folders" table of C設定.DS, opens whether the answer is Yes or No.
    ''' </summary>
    Private Sub 現在のフォルダを登録()
        Dim frmFolders As New FormFolders
        Dim dt As DataTable = C設定.DS.Tables("Folders")
        frmFolders.FoldersDataGridView.DataSource = dt

        If MsgBox(対象フォルダ & vbCrLf & "を登録しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            C設定.addFolder(対象フォルダ)
        End If

        frmFolders.StartPosition = FormStartPosition.CenterParent
        frmFolders.ShowDialog()
    End Sub

    Private Sub 登録済フォルダから選択VToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 登録済フォルダから選択VToolStripMenuItem.Click
        Call 登録済フォルダから選択()
    End Sub

    Private Sub フォルダダイアログで選択DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles フォルダダイアログで選択DToolStripMenuItem.Click

        Call フォルダダイアログで選択()

    End Sub

    ''' <summary>
    ''' The browse dialog starts at the current folder, and only OK passes the chosen path on to
    ''' 履歴してフォルダ設定.
    ''' </summary>
    Private Sub フォルダダイアログで選択()
        With FolderBrowserDialog1
            .SelectedPath = 対象フォルダ
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Call 履歴してフォルダ設定(.SelectedPath)
            End If
        End With
    End Sub

    Private Sub Button説明_Click(sender As Object, e As EventArgs) Handles Button説明.Click
        Call 説明()
    End Sub

    Private Sub Button一括ファイル名変更_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' info.html is looked up beside the executable, and its .html extension makes ファイル内容表示
    ''' navigate the browser to it.
    ''' </summary>
    Private Sub 説明()
        Dim path説明 As String = System.IO.Path.Combine(Application.StartupPath, "info.html")
        WebBrowser表示.BringToFront()
        ファイル内容表示(path説明)

    End Sub

    ''' <summary>
    ''' Needs a current folder. The folder is reloaded after the rename dialog closes, however it
    ''' closed, so the list shows any new names.
    ''' </summary>
    Private Sub ファイル名一括変更()
        If 対象フォルダ = "" Then
            Exit Sub
        End If

        Dim iForm As New Formファイル名一括変更
        iForm.フォルダ = 対象フォルダ
        iForm.ShowDialog()

        フォルダ読込()

    End Sub

    Private Sub フォルダ関連_Click(sender As Object, e As EventArgs) Handles Buttonフォルダ関連.Click
        Call ファイル関連メニュー呼び出し()
    End Sub

    Private Sub Button開_Click(sender As Object, e As EventArgs) Handles Button開.Click
        Call 実行()
    End Sub

    ''' <summary>
    ''' Subfolder and special-folder entries are entered unless Shift alone is held; ModifierKeys
    ''' must equal Shift exactly, so Shift+Ctrl still enters. Every other kind, including ".", whose
    ''' path is the folder itself, goes to 外部実行.
    ''' </summary>
    Private Sub 実行()

        Select Case 選択項目種別
            Case " ", ":"
                If Control.ModifierKeys = Keys.Shift Then
                Else
                    選択項目からフォルダ移動()
                End If
            Case Else

                外部実行(選択ファイルパス)

        End Select

    End Sub

    Private Sub 選択ファイルの削除XToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 選択ファイルの削除XToolStripMenuItem.Click
        Call 選択ファイルを削除する()
    End Sub

    ''' <summary>
    ''' The path is rebuilt from 対象フォルダ and 選択ファイル名. "." and ":" entries delete nothing, and a path
    ''' that no longer exists is left alone. Deletion goes to the Recycle Bin with the shell's
    ''' dialogs. Cancelling throws, and the Catch below shows that, so the list entry is removed
    ''' only after a real deletion.
    ''' </summary>
    Private Sub 選択ファイルを削除する()
        If 対象フォルダ = "" Then
            Exit Sub
        End If

        Dim fpath As String = Path.Combine(対象フォルダ, 選択ファイル名)

        Try

            Select Case 選択項目種別
                Case "."
                Case ":"
                    Exit Sub
                Case " "
                    If Not Directory.Exists(fpath) Then Exit Sub
                    My.Computer.FileSystem.DeleteDirectory(fpath, FileIO.UIOption.AllDialogs,
                                                        FileIO.RecycleOption.SendToRecycleBin,
                                                        FileIO.UICancelOption.ThrowException)
                    ' A subfolder's list text carries the leading space, so the same prefix is
                    ' added to find and remove it.
                    Call RemoveItem(" " & 選択ファイル名)
                Case Else
                    If Not File.Exists(fpath) Then Exit Sub
                    My.Computer.FileSystem.DeleteFile(fpath, FileIO.UIOption.AllDialogs,
                                                        FileIO.RecycleOption.SendToRecycleBin,
                                                        FileIO.UICancelOption.ThrowException)
                    Call RemoveItem(選択ファイル名)
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the selection at the removed entry's index, or on the new last entry. Example:
    ''' removing index 4 of 5 items leaves 4, so the index becomes 3. An emptied list gets index -1,
    ''' which clears the selection.
    ''' </summary>
    Private Sub RemoveItem(ByVal 選択名 As String)
        Dim No As Integer = ListBoxFiles.SelectedIndex
        ListBoxFiles.Items.Remove(選択名)
        If No > ListBoxFiles.Items.Count - 1 Then
            No = ListBoxFiles.Items.Count - 1
        End If
        ListBoxFiles.SelectedIndex = No
    End Sub

    ''' <summary>
    ''' Runs the selected file with a shell verb such as "edit" or "open"; a launch failure is shown
    ''' in a message box.
    ''' </summary>
    Private Sub 選択ファイルの実行(動詞 As String)

        Dim fpath As String = Path.Combine(対象フォルダ, 選択ファイル名)
        ' Off Windows no verb can be passed on: the desktop's opener opens the file.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            外部実行(fpath)
            Exit Sub
        End If

        Try
            'ProcessStartInfoオブジェクトを作成する
            Dim procStartInfo As New System.Diagnostics.ProcessStartInfo()
            ' The path is rebuilt from the folder and the name, so for a subfolder entry it names
            ' the folder.
            procStartInfo.FileName = fpath

            '起動する
            procStartInfo.Verb = 動詞
            System.Diagnostics.Process.Start(procStartInfo)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Edit実行FToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Edit実行FToolStripMenuItem.Click
        Call 選択ファイルの実行("edit")
    End Sub

    Private Sub Open実行ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Open実行ToolStripMenuItem.Click
        Call 選択ファイルの実行("open")
    End Sub

    Private Sub ファイル名変更RToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ファイル名変更RToolStripMenuItem.Click
        Call 選択ファイル名変更()
    End Sub

    Private Sub 選択ファイル名変更()
        Call 選択ファイル名変更(選択ファイル名)
    End Sub

    ''' <summary>
    ''' The dialog shows the current name and proposes 新ファイル名候補; the parameterless overload proposes
    ''' the current name. Only when the dialog sets 実行指令 is the returned name passed to ファイル名変更処理.
    ''' </summary>
    Private Sub 選択ファイル名変更(新ファイル名候補 As String)
        Dim myForm As New Formファイル名変更
        myForm.TextBox元ファイル名.Text = 選択ファイル名
        myForm.新ファイル名 = 新ファイル名候補
        myForm.ShowDialog()
        If myForm.実行指令 Then
            Call ファイル名変更処理(myForm.新ファイル名)
        End If
    End Sub

    ''' <summary>
    ''' Acts only on a file-drop clipboard. Each dropped path is copied or moved into 対象フォルダ under
    ''' its own name, depending on クリップタイプ. Overwrite is off, so an existing destination throws;
    ''' each error message is collected and all are shown together at the end, and the remaining
    ''' entries are still processed.
    ''' </summary>
    Private Sub 貼り付け()

        Dim msg As String = ""

        If Clipboard.ContainsFileDropList = False Then
            Exit Sub
        End If

        Dim カットコピー As String = クリップタイプ()

        ' Mono's GetFileDropList casts the dropped names to a StringCollection and fails; they are a String array.
        Dim myCollection As String() = CType(Clipboard.GetData(DataFormats.FileDrop), String())

        For i As Integer = 0 To myCollection.Count - 1

            Dim sPath As String = myCollection(i)
            Dim ftype As String = ""
            ' A path that is neither an existing file nor folder keeps an empty type and is
            ' skipped, as is every entry when the drop effect gave "".
            If File.Exists(sPath) Then
                ftype = "file"
            ElseIf Directory.Exists(sPath) Then
                ftype = "dir"
            End If

            Dim fname As String = Path.GetFileName(sPath)

            Dim dPath As String = Path.Combine(対象フォルダ, fname)

            Try

                Select Case ftype
                    Case "file"
                        Select Case カットコピー
                            Case "COPY"
                                My.Computer.FileSystem.CopyFile(sPath, dPath, False)
                            Case "MOVE"
                                My.Computer.FileSystem.MoveFile(sPath, dPath, False)
                        End Select

                    Case "dir"
                        Select Case カットコピー
                            Case "COPY"
                                My.Computer.FileSystem.CopyDirectory(sPath, dPath, False)
                            Case "MOVE"
                                My.Computer.FileSystem.MoveDirectory(sPath, dPath, False)
                        End Select

                End Select

            Catch ex As Exception

                msg = msg & ex.Message & vbCrLf
            End Try

        Next i

        If msg <> "" Then
            MsgBox(msg)

        End If

    End Sub

    Private Function クリップタイプ() As String

        Dim dropEffect As String
        Dim moveStream As Object
        ' Four bytes match the size of the drop-effect value; only the first is inspected.
        Dim moveBytes(3) As Byte
        moveStream = My.Computer.Clipboard.GetData("Preferred DropEffect")
        ' Without a drop effect the files are copied.
        If moveStream Is Nothing Then Return "COPY"
        ' Read is late-bound here. The first byte of the drop effect decides the mode: 2 means
        ' move (cut), 1 means copy, and 5 means copy plus link, which is what a copy here sets.
        moveStream.Read(moveBytes, 0, moveBytes.Length)
        ' Example: bytes 2,0,0,0 match DragDropEffects.Move and give "MOVE"; 5,0,0,0 match Copy Or
        ' Link and give "COPY"; any other first byte gives "", which 貼り付け ignores.
        Select Case moveBytes(0)
            Case DragDropEffects.Move : dropEffect = "MOVE"
            Case DragDropEffects.Copy, DragDropEffects.Copy Or DragDropEffects.Link : dropEffect = "COPY"
            Case Else : dropEffect = ""
        End Select

        Return dropEffect
    End Function
    Private Sub 切り取り()
        クリップ実行("MOVE")
    End Sub

    Private Sub コピー()
        クリップ実行("COPY")
    End Sub

    ''' <summary>
    ''' Puts the current 選択ファイルパス on the clipboard with "MOVE" or "COPY", the same mode strings that
    ''' クリップタイプ returns.
    ''' </summary>
    Private Sub クリップ実行(ByVal 趣旨 As String)
        SetFileクリップ(趣旨, 選択ファイルパス)

    End Sub

    Private Sub ToolStripMenuItem選択ファイル保存_Click(sender As Object, e As EventArgs)
        Call 選択ファイル保存()
    End Sub

    Private Sub 選択ファイルの移動SToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 選択ファイルの移動SToolStripMenuItem.Click
        Call 選択ファイル保存()
    End Sub

    ''' <summary>
    ''' Only plain files (kind "") open the dialog; subfolder, special-folder and "." entries do
    ''' nothing. When the dialog reports "移動", the file has left the folder, so its list entry is
    ''' removed.
    ''' </summary>
    Private Sub 選択ファイル保存()
        Dim MyForm As New Formファイル処理

        Select Case 選択項目種別
            Case " ", ":", "."
            Case Else
                With MyForm
                    .FoldersBindingSource.DataSource = C設定.DS
                    .処理対象ファイルパス = 選択ファイルパス
                    .TextBoxファイル名.Text = 選択ファイル名
                    .ShowDialog()
                    If .処理結果 = "移動" Then
                        Call RemoveItem(選択ファイル名)
                    End If
                End With

        End Select

    End Sub

    ''' <summary>
    ''' Any button but the left opens the picture menu, centred horizontally on the pointer and
    ''' raised by i rows plus 8 pixels so that item i lands under it. The row height is the menu
    ''' height divided by the item count, for example 200/10 = 20, so the middle button raises the
    ''' menu 3*20+8 = 68 pixels. Every click then focuses the picture box.
    ''' </summary>
    Private Sub PictureBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseClick

        Dim i As Integer = 0
        Dim pNt As Point
        With ContextMenuStripPictureBox
            Dim itemHeightP As Integer = CType(.Height / .Items.Count, Integer)

            Select Case e.Button
                Case MouseButtons.Left
                    i = 0
                Case MouseButtons.Right
                    i = 0
                Case MouseButtons.Middle
                    i = 3
                Case MouseButtons.XButton1
                    i = 1
                Case MouseButtons.XButton2
                    i = 2
            End Select
            pNt = MousePosition + New Size(CInt((0 - .Width) / 2), 0 - (i * itemHeightP + 8))
        End With

        If e.Button = MouseButtons.Left Then
        Else

            ContextMenuStripPictureBox.Show(pNt)
        End If

        PictureBox1.Select()
    End Sub

    Private Sub TextBox表示_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox表示.MouseClick

    End Sub

    Private Sub 前のファイルへEToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Call 前のファイルへ()
    End Sub

    Private Sub 次のファイルへDToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Call 次のファイルへ()
    End Sub

    Private Sub 左回転ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 左回転ToolStripMenuItem.Click
        Call 画像左回転()
    End Sub

    Private Sub 右回転ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 右回転ToolStripMenuItem.Click
        Call 画像右回転()
    End Sub

    Private Sub 半回転DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 半回転DToolStripMenuItem.Click
        Call 画像半回転()
    End Sub

    Private Sub 上下反転CToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 上下反転CToolStripMenuItem.Click
        Call 画像上下反転()
    End Sub

    Private Sub 左右反転GToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 左右反転GToolStripMenuItem.Click
        Call 画像左右反転()
    End Sub

    Private Sub 画像右回転()
        Call 画像回転(Drawing.RotateFlipType.Rotate90FlipNone)
    End Sub

    Private Sub 画像左回転()
        Call 画像回転(Drawing.RotateFlipType.Rotate270FlipNone)
    End Sub

    Private Sub 画像半回転()
        Call 画像回転(Drawing.RotateFlipType.Rotate180FlipNone)
    End Sub


    Private Sub 画像上下反転()
        Call 画像回転(Drawing.RotateFlipType.Rotate180FlipX)
    End Sub

    Private Sub 画像左右反転()
        Call 画像回転(Drawing.RotateFlipType.RotateNoneFlipX)
    End Sub

    Private Sub 画像回転(回転方式 As Drawing.RotateFlipType)

        With PictureBox1
            ' libgdiplus leaves a bitmap that was drawn on unflipped; a clone of it flips.
            ' The clone replaces the picture, so the one it was made from is disposed.
            Dim 前の画像 As Image = .Image
            .Image = CType(.Image.Clone(), Image)
            前の画像.Dispose()
            ' RotateFlip changes the bitmap in place, so Refresh is needed to repaint the
            ' unchanged Image reference.
            .Image.RotateFlip(回転方式)
            .Refresh()
        End With

    End Sub

    Private Sub 保存ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 保存ToolStripMenuItem.Click
        Call 画像保存()
    End Sub

    ''' <summary>
    ''' The dialog gets the settings dataset, the last save folder, the file name without extension
    ''' and the displayed image itself. After it closes, its folder is kept in 保存用フォルダ for the next
    ''' save, and the dialog's 保存実行 flag is returned.
    ''' </summary>
    Private Function 画像保存() As Boolean

        Dim myForm As New Form画像保存
        With myForm
            .FoldersBindingSource.DataSource = C設定.DS
            .フォルダ = 保存用フォルダ
            .TextBoxファイル名.Text = Path.GetFileNameWithoutExtension(選択ファイル名)
            .PictureBox1.Image = Me.PictureBox1.Image

            myForm.StartPosition = FormStartPosition.CenterParent
            .ShowDialog()

            保存用フォルダ = .フォルダ
            .Dispose()

            Return .保存実行
        End With

    End Function

    Private Sub 切取保存ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切取保存ToolStripMenuItem.Click
        Call 切取保存()
    End Sub

    ''' <summary>
    ''' Hands the displayed image to the crop form and clears this picture box, so while the dialog
    ''' is open only the dialog shows it. Afterwards, whatever image the dialog ends with is taken
    ''' back and the dialog's reference is cleared. The dialog opens at the main form's position,
    ''' and マウスカーソル位置指定 is called for PictureBox1 afterwards.
    ''' </summary>
    Private Sub 切取保存()
        Dim myForm As New Form画像回転切取
        myForm.保存用フォルダ = 保存用フォルダ
        myForm.選択ファイル名 = 選択ファイル名

        myForm.PictureBox0.Image = Me.PictureBox1.Image
        Me.PictureBox1.Image = Nothing

        myForm.StartPosition = FormStartPosition.Manual
        myForm.Location = Me.Location
        myForm.ShowDialog()

        Me.PictureBox1.Image = myForm.PictureBox0.Image
        myForm.PictureBox0.Image = Nothing
        マウスカーソル位置指定(PictureBox1)

    End Sub

    Private Sub 次のファイルへDToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 次のファイルへDToolStripMenuItem.Click
        次のファイルへ()
    End Sub

    Private Sub ToolStripMenuItemカレンダ表示_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemカレンダ表示.Click
        Call カレンダー表示変更()
    End Sub

    Private Sub Buttonカレンダー表示_Click(sender As Object, e As EventArgs) Handles Buttonカレンダー表示.Click
        Call カレンダー表示変更()
    End Sub

    ''' <summary>
    ''' Flips the stored calendar setting and applies the new state at once.
    ''' </summary>
    Public Sub カレンダー表示変更()
        My.Settings.カレンター表示モード = Not My.Settings.カレンター表示モード
        Call カレンダー表示状態設定()
    End Sub

    ''' <summary>
    ''' Shows or hides the calendar to match the stored setting, so it can also be called on its own
    ''' to restore the saved state.
    ''' </summary>
    Public Sub カレンダー表示状態設定()
        If My.Settings.カレンター表示モード Then
            Call カレンダー表示()
        Else
            Call カレンダー隠し()
        End If
    End Sub

End Class
