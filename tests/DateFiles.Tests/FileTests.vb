''' <summary>
''' Checks file operations started from the main form on a Linux desktop: handing paths to xdg-open,
''' moving or copying files through the clipboard, and deleting into the trash folder under
''' XDG_DATA_HOME. The opener and trash tests change process-wide environment variables and restore
''' them in Finally, so later tests see the usual PATH and data folder. The opener test waits
''' outside UI.Run, because the opened programs run as separate processes and write their log in
''' their own time.
''' </summary>
Public Class FileTests

    <Fact>
    Public Sub OpenHandsTheFileOrFolderToTheDesktopsOpener()
        Dim d = TwoFiles()
        ' A stand-in xdg-open, first on the PATH, writes down what it is handed.
        Dim bin = NewFolder(), log = Path.Combine(NewFolder(), "log")
        ' The script appends its first argument to the log as one line, so each hand-off leaves
        ' exactly one line.
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & log & "'" & vbLf)
        ' chmod is needed because File.WriteAllText creates the script without the execute bit.
        Process.Start("chmod", "+x " & Path.Combine(bin, "xdg-open")).WaitForExit()
        Dim pathWas = Environment.GetEnvironmentVariable("PATH")
        ' Prepending bin makes its xdg-open the first one found by processes the program starts.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & pathWas)
        Try
            UI.Run(Sub()
                       Dim f = UI.Open(d, "a.txt")
                       f.Button開.PerformClick()
                       f.Open実行ToolStripMenuItem.PerformClick()
                       f.Edit実行FToolStripMenuItem.PerformClick()
                       ' The four clicks must produce the folder once and a.txt three times, in
                       ' whatever order the processes write.
                       f.マイコンピュータCToolStripMenuItem.PerformClick()
                   End Sub)
            Dim until = DateTime.Now.AddSeconds(10)
            ' Polls every 100 ms for up to 10 seconds until four lines are present.
            Do While (Not File.Exists(log) OrElse File.ReadAllLines(log).Length < 4) AndAlso DateTime.Now < until
                Threading.Thread.Sleep(100)
            Loop
            Dim a = Path.Combine(d, "a.txt")
            ' Sorting by length puts the folder path, the shortest, first whatever the arrival
            ' order.
            Assert.Equal({d, a, a, a}, File.ReadAllLines(log).OrderBy(Function(s) s.Length).ToArray())
        Finally
            Environment.SetEnvironmentVariable("PATH", pathWas)
        End Try
    End Sub

    <Fact>
    Public Sub CutAndPasteMovesAFileAndAnotherProgramsFilesAreCopied()
        Dim src = TwoFiles(), d = NewFolder(), other = TwoFiles()
        UI.Run(Sub()
                   Dim f = UI.Open(src, "a.txt")
                   f.ファイル切り取りXToolStripMenuItem.PerformClick()
                   ' Opening d before pasting makes it the folder the pasted file lands in, as the
                   ' next checks require.
                   UI.Open(d)
                   f.ファイル貼り付けVToolStripMenuItem.PerformClick()
                   Assert.True(File.Exists(Path.Combine(d, "a.txt")))
                   Assert.False(File.Exists(Path.Combine(src, "a.txt")))
                   ' another program's files, with no drop effect and with plain copy (1)
                   For Each effect In {Nothing, New MemoryStream(New Byte() {1, 0, 0, 0})}
                       ' b.txt is removed first so each pass must create it again; File.Delete
                       ' does nothing when the file is absent, as in the first pass.
                       File.Delete(Path.Combine(d, "b.txt"))
                       Dim data As New DataObject(DataFormats.FileDrop, New String() {Path.Combine(other, "b.txt")})
                       If effect IsNot Nothing Then data.SetData("Preferred DropEffect", effect)
                       ' The True argument keeps the data on the clipboard after the program
                       ' exits.
                       Clipboard.SetDataObject(data, True)
                       f.ファイル貼り付けVToolStripMenuItem.PerformClick()
                       Assert.True(File.Exists(Path.Combine(d, "b.txt")))
                       ' The source must still exist, because files from another program are
                       ' copied, not moved.
                       Assert.True(File.Exists(Path.Combine(other, "b.txt")))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAsksThenMovesToTheTrashAndTheGroupFormDoesNotAsk()
        Dim d = TwoFiles()
        Directory.CreateDirectory(Path.Combine(d, "sub"))
        ' Setting XDG_DATA_HOME puts the Trash folder inside a fresh folder the test can inspect.
        Dim data = NewFolder(), trash = Path.Combine(data, "Trash")
        Dim a = Path.Combine(d, "a.txt"), c = Path.Combine(d, "c.png")
        Call New Bitmap(4, 3).Save(c, Imaging.ImageFormat.Png)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", data)
        Try
            UI.Run(Sub()
                       Dim f = UI.Open(d, "a.txt")
                       ' No keeps the file; the cancel is shown as the error it throws.
                       UI.Answer("No")
                       UI.Answer("OK")
                       f.選択ファイルの削除XToolStripMenuItem.PerformClick()
                       Assert.True(File.Exists(a))
                       UI.Answer("Yes")
                       f.選択ファイルの削除XToolStripMenuItem.PerformClick()
                       Assert.False(File.Exists(a))
                       ' The trashed file keeps its name and content under files, and its record
                       ' goes under info.
                       Assert.Equal("x", File.ReadAllText(Path.Combine(trash, "files", "a.txt")))
                       Dim info = File.ReadAllLines(Path.Combine(trash, "info", "a.txt.trashinfo"))
                       Assert.Equal({"[Trash Info]", "Path=" & a}, info.Take(2).ToArray())
                       ' DeletionDate carries seconds and no time zone.
                       Assert.Matches("^DeletionDate=\d{4}-\d\d-\d\dT\d\d:\d\d:\d\d$", info(2))
                       Assert.DoesNotContain("a.txt", Items(f))

                       f.ListBoxFiles.SelectedItem = " sub"
                       UI.Answer("Yes")
                       f.選択ファイルの削除XToolStripMenuItem.PerformClick()
                       Assert.True(Directory.Exists(Path.Combine(trash, "files", "sub")))
                       Assert.DoesNotContain(" sub", Items(f))

                       ' Form選択ファイル群 (a Shift range in the list) deletes the ticked files without a question.
                       ' It shows a picture that another program holds open for reading, and counts a
                       ' tick of the selected item.
                       f.ListBoxFiles.SelectedItem = "b.txt"
                       ' Setting 旧選択ix one past the current index makes the range run from b.txt
                       ' to the next item.
                       UI.SetField(f, "旧選択ix", f.ListBoxFiles.SelectedIndex + 1)
                       Dim shown As Size, count As String = Nothing
                       UI.OnDialog(Of Form選択ファイル群)(Sub(g)
                                                          Using New FileStream(c, FileMode.Open, FileAccess.Read, FileShare.Read)
                                                              g.CheckedListBoxFiles.SelectedIndex = 1
                                                          End Using
                                                          shown = g.PictureBox1.Image.Size
                                                          ' Unticking item 1, the picture, leaves one ticked
                                                          ' file, so the count reads 1 件, b.txt goes to the
                                                          ' trash and c.png stays.
                                                          g.CheckedListBoxFiles.SetItemChecked(1, False)
                                                          UI.Pump(100)
                                                          count = g.TextBox件数.Text
                                                          g.Button削除.PerformClick()
                                                      End Sub)
                       ' The group form is reached by calling the private ファイル群処理 directly.
                       UI.CallPrivate(f, "ファイル群処理")
                       Assert.Equal(New Size(4, 3), shown)
                       Assert.StartsWith("1 件", count)
                       Assert.False(File.Exists(Path.Combine(d, "b.txt")))
                       Assert.True(File.Exists(Path.Combine(trash, "files", "b.txt")))
                       Assert.True(File.Exists(c))
                   End Sub)
        Finally
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", Nothing)
        End Try
    End Sub
End Class
