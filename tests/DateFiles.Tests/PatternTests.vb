''' <summary>
''' Checks tag replacement in Class文字列置換, both directly and through the rename dialogs.
''' &lt;指定日:fmt&gt; formats the given date and &lt;更新日:fmt&gt; formats the named file's last write
''' time. &lt;連番:fmt&gt; formats the number, &lt;名前&gt; gives the file name without its extension,
''' and &lt;右:text:n&gt; keeps the last n characters once the tags inside it are replaced. Later
''' tests drive Form日付ファイル名変更, Formファイル名一括変更 and Form定義文字列編集 through UI.OnDialog, then check the
''' files, the main list, the clipboard and the settings XML beside the program.
''' </summary>
Public Class PatternTests

    ''' <summary>
    ''' Fixes the date at 8 Jan 2024 and the number at 7. file defaults to report.txt and folder to
    ''' empty, and only &lt;更新日&gt; needs a real folder holding that file.
    ''' </summary>
    Private Shared Function 置換(ByVal 文字列 As String, Optional ByVal folder As String = "", Optional ByVal file As String = "report.txt") As String
        Dim r As New Class文字列置換 With {.対象フォルダ = folder, .選択ファイル名 = file, .指定日付 = #1/8/2024#, .連番 = 7}
        Return r.文字列置換(文字列)
    End Function

    <Fact>
    Public Sub EachTagIsReplacedAndTheTextAroundStays()
        Dim d = NewFolder()
        File.WriteAllText(Path.Combine(d, "report.txt"), "x")
        ' Gives <更新日> a known value: 5 Mar 2023 formatted as yyyy-MM-dd is 2023-03-05, and <名前> of
        ' report.txt is report.
        File.SetLastWriteTime(Path.Combine(d, "report.txt"), #3/5/2023 10:00:00 AM#)
        Assert.Equal("a2024_01_08b", 置換("a<指定日:yyyy_MM_dd>b"))
        Assert.Equal("2023-03-05_report", 置換("<更新日:yyyy-MM-dd>_<名前>", d))
        ' The number 7 with format 000 gives 007.
        Assert.Equal("No007", 置換("No<連番:000>"))
    End Sub

    <Fact>
    Public Sub InnerTagsAreReplacedBeforeRight()
        ' <名前> is replaced first, giving <右:report:3>, whose last three characters are "ort".
        Assert.Equal("_ort", 置換("_<右:<名前>:3>"))
        ' 2024_01_08 is replaced first, and its last five characters are 01_08.
        Assert.Equal("01_08", 置換("<右:<指定日:yyyy_MM_dd>:5>"))
    End Sub

    <Fact>
    Public Sub UnknownTagsStayAsWritten()
        ' Tags that are not replacement tags, like the HTML ones here, are copied as written.
        Assert.Equal("<html><p>2024</p>", 置換("<html><p><指定日:yyyy></p>"))
        ' A length that is not a number leaves the whole tag unchanged.
        Assert.Equal("<右:abc:x>", 置換("<右:abc:x>"))
    End Sub

    <Fact>
    Public Sub EraFormatsGiveJapaneseEra()
        ' gg gives the era name and y the year within it: 2024 is Reiwa 6.
        Assert.Equal("令和6年1月8日", 置換("<指定日:ggy年M月d日>"))
        Assert.Equal("6年", 置換("<指定日:和暦y年>"))
    End Sub

    <Fact>
    Public Sub FileNameReplaceUsesItsDateAndNumberAndWidensForbiddenCharacters()
        Dim r As New Class文字列置換 With {.選択ファイル名 = "a.txt", .指定日付 = #12/10/2026#}
        ' ファイル名置換 uses the date (3 Feb 2024) and number (12) passed to it rather than its own. The
        ' slashes, which cannot go in a file name, become the full-width ／.
        Assert.Equal("2024／02／03_012", r.ファイル名置換("<指定日:yyyy/MM/dd>_<連番:000>", #2/3/2024#, 12))
        ' The call leaves the object's own 指定日付 unchanged.
        Assert.Equal(#12/10/2026#, r.指定日付)
    End Sub

    <Fact>
    Public Sub DateRenameRenamesTheFileAfterTheClickedDay()
        Dim d = TwoFiles()
        UI.Run(Sub()
                   Dim f = UI.Open(d, "a.txt")
                   f.ComboBox日付実行モード.Text = "ファイル名変更"
                   Dim shown As String = Nothing
                   ' The suffix _<右:<名前>:1> becomes _a for a.txt, so prefix, date and suffix give
                   ' p_2024_01_08_a plus the kept .txt extension.
                   UI.OnDialog(Of Form日付ファイル名変更)(Sub(dlg)
                                                      dlg.TextBox前付加.Text = "p_"
                                                      CType(UI.Field(dlg, "ComboBox_Format"), ComboBox).Text = "<指定日:yyyy_MM_dd>"
                                                      dlg.TextBox後付加.Text = "_<右:<名前>:1>"
                                                      shown = dlg.TextBox新ファイル名.Text
                                                      dlg.Buttonファイル名変更.PerformClick()
                                                  End Sub)
                   UI.ClickDay(f, 2024, 1, 8)
                   Assert.Equal("p_2024_01_08_a.txt", shown)
                   Assert.True(File.Exists(Path.Combine(d, "p_2024_01_08_a.txt")))
                   ' The list starts with a folder summary line, and after the rename the
                   ' selection moves on to the next file.
                   Assert.Equal({".   2 file", "p_2024_01_08_a.txt", "b.txt"}, Items(f))
                   Assert.Equal("b.txt", f.ListBoxFiles.Text)
                   ' the ticked Time stamp boxes put the clicked day on the renamed file
                   Assert.Equal(#1/8/2024#, File.GetLastWriteTime(Path.Combine(d, "p_2024_01_08_a.txt")))
                   ' The renamed file is left on the clipboard as a file drop, which the paste
                   ' below uses.
                   Assert.Equal({Path.Combine(d, "p_2024_01_08_a.txt")}, CType(Clipboard.GetData(DataFormats.FileDrop), String()))
                   ' the cut is pasted into another folder
                   Dim other = NewFolder()
                   UI.Open(other).ファイル貼り付けVToolStripMenuItem.PerformClick()
                   Assert.True(File.Exists(Path.Combine(other, "p_2024_01_08_a.txt")))
                   ' Reopens the first folder with b.txt selected for the next two dialogs.
                   UI.Open(d, "b.txt")
                   ' 中止 changes nothing
                   UI.OnDialog(Of Form日付ファイル名変更)(Sub(dlg) dlg.Button中止.PerformClick())
                   UI.ClickDay(f, 2024, 1, 9)
                   Assert.True(File.Exists(Path.Combine(d, "b.txt")))
                   ' opened with an empty remembered pattern, the name built from the list's first
                   ' pattern still carries the extension
                   DateFiles.My.Settings.fnFormat = ""
                   ' With the remembered pattern empty, the dialog takes the first pattern in the
                   ' Format文字列 table, so on 9 Jan it shows 0109_b.txt.
                   Dim first = f.DataSet設定.Tables("Format文字列").Rows(0)
                   first("str") = "<指定日:MMdd>_<名前>"
                   UI.OnDialog(Of Form日付ファイル名変更)(Sub(dlg)
                                                      shown = dlg.TextBox新ファイル名.Text
                                                      dlg.Button中止.PerformClick()
                                                  End Sub)
                   UI.ClickDay(f, 2024, 1, 9)
                   first("str") = ""
                   Assert.Equal("0109_b.txt", shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub BulkRenameNumbersTheFilesAndPutsThemBackWhenOneFails()
        Dim d = TwoFiles()
        File.WriteAllText(Path.Combine(d, "c.jpg"), "x")
        UI.Run(Sub()
                   Dim f = UI.Open(d)
                   UI.OnDialog(Of Formファイル名一括変更)(Sub(dlg)
                                                      dlg.ComboBox_Format.Text = "x<連番:00>"
                                                      dlg.NumericUpDown連番初期値.Value = 5
                                                      ' ReadFolder is called directly so the dialog
                                                      ' re-reads the folder with the typed format; the
                                                      ' number box shows because the format holds <連番>.
                                                      UI.CallPrivate(dlg, "ReadFolder")
                                                      Assert.True(dlg.NumericUpDown連番初期値.Visible)
                                                      ' Starting at 5, a.txt, b.txt and c.jpg become x05,
                                                      ' x06 and x07, keeping their extensions, as the two
                                                      ' .txt files checked below show.
                                                      dlg.Button一括ファイル名変更.PerformClick()
                                                  End Sub)
                   f.一括名前変更ToolStripMenuItem.PerformClick()
                   Assert.Equal({"x05", "x06", "x07"}, Directory.GetFiles(d).Select(Function(p) Path.GetFileNameWithoutExtension(p)).OrderBy(Function(n) n).ToArray())
                   Assert.Equal(2, Directory.GetFiles(d, "*.txt").Length)
                   ' two names the same: the second fails, and all are put back
                   Dim before = Directory.GetFiles(d).OrderBy(Function(n) n).ToArray()
                   UI.OnDialog(Of Formファイル名一括変更)(Sub(dlg)
                                                      ' Every file would get the name "same", so the
                                                      ' second rename fails; "Yes" answers the message box
                                                      ' that follows, and the folder must end as it was
                                                      ' before.
                                                      dlg.ComboBox_Format.Text = "same"
                                                      UI.CallPrivate(dlg, "ReadFolder")
                                                      Assert.False(dlg.NumericUpDown連番初期値.Visible)
                                                      UI.Answer("Yes")
                                                      dlg.Button一括ファイル名変更.PerformClick()
                                                      ' The dialog is closed here so it does not hold the
                                                      ' UI thread.
                                                      dlg.Close()
                                                  End Sub)
                   f.一括名前変更ToolStripMenuItem.PerformClick()
                   Assert.Equal(before, Directory.GetFiles(d).OrderBy(Function(n) n).ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub PatternListsAreEditedAndKeptAcrossStarts()
        Dim d = TwoFiles()
        ' The settings XML kept beside the program, deleted in Finally so later runs start without
        ' it.
        Dim settingFile = Path.Combine(DateFiles.My.Application.Info.DirectoryPath, "DateFilesSetting.xml")
        Try
            UI.Run(Sub()
                       Dim f = UI.Open(d, "a.txt")
                       f.ComboBox日付実行モード.Text = "ファイル名変更"
                       UI.OnDialog(Of Form日付ファイル名変更)(
                           Sub(dlg)
                               UI.OnDialog(Of Form定義文字列編集)(
                                   Sub(ed)
                                       Assert.Equal("Format文字列", ed.BindingSource1.DataMember)
                                       Dim g = ed.DataGridViewFormat文字列
                                       ' Count - 2 is the last pattern row, because the grid ends
                                       ' with an empty row for new entries, used below as row k +
                                       ' 1.
                                       Dim k = g.Rows.Count - 2
                                       Dim last = g.Rows(k).Cells(0).Value
                                       g.ClearSelection()
                                       g.Rows(k).Cells(0).Selected = True
                                       ' Moving the selected pattern up, then down, puts it back
                                       ' in its row.
                                       ed.Button上へ移動.PerformClick()
                                       Assert.Equal(last, g.Rows(k - 1).Cells(0).Value)
                                       ed.Button下へ移動.PerformClick()
                                       Assert.Equal(last, g.Rows(k).Cells(0).Value)
                                       ' a pattern is typed into the empty last row; 登録 keeps the cell still being edited
                                       g.CurrentCell = g.Rows(k + 1).Cells(0)
                                       g.BeginEdit(True)
                                       g.EditingControl.Text = "<名前>_new"
                                       ed.Button登録.PerformClick()
                                   End Sub)
                               ' Opens the editor queued above; once it closes, the new pattern is
                               ' the table's last row and appears in the dialog's list.
                               dlg.Button文字列登録.PerformClick()
                               Assert.Equal("<名前>_new", DateFiles.My.MyProject.Forms.Form1.DataSet設定.Tables("Format文字列").Rows.Cast(Of DataRow).Last()("str"))
                               Assert.Contains("<名前>_new", CType(UI.Field(dlg, "ComboBox_Format"), ComboBox).Items.Cast(Of DataRowView).Select(Function(r) CStr(r("str"))))
                               dlg.Button中止.PerformClick()
                           End Sub)
                       UI.ClickDay(f, 2024, 1, 8)
                       ' Closing the main window saves the table, with < and > escaped in the XML
                       ' as &lt; and &gt;.
                       f.Close()
                       Assert.Contains("&lt;名前&gt;_new", File.ReadAllText(settingFile))
                       ' UI.Main then gets a new default Form1, which reads the pattern back from
                       ' the saved file.
                       f = UI.Main
                       Assert.Contains("<名前>_new", f.DataSet設定.Tables("Format文字列").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("str"))))
                   End Sub)
        Finally
            File.Delete(settingFile)
        End Try
    End Sub

    <Fact>
    Public Sub ThePatternHelpShipsBesideTheProgram()
        ' The help page beside the program must name each tag, written HTML-escaped.
        Dim help = File.ReadAllText(Path.Combine(Application.StartupPath, "info_replace.html"))
        For Each tag In {"&lt;指定日:", "&lt;更新日:", "&lt;連番:", "&lt;名前&gt;", "&lt;右:"}
            Assert.Contains(tag, help)
        Next
    End Sub
End Class
