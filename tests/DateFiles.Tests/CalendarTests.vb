''' <summary>
''' Checks the holiday rules and the calendar side of the main form: holiday names by date, the
''' month day list with its names and colour codes, saving edited holiday definitions, changing
''' timestamps by clicking a day, and the year-month list that renames the selected file. 名 turns a
''' date string into get祭日名's answer, so each rule check fits on one line. The form tests set the
''' year and month through controls or menu items and then read the day list as strings through
''' Days.
''' </summary>
Public Class CalendarTests

    Private Shared ReadOnly 祝日 As New Class祝日()

    Private Shared Function 名(ByVal ymd As String) As String
        ' An empty string from get祭日名 means no holiday, which the checks for 2019/12/23 and
        ' 2024/01/15 rely on.
        Return 祝日.get祭日名(CDate(ymd))
    End Function

    <Fact>
    Public Sub HolidayRules()
        ' a fixed day, and a rule past its end year
        Assert.Equal("元日", 名("2024/01/01"))
        ' 4/29 has one name in 1988 and another in 1989, so each rule must stop or start by year.
        Assert.Equal("天皇誕生日", 名("1988/04/29"))
        Assert.Equal("みどりの日", 名("1989/04/29"))
        Assert.Equal("", 名("2019/12/23"))
        ' a Monday rule before and after its start year
        Assert.Equal("成人の日", 名("1999/01/15"))
        Assert.Equal("成人の日", 名("2024/01/08"))
        Assert.Equal("", 名("2024/01/15"))
        ' September 2024 begins on a Sunday, so its third Monday is the 16th.
        Assert.Equal("敬老の日", 名("2024/09/16"))
        ' the equinoxes
        Assert.Equal("春分の日", 名("2024/03/20"))
        Assert.Equal("秋分の日", 名("2024/09/22"))
        ' 振替休日 after a Sunday holiday, 国民の休日 between two holidays
        Assert.Equal("振替休日", 名("2024/02/12"))
        Assert.Equal("振替休日", 名("2024/09/23"))
        ' 9/22/2015 lies between 敬老の日 on 9/21 and 秋分の日 on 9/23; 4/30/2019 lies between 4/29 and
        ' the one-year holiday on 5/1.
        Assert.Equal("国民の休日", 名("2015/09/22"))
        Assert.Equal("国民の休日", 名("2019/04/30"))
        ' one-year dates and moved days
        Assert.Equal("天皇の即位の日", 名("2019/05/01"))
        Assert.Equal("スポーツの日", 名("2021/07/23"))
        Assert.Equal("山の日", 名("2021/08/08"))
        Assert.Equal("振替休日", 名("2021/08/09"))
    End Sub

    Private Shared Function Days(ByVal f As Form1) As String()
        Return f.ListBox日付.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray()
    End Function

    <Fact>
    Public Sub DayListShowsTheMonthWithHolidaysAndColours()
        UI.Run(Sub()
                   Dim f = UI.Open(NewFolder())
                   f.NumericUpDown年.Value = 2024
                   f.ComboBox月.SelectedItem = "9月"
                   ' Thirty items for September give one entry per day, so Days(f)(15) is 9/16 and
                   ' Skip(21) starts at 9/22.
                   Assert.Equal(30, f.ListBox日付.Items.Count)
                   Assert.Equal("9/16 敬老の日", Days(f)(15))
                   Assert.Equal({"9/22 秋分の日", "9/23 振替休日"}, Days(f).Skip(21).Take(2))
                   Dim colours = CType(UI.Field(f, "月間祝日色"), Integer())
                   ' 月間祝日色 is indexed by day of month, not by list position: the holidays 16, 22
                   ' and 23 hold 1, the ordinary Tuesday 17 holds 0, and Saturday 21 holds 2.
                   Assert.Equal({1, 0, 2, 1, 1}, {colours(16), colours(17), colours(21), colours(22), colours(23)})
                   f.翌月FToolStripMenuItem.PerformClick()
                   ' October 2024 begins on a Tuesday, so its second Monday is the 14th.
                   Assert.Equal("10/14 スポーツの日", Days(f)(13))
                   f.先月SToolStripMenuItem.PerformClick()
                   f.先月SToolStripMenuItem.PerformClick()
                   ' Two steps back from October reach August; StartsWith leaves room for more
                   ' text after the holiday name.
                   Assert.StartsWith("8/11 山の日", Days(f)(10))
                   f.月ToolStripMenuItem.PerformClick()
                   ' The 月 item lands on January of the shown year, and days print zero-padded, as
                   ' in 1/08.
                   Assert.Equal("1/08 成人の日", Days(f)(7))
                   f.NumericUpDown年.Value = 2015
                   f.ComboBox月.SelectedItem = "9月"
                   Assert.Equal("9/22 国民の休日", Days(f)(21))
               End Sub)
    End Sub

    <Fact>
    Public Sub EditedHolidaysAreSavedAndShown()
        Dim holidays = Path.Combine(DateFiles.My.Application.Info.DirectoryPath, "Holidays.xml")
        ' The file's bytes and the in-memory row are both put back in Finally, so the renamed
        ' holiday reaches no other test.
        Dim backup = File.ReadAllBytes(holidays)
        UI.Run(Sub()
                   Dim f = UI.Open(NewFolder())
                   Dim table = CType(UI.Field(f, "祝日"), Class祝日).Ds.祝日定義
                   Try
                       f.NumericUpDown年.Value = 2024
                       f.月ToolStripMenuItem.PerformClick()
                       UI.OnDialog(Of Form祝日定義)(Sub(h)
                                                    ' Row 0 of the definitions is the 元日 entry, which
                                                    ' the day list shows for 1/01.
                                                    CType(h.祝日定義BindingSource(0), DataRowView)("祭日名") = "元旦"
                                                    h.Close()
                                                End Sub)
                       ' The new name must then be found both in the saved Holidays.xml and in the
                       ' day list.
                       UI.Answer("Yes")
                       f.祝日定義ToolStripMenuItem.PerformClick()
                       Assert.Contains("元旦", File.ReadAllText(holidays))
                       Assert.Equal("1/01 元旦", Days(f)(0))
                   Finally
                       table.Rows(0)("祭日名") = "元日"
                       File.WriteAllBytes(holidays, backup)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TimestampSetsTheChosenTimesOnTheClickedDay()
        Dim d = TwoFiles()
        Dim a = Path.Combine(d, "a.txt"), b = Path.Combine(d, "b.txt")
        ' b's time of day is set so the pass that keeps original times has a known value, 8:09:10,
        ' to check.
        File.SetLastWriteTime(b, #1/2/2020 8:09:10 AM#)
        UI.Run(Sub()
                   Dim f = UI.Open(d, "a.txt")
                   ' In this mode a day click opens Formタイムスタンプ for the selected file.
                   f.ComboBox日付実行モード.Text = "タイムスタンプ変更"
                   UI.OnDialog(Of Formタイムスタンプ)(Sub(t)
                                                     t.CheckBox作成日時.Checked = True
                                                     t.CheckBox更新日時.Checked = True
                                                     t.ComboBox時間モード.Text = "12:34:56"
                                                     t.Buttonタイムスタンプ変更.PerformClick()
                                                 End Sub)
                   UI.ClickDay(f, 2024, 3, 5)
                   Assert.Equal(#3/5/2024 12:34:56 PM#, File.GetLastWriteTime(a))
                   ' After the change the selection moves on to the next file, b.txt, ready for
                   ' the next day click.
                   Assert.Equal("b.txt", f.ListBoxFiles.Text)
                   UI.OnDialog(Of Formタイムスタンプ)(Sub(t)
                                                     t.CheckBox作成日時.Checked = False
                                                     ' 元の時間設定 keeps each file's own time of day, so b
                                                     ' gets 3/6/2024 with 8:09:10 kept.
                                                     t.ComboBox時間モード.Text = "元の時間設定"
                                                     t.Buttonタイムスタンプ変更.PerformClick()
                                                 End Sub)
                   UI.ClickDay(f, 2024, 3, 6)
                   Assert.Equal(#3/6/2024 8:09:10 AM#, File.GetLastWriteTime(b))
                   ' with no file chosen yet, as at a first start, the form says why and closes
                   UI.SetField(f, "選択ファイルパス", Nothing)
                   UI.Answer("OK")
                   UI.ClickDay(f, 2024, 3, 7)
                   Assert.False(Application.OpenForms.OfType(Of Formタイムスタンプ).Any())
               End Sub)
    End Sub

    <Fact>
    Public Sub YearMonthListFollowsItsFormatAndRenamesTheSelection()
        Dim d = TwoFiles()
        UI.Run(Sub()
                   Dim f = UI.Open(d, "a.txt")
                   ' The format is stored before the list is shown; yyyy_MM gives 2024_01 for
                   ' January, with one entry per month.
                   DateFiles.My.Settings.年月書式 = "yyyy_MM"
                   f.NumericUpDown年.Value = 2024
                   f.月リストToolStripMenuItem.PerformClick()
                   Assert.True(f.ListBox月リスト.Visible)
                   Assert.Equal("2024_01", f.ListBox月リスト.Items(0))
                   Assert.Equal(12, f.ListBox月リスト.Items.Count)
                   UI.OnDialog(Of Form年月Format)(Sub(y)
                                                  y.TextBox前付加.Text = "P"
                                                  y.CheckBox和暦.Checked = True
                                                  y.CheckBox年号.Checked = True
                                                  ' The prefix P comes before the era name, and 2024
                                                  ' falls in 令和.
                                                  Assert.StartsWith("P令和", y.TextBoxサンプル表示.Text)
                                                  y.Button書式変更.PerformClick()
                                              End Sub)
                   f.S書式設定ToolStripMenuItem.PerformClick()
                   Dim first = CStr(f.ListBox月リスト.Items(0))
                   Assert.StartsWith("P令和", first)
                   Assert.EndsWith("_01", first)
                   f.前年ToolStripMenuItem.PerformClick()
                   Assert.Equal(2023, CInt(f.NumericUpDown年.Value))
                   ' A click renames the selected file once, through the dialog; 中止 renames nothing.
                   Dim march = CStr(f.ListBox月リスト.Items(2))
                   f.ListBox月リスト.SelectedIndex = 2
                   Dim offered As String = Nothing
                   UI.OnDialog(Of Formファイル名変更)(Sub(r)
                                                     ' The dialog offers the clicked month entry as the
                                                     ' new base name and keeps the file's own extension.
                                                     offered = r.TextBox新ファイル名we.Text & r.TextBox拡張子.Text
                                                     r.Button中止.PerformClick()
                                                 End Sub)
                   UI.Raise(f.ListBox月リスト, "OnClick", EventArgs.Empty)
                   Assert.Equal(march & ".txt", offered)
                   Assert.Equal({"a.txt", "b.txt"}, Directory.GetFiles(d).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x).ToArray())
                   UI.OnDialog(Of Formファイル名変更)(Sub(r) r.Button実行.PerformClick())
                   UI.Raise(f.ListBox月リスト, "OnClick", EventArgs.Empty)
                   ' 実行 renames a.txt to the March entry and leaves b.txt alone.
                   Assert.Equal({"b.txt", march & ".txt"}, Directory.GetFiles(d).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x).ToArray())
                   f.日付リストToolStripMenuItem.PerformClick()
               End Sub)
    End Sub
End Class
