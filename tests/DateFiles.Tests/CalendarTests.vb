Public Class CalendarTests

    Private Shared ReadOnly 祝日 As New Class祝日()

    Private Shared Function 名(ByVal ymd As String) As String
        Return 祝日.get祭日名(CDate(ymd))
    End Function

    <Fact>
    Public Sub HolidayRules()
        ' a fixed day, and a rule past its end year
        Assert.Equal("元日", 名("2024/01/01"))
        Assert.Equal("天皇誕生日", 名("1988/04/29"))
        Assert.Equal("みどりの日", 名("1989/04/29"))
        Assert.Equal("", 名("2019/12/23"))
        ' a Monday rule before and after its start year
        Assert.Equal("成人の日", 名("1999/01/15"))
        Assert.Equal("成人の日", 名("2024/01/08"))
        Assert.Equal("", 名("2024/01/15"))
        Assert.Equal("敬老の日", 名("2024/09/16"))
        ' the equinoxes
        Assert.Equal("春分の日", 名("2024/03/20"))
        Assert.Equal("秋分の日", 名("2024/09/22"))
        ' 振替休日 after a Sunday holiday, 国民の休日 between two holidays
        Assert.Equal("振替休日", 名("2024/02/12"))
        Assert.Equal("振替休日", 名("2024/09/23"))
        Assert.Equal("国民の休日", 名("2015/09/22"))
        Assert.Equal("国民の休日", 名("2019/04/30"))
        ' one-year dates and moved days
        Assert.Equal("天皇の即位の日", 名("2019/05/01"))
        Assert.Equal("スポーツの日", 名("2021/07/23"))
        Assert.Equal("山の日", 名("2021/08/08"))
        Assert.Equal("振替休日", 名("2021/08/09"))
    End Sub
End Class
