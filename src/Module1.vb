' Shared helpers for a Windows Forms app: placing the mouse cursor on controls, accepting dropped
' files, opening files and folders, reading shortcut and .url targets, turning database nulls into
' defaults, cleaning file names, formatting dates, caching image sizes and putting file paths on
' the clipboard for a paste. The module-level C設定 owns an XML settings file beside the executable.
' ini must hand it a DataSet before 読込, 書込 or any row helper runs, because they all work on DS.
' Edits stay pending in the DataSet until 書込 saves them.
Imports IWshRuntimeLibrary

Module Module1

    ''' <summary>
    ''' Construction only resolves the settings path; nothing is read until 読込 is called after ini.
    ''' </summary>
    Public C設定 As Class設定 = New Class設定("DateFilesSetting.xml")

    Public Sub マウスカーソル位置指定(ByVal c As Control)
        Dim p As Point
        With c
            ' Width / 2 is floating division rounded to even when stored in the Integer X, e.g.
            ' width 75 gives 37.5 and then 38, while width 73 gives 36.5 and then 36.
            p.X = .Width / 2
            p.Y = .Height / 2
            ' The centre is computed in client coordinates and must be converted to screen
            ' coordinates, which is what Cursor.Position expects.
            p = .PointToScreen(p)
        End With

        マウスカーソル位置指定(p)
    End Sub
    ''' <summary>
    ''' 相対位置 is in the control's client coordinates.
    ''' </summary>
    Public Sub マウスカーソル位置指定(ByVal c As Control, ByVal 相対位置 As Point)
        Dim 絶対位置 As Point = c.PointToScreen(相対位置)
        マウスカーソル位置指定(絶対位置)
    End Sub

    Public Sub マウスカーソル位置指定(ByVal 位置 As Point)
        Cursor.Hide()
        Cursor.Position = 位置

        Cursor.Show()

    End Sub
    Public Sub DragDropEffectSet(ByVal e As System.Windows.Forms.DragEventArgs)
        ' Only file-drop payloads are accepted; anything else gets None, so the drop is refused.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Allow the drag operation to continue.
            e.Effect = DragDropEffects.All
        Else
            ' Do not allow the drag operation to continue.
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Only the first path of a multi-file drop is returned, and "" when the array is empty.
    ''' </summary>
    Public Function DragDropGetPath(ByVal e As System.Windows.Forms.DragEventArgs) As String
        ' An array of droped files is retrieved. 
        ' Note that the FileDrop clipboard format enumerates file or folder paths. 
        Dim files() As String = CType(e.Data.GetData("FileDrop", False), String())

        If files.Length > 0 Then
            Return files(0)
        End If
        Return ""
    End Function

    ''' <summary>
    ''' pathFile is untyped; any failure is shown in a message box instead of being thrown to the
    ''' caller.
    ''' </summary>
    Public Sub 外部実行(ByVal pathFile)
        Try
            ' Off Windows the shell cannot open a document or folder: the desktop's opener does.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' The path is wrapped in double quotes so a path with spaces reaches xdg-open as
                ' one argument.
                Process.Start("xdg-open", """" & pathFile & """")
            Else
                Process.Start(pathFile)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns "不在" after showing an error when the folder is missing, otherwise "", even if
    ''' opening failed, because 外部実行 swallows its errors.
    ''' </summary>
    Public Function フォルダを開く(ByVal folderPath As String) As String
        If Not System.IO.Directory.Exists(folderPath) Then
            System.Windows.Forms.MessageBox.Show( _
                folderPath + vbCrLf + "はありません", _
                "フォルダを開くエラー", _
                System.Windows.Forms.MessageBoxButtons.OK, _
                System.Windows.Forms.MessageBoxIcon.Error)
            Return "不在"
        End If
        外部実行(folderPath)
        Return ""
    End Function


    ''' <summary>
    ''' CreateShortcut on an existing .lnk path loads that shortcut, so TargetPath is the file it
    ''' points to.
    ''' </summary>
    Public Function LnkPath(ByVal path As String) As String
        Dim objWS As New WshShellClass
        Dim WshUrlLink As WshShortcut
        WshUrlLink = objWS.CreateShortcut(path)
        Return WshUrlLink.TargetPath
    End Function

    ''' <summary>
    ''' The Nz helpers map DBNull to the default; any other value goes through VB's implicit
    ''' conversion to the return type.
    ''' </summary>
    Public Function Nzb(ByVal b) As Boolean
        If IsDBNull(b) Then
            Return False
        End If
        Return b
    End Function
    Public Function Nzs(ByVal s As Object, Optional ByVal os As String = "") As String
        If IsDBNull(s) Then
            Return os
        End If
        Return s
    End Function
    ''' <summary>
    ''' A non-DBNull value such as the string "12" converts to 12; a non-numeric string makes the
    ''' conversion throw.
    ''' </summary>
    Public Function Nzi(ByVal s As Object, Optional ByVal i As Integer = 0) As Integer
        If IsDBNull(s) Then
            Return i
        End If
        Return s
    End Function
    ''' <summary>
    ''' Strips leading zeros: "0042" gives "42", and both "000" and "" give "0".
    ''' </summary>
    Public Function trim数字列(ByVal s As String) As String
        Dim i As Integer
        For i = 1 To Len(s)
            If Mid(s, i, 1) <> "0" Then
                Return Mid(s, i)
            End If
        Next
        Return "0"
    End Function

    ''' <summary>
    ''' Returns the leading run of characters IsNumeric accepts one by one: "123abc" gives "123" and
    ''' "abc" gives "".
    ''' </summary>
    Public Function VAlStr(ByVal s As String) As String
        Dim i As Integer
        For i = 1 To Len(s)
            If Not IsNumeric(Mid(s, i, 1)) Then
                Return Mid(s, 1, i - 1)
            End If
        Next
        Return s
    End Function
    ''' <summary>
    ''' Returns the text after the first line starting with "URL=". It returns "" when no such line
    ''' exists or the read fails, after a message box in that case.
    ''' </summary>
    Public Function getURLfromURLfile(ByVal path As String) As String
        Dim str As String
        Dim stra() As String
        Try
            Dim p_objFileStream As New System.IO.StreamReader(path, System.Text.Encoding.Default)
            str = p_objFileStream.ReadToEnd()
            p_objFileStream.Close()
        Catch
            MsgBox(Err.Description)
            Return ""
        End Try

        ' Only CRLF separates lines here.
        stra = Split(str, vbCrLf)
        For Each s In stra
            If Left(s, 4) = "URL=" Then
                Return Mid(s, 5)
            End If
        Next
        Return ""
    End Function
    ''' <summary>
    ''' The extension must include its dot. Variant spellings are folded first, e.g. ".JPEG" becomes
    ''' ".jpeg", then ".jpg", and then matches.
    ''' </summary>
    Public Function 画像拡張子です(ByVal ext As String) As Boolean
        ext = ext.ToLower
        Select Case ext
            Case ".jpeg", ".jpe"
                ext = ".jpg"
            Case ".tiff"
                ext = ".tif"
        End Select
        Select Case ext
            Case ".jpg", ".gif", ".bmp", ".tif", ".png", ".wmf", ".emf"

                Return True

        End Select
        Return False
    End Function

    ''' <summary>
    ''' Size in bytes; a missing file or any error also gives 0, the same as an empty file.
    ''' </summary>
    Public Function getFileSize(ByVal filePath As String) As Long
        Try
            Dim fi As New System.IO.FileInfo(filePath)
            Return fi.Length
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Each character Windows forbids in file names becomes its full-width form through StrConv
    ''' Wide, e.g. "a:b" becomes "a：b", so the name keeps its look.
    ''' </summary>
    Public Function ファイル名検査修正(ByVal fileName As String) As String

        Dim bs As New System.Text.StringBuilder

        Dim 使用不可 As String = "\/:*?""<>|"
        Dim [char] As String
        For Each [char] In fileName
            If InStr(使用不可, [char]) > 0 Then
                bs.Append(StrConv([char], VbStrConv.Wide))
            Else
                bs.Append([char])
            End If
        Next
        Return bs.ToString


    End Function
    Public Sub ShowFormFolders()

        Dim fm As New FormFolders
        ' Shown modally, centred on the calling form.
        fm.StartPosition = FormStartPosition.CenterParent
        fm.ShowDialog()

    End Sub
    Public Function 起動パス(ByVal fileName As String) As String
        Return System.IO.Path.Combine( _
                My.Application.Info.DirectoryPath, _
                fileName)
    End Function

    ''' <summary>
    ''' Dates before year 1000, including the default Date of 0001/01/01, give "". When fmt contains
    ''' the "和暦" marker, the marker is removed and the rest is formatted with the Japanese calendar.
    ''' With that calendar, "gg" prints the era name and "y" the year within the era.
    ''' </summary>
    Public Function 日付toString(ByVal 日付 As Date, ByVal fmt As String) As String
        If 日付 < "1000/01/01" Then
            Return ""
        End If
        If InStr(fmt, "和暦") > 0 Then
            fmt = fmt.Replace("和暦", "")

            Dim wdtfi As System.Globalization.DateTimeFormatInfo = _
                New System.Globalization.CultureInfo("ja-JP").DateTimeFormat
            wdtfi.Calendar = New System.Globalization.JapaneseCalendar()

            Return 日付.ToString(fmt, wdtfi)
        Else
            Return 日付.ToString(fmt)
        End If

    End Function

    Partial Public Class ClassGet画像サイズ

        ''' <summary>
        ''' A single-entry cache: only the last path read and its size are kept.
        ''' </summary>
        Private sizeSave As System.Drawing.Size
        Private pathSave As String

        ''' <summary>
        ''' width and height each call readSize, so asking both for one path opens the file only
        ''' once.
        ''' </summary>
        Public Function width(ByVal filePath As String) As Integer
            readSize(filePath)
            Return sizeSave.Width
        End Function
        Public Function height(ByVal filePath As String) As Integer
            readSize(filePath)
            Return sizeSave.Height
        End Function
        ' 同じパスなら前回読んだサイズを使う
        Private Sub readSize(ByVal filePath As String)
            If filePath = pathSave Then Exit Sub
            Using fs As New System.IO.FileStream(filePath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                ' validateImageData False lets GDI+ skip full validation of the image data.
                ' pathSave is updated only after a successful read, so a failed read throws and
                ' leaves the cache as it was.
                Using img As Image = Image.FromStream(fs, False, False)
                    sizeSave = img.Size
                End Using
            End Using
            pathSave = filePath
        End Sub
    End Class

    ''' <summary>
    ''' An empty path does nothing; otherwise the path is wrapped in a one-element array for the
    ''' array overload.
    ''' </summary>
    Public Sub SetFileクリップ(ByVal 趣旨 As String, ByVal filePath As String)
        If filePath = "" Then _
            Exit Sub
        Dim fa(0) As String
        fa(0) = filePath
        SetFileクリップ(趣旨, fa)
    End Sub

    'フォルダをクリップ
    Public Sub SetFileクリップ(ByVal 趣旨 As String, ByVal sfiles() As String)
        'ファイル

        'DropEffectオプション設定
        Dim dropEffect As Byte() = New Byte(3) {}
        ' Preferred DropEffect is a 4-byte little-endian value and only the low byte is needed.
        ' "MOVE" stores 2, so a paste acts as a cut, and "COPY" stores 1 Or 4 = 5. Any other 趣旨
        ' leaves 0.
        Select Case 趣旨
            Case "MOVE"
                dropEffect(0) = DragDropEffects.Move
            Case "COPY"
                dropEffect(0) = DragDropEffects.Copy Or DragDropEffects.Link
        End Select
        dropEffect(1) = 0
        dropEffect(2) = 0
        dropEffect(3) = 0
        Dim dropStream As System.IO.Stream = New System.IO.MemoryStream(4)
        dropStream.Write(dropEffect, 0, dropEffect.Length)
        ' Mono's clipboard hands this same stream to the paste, which reads it from here
        dropStream.Position = 0

        Dim data As New DataObject
        'ファイルドロップ(ファイルパス,モード)
        data.SetData(DataFormats.FileDrop, True, sfiles)
        'DropEffectオプション
        data.SetData("Preferred DropEffect", dropStream)
        'クリップボードに格納
        Clipboard.Clear()
        ' True keeps the data on the clipboard after the application exits.
        Clipboard.SetDataObject(data, True)

    End Sub

    '設定XML
    Public Class Class設定
        ''' <summary>
        ''' Set through ini; every other member assumes it is not Nothing.
        ''' </summary>
        Public DS As System.Data.DataSet
        Private 設定filePath As String

        Public Sub New(ByVal fileName As String)
            設定filePath = System.IO.Path.Combine( _
                    My.Application.Info.DirectoryPath, _
                    fileName)
        End Sub
        Public Sub ini(ByVal DSs As System.Data.DataSet)
            DS = DSs
        End Sub
        Public Sub 読込()
            ' A missing file seeds the default format strings as added rows, which counts as a
            ' change, so the next 書込 writes them out. A read error is shown, not thrown.
            If Not System.IO.File.Exists(設定filePath) Then
                Format文字列初期登録()
                Exit Sub
            End If
            Try
                Using sr As New System.IO.StreamReader(設定filePath, System.Text.Encoding.Default)
                    DS.ReadXml(sr)
                End Using
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

        End Sub
        Public Sub 書込()
            ' Nothing is written without pending changes; when there are some, the file is
            ' overwritten, not appended.
            If DS.HasChanges Then
                Using sw As New System.IO.StreamWriter(設定filePath, False, System.Text.Encoding.Default)
                    DS.WriteXml(sw)
                End Using
            End If
        End Sub
        ' 一覧の DataGridView が DefaultView に残す未確定の空行を数えないよう、別のビューでフォルダの行を探す
        Private Function フォルダ行(ByVal フォルダ As String) As DataView
            Dim dv As New DataView(DS.Tables("Folders"))
            ' Single quotes are doubled for the filter syntax, e.g. O'Neil becomes 'O''Neil'.
            dv.RowFilter = "Folder='" + Replace(フォルダ, "'", "''") + "'"
            Return dv
        End Function
        Public Sub addFolder(ByVal フォルダ As String)

            With DS.Tables("Folders")
                ' 追加は変更として残し、終了時の書込で保存する
                If フォルダ行(フォルダ).Count = 0 Then
                    Dim dr As DataRow = .NewRow
                    dr("名前") = " "
                    dr("Folder") = フォルダ
                    .Rows.Add(dr)
                End If
            End With
        End Sub
        Public Sub delFolder(ByVal フォルダ As String)

            Dim dv As DataView = フォルダ行(フォルダ)

            If dv.Count >= 1 Then
                ' Only the first matching row is deleted, and the deletion stays pending until 書込.
                dv(0).Delete()
            End If
        End Sub
        Public Sub addStr(ByVal str As String, ByVal tableName As String)

            With DS.Tables(tableName)
                ' This uses the DefaultView that bound grids share, so its filter must be cleared
                ' afterwards.
                Dim dv As DataView = .DefaultView
                dv.RowFilter = "str='" + Replace(str, "'", "''") + "'"
                If dv.Count = 0 Then
                    Dim dr As DataRow = .NewRow
                    dr("str") = str
                    .Rows.Add(dr)
                End If
                ' Clearing the filter lets the grids see every row again.
                dv.RowFilter = Nothing
            End With
        End Sub

        ''' <summary>
        ''' Four tables are seeded; the first three share one list, and each list starts with an
        ''' empty-string row.
        ''' </summary>
        Private Sub Format文字列初期登録()
            Dim strList() As String
            strList = New String() { _
                "", _
                "<指定日:yyyy_MM_dd>", _
                "<指定日:yy_MM_dd>", _
                "<指定日:yyyy年MM月dd日>", _
                "<指定日:ggy年M月d日>"}
            Format文字列初期登録sub("Format文字列", strList)
            Format文字列初期登録sub("新規作成定義", strList)
            Format文字列初期登録sub("期間指定一括作成定義", strList)
            strList = New String() { _
                "", _
                "<連番:000>", _
                "<連番:000><名前>", _
                "<更新日:yyyy_MM_dd>_<名前>", _
                "<更新日:yyyy_MM_dd>_<連番:000>"}
            Format文字列初期登録sub("一括変更定義", strList)

        End Sub

        Private Sub Format文字列初期登録sub(ByVal table名 As String, ByVal 初期文字列() As String)
            With DS.Tables(table名)
                Dim i As Integer
                ' Rows are added without checking for existing ones, which is why this runs only
                ' when the settings file is absent.
                For i = 0 To 初期文字列.Length - 1
                    Dim dr As DataRow = .NewRow
                    dr("str") = 初期文字列(i)
                    .Rows.Add(dr)
                Next
            End With
        End Sub


    End Class
End Module
