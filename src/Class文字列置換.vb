''' <summary>
''' 定義文字列のタグ(&lt;指定日:書式&gt; &lt;更新日:書式&gt; &lt;連番:書式&gt; &lt;名前&gt; &lt;右:文字列:桁数&gt;)を値に置き換える。
''' 内側のタグから置き換え、どれにも当たらないタグは書かれたまま残す。
''' </summary>
Public Class Class文字列置換
    Public 選択ファイル名 As String = ""
    Public 対象フォルダ As String = ""
    Public ファイルサイズ As Long
    Public 指定日付 As Date
    Public 連番 As Integer

    ' 最も内側のタグ。置換後の値と残したタグの山括弧は私用領域の文字に逃がし、最後に戻す
    Private Shared ReadOnly 内側タグ As New System.Text.RegularExpressions.Regex("<([^<>]*)>")
    Private Const 開 As Char = ChrW(&HE000)
    Private Const 閉 As Char = ChrW(&HE001)

    ' 渡された日付と連番はこの名前だけに使い、呼び出し側が置いた指定日付・連番(原型の本文置換に使う)は変えない
    Public Function ファイル名置換(ByVal 定義文字列 As String, ByVal 指定日付 As Date, ByVal 連番 As Integer) As String
        Dim 元日付 As Date = Me.指定日付, 元連番 As Integer = Me.連番
        Me.指定日付 = 指定日付
        Me.連番 = 連番
        Try
            Return ファイル名検査修正(文字列置換(定義文字列))
        Finally
            Me.指定日付 = 元日付
            Me.連番 = 元連番
        End Try
    End Function

    Public Function 文字列置換(ByVal 文字列 As String) As String
        ' Each pass replaces only the innermost tags, so nested tags resolve from the inside out.
        ' For example, with 連番 = 7, "<右:<連番:000>:2>" first becomes "<右:007:2>" and then "07".
        Do While 内側タグ.IsMatch(文字列)
            文字列 = 内側タグ.Replace(文字列, AddressOf タグ置換)
        Loop
        Return 文字列.Replace(開, "<"c).Replace(閉, ">"c)
    End Function

    Private Function タグ置換(ByVal m As System.Text.RegularExpressions.Match) As String
        Dim 値 As String = タグ値(m.Groups(1).Value)
        ' Nothing comes back for an unknown tag, or for 右 without a numeric count. The tag's own
        ' text is kept, and its brackets are escaped so the next pass cannot match it again and
        ' the loop ends.
        If 値 Is Nothing Then 値 = m.Value
        Return 値.Replace("<"c, 開).Replace(">"c, 閉)
    End Function

    Private Function タグ値(ByVal タグ As String) As String
        Dim 名 As String = タグ
        Dim 引数 As String = ""
        ' The split is at the first colon, so a tag name cannot contain ":", but its arguments
        ' can.
        Dim 区切 As Integer = タグ.IndexOf(":"c)
        If 区切 >= 0 Then
            名 = タグ.Substring(0, 区切)
            引数 = タグ.Substring(区切 + 1)
        End If
        ' 年号(g)を含む日付書式は和暦で(Module1.日付toString の「和暦」指定と同じ)
        Dim 日付書式 As String = If(引数.Contains("g") AndAlso Not 引数.Contains("和暦"), "和暦" & 引数, 引数)
        Select Case 名
            Case "指定日"
                Return 日付toString(指定日付, 日付書式)
            Case "更新日"
                Return 日付toString(IO.File.GetLastWriteTime(IO.Path.Combine(対象フォルダ, 選択ファイル名)), 日付書式)
            Case "連番"
                ' The argument is a numeric format string, so "000" turns 7 into "007".
                Return 連番.ToString(引数)
            Case "名前"
                Return IO.Path.GetFileNameWithoutExtension(選択ファイル名)
            Case "右"
                ' 桁数は最後の":"の後ろ。文字列の側に":"があってもよい
                Dim 桁区切 As Integer = 引数.LastIndexOf(":"c)
                If 桁区切 >= 0 AndAlso IsNumeric(引数.Substring(桁区切 + 1)) Then
                    Return Right(引数.Substring(0, 桁区切), CInt(引数.Substring(桁区切 + 1)))
                End If
        End Select
        Return Nothing
    End Function
End Class
