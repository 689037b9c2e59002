''' <summary>
''' Lists paths that are already in CheckedListBoxFiles when the form loads, and acts on the checked
''' ones. Load stores each item's size in fileSize by list index. 件数表示 adds up the checked entries
''' and shows the total; Load, a deferred ItemCheck call and SelectedValueChanged all refresh it.
''' Checked paths leave the form in several ways: a clipboard-style cut or copy through CopyOrMove,
''' a file drag that starts when the pointer leaves the form's area, or the delete, save and move
''' buttons, which send every path through File処理 and close the form afterwards. Selecting an image
''' file previews a copy of it in PictureBox1.
''' </summary>
Public Class Form選択ファイル群
    ''' <summary>
    ''' Holds one size per list index, filled once in Load. 件数表示 looks up checked indices here, so
    ''' the list items must keep their positions after Load.
    ''' </summary>
    Private fileSize() As Long

    Private Sub Form選択ファイル群_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        マウスカーソル位置指定(Button切り取り)
        Button切り取り.Select()
        Dim i As Integer
        Dim path As String
        With CheckedListBoxFiles
            ' The array is sized from the item count, so every list index from 0 up has a slot.
            ReDim fileSize(.Items.Count)
            For i = 0 To .Items.Count - 1
                path = .Items.Item(i)
                fileSize(i) = getFileSize(path)
            Next
        End With
        件数表示()
    End Sub
    Private Sub Button閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button閉じる.Click
        Me.Close()
    End Sub
    Private Sub CheckedListBoxFiles_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBoxFiles.ItemCheck
        ' 選択の変わらないチェックでも、状態が変わった後に件数を出し直す(開く前の分は Load が出す)
        If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf 件数表示))
    End Sub
    Private Sub CheckedListBoxFiles_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckedListBoxFiles.MouseMove
        Dim formBound As Rectangle
        ' e.Location is relative to the list box, but this rectangle is the form's size placed at
        ' 0,0. Dragging past the list's left or top edge gives negative coordinates, and that
        ' starts a drag.
        formBound.Location = New Point(0, 0)
        formBound.Size = Me.Size
        If formBound.Contains(e.Location) = False Then
            FileNameDrop()
        End If
    End Sub
    Private Sub FileNameDrop()
        Dim i, cnt As Integer
        cnt = CheckedListBoxFiles.CheckedItems.Count
        ' When nothing is checked, cnt is 0, the upper bound is -1, and the array is empty, so the
        ' drag carries no files.
        Dim fileNames(cnt - 1) As String
        For i = 0 To cnt - 1
            fileNames(i) = CheckedListBoxFiles.CheckedItems(i)
        Next
        ' Passing the paths as a string array in FileDrop format lets file-aware drop targets
        ' receive them. The target picks copy, move or link from the effects allowed here.
        Dim dobj As New DataObject(DataFormats.FileDrop, fileNames)
        DoDragDrop(dobj, DragDropEffects.Copy Or DragDropEffects.Move Or DragDropEffects.Link)
    End Sub
    Private Sub CheckedListBoxFiles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckedListBoxFiles.SelectedIndexChanged
        With CheckedListBoxFiles
            ' For this list, the control's Text is the selected item's text, which is the path.
            Dim f_path As String = .Text
            Dim fs As IO.FileStream
            Dim img As Image
            If 画像拡張子です(IO.Path.GetExtension(f_path)) Then
                Try
                    fs = New System.IO.FileStream(f_path, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    img = Image.FromStream(fs)
                    ' 複製を表示し、ファイルを閉じても使えるようにする
                    Dim 前の画像 As Image = PictureBox1.Image
                    ' The image is copied into a new Bitmap so the preview does not depend on the
                    ' stream closed below. The old image is disposed only after it has been
                    ' replaced, so the PictureBox never shows a disposed image.
                    PictureBox1.Image = New Bitmap(img)
                    If 前の画像 IsNot Nothing Then 前の画像.Dispose()
                    img.Dispose()
                Catch ex As Exception
                    MsgBox(ex.Message)
                Finally
                    ' The stream is closed whether or not the image could be read.
                    If fs IsNot Nothing Then fs.Close()
                End Try
            End If
        End With
    End Sub
    Private Sub Button切り取り_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button切り取り.Click
        CopyOrMove("MOVE")
        Me.Close()
    End Sub
    Private Sub Buttonコピー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonコピー.Click
        CopyOrMove("COPY")
        Me.Close()
    End Sub
    ''' <summary>
    ''' 方式 is "MOVE" or "COPY" from the buttons. With nothing checked, nothing is passed on.
    ''' </summary>
    Public Sub CopyOrMove(ByVal 方式 As String)
        With CheckedListBoxFiles
            Dim cnt As Integer = .CheckedItems.Count
            If cnt > 0 Then
                Dim fileNames(cnt - 1) As String
                For i As Integer = 0 To cnt - 1
                    fileNames(i) = .CheckedItems(i)
                Next
                SetFileクリップ(方式, fileNames)
            End If
        End With
    End Sub
    Public Sub 件数表示()
        Dim unit As String
        Dim sum As Long
        With CheckedListBoxFiles
            For Each i As Object In .CheckedIndices
                sum += fileSize(i)
            Next
        End With
        ' The unit changes once the value reaches 10 of the next unit, and the value is rounded
        ' up. For example, 5,000 bytes gives "5,000Byte", 15,000 bytes is 14.6 KB and gives
        ' "15KB", and 20,480 bytes gives "20KB".
        If sum / 1024 < 10 Then
            unit = Format(sum, "#,##0") & "Byte"
        ElseIf sum / 1024 ^ 2 < 10 Then
            unit = Format(Math.Ceiling(sum / 1024), "#,##0") & "KB"
        ElseIf sum / 1024 ^ 3 < 10 Then
            unit = Format(Math.Ceiling(sum / 1024 ^ 2), "#,##0") & "MB"
        Else
            unit = Format(Math.Ceiling(sum / 1024 ^ 3), "#,##0") & "GB"
        End If
        TextBox件数.Text = CheckedListBoxFiles.CheckedItems.Count & " 件　 " & unit
    End Sub
    ''' <summary>
    ''' ItemCheck is raised before the new check state is applied, so it leaves the refresh until
    ''' after the change; a change of the selection refreshes the count and size here.
    ''' </summary>
    Private Sub CheckedListBoxFiles_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckedListBoxFiles.SelectedValueChanged
        件数表示()
    End Sub
    Private Sub Button削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button削除.Click
        ' Deletion needs no destination, so an empty folder is passed only to fill the argument.
        Dim 移動先folder As String = ""
        File群処理("DEL", 移動先folder)
    End Sub
    Private Sub Button保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button保存.Click
        Dim 移動先folder As String = getFolder("ファイル群の保存先を指定してください")
        ' An empty path skips the operation.
        If 移動先folder <> "" Then
            File群処理("COPY", 移動先folder)
        End If
    End Sub
    Private Sub Button移動_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button移動.Click
        Dim 移動先folder As String = getFolder("ファイル群の移動先を指定してください")
        If 移動先folder <> "" Then
            File群処理("MOVE", 移動先folder)
        End If
    End Sub
    Private Function getFolder(ByVal 説明 As String) As String
        With Me.FolderBrowserDialog1
            .Description = 説明
            .ShowDialog()
            getFolder = .SelectedPath
        End With
    End Function
    Private Sub File群処理(ByVal 動作 As String, ByVal 新Folder As String)
        Dim i, cnt As Integer
        Dim msg As String = ""
        cnt = CheckedListBoxFiles.CheckedItems.Count
        Dim fName As Object
        Dim new_path As String
        For i = 0 To cnt - 1
            fName = CheckedListBoxFiles.CheckedItems(i)
            ' The target keeps the source's file or folder name inside 新Folder. For example,
            ' C:\a\b.txt with D:\x becomes D:\x\b.txt.
            new_path = IO.Path.Combine(新Folder, IO.Path.GetFileName(fName))
            ' msg is passed ByRef, so each failure is added to it and the loop goes on with the
            ' remaining paths.
            File処理(動作, fName, new_path, msg)
        Next
        If msg <> "" Then
            MessageBox.Show(msg, 動作 & " ファイル処理エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' The form closes even when some paths failed.
        Me.Close()
    End Sub
    Private Sub File処理(ByVal 動作 As String, ByVal 元path As String, ByVal 新path As String, ByRef msg As String)
        Try
            ' Files are checked before folders. A path that is neither is skipped without a
            ' message, and so is any 動作 other than COPY, MOVE or DEL.
            If IO.File.Exists(元path) Then
                Select Case 動作
                    Case "COPY"
                        ' Without the overwrite argument, an existing target makes this call
                        ' throw, and the message is collected below.
                        My.Computer.FileSystem.CopyFile(元path, 新path)
                    Case "MOVE"
                        My.Computer.FileSystem.MoveFile(元path, 新path)
                    Case "DEL"
                        ' Deletion goes to the recycle bin. If the user cancels the dialog, an
                        ' exception is raised and is caught below like any other error.
                        My.Computer.FileSystem.DeleteFile(元path, FileIO.UIOption.OnlyErrorDialogs, _
                                                          FileIO.RecycleOption.SendToRecycleBin, _
                                                          FileIO.UICancelOption.ThrowException)
                End Select
            ElseIf IO.Directory.Exists(元path) Then
                Select Case 動作
                    Case "COPY"
                        My.Computer.FileSystem.CopyDirectory(元path, 新path)
                    Case "MOVE"
                        My.Computer.FileSystem.MoveDirectory(元path, 新path)
                    Case "DEL"
                        My.Computer.FileSystem.DeleteDirectory(元path, FileIO.UIOption.OnlyErrorDialogs, _
                                                               FileIO.RecycleOption.SendToRecycleBin, _
                                                               FileIO.UICancelOption.ThrowException)
                End Select
            End If
        Catch ex As Exception
            ' Each failure's message goes on its own line of the single error box.
            msg = msg & ex.Message & vbCrLf
        End Try
    End Sub
End Class
