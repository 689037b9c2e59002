' Stand-in for the members of Microsoft.VisualBasic's My.Computer.FileSystem that DateFiles calls.
' Mono's own DeleteFile/DeleteDirectory ignore UIOption and RecycleOption and delete for good. Here
' UIOption.AllDialogs asks first, as the shell does, and RecycleOption.SendToRecycleBin moves the item
' into the desktop's trash, laid out as freedesktop.org's trash has it ($XDG_DATA_HOME/Trash, with
' files/NAME and info/NAME.trashinfo). Copying and moving hand on to Microsoft.VisualBasic.FileIO.
Imports System.Globalization
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO

Public Class FileSystemProxy

    Public Sub CopyFile(ByVal source As String, ByVal destination As String, Optional ByVal overwrite As Boolean = False)
        FileSystem.CopyFile(source, destination, overwrite)
    End Sub

    Public Sub MoveFile(ByVal source As String, ByVal destination As String, Optional ByVal overwrite As Boolean = False)
        FileSystem.MoveFile(source, destination, overwrite)
    End Sub

    Public Sub CopyDirectory(ByVal source As String, ByVal destination As String, Optional ByVal overwrite As Boolean = False)
        FileSystem.CopyDirectory(source, destination, overwrite)
    End Sub

    Public Sub MoveDirectory(ByVal source As String, ByVal destination As String, Optional ByVal overwrite As Boolean = False)
        FileSystem.MoveDirectory(source, destination, overwrite)
    End Sub

    Public Sub DeleteFile(ByVal file As String, ByVal showUI As UIOption, ByVal recycle As RecycleOption, ByVal onUserCancel As UICancelOption)
        If Not Confirmed(file, showUI, recycle, onUserCancel) Then Exit Sub
        If recycle = RecycleOption.SendToRecycleBin Then
            ToTrash(file, AddressOf FileSystem.MoveFile)
        Else
            FileSystem.DeleteFile(file)
        End If
    End Sub

    Public Sub DeleteDirectory(ByVal directory As String, ByVal showUI As UIOption, ByVal recycle As RecycleOption, ByVal onUserCancel As UICancelOption)
        If Not Confirmed(directory, showUI, recycle, onUserCancel) Then Exit Sub
        If recycle = RecycleOption.SendToRecycleBin Then
            ToTrash(directory, AddressOf FileSystem.MoveDirectory)
        Else
            FileSystem.DeleteDirectory(directory, DeleteDirectoryOption.DeleteAllContents)
        End If
    End Sub

    ' AllDialogs asks Yes/No, Yes first; No cancels, by throwing where the caller asks for that.
    Private Shared Function Confirmed(ByVal item As String, ByVal showUI As UIOption, ByVal recycle As RecycleOption, ByVal onUserCancel As UICancelOption) As Boolean
        If showUI = UIOption.OnlyErrorDialogs Then Return True
        Dim question = """" & Path.GetFileName(item) & """ を" & If(recycle = RecycleOption.SendToRecycleBin, "ごみ箱に移動しますか?", "完全に削除しますか?")
        If MessageBox.Show(question, "削除の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then Return True
        If onUserCancel = UICancelOption.ThrowException Then Throw New OperationCanceledException()
        Return False
    End Function

    ' Writes the item's info/NAME.trashinfo, under a name that is free in the trash, then moves the
    ' item to files/NAME.
    Private Shared Sub ToTrash(ByVal item As String, ByVal move As Action(Of String, String))
        Dim data = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
        If String.IsNullOrEmpty(data) Then data = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".local", "share")
        Dim files = Path.Combine(data, "Trash", "files"), infos = Path.Combine(data, "Trash", "info")
        Directory.CreateDirectory(files)
        Directory.CreateDirectory(infos)
        item = Path.GetFullPath(item)
        Dim name = Path.GetFileName(item)
        Dim n = 1
        Do While File.Exists(Path.Combine(infos, name & ".trashinfo")) OrElse File.Exists(Path.Combine(files, name)) OrElse Directory.Exists(Path.Combine(files, name))
            n += 1
            name = Path.GetFileNameWithoutExtension(item) & "." & n & Path.GetExtension(item)
        Loop
        Dim info = Path.Combine(infos, name & ".trashinfo")
        File.WriteAllText(info, "[Trash Info]" & vbLf & "Path=" & Uri.EscapeUriString(item) & vbLf &
                          "DeletionDate=" & DateTime.Now.ToString("yyyy-MM-dd\THH:mm:ss", CultureInfo.InvariantCulture) & vbLf)
        Try
            move(item, Path.Combine(files, name))
        Catch
            File.Delete(info)
            Throw
        End Try
    End Sub
End Class
