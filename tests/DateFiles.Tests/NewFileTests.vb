''' <summary>
''' Drives the main window in its ファイル新規作成 mode. Each test sets that mode and queues what the user
''' would do in the Form新規作成 dialog, and in any nested Form期間一括作成 dialog or message box, with
''' UI.OnDialog or UI.Answer. It then calls UI.ClickDay, whose mouse click opens the dialog. The
''' handlers must be queued before the click, because the modal dialog holds the UI thread until it
''' closes. Results are checked on disk and in ListBoxFiles, with UI.Pump giving file watcher events
''' time to refresh the list.
''' </summary>
Public Class NewFileTests

    ''' <summary>
    ''' Empties the prefix and suffix boxes and types the format into ComboBox_Format, so the new
    ''' name comes from the format alone; UI.Field finds these controls by reflection, including the
    ''' _name field behind a WithEvents control.
    ''' </summary>
    Private Shared Sub Pattern(ByVal n As Form新規作成, ByVal text As String)
        CType(UI.Field(n, "TextBox前付加文字列"), TextBox).Text = ""
        CType(UI.Field(n, "TextBox後付加文字列"), TextBox).Text = ""
        CType(UI.Field(n, "ComboBox_Format"), ComboBox).Text = text
    End Sub

    <Fact>
    Public Sub NewFileOrFolderIsMadeFromTheTemplateForTheClickedDay()
        ' a.txt exists only so that UI.Open has an item to select.
        Dim d = NewFolder()
        File.WriteAllText(Path.Combine(d, "a.txt"), "x")
        UI.Run(Sub()
                   Dim f = UI.Open(d, "a.txt")
                   f.ComboBox日付実行モード.Text = "ファイル新規作成"
                   Dim shown As String = Nothing
                   ' With 別フォルダ unchecked the item goes into the open folder; shown records the
                   ' dialog's name preview before the click, expected as yyyy_MM_dd of the clicked
                   ' day plus the template's .txt extension.
                   UI.OnDialog(Of Form新規作成)(Sub(n)
                                               n.CheckBox別フォルダ保存.Checked = False
                                               n.ComboBox原型ファイル.SelectedItem = "メモ.txt"
                                               Pattern(n, "<指定日:yyyy_MM_dd>")
                                               shown = n.TextBox新ファイル名.Text
                                               n.Button新規作成.PerformClick()
                                           End Sub)
                   ' Sets year 2024, month 1月 and list index 7 (day 8 minus 1), then raises the
                   ' mouse click that opens the dialog queued above.
                   UI.ClickDay(f, 2024, 1, 8)
                   Assert.Equal("2024_01_08.txt", shown)
                   Assert.Equal("2024_01_08.txt", f.ListBoxFiles.Text)
                   ' The new file's text starts with the clicked day written as 2024年1月8日, so its
                   ' content comes from the template with the day filled in.
                   Assert.StartsWith("2024年1月8日", File.ReadAllText(Path.Combine(d, "2024_01_08.txt")))
                   ' Lets the watcher's events run before the file list is read.
                   UI.Pump(1500)
                   Assert.Contains("2024_01_08.txt", Items(f))
                   UI.OnDialog(Of Form新規作成)(Sub(n)
                                               ' The leading space in " フォルダ" picks the folder
                                               ' entry, so no extension is added; the file list
                                               ' also shows folders with that leading space, as "
                                               ' 2024_01_09".
                                               n.ComboBox原型ファイル.SelectedItem = " フォルダ"
                                               Pattern(n, "<指定日:yyyy_MM_dd>")
                                               n.Button新規作成.PerformClick()
                                           End Sub)
                   UI.ClickDay(f, 2024, 1, 9)
                   Assert.True(Directory.Exists(Path.Combine(d, "2024_01_09")))
                   UI.Pump(1500)
                   Assert.Contains(" 2024_01_09", Items(f))
                   ' a name that exists is reported and nothing is overwritten
                   File.WriteAllText(Path.Combine(d, "2024_01_10.txt"), "keep")
                   UI.OnDialog(Of Form新規作成)(Sub(n)
                                               n.ComboBox原型ファイル.SelectedItem = "メモ.txt"
                                               Pattern(n, "<指定日:yyyy_MM_dd>")
                                               ' Queued inside the handler, before the click that
                                               ' raises the message box, because that box is modal
                                               ' over the dialog.
                                               UI.Answer("OK")
                                               n.Button新規作成.PerformClick()
                                           End Sub)
                   UI.ClickDay(f, 2024, 1, 10)
                   ' The existing file still holds "keep", so the existing name was not
                   ' overwritten.
                   Assert.Equal("keep", File.ReadAllText(Path.Combine(d, "2024_01_10.txt")))
               End Sub)
    End Sub

    <Fact>
    Public Sub FirstStartMakesAFolderAndACancelledPeriodLeavesTheClickedDay()
        Dim d = NewFolder()
        UI.Run(Sub()
                   Dim f = UI.Open(d)
                   f.ComboBox日付実行モード.Text = "ファイル新規作成"
                   ' The saved value has no leading space, yet the dialog selects " フォルダ", so the
                   ' saved name is matched to the list entry that has the space.
                   DateFiles.My.Settings.fm原型ファイル = "フォルダ" ' the template saved before any choice
                   UI.OnDialog(Of Form新規作成)(Sub(n)
                                               n.CheckBox別フォルダ保存.Checked = False
                                               Assert.Equal(" フォルダ", n.ComboBox原型ファイル.SelectedItem)
                                               Pattern(n, "<指定日:yyyy_MM_dd>")
                                               n.Button新規作成.PerformClick()
                                           End Sub)
                   UI.ClickDay(f, 2026, 12, 9)
                   Assert.True(Directory.Exists(Path.Combine(d, "2026_12_09")))
                   Dim periodStart As Date
                   UI.OnDialog(Of Form新規作成)(Sub(n)
                                               n.ComboBox原型ファイル.SelectedItem = "メモ.txt"
                                               Pattern(n, "<指定日:yyyy_MM_dd>")
                                               ' Each OnDialog timer stops after acting once: this
                                               ' one cancels the first period dialog. The second
                                               ' handler is queued only after that dialog has
                                               ' closed, so the two never act on the same window.
                                               UI.OnDialog(Of Form期間一括作成)(Sub(p) CType(UI.Field(p, "Button中止"), Button).PerformClick())
                                               n.Button期間指定一括作成.PerformClick()
                                               UI.OnDialog(Of Form期間一括作成)(Sub(p)
                                                                               periodStart = p.DateTimePicker開始日.Value
                                                                               CType(UI.Field(p, "Button中止"), Button).PerformClick()
                                                                           End Sub)
                                               n.Button期間指定一括作成.PerformClick()
                                               n.Button新規作成.PerformClick()
                                           End Sub)
                   UI.ClickDay(f, 2026, 12, 10)
                   ' Even after a cancelled period dialog, the next one starts on the clicked day,
                   ' and 新規作成 still makes the file for 10 Dec.
                   Assert.Equal(#12/10/2026#, periodStart.Date)
                   Assert.StartsWith("2026年12月10日", File.ReadAllText(Path.Combine(d, "2026_12_10.txt")))
               End Sub)
    End Sub

    <Fact>
    Public Sub AnotherFolderTakesTheNewFile()
        Dim d = NewFolder(), other = NewFolder()
        UI.Run(Sub()
                   Dim f = UI.Open(d)
                   f.ComboBox日付実行モード.Text = "ファイル新規作成"
                   UI.OnDialog(Of Form新規作成)(Sub(n)
                                               n.CheckBox別フォルダ保存.Checked = True
                                               ' Ticking 別フォルダ保存 shows the folder box.
                                               Assert.True(n.ComboBoxフォルダ.Visible)
                                               n.ComboBoxフォルダ.Text = other
                                               n.Button登録.Visible = True ' as 参照 leaves it
                                               n.Button登録.PerformClick()
                                               ' Registered folders come back as DataRowView items
                                               ' with a Folder column, so the folder list is
                                               ' data-bound.
                                               Assert.Contains(other, n.ComboBoxフォルダ.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Folder"))))
                                               n.ComboBoxフォルダ.Text = other
                                               n.ComboBox原型ファイル.SelectedItem = "日記.html"
                                               ' On 3 Feb, d<指定日:MMdd> gives d0203, and 日記.html
                                               ' adds the extension and the <h1> heading checked
                                               ' below.
                                               Pattern(n, "d<指定日:MMdd>")
                                               n.Button新規作成.PerformClick()
                                               n.CheckBox別フォルダ保存.Checked = False
                                           End Sub)
                   UI.ClickDay(f, 2024, 2, 3)
                   Assert.Contains("<h1>2024年2月3日", File.ReadAllText(Path.Combine(other, "d0203.html")))
                   ' The open folder stays empty: the whole result went to other.
                   Assert.Empty(Directory.GetFileSystemEntries(d))
               End Sub)
    End Sub

    <Fact>
    Public Sub PeriodCreationMakesOneItemPerDayWithCountingNumbers()
        Dim d = NewFolder()
        UI.Run(Sub()
                   Dim f = UI.Open(d)
                   f.ComboBox日付実行モード.Text = "ファイル新規作成"
                   Dim preview As String() = Nothing
                   UI.OnDialog(Of Form新規作成)(
                       Sub(n)
                           n.CheckBox別フォルダ保存.Checked = False
                           ' The folder template, so each day of the period yields a directory.
                           n.ComboBox原型ファイル.SelectedItem = " フォルダ"
                           UI.OnDialog(Of Form期間一括作成)(
                               Sub(p)
                                   ' 30 Jan to 2 Feb 2024 is four days (30, 31, 1, 2). Numbering
                                   ' starts at 3, so the names run from d03_0130 to d06_0202, the
                                   ' last number being 3 + 3.
                                   p.DateTimePicker開始日.Value = #1/30/2024#
                                   p.DateTimePicker終了日.Value = #2/2/2024#
                                   p.TextBox連番開始番号.Text = "3"
                                   CType(UI.Field(p, "ComboBox_Format"), ComboBox).Text = "d<連番:00>_<指定日:MMdd>"
                                   ' Records the count label and the first and last name previews
                                   ' before 一括作成 is clicked.
                                   preview = {p.Label件数.Text, CType(UI.Field(p, "TextBox開始日"), TextBox).Text, CType(UI.Field(p, "TextBox終了日"), TextBox).Text}
                                   CType(UI.Field(p, "Button一括作成"), Button).PerformClick()
                               End Sub)
                           n.Button期間指定一括作成.PerformClick()
                       End Sub)
                   UI.ClickDay(f, 2024, 1, 30)
                   Assert.Equal({"4件", "d03_0130", "d06_0202"}, preview)
                   ' The directory names are sorted, so the check does not depend on the order the
                   ' file system lists them.
                   Assert.Equal({"d03_0130", "d04_0131", "d05_0201", "d06_0202"}, Directory.GetDirectories(d).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x).ToArray())
               End Sub)
    End Sub
End Class
