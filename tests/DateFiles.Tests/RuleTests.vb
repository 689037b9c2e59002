''' <summary>
''' Checks three Form1 helpers: the name comparer 数値含文字列比較, the folder history フォルダ履歴, and the
''' sibling lookup フォルダ姉妹達.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub NamesSortByNumberValueWithShortcutsFirst()
        Dim names = {"b.txt", "10.jpg", "9.jpg", "file010.txt", "File9.txt", "z.lnk", "A.txt"}
        Array.Sort(names, New Form1.数値含文字列比較)
        ' .lnk names sort first. Digit runs compare by value, so 9 sorts before 10 and File9
        ' before file010, and case is ignored, so A sorts before b.
        Assert.Equal({"z.lnk", "9.jpg", "10.jpg", "A.txt", "b.txt", "File9.txt", "file010.txt"}, names)
    End Sub

    <Fact>
    Public Sub FolderHistoryPushesPopsAndUpdatesAKnownFolder()
        UI.Run(Sub()
                   Dim f = UI.Main
                   Dim a = NewFolder(), b = NewFolder()
                   Form1.フォルダ履歴.push(a, "x.txt")
                   Form1.フォルダ履歴.push(b, " sub")
                   ' Registering a folder already in the history returns the same id each time and
                   ' updates its item to y.txt, which pop then returns.
                   Dim id = Form1.フォルダ履歴.登録(a, "y.txt")
                   Assert.Equal(id, Form1.フォルダ履歴.登録(a, "y.txt"))
                   Assert.Equal("y.txt", Form1.フォルダ履歴.get代表(a))
                   Dim p As String = "", s As String = ""
                   Assert.True(Form1.フォルダ履歴.pop(p, s))
                   Assert.Equal(b, p) : Assert.Equal(" sub", s)
                   Assert.True(Form1.フォルダ履歴.pop(p, s))
                   Assert.Equal(a, p) : Assert.Equal("y.txt", s)
               End Sub)
    End Sub

    <Fact>
    Public Sub SiblingFoldersWrapBothWaysAndADriveRootStays()
        Dim order = UI.Siblings()
        ' 妹 gives the next sibling and wraps from the last to the first; 姉 wraps the other way. A
        ' drive root has no siblings and is returned as it is.
        Assert.Equal(order(1), Form1.フォルダ姉妹達.妹(order(0)))
        Assert.Equal(order(0), Form1.フォルダ姉妹達.妹(order(2)))
        Assert.Equal(order(2), Form1.フォルダ姉妹達.姉(order(0)))
        Dim driveRoot = Path.GetPathRoot(order(0))
        Assert.Equal(driveRoot, Form1.フォルダ姉妹達.妹(driveRoot))
    End Sub
End Class
