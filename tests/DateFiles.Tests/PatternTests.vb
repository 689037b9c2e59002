Public Class PatternTests

    Private Shared Function 置換(ByVal 文字列 As String, Optional ByVal folder As String = "", Optional ByVal file As String = "report.txt") As String
        Dim r As New Class文字列置換 With {.対象フォルダ = folder, .選択ファイル名 = file, .指定日付 = #1/8/2024#, .連番 = 7}
        Return r.文字列置換(文字列)
    End Function

    <Fact>
    Public Sub EachTagIsReplacedAndTheTextAroundStays()
        Dim d = NewFolder()
        File.WriteAllText(Path.Combine(d, "report.txt"), "x")
        File.SetLastWriteTime(Path.Combine(d, "report.txt"), #3/5/2023 10:00:00 AM#)
        Assert.Equal("a2024_01_08b", 置換("a<指定日:yyyy_MM_dd>b"))
        Assert.Equal("2023-03-05_report", 置換("<更新日:yyyy-MM-dd>_<名前>", d))
        Assert.Equal("No007", 置換("No<連番:000>"))
    End Sub

    <Fact>
    Public Sub InnerTagsAreReplacedBeforeRight()
        Assert.Equal("_ort", 置換("_<右:<名前>:3>"))
        Assert.Equal("01_08", 置換("<右:<指定日:yyyy_MM_dd>:5>"))
    End Sub

    <Fact>
    Public Sub UnknownTagsStayAsWritten()
        Assert.Equal("<html><p>2024</p>", 置換("<html><p><指定日:yyyy></p>"))
        Assert.Equal("<右:abc:x>", 置換("<右:abc:x>"))
    End Sub

    <Fact>
    Public Sub EraFormatsGiveJapaneseEra()
        Assert.Equal("令和6年1月8日", 置換("<指定日:ggy年M月d日>"))
        Assert.Equal("6年", 置換("<指定日:和暦y年>"))
    End Sub

    <Fact>
    Public Sub FileNameReplaceSetsDateAndNumberAndWidensForbiddenCharacters()
        Dim r As New Class文字列置換 With {.選択ファイル名 = "a.txt"}
        Assert.Equal("2024／02／03_012", r.ファイル名置換("<指定日:yyyy/MM/dd>_<連番:000>", #2/3/2024#, 12))
        Assert.Equal(#2/3/2024#, r.指定日付)
    End Sub
End Class
