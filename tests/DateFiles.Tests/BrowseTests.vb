Public Class BrowseTests

    Private Shared Function TryFolder() As String
        Dim d = NewFolder()
        File.WriteAllText(Path.Combine(d, "a.txt"), "hello")
        Call New Bitmap(4, 3).Save(Path.Combine(d, "9.jpg"), Imaging.ImageFormat.Jpeg)
        Call New Bitmap(4, 3).Save(Path.Combine(d, "10.jpg"), Imaging.ImageFormat.Jpeg)
        Directory.CreateDirectory(Path.Combine(d, "subfolder"))
        Return d
    End Function

    Private Shared Function Items(ByVal f As Form1) As String()
        Return f.ListBoxFiles.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray()
    End Function

    <Fact>
    Public Sub StartOpensTheFolderWithTheFileSelectedAndSavesThemOnExit()
        Dim d = TryFolder()
        UI.Run(Sub()
                   Dim f = UI.Main
                   UI.CallPrivate(f, "setFolderFile", d, "a.txt")
                   Assert.Equal("a.txt", f.ListBoxFiles.Text)
                   f.Close()
                   Assert.Equal(d, DateFiles.My.Settings.対象フォルダ)
                   Assert.Equal("a.txt", DateFiles.My.Settings.選択ファイル名)
                   f = UI.Main
                   Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
                   UI.CallPrivate(f, "setFolderFile", Path.Combine(d, "missing"), "")
                   Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), UI.Field(f, "対象フォルダ"))
               End Sub)
    End Sub

    <Fact>
    Public Sub BrowseListsFilesByNumberThenFolders()
        Dim d = TryFolder()
        UI.Run(Sub()
                   Dim f = UI.Main
                   UI.CallPrivate(f, "setFolderFile", d, "")
                   Assert.Equal({".   1 folder /  3 file", "9.jpg", "10.jpg", "a.txt", " subfolder"}, Items(f))
               End Sub)
    End Sub
End Class
