' Runs the browsing side of the form. On load it restores settings and the date selector, then
' opens a folder taken from the command-line argument or the saved setting. The folder's files and
' subfolders are listed in ListBoxFiles, and a FileSystemWatcher keeps that list current. The
' first character of each list entry tells its kind: a space marks a folder or drive, a colon a
' special location, and a dot the summary row at index 0; anything else is a file name, and
' drawing, navigation and watcher updates all rely on this. Every folder change goes through
' フォルダ設定, which rereads the list and restores a remembered selection from フォルダ履歴, while 履歴してフォルダ設定
' first pushes the current position so フォルダを戻る can return to it. An empty 対象フォルダ means the drive
' list is shown instead of a folder.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        設定読込()

        指定日付 = Today
        NumericUpDown年.Value = Today.Year
        ComboBox月.Text = Today.Month & "月"

        ' The date list must be filled before an index is chosen. Index Today.Day - 1 means that
        ' on the 15th, index 14 is selected, which assumes set日付ライスト holds the month's days in
        ' order from the first.
        set日付ListBox()

        ListBox日付.SelectedIndex = Today.Day - 1

        ディレクトリ監視初期化()

        ' The watcher must exist before setFolderFile runs, because フォルダ設定 sets
        ' Watcher.EnableRaisingEvents and フォルダ読込 sets Watcher.Path. Index 0 of the arguments is
        ' the executable, so a second element is the first user argument, treated as a full file
        ' path whose folder is opened and whose name is selected.
        Dim args As String() = Environment.GetCommandLineArgs

        If args.Length >= 2 Then
            Dim pa As String = args(1)
            setFolderFile(Path.GetDirectoryName(pa), Path.GetFileName(pa))
        Else
            ' With no argument, the folder and file saved at the last close are reopened.
            setFolderFile(My.Settings.対象フォルダ, My.Settings.選択ファイル名)
        End If

        下行表示状態設定()
        カレンダー表示状態設定()
    End Sub
    ''' <summary>
    ''' A folder that no longer exists falls back to the desktop. The requested file is selected
    ''' after フォルダ設定 has made its own default selection, so the file overrides that default.
    ''' </summary>
    Private Sub setFolderFile(ByVal folder As String, ByVal file As String)
        If Directory.Exists(folder) = False Then
            folder = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        End If

        フォルダ設定(folder)

        With ListBoxFiles
            If .Items.Count > 0 Then
                .SelectedItem = file
            End If
        End With
    End Sub

    ''' <summary>
    ''' Settings are persisted when the form closes; see 設定書込 for what is skipped when the window is
    ''' not in its normal state.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        設定書込()
    End Sub

    ''' <summary>
    ''' e.KeyData holds the key together with its modifiers, so Keys.V Or Keys.Control matches
    ''' Ctrl+V only, not Ctrl+Shift+V. SuppressKeyPress stops the keystroke from going on to a
    ''' KeyPress event or to the focused control.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'キー入力によるショートカットキー処理

        Select Case e.KeyData
            Case Keys.V Or Keys.Control
                '貼り付け
                貼り付け()
                e.SuppressKeyPress = True
                'キーイベント処理完了とする

            Case Keys.C Or Keys.Control
                'コピー
                コピー()
                e.SuppressKeyPress = True
                'キーイベント処理完了とする

            Case Keys.X Or Keys.Control
                '切り取り
                切り取り()
                e.SuppressKeyPress = True
                'キーイベント処理完了とする

        End Select
    End Sub
    ''' <summary>
    ''' The character is upper-cased, so "g" and "G" take the same branch. The rotation keys act
    ''' only while the picture box has focus; elsewhere they are ignored.
    ''' </summary>
    Private Sub Form1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        'キャラクターによるショートカットキー処理(画像回転など)

        Dim ky As String = e.KeyChar.ToString.ToUpper

        Select Case ky
            ' G is checked first for every focus. Outside the picture box it opens 対象フォルダ, and
            ' inside it it runs 切取保存.
            Case "G"
                ' ピクチャーボックスにフォーカスがある時の G は切り取り保存
                If PictureBox1.Focused Then
                    切取保存()
                Else
                    フォルダを開く(対象フォルダ)
                End If
            Case Else

                If PictureBox1.Focused Then
                    'ピクチャーボックスにフォーカスがある時
                    Select Case ky
                        Case "X"
                            '左回転
                            画像左回転()

                        Case "V"
                            '右回転
                            画像右回転()
                        Case "C"
                            '半回転
                            画像半回転()
                        Case "G"
                            '切り取り保存
                            切取保存()
                    End Select

                ElseIf WebBrowser表示.Focused Then
                    'ウエッブブラウザーにフォーカスがある時
                    Select Case ky
                        Case "V"
                            MsgBox("V")
                    End Select

                End If
        End Select
    End Sub
    ' ピクチャーボックスにフォーカスがある時は Alt の無い X・V・C をボタンのニーモニックに取られず Form1_KeyPress へ回す
    Protected Overrides Function ProcessMnemonic(ByVal charCode As Char) As Boolean
        ' Returning False reports that the character was not used as a mnemonic, so normal key
        ' handling continues with it.
        If PictureBox1.Focused AndAlso (Control.ModifierKeys And Keys.Alt) = 0 Then Return False
        Return MyBase.ProcessMnemonic(charCode)
    End Function
#Region "設定"
    ''' <summary>
    ''' BoundsSpecified.Size applies only the width and height from My.Settings; the form's position
    ''' is left unchanged.
    ''' </summary>
    Private Sub 設定読込()
        With My.Settings
            Me.SetBounds(Me.Left, Me.Top, _
                Nzi(.width, 500), _
                Nzi(.height, 400), _
                BoundsSpecified.Size)

            対象フォルダ = My.Settings.対象フォルダ
            選択ファイル名 = My.Settings.選択ファイル名
        End With

        ' C設定.ini is given DataSet設定 before 読込 runs. AcceptChanges afterwards marks the loaded
        ' rows as unchanged, so only later edits count as changes.
        C設定.ini(DataSet設定)
        C設定.読込()
        DataSet設定.AcceptChanges()

    End Sub


    Private Sub 設定書込()
        ' Size, folder and file are stored only while the window is Normal, so a maximized or
        ' minimized close keeps the previously saved values. C設定.書込 runs in every case.
        If WindowState = FormWindowState.Normal Then
            With My.Settings
                .width = Me.Width
                .height = Me.Height
                .対象フォルダ = 対象フォルダ
                .選択ファイル名 = 選択ファイル名
            End With
        End If
        C設定.書込()
    End Sub

#End Region

#Region "DragDrop"

    Private Sub SplitContainer1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SplitContainer1.DragDrop
        SubDragDrop(e)
    End Sub

    Private Sub SplitContainer1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SplitContainer1.DragEnter
        DragDropEffectSet(e)
    End Sub

    Private Sub ListBoxFiles_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxFiles.DoubleClick
        Exit Sub

    End Sub

    Private Sub ListBoxFiles_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBoxFiles.DragEnter
        DragDropEffectSet(e)
    End Sub

    Private Sub ListBoxFiles_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBoxFiles.DragDrop
        SubDragDrop(e)
    End Sub

    ''' <summary>
    ''' Dropping a folder opens it. Dropping a file opens its containing folder and then selects the
    ''' file, replacing the default selection made by フォルダ設定. An empty path from DragDropGetPath
    ''' ends the drop with no change.
    ''' </summary>
    Public Sub SubDragDrop(ByVal e As DragEventArgs)

        Dim path As String = DragDropGetPath(e)

        If path = "" Then Exit Sub

        Dim fn As String

        If Directory.Exists(path) Then
            履歴してフォルダ設定(path)
        Else
            fn = System.IO.Path.GetFileName(path)
            path = System.IO.Path.GetDirectoryName(path)

            履歴してフォルダ設定(path)

            ListBoxFiles.SelectedItem = fn

        End If
    End Sub

    ''' <summary>
    ''' Starts a drag of a single path in FileDrop format, offering copy, move or link to the drop
    ''' target. DoDragDrop returns only when the drag ends.
    ''' </summary>
    Private Sub FileNameDrop(ByVal filePath As String)
        Dim d As String() = {filePath}

        Dim dataTo As New DataObject(DataFormats.FileDrop, d)

        DoDragDrop(dataTo, DragDropEffects.Copy Or DragDropEffects.Move Or DragDropEffects.Link)
    End Sub
#End Region

#Region "ピクチャーボックス関連"


    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Dim rc As New Rectangle

        Dim p0 As New Point(0, 0)
        rc.Location = p0
        rc.Size = Me.Size
        rc.Contains(e.Location)

    End Sub
#End Region

#Region "ホイール回転時の処理"
    Private Sub Button開_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button開.MouseWheel


        ホイール回転(e.Delta)

    End Sub

    Private Sub ListBoxFiles_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBoxFiles.MouseWheel
        ホイール回転(e.Delta)
    End Sub

    ''' <summary>
    ''' A positive Delta (wheel turned away from the user) moves to the previous entry, and a
    ''' negative one to the next. A zero Delta does nothing. Both directions wrap around the list.
    ''' </summary>
    Private Sub ホイール回転(ByVal ホイール回転数 As Integer)
        If ホイール回転数 <> 0 Then
            If ホイール回転数 > 0 Then
                '←回転
                前のファイルへ()
            Else
                '→回転
                次のファイルへ()
            End If

        End If

    End Sub
#End Region

#Region "ディレクトリ監視関係"
    ''' <summary>
    ''' Filter "" watches every name. NotifyFilter limits events to file and folder names being
    ''' created, deleted or renamed. SynchronizingObject = Me raises the events on the form's
    ''' thread, so the handler can update ListBoxFiles directly. Path and EnableRaisingEvents are
    ''' set later by フォルダ読込.
    ''' </summary>
    Private Sub ディレクトリ監視初期化()

        '且つ、フィルタを中に置くパターン
        Watcher = New System.IO.FileSystemWatcher() _
        With {.NotifyFilter = IO.NotifyFilters.FileName Or IO.NotifyFilters.DirectoryName, _
        .Filter = "", _
        .SynchronizingObject = Me}

        'イベントハンドラの追加
        '「変更」を監視する
        AddHandler Watcher.Changed, AddressOf watcher_Changed
        '「作成」を監視する
        AddHandler Watcher.Created, AddressOf watcher_Changed
        '「削除」を監視する
        AddHandler Watcher.Deleted, AddressOf watcher_Changed

        '「名前の変更」を監視する
        AddHandler Watcher.Renamed, AddressOf watcher_Changed

    End Sub
    ' ファイルとしても、先頭に空白の付いたフォルダとしても探す
    Private Function 一覧に有る(ByVal fileName As String) As Boolean
        Return ListBoxFiles.Items.Contains(fileName) OrElse ListBoxFiles.Items.Contains(" " & fileName)
    End Function

    ''' <summary>
    ''' e.Name is relative to Watcher.Path, and subdirectories are not watched by default, so every
    ''' name is a direct child of 対象フォルダ. All event kinds arrive here and are told apart by
    ''' ChangeType.
    ''' </summary>
    Private Sub watcher_Changed(ByVal source As Object, ByVal e As IO.FileSystemEventArgs)
        Dim fileName As String = e.Name
        Dim ix As Integer
        Select Case e.ChangeType
            Case WatcherChangeTypes.Created
                '変更の種類はファイルが作成された
                ' Mono reports a rename as Deleted and Created; a name this program already put in the list stays once.
                If 一覧に有る(fileName) Then Exit Sub
                Dim atr As IO.FileAttributes
                ' 作ってすぐ消えたものは属性を読めないので、一覧に載せない
                Try
                    atr = IO.File.GetAttributes(e.FullPath)
                Catch ex As IO.IOException
                    Exit Sub
                End Try
                ' New entries are appended at the end of the list, not at their sorted place, and
                ' the count in the summary row at index 0 is not updated.
                If (atr And IO.FileAttributes.Directory) = IO.FileAttributes.Directory Then
                    ListBoxFiles.Items.Add(" " & fileName)
                Else
                    If ((atr And IO.FileAttributes.Hidden) = IO.FileAttributes.Hidden) Or ((atr And IO.FileAttributes.System) = IO.FileAttributes.System) Then
                        Exit Sub
                    End If
                    If e.Name <> "Thumbs.db" Then
                        ListBoxFiles.Items.Add(fileName)
                    End If
                End If
            Case WatcherChangeTypes.Deleted
                '変更の種類はフォルダが削除された
                ' The old name of a rename (Mono) is no longer listed, and the selection stays.
                If Not 一覧に有る(fileName) Then Exit Sub
                ' The selected index is read before removal so it can be compared with the
                ' shortened list. Both the file form and the folder form of the name are removed.
                ix = ListBoxFiles.SelectedIndex
                ListBoxFiles.Items.Remove(fileName)
                ListBoxFiles.Items.Remove(" " & fileName)
                If fileName = 選択ファイル名 Then
                    内容表示消去()
                End If
                ' The comparison is made against the new count. Example: with 6 items and index 4
                ' selected, deleting another entry leaves 5 items; 4 >= 4, so the selection is
                ' cleared. With index 3 selected the selection stays.
                If ix >= (ListBoxFiles.Items.Count - 1) Or _
                    fileName = 選択ファイル名 Then
                    ListBoxFiles.SelectedIndex = -1
                End If

            Case WatcherChangeTypes.Renamed
                ' 他のプログラムが変えた名前は、一覧の元の名前(フォルダは先頭に空白)を新しい名前に置き換える
                Dim 元の名前 As String = DirectCast(e, IO.RenamedEventArgs).OldName
                ' Both the file form and the space-prefixed folder form are looked up. Each match
                ' is replaced in place, so the entry keeps its position.
                ix = ListBoxFiles.Items.IndexOf(元の名前)
                If ix >= 0 Then ListBoxFiles.Items(ix) = fileName
                ix = ListBoxFiles.Items.IndexOf(" " & 元の名前)
                If ix >= 0 Then ListBoxFiles.Items(ix) = " " & fileName

                ' The check uses the old name, so when the renamed entry was the one shown, 項目を選択
                ' runs again for the item now in the list.
                If 元の名前 = 選択ファイル名 Then
                    項目を選択()
                End If

            Case WatcherChangeTypes.Changed

                MsgBox("Chg:" & fileName)

        End Select


    End Sub

#End Region

#Region "下のボタン類表示"
    Private Sub Button隠す_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button隠す.Click
        下行表示状態変更()
    End Sub

    Private Sub ToolStripMenuItem隠す_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem隠す.Click
        下行表示状態変更()
    End Sub
    ''' <summary>
    ''' Flips the saved flag and then reapplies the layout, so the choice also survives a restart.
    ''' </summary>
    Public Sub 下行表示状態変更()
        My.Settings.ボタン隠し = Not My.Settings.ボタン隠し
        下行表示状態設定()

    End Sub

    ''' <summary>
    ''' When the row is hidden, the split container takes the full client height. When it is shown,
    ''' Button開.Height is left free at the bottom for the button row. The &amp;V in each caption
    ''' makes Alt+V the menu shortcut.
    ''' </summary>
    Public Sub 下行表示状態設定()

        If My.Settings.ボタン隠し Then
            '隠す
            Me.ToolStripMenuItem隠す.Text = "下行を表示(&V)"
            SplitContainer1.Height = Me.ClientSize.Height
        Else
            '表示
            Me.ToolStripMenuItem隠す.Text = "下行を隠す(&V)"
            SplitContainer1.Height = Me.ClientSize.Height - Button開.Height

        End If

    End Sub
#End Region


    ''' <summary>
    ''' Rebuilds ListBoxFiles for 対象フォルダ. A "." placeholder takes index 0 and is replaced by the
    ''' summary at the end. Sorted visible files come next, then visible folders with a leading
    ''' space, in the order GetDirectories returns them. Resetting 旧選択ix to -1 stops a Shift range
    ''' from spanning two folders. Any exception shows a message box and leaves whatever entries
    ''' were already added.
    ''' </summary>
    Private Sub フォルダ読込()
        '対象フォルダにフォルダ内容を読み込む

        If 対象フォルダ = "" Then
            ドライブ一覧読込()
            Exit Sub
        End If

        旧選択ix = -1
        Me.Cursor = Cursors.WaitCursor

        ListBoxFiles.BeginUpdate()
        ListBoxFiles.Text = ""
        ListBoxFiles.Items.Clear()
        ListBoxFiles.Items.Add(".")
        ファイル数 = 0

        Try
            ' A root such as "/" already ends in a separator: another "\" would make it a UNC path.
            Dim 読込先 As String = If(対象フォルダ.EndsWith(IO.Path.DirectorySeparatorChar), 対象フォルダ, 対象フォルダ + "\")
            '取得
            Dim files() As String = _
                  IO.Directory.GetFiles(読込先)

            Dim cmp As System.Collections.IComparer = New 数値含文字列比較

            Dim path As String
            If files.Length > 0 Then
                path = IO.Path.GetDirectoryName(files(0))

                Dim atr As IO.FileAttributes
                Dim i As Integer
                Dim f As String
                For i = 0 To files.Length - 1
                    f = files(i)
                    atr = IO.File.GetAttributes(f)
                    If ((atr And IO.FileAttributes.Hidden) = IO.FileAttributes.Hidden) Or ((atr And IO.FileAttributes.System) = IO.FileAttributes.System) Then
                        ' Hidden and system files are blanked rather than removed, so the array
                        ' keeps its length for the index loop. The blanks are sorted along with
                        ' the rest and skipped when the list is filled.
                        files(i) = ""

                    Else
                        files(i) = IO.Path.GetFileName(f)
                    End If
                Next

                ' 数値含文字列比較 decides the display order of the file names. Only the file part of each
                ' path is compared, because the loop above has already stripped the folder.
                System.Array.Sort(files, cmp)

                For Each f In files
                    If f <> "" Then
                        ListBoxFiles.Items.Add(f)
                        ファイル数 += 1
                    End If
                Next

            End If
            'フォルダの一覧取得
            フォルダ数 = 0

            Dim folders() As String
            Dim folder As String
            Dim fname As String
            Dim atr2 As IO.FileAttributes

            folders = IO.Directory.GetDirectories(読込先)
            If folders.Length > 0 Then
                For Each folder In folders
                    fname = IO.Path.GetFileName(folder)
                    atr2 = IO.File.GetAttributes(folder + "\")

                    If ((atr2 And IO.FileAttributes.Hidden) = IO.FileAttributes.Hidden) Or ((atr2 And IO.FileAttributes.System) = IO.FileAttributes.System) Then

                    Else
                        ListBoxFiles.Items.Add(" " & fname)
                        フォルダ数 += 1
                    End If
                Next
            End If

            Dim st As String = ""
            If フォルダ数 > 0 Then
                st = フォルダ数 & " folder"
            End If
            If ファイル数 > 0 Then
                If st <> "" Then st += " /  "
                st += ファイル数 & " file"

            End If
            ' Example: 3 visible folders and 12 visible files give ".   3 folder /  12 file". A
            ' folder with neither leaves just ".   ".
            ListBoxFiles.Items(0) = ".   " & st
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ListBoxFiles.EndUpdate()
        ListBoxFiles.Refresh()

        Try
            ' The watcher is pointed at the folder only after the list is complete. If setting
            ' Path throws, the Catch skips the next line, so events stay disabled.
            Watcher.Path = 対象フォルダ
            Watcher.EnableRaisingEvents = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Pushes the current folder and its selected item onto フォルダ履歴 before moving, which is what
    ''' フォルダを戻る later pops.
    ''' </summary>
    Private Sub 履歴してフォルダ設定(ByVal path)
        フォルダ履歴.push(対象フォルダ, ListBoxFiles.SelectedItem)
        フォルダ設定(path)

    End Sub
    ''' <summary>
    ''' Events are turned off before the folder changes, so the list is not edited by the handler
    ''' while it is rebuilt; フォルダ読込 turns them back on. For an empty path フォルダ読込 shows the drive
    ''' list and returns early, so the watcher stays off there.
    ''' </summary>
    Private Sub フォルダ設定(ByVal path As String)
        Watcher.EnableRaisingEvents = False
        対象フォルダ = path
        保存用フォルダ = path
        フォルダ読込()

        ' A remembered item for this folder is restored. Without one, index 1 is chosen: the first
        ' entry after the summary row, which is the first file, or the first folder when there are
        ' no files.
        Dim fn As String = フォルダ履歴.get代表(path)

        If fn = "" Then
            If ListBoxFiles.Items.Count > 1 Then
                ListBoxFiles.SelectedIndex = 1
            End If
        Else

            ListBoxFiles.SelectedItem = fn
        End If

    End Sub
    Private Sub Button上位フォルダ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button上位フォルダ.Click
        '上位フォルダへ

        親フォルダへ()

    End Sub
    ''' <summary>
    ''' Special folders such as the desktop have the drive list as their parent, with their colon
    ''' entry selected there. A normal folder opens its parent and selects itself in folder form.
    ''' Example: "C:\Photos\Trip" opens "C:\Photos" and selects " Trip".
    ''' </summary>
    Private Sub 親フォルダへ()
        Dim 素性 As String
        Dim fn As String
        Dim fd As String

        フォルダ履歴.push(対象フォルダ, ListBoxFiles.SelectedItem)

        ' When the drive list is already shown, the selection toggles between the :デスクトップ entry
        ' and index 1.
        If 対象フォルダ = "" Then
            '万一すでにドライブ選択状態
            If ListBoxFiles.SelectedItem = ":デスクトップ" Then
                ListBoxFiles.SelectedIndex = 1
            Else
                ListBoxFiles.SelectedItem = ":デスクトップ"
            End If

        Else
            Select Case 対象フォルダ
                Case Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                    素性 = "デスクトップ"
                Case Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
                    素性 = "マイピクチャ"
                Case Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                    素性 = "マイドキュメント"
                Case Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
                    素性 = "お気に入り"
                Case Else
                    素性 = "通常ドライブ"
            End Select

            If 素性 = "通常ドライブ" Then
                fn = IO.Path.GetFileName(対象フォルダ)
                fd = IO.Path.GetDirectoryName(対象フォルダ)
                ' GetDirectoryName returns Nothing for a root such as "C:\", and VB's = treats
                ' Nothing as equal to "". The drive list is then shown via フォルダ設定(Nothing), with "
                ' C:\" selected.
                If fd = "" Then
                    'ドライブ直下にいると上位はドライブ一覧
                    fn = " " & 対象フォルダ
                Else
                    fn = " " & fn
                End If
                フォルダ設定(fd)

            Else
                '- ポジションをデスクトップなどへセットするため
                fn = ":" & 素性
                フォルダ設定("")
            End If
            ListBoxFiles.SelectedItem = fn
        End If

    End Sub

    Private Sub Button開く_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        フォルダを開く(対象フォルダ)
    End Sub

    ''' <summary>
    ''' Index 0 here is the first drive, not a summary row. Drives carry the folder-style leading
    ''' space, and the four special locations follow with a colon prefix. The A: drive is left out.
    ''' The watcher is not touched.
    ''' </summary>
    Public Sub ドライブ一覧読込()
        対象フォルダ = ""
        Me.Cursor = Cursors.WaitCursor

        Try
            ListBoxFiles.Items.Clear()
            Dim d() As String = IO.Directory.GetLogicalDrives()
            Dim drv As String

            For Each drv In d
                If drv <> "A:\" Then

                    ListBoxFiles.Items.Add(" " & drv)
                End If

            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        With ListBoxFiles.Items
            .Add(":デスクトップ")
            .Add(":マイピクチャ")
            .Add(":マイドキュメント")
            .Add(":お気に入り")

        End With
        Me.Cursor = Cursors.Default

    End Sub


#Region "ListboxDraw"
    ''' <summary>
    ''' Owner-drawn rows. The first character of the entry picks the background colour, the
    ''' ImageList1 icon index and the text colour. Files are further split by extension, and image
    ''' extensions are checked first through 画像拡張子です. e.Index is -1 when there is nothing to draw.
    ''' </summary>
    Private Sub ListBoxFiles_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ListBoxFiles.DrawItem


        Dim ix As Integer = e.Index
        If ix = -1 Then Exit Sub

        Dim ft As String
        '文字列を取得する
        ft = ListBoxFiles.Items(ix)
        Dim e_text_x As Integer
        Dim e_x As Integer
        Dim e_y As Integer
        Dim e_w As Integer
        Dim e_h As Integer
        Dim clr As Color

        Dim brs As Brush
        Dim fclr As Color

        e_text_x = e.Bounds.X
        fclr = Color.Black

        clr = Color.FromArgb(255, 255, 255, 255)

        e_x = e.Bounds.X
        e_y = e.Bounds.Y
        e_w = e.Bounds.Width
        e_h = e.Bounds.Height
        Dim img As Integer = -1

        Dim st As String
        Dim Kakuchousi As String
        Select Case Mid(ft, 1, 1)
            Case " "
                clr = Color.FromArgb(255, 255, 255, 200)
                'フォルダ名の時
                img = 0


            Case ":"
                '特殊名の時
                clr = Color.FromArgb(255, 230, 255, 230)
            Case "."
                clr = Color.FromArgb(255, 240, 255, 250)
                fclr = Color.Blue
                '特殊名の時
                img = 8

            Case Else
                Kakuchousi = Path.GetExtension(ft)

                If 画像拡張子です(Kakuchousi) Then
                    img = 3
                Else
                    st = Kakuchousi.ToUpper
                    Select Case st
                        Case ".URL", ".HTM", ".HTML"
                            img = 1
                        Case ".LNK"
                            img = 2
                            clr = Color.FromArgb(255, 230, 255, 230)
                        Case ".TXT"
                            img = 4

                        Case ".DOC"
                            img = 5
                        Case ".XLS"
                            img = 6
                        Case ".PDF"
                            img = 7
                    End Select
                End If

        End Select


        brs = New SolidBrush(clr)
        e.Graphics.FillRectangle(brs, e_x + 1, e_y + 1, e_w - 3, e_h - 3)
        brs.Dispose()

        ' The selection colour has alpha 200, so it is blended over the background already filled
        ' in rather than replacing it.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            '反転されている
            Dim boxBgColor As Color = Color.FromArgb(200, 255, 200, 230)
            Dim boxBgBrush = New SolidBrush(boxBgColor)
            e.Graphics.FillRectangle(boxBgBrush, e_x + 1, e_y + 1, e_w - 3, e_h - 3)
            boxBgBrush.Dispose()

            Dim foreColor = Color.FromArgb(255, 255, 50, 240)
            Dim foreThick = New Pen(foreColor, 2)
            foreThick.Dispose()

        End If

        ' Text starts 16 pixels in when an icon is drawn and 4 pixels in otherwise. The final line
        ' draws a sky-blue separator along the bottom pixel row of each item.
        If img >= 0 Then
            e.Graphics.DrawImage(Me.ImageList1.Images(img), New Rectangle(e_x, e_y, 16, 16))

            e_text_x += 16

        Else
            e_text_x += 4

        End If

        brs = New SolidBrush(fclr)
        e.Graphics.DrawString(ft, e.Font, brs, New RectangleF(e_text_x, e_y + 1, e_w, e_h))
        brs.Dispose()

        e.Graphics.DrawLine(Pens.SkyBlue, e_x, (e_y + e_h - 1), e_x + e_w - 2, (e_y + e_h - 1))

    End Sub
#End Region

    Private Sub Button姉_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button姉.Click
        フォルダ姉()

    End Sub

    Private Sub Button妹_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button妹.Click
        フォルダ妹()

    End Sub
    ''' <summary>
    ''' フォルダ姉妹達 is given 対象フォルダ and returns the path to open. The move goes through history so the
    ''' back button returns here.
    ''' </summary>
    Private Sub フォルダ姉()
        履歴してフォルダ設定(フォルダ姉妹達.姉(対象フォルダ))
    End Sub
    Private Sub フォルダ妹()
        履歴してフォルダ設定(フォルダ姉妹達.妹(対象フォルダ))
    End Sub

    Private Sub 姉フォルダEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 姉フォルダEToolStripMenuItem.Click

        フォルダ姉()

    End Sub

    Private Sub 妹フォルダSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 妹フォルダSToolStripMenuItem.Click
        フォルダ妹()

    End Sub

#Region "下 上ボタンクリック"
    Private Sub Button下_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button下.Click
        '下ファイル
        次のファイルへ()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        前のファイルへ()

    End Sub
    ''' <summary>
    ''' Wraps from the last index to 0, which is the summary row when a folder is shown. With
    ''' nothing selected (-1), it moves to index 0.
    ''' </summary>
    Private Sub 次のファイルへ()
        '下ファイル
        Dim count As Integer = ListBoxFiles.Items.Count
        If count > 0 Then
            Dim num As Integer = ListBoxFiles.SelectedIndex
            If num = count - 1 Then
                num = 0
            Else
                num += 1
            End If

            ListBoxFiles.SelectedIndex = num
        End If
    End Sub
    ''' <summary>
    ''' With nothing selected or the first entry selected, it wraps to the last entry.
    ''' </summary>
    Private Sub 前のファイルへ()
        '上ファイル
        Dim count As Integer = ListBoxFiles.Items.Count
        If count > 0 Then
            Dim num As Integer = ListBoxFiles.SelectedIndex
            If num <= 0 Then
                num = ListBoxFiles.Items.Count - 1
            Else
                num -= 1

            End If
            ListBoxFiles.SelectedIndex = num

        End If

    End Sub
    Private Sub Button戻る_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button戻る.Click

        フォルダを戻る()


    End Sub
    Private Sub ToolStripMenuItem戻フォルダ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem戻フォルダ.Click

        フォルダを戻る()


    End Sub

    ''' <summary>
    ''' Records the current folder and selection with フォルダ履歴.登録, then takes a path and an item from
    ''' pop. An empty path shows the drive list. A non-empty s_item overrides the selection that
    ''' フォルダ設定 restored, and an empty one falls back to index 1.
    ''' </summary>
    Public Sub フォルダを戻る()

        フォルダ履歴.登録(対象フォルダ, ListBoxFiles.SelectedItem)
        Dim path As String = ""
        Dim s_item As String = ""

        フォルダ履歴.pop(path, s_item)

        If path = "" Then
            ドライブ一覧読込()

        Else
            フォルダ設定(path)
        End If

        If s_item = "" Then
            If ListBoxFiles.Items.Count > 1 Then
                ListBoxFiles.SelectedIndex = 1
            End If

        Else
            ListBoxFiles.SelectedItem = s_item


        End If


    End Sub

#End Region

    ''' <summary>
    ''' A range is handled only when Shift is held with no other modifier, both the old and new
    ''' indexes are past the summary row, and a folder rather than the drive list is shown. 旧選択ix is
    ''' updated afterwards so the next Shift-selection measures from this item.
    ''' </summary>
    Private Sub ListBoxFiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxFiles.SelectedIndexChanged
        If (Control.ModifierKeys = Keys.Shift) And (旧選択ix >= 1) And _
    (ListBoxFiles.SelectedIndex >= 1) And 対象フォルダ <> "" Then

            ファイル群処理()

        End If
        旧選択ix = ListBoxFiles.SelectedIndex

        項目を選択()

    End Sub

    ''' <summary>
    ''' The range is inclusive and is swapped into ascending order. Example: old index 7 and new
    ''' index 3 give items 3 to 7, five entries, all checked. Trim drops a folder's leading space
    ''' before it is combined with 対象フォルダ. The dialog is modal.
    ''' </summary>
    Private Sub ファイル群処理()
        Dim start_ix As Integer
        Dim end_ix As Integer
        start_ix = 旧選択ix
        end_ix = ListBoxFiles.SelectedIndex

        If start_ix > end_ix Then
            Dim tmp As Integer = end_ix
            end_ix = start_ix
            start_ix = tmp
        End If

        Dim ss As New Form選択ファイル群

        Dim ftr_d As String
        Dim i As Integer

        For i = start_ix To end_ix
            ftr_d = Trim(ListBoxFiles.Items(i))
            ss.CheckedListBoxFiles.Items.Add(Path.Combine(対象フォルダ, ftr_d), True)

        Next
        ss.ShowDialog()

    End Sub

    ''' <summary>
    ''' Adds every list entry as a full path, and only the currently selected one starts checked.
    ''' </summary>
    Private Sub ファイル保存画面へ()
        Dim ss As New Form選択ファイル群

        Dim ftr_d As String
        Dim i As Integer
        For i = 0 To ListBoxFiles.Items.Count - 1
            ftr_d = Trim(ListBoxFiles.Items(i))
            ss.CheckedListBoxFiles.Items.Add(Path.Combine(対象フォルダ, ftr_d), i = ListBoxFiles.SelectedIndex)
        Next

        ss.ShowDialog()

    End Sub

    Private Sub ListBoxFiles_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBoxFiles.MouseClick

        If (Control.ModifierKeys = Keys.Shift) Then
            Exit Sub
        End If

    End Sub


    Private Sub ListBoxFiles_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBoxFiles.MouseDoubleClick

        実行()

        Exit Sub

    End Sub

    ''' <summary>
    ''' ListBoxFiles.Text is the selected entry. A space entry opens that subfolder, and a colon
    ''' entry is resolved by 特殊名のpath. For a .lnk, the link target is opened, but when the target is
    ''' an existing file, the folder holding the shortcut is used instead. Any other file leaves
    ''' path empty, so nothing moves.
    ''' </summary>
    Private Sub 選択項目からフォルダ移動()
        'フォルダへ

        Dim ft As String

        Dim path As String = ""

        ft = ListBoxFiles.Text
        Dim dname As String
        Dim extName As String
        Dim lnkFile As String

        Select Case Mid(ft, 1, 1)
            Case " "
                path = System.IO.Path.Combine(対象フォルダ, Mid(ft, 2))
            Case ":"
                path = 特殊名のpath(Mid(ft, 2))
            Case Else
                dname = ft
                extName = System.IO.Path.GetExtension(dname)
                If extName.ToUpper() = ".LNK" Then
                    lnkFile = System.IO.Path.Combine(対象フォルダ, dname)
                    path = LnkPath(lnkFile)
                    If System.IO.File.Exists(path) Then
                        path = System.IO.Path.GetDirectoryName(lnkFile)
                    End If
                End If

        End Select

        If path <> "" Then
            履歴してフォルダ設定(path)
            ' After the move, DefoSelect runs on the newly loaded list.
            DefoSelect()
        End If
    End Sub


End Class
