' Stand-in for the Windows Script Host COM library (IWshRuntimeLibrary), which does not exist off
' Windows. It holds only what DateFiles calls: New WshShellClass, CreateShortcut(path) and
' WshShortcut.TargetPath. The target is read from the .lnk file itself (Shell Link binary format):
' the LinkInfo's local base path followed by its common path suffix.
Imports System.IO
Imports System.Text

Public Class WshShellClass
    Public Function CreateShortcut(ByVal PathLink As String) As Object
        Dim lnk As New WshShortcut
        If File.Exists(PathLink) Then lnk.target = ReadTarget(File.ReadAllBytes(PathLink))
        Return lnk
    End Function

    Private Shared Function ReadTarget(ByVal b As Byte()) As String
        Const HeaderSize As Integer = &H4C
        If b.Length < HeaderSize OrElse BitConverter.ToInt32(b, 0) <> HeaderSize Then Return ""
        Dim flags As Integer = BitConverter.ToInt32(b, &H14)
        Dim pos As Integer = HeaderSize
        ' HasLinkTargetIDList: a 2-byte size, then the ID list, which is skipped
        If (flags And 1) <> 0 Then pos += 2 + BitConverter.ToUInt16(b, pos)
        ' HasLinkInfo, and in it VolumeIDAndLocalBasePath
        If (flags And 2) = 0 OrElse pos + 28 > b.Length Then Return ""
        If (BitConverter.ToInt32(b, pos + 8) And 1) = 0 Then Return ""
        Return AnsiString(b, pos + BitConverter.ToInt32(b, pos + 16)) &
               AnsiString(b, pos + BitConverter.ToInt32(b, pos + 24))
    End Function

    Private Shared Function AnsiString(ByVal b As Byte(), ByVal start As Integer) As String
        Dim e As Integer = Array.IndexOf(b, CByte(0), start)
        If e < 0 Then e = b.Length
        Return Encoding.Default.GetString(b, start, e - start)
    End Function
End Class

Public Class WshShortcut
    Friend target As String = ""

    Public ReadOnly Property TargetPath As String
        Get
            Return target
        End Get
    End Property
End Class
