''' <summary>
''' Exercises the browsing half of the main form against real folders: starting in a remembered
''' folder and file, listing folders and moving between them, registering and picking folders,
''' stepping through sibling folders, following outside file changes, previewing files and showing
''' the help page. Most tests build a folder with TryFolder, drive the form inside UI.Run, and check
''' both visible controls and the private 対象フォルダ field. The registration test writes a settings file
''' beside the application and deletes it afterwards, so later starts load none of its folders.
''' </summary>
Public Class BrowseTests

    ''' <summary>
    ''' Builds a folder with a.txt, two 4×3 JPEGs named 9.jpg and 10.jpg, and an empty subfolder;
    ''' the numeric names let the listing test require 9.jpg before 10.jpg, which plain string
    ''' sorting would reverse.
    ''' </summary>
    Private Shared Function TryFolder() As String
        Dim d = NewFolder()
        File.WriteAllText(Path.Combine(d, "a.txt"), "hello")
        Call New Bitmap(4, 3).Save(Path.Combine(d, "9.jpg"), Imaging.ImageFormat.Jpeg)
        Call New Bitmap(4, 3).Save(Path.Combine(d, "10.jpg"), Imaging.ImageFormat.Jpeg)
        Directory.CreateDirectory(Path.Combine(d, "subfolder"))
        Return d
    End Function

    <Fact>
    Public Sub StartOpensTheFolderWithTheFileSelectedAndSavesThemOnExit()
        Dim d = TryFolder()
        UI.Run(Sub()
                   Dim f = UI.Open(d, "a.txt")
                   Assert.Equal("a.txt", f.ListBoxFiles.Text)
                   ' The folder and file settings are checked only after Close, so closing is what
                   ' must store them.
                   f.Close()
                   Assert.Equal(d, DateFiles.My.Settings.対象フォルダ)
                   Assert.Equal("a.txt", DateFiles.My.Settings.選択ファイル名)
                   ' A folder that does not exist is expected to fall back to the desktop
                   ' directory instead of failing.
                   f = UI.Open(Path.Combine(d, "missing"))
                   Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), UI.Field(f, "対象フォルダ"))
               End Sub)
    End Sub

    <Fact>
    Public Sub BrowseListsOpensGoesUpBackAndMoves()
        Dim d = TryFolder()
        UI.Run(Sub()
                   Dim f = UI.Open(d)
                   ' The list opens with a count line for 1 folder and 3 files, then the files
                   ' with 9.jpg before 10.jpg, and the folders last with a leading space before
                   ' the name.
                   Assert.Equal({".   1 folder /  3 file", "9.jpg", "10.jpg", "a.txt", " subfolder"}, Items(f))
                   f.ListBoxFiles.SelectedItem = " subfolder"
                   f.Button開.PerformClick()
                   Assert.Equal(Path.Combine(d, "subfolder"), UI.Field(f, "対象フォルダ"))
                   f.Button上位フォルダ.PerformClick()
                   Assert.Equal(d, UI.Field(f, "対象フォルダ"))
                   Assert.Equal(" subfolder", f.ListBoxFiles.Text)
                   f.Button戻る.PerformClick()
                   Assert.Equal(Path.Combine(d, "subfolder"), UI.Field(f, "対象フォルダ"))
                   f.Button上位フォルダ.PerformClick()
                   ' Index 1 is 9.jpg, the first entry after the count line, so one step with 下
                   ' must land on 10.jpg.
                   f.ListBoxFiles.SelectedIndex = 1
                   f.Button下.PerformClick()
                   Assert.Equal("10.jpg", f.ListBoxFiles.Text)
                   f.Button1.PerformClick()
                   ' A wheel delta of -120 is one notch downward; after Button1 it must leave the
                   ' selection on 10.jpg.
                   UI.Raise(f.ListBoxFiles, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, -120))
                   Assert.Equal("10.jpg", f.ListBoxFiles.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub UpFromAFolderBelowTheRootListsTheRoot()
        UI.Run(Sub()
                   Dim f = UI.Open("/tmp")
                   f.Button上位フォルダ.PerformClick()
                   Assert.Equal("/", UI.Field(f, "対象フォルダ"))
                   Assert.Equal(" tmp", f.ListBoxFiles.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RegisteredFoldersAreAddedOncePickedAndKeptAcrossStarts()
        Dim kappa = NewFolder(), lambda = NewFolder()
        ' The settings file is deleted in Finally whatever the outcome, so registrations made here
        ' are not loaded by later starts.
        Dim settingFile = Path.Combine(DateFiles.My.Application.Info.DirectoryPath, "DateFilesSetting.xml")
        Try
            UI.Run(Sub()
                       Dim f = UI.Main
                       ' kappa is registered twice, and the counts at the end require one row for
                       ' it, so a repeated registration must add nothing.
                       For Each folder In {kappa, lambda, kappa}
                           UI.Open(folder)
                           UI.Answer("Yes")
                           UI.OnDialog(Of FormFolders)(Sub(g) g.Close())
                           f.フォルダ登録ToolStripMenuItem.PerformClick()
                       Next
                       ' one picked from them opens with OK, not with Cancel
                       For Each button In {"ButtonCancel", "ButtonOK"}
                           UI.OnDialog(Of Formフォルダ選択)(Sub(s)
                                                            s.ListBoxFolders.Text = lambda
                                                            CType(UI.Field(s, button), Button).PerformClick()
                                                        End Sub)
                           f.ToolStripMenuItemフォルダ指定.PerformClick()
                           ' With Cancel the folder stays at kappa, the last one opened in the
                           ' loop; only OK moves it to lambda.
                           Assert.Equal(If(button = "ButtonOK", lambda, kappa), UI.Field(f, "対象フォルダ"))
                       Next
                       f.Close()
                       Dim folders = UI.Main.DataSet設定.Tables("Folders").Rows.Cast(Of DataRow).Select(Function(r) r("Folder").ToString()).ToList()
                       Assert.Equal(1, folders.Where(Function(x) x = kappa).Count())
                       Assert.Equal(1, folders.Where(Function(x) x = lambda).Count())
                       Assert.DoesNotContain("", folders)
                   End Sub)
        Finally
            File.Delete(settingFile)
        End Try
    End Sub

    <Fact>
    Public Sub SisterButtonsStepThroughSiblingFolders()
        ' order is indexed 0 to 2 below, and starting from order(1) leaves a sibling on each side.
        Dim order = UI.Siblings()
        UI.Run(Sub()
                   Dim f = UI.Open(order(1))
                   f.Button妹.PerformClick()
                   Assert.Equal(order(2), UI.Field(f, "対象フォルダ"))
                   f.Button姉.PerformClick()
                   f.Button姉.PerformClick()
                   Assert.Equal(order(0), UI.Field(f, "対象フォルダ"))
               End Sub)
    End Sub

    <Fact>
    Public Sub FilesMadeRenamedOrDeletedInTheFolderShowAtOnce()
        Dim d = TryFolder()
        UI.Run(Sub()
                   Dim f = UI.Open(d)
                   File.WriteAllText(Path.Combine(d, "new.txt"), "")
                   File.Delete(Path.Combine(d, "a.txt"))
                   File.Move(Path.Combine(d, "9.jpg"), Path.Combine(d, "8.jpg"))
                   Directory.Move(Path.Combine(d, "subfolder"), Path.Combine(d, "folder2"))
                   ' All four changes are made from outside the form, and the list is read only
                   ' after UI.Pump(2000), which leaves time for the change notices to arrive.
                   UI.Pump(2000)
                   Assert.Contains("new.txt", Items(f))
                   Assert.DoesNotContain("a.txt", Items(f))
                   Assert.Equal({True, False, True, False}, {"8.jpg", "9.jpg", " folder2", " subfolder"}.Select(Function(x) Items(f).Contains(x)))
                   ' a file made and deleted again before the program looks at it is not listed
                   UI.CallPrivate(f, "watcher_Changed", Nothing, New FileSystemEventArgs(WatcherChangeTypes.Created, d, "gone.txt"))
                   Assert.DoesNotContain("gone.txt", Items(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewShowsPictureTextFolderAndShortcutTarget()
        Dim d = TryFolder()
        File.Copy(Path.Combine(d, "9.jpg"), Path.Combine(d, "subfolder", "inner.jpg"))
        Dim target = Path.Combine(NewFolder(), "target.txt")
        File.WriteAllText(target, "linked")
        ' The target sits in another folder, so its text can only appear by following the
        ' shortcut.
        File.WriteAllBytes(Path.Combine(d, "link.lnk"), Shortcut(target))
        UI.Run(Sub()
                   Dim f = UI.Open(d, "9.jpg")
                   Assert.Equal(New Size(4, 3), f.PictureBox1.Image.Size)
                   Assert.StartsWith(Path.Combine(d, "9.jpg"), f.Text)
                   ' A 4×3 picture gives the ratios 4/3 = 1.333 and 3/4 = 0.750 at three decimals.
                   Assert.EndsWith("4×3(1.333/0.750)", f.Text)
                   f.ListBoxFiles.SelectedItem = "a.txt"
                   Assert.Equal("hello", f.TextBox表示.Text)
                   f.ListBoxFiles.SelectedItem = " subfolder"
                   Assert.Equal(Path.Combine(d, "subfolder"), f.Text)
                   Assert.Equal(New Size(4, 3), f.PictureBox1.Image.Size)
                   f.ListBoxFiles.SelectedItem = "link.lnk"
                   Assert.Equal("linked", f.TextBox表示.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExplanationShowsInfoHtml()
        UI.Run(Sub()
                   Dim f = UI.Open(NewFolder())
                   f.Button説明.PerformClick()
                   Assert.True(File.Exists(Path.Combine(Application.StartupPath, "info.html")))
                   ' Child index 0 of Panel2 is the front of its z-order, so the WebBrowser must
                   ' end up in front of the other previews.
                   Assert.Equal(0, f.SplitContainer1.Panel2.Controls.GetChildIndex(f.WebBrowser表示))
               End Sub)
    End Sub

    ' A Shell Link file whose LinkInfo holds target as its local base path.
    Private Shared Function Shortcut(ByVal target As String) As Byte()
        Dim ms As New MemoryStream()
        Dim w As New BinaryWriter(ms)
        ' Write with an Integer writes four little-endian bytes, and New Byte(n) {} holds n + 1
        ' bytes, so the header totals 4 + 16 + 4 + (&H4C - 24) = &H4C bytes.
        w.Write(&H4C) : w.Write(New Byte(15) {}) : w.Write(2) : w.Write(New Byte(&H4C - 24 - 1) {})
        Dim pathBytes = Text.Encoding.Default.GetBytes(target)
        ' Seven integers make 28 bytes, so for a 10-byte path the first and last values are 40 and
        ' 39: both count the path and its zero byte, and the first counts one more zero.
        w.Write(28 + pathBytes.Length + 2) : w.Write(28) : w.Write(1) : w.Write(0) : w.Write(28) : w.Write(0) : w.Write(28 + pathBytes.Length + 1)
        w.Write(pathBytes) : w.Write(CByte(0)) : w.Write(CByte(0))
        Return ms.ToArray()
    End Function
End Class
