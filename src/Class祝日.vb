''' <summary>
''' Loads holiday definitions from a Holidays.xml file beside the executable into a typed dataset,
''' and answers, for any date, a holiday code and name. get祭日CD rebuilds a per-year array of codes
''' whenever the requested year differs from the cached one, and write saves edits and clears that
''' cache. Each definition row applies only within its start and end year and may compute its day
''' from an equinox formula or an nth-Monday rule. Substitute holidays and sandwiched national
''' holidays are then filled in with negative codes, which get祭日名 maps to fixed names.
''' </summary>
Public Class Class祝日
    ''' <summary>
    ''' Indexed by day-of-year minus one; 0 means no holiday, positive values are definition codes,
    ''' and the two negative constants below mark derived days.
    ''' </summary>
    Private 祭日CD(366) As Integer
    Public Ds As 暦DataSet = New 暦DataSet
    Private Tbl  As DataTable
    Private Const 振替休日cd As Integer = -1
    Private Const 国民の休日cd As Integer = -2
    ''' <summary>
    ''' 0 means nothing is built yet; no Date has year 0, so the first lookup always builds.
    ''' </summary>
    Private 設定年 As Integer = 0

    Private Function getPath() As String
        ' 祝日データファイル 名
        Return IO.Path.Combine( _
            My.Application.Info.DirectoryPath, "Holidays.xml")
    End Function
    Public Sub New()
        Tbl = Ds.祝日定義
        ' A missing or unreadable file is reported in a message box, and lookups then use whatever
        ' rows were loaded.
        Try
            '------- テーブルを初期化
            Tbl.Clear()
            '------- XMLファイルを読み込む
            Using reader As New IO.StreamReader( _
                getPath, System.Text.Encoding.Default)
                Ds.ReadXml(reader)
                reader.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub write()
        Try
            '------- XMLファイルを書き込む
            Using writer As New IO.StreamWriter( _
                getPath, False, System.Text.Encoding.Default)
                Ds.WriteXml(writer)
                writer.Close()
            End Using
            ' 編集した定義で次の参照時に年間の祝日を作り直す
            設定年 = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Function get祭日名(ByVal ymd As Date) As String
        Dim 祭日CD As Integer = get祭日CD(ymd)

        Select Case 祭日CD
            Case 0
                Return ""
            Case 振替休日cd
                Return "振替休日"
            Case 国民の休日cd
                Return "国民の休日"
            Case Else
                ' When several rows share a code, the first match supplies the name.
                Dim ar() As DataRow = Tbl.Select("祭日CD=" & 祭日CD)
                If ar.Length > 0 Then
                    Return ar(0).Item("祭日名")
                End If

        End Select
        Return ""
    End Function
    Public Function get祭日CD(ByVal ymd As Date) As Integer
        Dim year As Integer = ymd.Year
        Dim idx As Integer = ymd.DayOfYear - 1
        If year <> 設定年 Then
            年間祭日設定(year)
        End If
        Return 祭日CD(idx)
    End Function

    Private Sub 年間祭日設定(ByVal 年 As Integer)
        Dim 祭日 As Date
        Dim 月, 日, idx, 開始年, 終了年, CD As Integer
        Dim ymd As Date = 年 & "/01/01"
        Dim next年 As Date = ymd.AddYears(1)

        '-------  配列をクリア後、祝日定義テーブルをサーチ
        For idx = 0 To 366
            祭日CD(idx) = 0
        Next

        For rowIdx As Integer = 0 To Tbl.Rows.Count - 1
            Dim dr As DataRow = Tbl.Rows(rowIdx)
            開始年 = nz(dr.Item("開始年"))
            終了年 = nz(dr.Item("終了年"))
            ' An end year of 0 means the definition has no end.
            If 終了年 = 0 Then 終了年 = 99999999
            If 年 >= 開始年 And 年 <= 終了年 Then
                月 = nz(dr.Item("月"))
                日 = nz(dr.Item("日"))
                CD = nz(dr.Item("祭日CD"))

                '-------- 計算フラグの指定があれば
                Select Case dr.Item("計算種別").ToString
                    Case "春"   '-------- 春分の日
                        日 = 春分の日(年)
                    Case "秋"   '-------- 秋分の日
                        日 = 秋分の日(年)
                    Case "2"    '-------- 第2月曜日
                        日 = 第2月曜日(年, 月, 日)
                    Case "3"    '-------- 第3月曜日
                        日 = 第3月曜日(年, 月, 日)
                End Select
                ' An impossible date such as 2/30 fails the string-to-Date conversion, so that row
                ' is reported and skipped. Later rows overwrite earlier ones on the same day.
                Try
                    祭日 = 年 & "/" & 月 & "/" & 日
                    idx = 祭日.DayOfYear - 1
                    祭日CD(idx) = CD
                Catch ex As Exception
                    MsgBox(ex.Message, , "祝日定義異常")
                End Try
            End If
            dr = Nothing
        Next

        '\------- 振替休日チェック
        If 年 >= 1973 Then
            ' Each holiday on a Sunday moves its substitute to the first following day with code
            ' 0. For example, with holidays on Sun 5/3, Mon 5/4 and Tue 5/5, Wed 5/6 becomes -1.
            idx = 0
            Dim cnt As Integer = 0
            祭日 = ymd
            Do While 祭日 < next年
                If 祭日CD(idx) <> 0 _
                   And 祭日.DayOfWeek = DayOfWeek.Sunday Then
                    Do While 祭日 < next年
                        idx += 1
                        祭日 = 祭日.AddDays(1)
                        If 祭日CD(idx) = 0 Then
                            祭日CD(idx) = 振替休日cd
                            Exit Do
                        End If
                    Loop
                End If
                idx += 1
                祭日 = 祭日.AddDays(1)
            Loop
        End If

        '\------- 国民の休日チェック
        If 年 >= 1986 Then
            idx = 0
            祭日 = ymd
            Do While 祭日 < next年
                ' A code-0 day between two positive-coded days becomes -2 unless it is a Sunday.
                ' The extra step skips the middle day. Substitute days (-1) do not count as an
                ' enclosing holiday.
                If 祭日CD(idx) > 0 _
                AndAlso 祭日CD(idx + 2) > 0 Then
                    If 祭日CD(idx + 1) = 0 Then
                        If 祭日.AddDays(1).DayOfWeek <> DayOfWeek.Sunday Then
                            祭日CD(idx + 1) = 国民の休日cd
                        End If
                    End If
                    idx += 1
                    祭日 = 祭日.AddDays(1)
                End If
                idx += 1
                祭日 = 祭日.AddDays(1)
            Loop
        End If

        設定年 = 年
    End Sub
    ''' <summary>
    ''' For 2024: 490.658 - 506 + 35.84 = 20.498, truncated to March 20.
    ''' </summary>
    Private Function 春分の日(ByVal y As Integer) As Integer
        ' Y=0.24242*x-Int(x/4)+35.84
        Return Int(0.24242 * y - Int(y / 4) + 35.84)
    End Function
    ''' <summary>
    ''' For 2024: 489.889 - 506 + 39.01 = 22.899, truncated to September 22.
    ''' </summary>
    Private Function 秋分の日(ByVal y As Integer) As Integer
        Return Int(0.24204 * y - Int(y / 4) + 39.01)
    End Function

    ''' <summary>
    ''' Before the year threshold the stored fixed day is kept.
    ''' </summary>
    Private Function 第2月曜日(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As Integer
        If y >= 2000 Then
            Return 第n月曜(y, m, 2)
        Else
            Return d
        End If
    End Function
    Private Function 第3月曜日(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As Integer
        If y >= 2003 Then
            Return 第n月曜(y, m, 3)
        Else
            Return d
        End If
    End Function

    Function 第n月曜(ByVal y As Integer, ByVal m As Integer, ByVal n As Integer) As Integer
        Dim ymd As Date
        Dim wk As Integer
        ymd = y & "/" & m & "/01"
        ' DatePart gives 1 for Sunday, so wk becomes 7 for a Monday and 6 for a Sunday. For a
        ' month starting on Tuesday, wk=1 gives 1-1+14=14 for the second Monday.
        wk = DatePart("w", ymd) - 2
        If wk <= 0 Then wk += 7
        Return 1 - wk + (7 * n)
    End Function

    ''' <summary>
    ''' Returns 0 before 1989. Otherwise it returns 5 and sets the month and day through the ByRef
    ''' arguments.
    ''' </summary>
    Private Function みどりの日(ByVal 年 As Integer, ByRef 月 As Integer, ByRef 日 As Integer) As Integer
        If 年 < 1989 Then
            Return 0
        End If
        みどりの日 = 5
        If 年 <= 2006 Then
            月 = 4 : 日 = 29
        Else : 月 = 5 : 日 = 4
        End If
    End Function
    ''' <summary>
    ''' Numeric values are converted to Integer; DBNull, empty and non-numeric text give 0.
    ''' </summary>
    Private Function nz(ByVal a) As Integer
        If IsNumeric(a) Then Return a
        Return 0
    End Function
End Class
