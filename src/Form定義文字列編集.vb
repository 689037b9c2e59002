''' <summary>
''' Lets the user edit the "str" column of the table that BindingSource1 takes from Form1.DataSet設定,
''' with the grid's own new row turned off. Instead, one blank row stays at the end: it is added on
''' load and after each cell edit once the last row is filled, and deleted on close if it was never
''' written. The move buttons shift the selected cells by swapping values with an unselected
''' neighbour.
''' </summary>
Public Class Form定義文字列編集
    ' Mono の DataGridView は新しい行(*)への入力で落ちるため、その行は出さず、末尾の空行に書いて追加する
    Private 追加行 As DataRow

    Private Sub Form定義文字列編集_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BindingSource1.DataSource = Form1.DataSet設定
        DataGridViewFormat文字列.AllowUserToAddRows = False
        空行追加()
    End Sub

    ' 末尾の行が埋まっていれば、次を書く空行を足す
    Private Sub 空行追加()
        With BindingSource1
            ' A blank row is added only when the list is empty or the last "str" is not "", so a
            ' last row of "abc" gets a blank after it, and a blank last row gets no second one.
            If .Count = 0 OrElse CType(.Item(.Count - 1), DataRowView)("str").ToString() <> "" Then
                追加行 = CType(.DataSource, DataSet).Tables(.DataMember).Rows.Add("")
            End If
        End With
    End Sub

    Private Sub DataGridViewFormat文字列_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridViewFormat文字列.CellEndEdit
        空行追加()
    End Sub

    ' 使われなかった空行は残さない
    Private Sub Form定義文字列編集_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Only a row that is still Added and still empty is deleted, so a row the user filled in
        ' is kept.
        If 追加行 IsNot Nothing AndAlso 追加行.RowState = DataRowState.Added AndAlso 追加行("str").ToString() = "" Then 追加行.Delete()
    End Sub

    Private Sub Button説明_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button説明.Click
        Dim s As String = System.IO.Path.Combine(Application.StartupPath, "info_replace.html")
        Module1.外部実行(s)
    End Sub

    Private Sub Button登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button登録.Click
        ' A cell still being edited is committed to the bound row before the form closes. Under
        ' Mono a Tab sent with SendKeys commits nothing, so the grid and the row are ended here.
        DataGridViewFormat文字列.EndEdit()
        BindingSource1.EndEdit()
        Me.Close()
    End Sub


    Private Sub Button上へ移動_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button上へ移動.Click
        選択移動(-1)
    End Sub

    Private Sub Button下へ移動_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button下へ移動.Click
        選択移動(1)
    End Sub

    Sub 選択移動(ByVal 方向 As Integer)
        With DataGridViewFormat文字列
            Dim 初期値, 終端値 As Integer
            Select Case 方向
                Case 1
                    初期値 = .Rows.Count - 3
                    終端値 = 0
                Case -1
                    初期値 = 1
                    終端値 = .Rows.Count - 2
            End Select
            ' The loop starts at the edge the cells move toward, so a block of selected rows moves
            ' as one. For example, with 5 rows moving down, it swaps pairs (2,3), then (1,2), then
            ' (0,1), and the blank row 4 is never touched.
            For i As Integer = 初期値 To 終端値 Step -方向
                Dim myCell1 As DataGridViewCell = .Rows(i).Cells(0)
                Dim 選択1 As Boolean = myCell1.Selected
                Dim myCell2 As DataGridViewCell = .Rows(i + 方向).Cells(0)
                If 選択1 And myCell2.Selected = False Then
                    Dim myValue As String = CStr(myCell1.Value)
                    myCell1.Value = myCell2.Value
                    myCell1.Selected = myCell2.Selected
                    myCell2.Value = myValue
                    myCell2.Selected = 選択1
                End If
            Next

        End With
    End Sub

End Class
