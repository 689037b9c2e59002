Public Class FileTests

    <Fact>
    Public Sub OpenHandsTheFileOrFolderToTheDesktopsOpener()
        Dim d = TwoFiles()
        ' A stand-in xdg-open, first on the PATH, writes down what it is handed.
        Dim bin = NewFolder(), log = Path.Combine(NewFolder(), "log")
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & log & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "xdg-open")).WaitForExit()
        Dim pathWas = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & pathWas)
        Try
            UI.Run(Sub()
                       Dim f = UI.Open(d, "a.txt")
                       f.Button開.PerformClick()
                       f.Open実行ToolStripMenuItem.PerformClick()
                       f.Edit実行FToolStripMenuItem.PerformClick()
                       f.マイコンピュータCToolStripMenuItem.PerformClick()
                   End Sub)
            Dim until = DateTime.Now.AddSeconds(10)
            Do While (Not File.Exists(log) OrElse File.ReadAllLines(log).Length < 4) AndAlso DateTime.Now < until
                Threading.Thread.Sleep(100)
            Loop
            Dim a = Path.Combine(d, "a.txt")
            Assert.Equal({d, a, a, a}, File.ReadAllLines(log).OrderBy(Function(s) s.Length).ToArray())
        Finally
            Environment.SetEnvironmentVariable("PATH", pathWas)
        End Try
    End Sub

    <Fact>
    Public Sub DeleteAsksThenMovesToTheTrashAndTheGroupFormDoesNotAsk()
        Dim d = TwoFiles()
        Directory.CreateDirectory(Path.Combine(d, "sub"))
        Dim data = NewFolder(), trash = Path.Combine(data, "Trash")
        Dim a = Path.Combine(d, "a.txt")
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
                       Assert.Equal("x", File.ReadAllText(Path.Combine(trash, "files", "a.txt")))
                       Dim info = File.ReadAllLines(Path.Combine(trash, "info", "a.txt.trashinfo"))
                       Assert.Equal({"[Trash Info]", "Path=" & a}, info.Take(2).ToArray())
                       Assert.Matches("^DeletionDate=\d{4}-\d\d-\d\dT\d\d:\d\d:\d\d$", info(2))
                       Assert.DoesNotContain("a.txt", Items(f))

                       f.ListBoxFiles.SelectedItem = " sub"
                       UI.Answer("Yes")
                       f.選択ファイルの削除XToolStripMenuItem.PerformClick()
                       Assert.True(Directory.Exists(Path.Combine(trash, "files", "sub")))
                       Assert.DoesNotContain(" sub", Items(f))

                       ' Form選択ファイル群 (a Shift range in the list) deletes the ticked files without a question.
                       f.ListBoxFiles.SelectedItem = "b.txt"
                       UI.SetField(f, "旧選択ix", f.ListBoxFiles.SelectedIndex)
                       UI.OnDialog(Of Form選択ファイル群)(Sub(g) g.Button削除.PerformClick())
                       UI.CallPrivate(f, "ファイル群処理")
                       Assert.False(File.Exists(Path.Combine(d, "b.txt")))
                       Assert.True(File.Exists(Path.Combine(trash, "files", "b.txt")))
                   End Sub)
        Finally
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", Nothing)
        End Try
    End Sub
End Class
