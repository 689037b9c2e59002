' Previews and performs a bulk rename of the visible files in one folder. ReadFolder fills the
' DataTableRename table with each file's current name and a proposed name, built by a Class文字列置換
' instance from the format text in the combo box. Edits to the format or the start number only
' start Timer1, and its tick rebuilds the preview. The rename button moves each file as its row
' says and marks the row ○ or ×. If any move fails, it offers ファイル名復元, which moves the ○ rows
' back.
Imports System.IO

Public Class Formファイル名一括変更
    Public フォルダ As String
    Private Sub Formファイル名一括変更_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label処理対象フォルダ.Text = フォルダ

        ComboBox_Format.DataSource = Form1.DataSet設定.Tables("一括変更定義")
        ComboBox_Format.Text = My.Settings.rnFormat

        ReadFolder()
        ComboBox_Format.Refresh()

        Button文字列登録.Select()
    End Sub
    Private Sub Formファイル名一括変更_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        My.Settings.rnFormat = ComboBox_Format.Text
    End Sub
    Private Sub ReadFolder()
        ' The start-number controls are shown only when the format contains "<連番".
        Dim 連番表示 As Boolean = ComboBox_Format.Text.IndexOf("<連番") >= 0
        Label連番初期値.Visible = 連番表示
        NumericUpDown連番初期値.Visible = 連番表示

        Dim DT As DataTable = DataSetWork.Tables("DataTableRename")
        ' Clearing first means each rebuild reflects only the current format and folder contents.
        DT.Clear()

        Dim files() As String = Directory.GetFiles(フォルダ)
        Dim sr As New Class文字列置換
        ' sno advances only for files that are not skipped. With a start of 1 and files a, hidden
        ' b, c, file c gets 2, so hidden and system files consume no numbers.
        Dim sno As Integer = CInt(NumericUpDown連番初期値.Value)

        For Each fileName As String In files
            If ((File.GetAttributes(fileName) And (FileAttributes.Hidden Or FileAttributes.System)) <> 0) Then
                Continue For '隠しファイルはスキップ
            End If
            Dim ファイル名 As String = Path.GetFileName(fileName)
            With sr
                .連番 = sno
                .選択ファイル名 = ファイル名
                .対象フォルダ = フォルダ
                .ファイルサイズ = getFileSize(fileName)
                .指定日付 = Form1.指定日付
                ' The format produces only the base name; the original extension is appended
                ' unchanged.
                Dim newFilesName As String = .文字列置換(ComboBox_Format.Text) + Path.GetExtension(fileName)
                newFilesName = ファイル名検査修正(newFilesName)
                Dim rr As DataRow = DT.NewRow
                rr("n") = sno
                rr("OldFilesName") = ファイル名
                rr("NewFilesName") = newFilesName
                DT.Rows.Add(rr)
                sno += 1
            End With
        Next
        DataGridView1.DataSource = DT
        DataGridView1.Refresh()

    End Sub
    Private Sub ComboBox_Format_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Format.SelectedIndexChanged
        ReadFolder()
    End Sub

    Private Sub ComboBox_Format_TextChanged(sender As Object, e As EventArgs) Handles ComboBox_Format.TextChanged
        ' Typing only starts the timer, so several edits before the next tick cause a single
        ' rebuild.
        Timer1.Start()
    End Sub


    Private Function 一括ファイル名変更() As Integer
        Dim エラー数 As Integer = 0
        Dim DT As DataTable = DataSetWork.Tables("DataTableRename")

        ' Math.Max keeps Maximum at 0 for an empty table instead of -1; Value then runs from 0 to
        ' Count-1.
        ProgressBar1.Maximum = Math.Max(DT.Rows.Count - 1, 0)
        ProgressBar1.Visible = True

        For n As Integer = 0 To DT.Rows.Count - 1 Step 1
            Try
                ' myNewPath holds the file's current name and myChgPath the target name from the
                ' preview.
                Dim myNewPath As String = Path.Combine(フォルダ, DT(n).Item("OldFilesName"))
                Dim myChgPath As String = Path.Combine(フォルダ, DT(n).Item("NewFilesName"))
                ' If File.Move throws (for example, the target already exists or the source is
                ' gone), that row is marked × and counted, and the loop continues with the next
                ' row.
                System.IO.File.Move(myNewPath, myChgPath)
                DT(n).Item("処理結果") = "○"
            Catch ex As Exception
                DT(n).Item("処理結果") = "×"
                エラー数 += 1
            End Try
            ProgressBar1.Value = n
        Next
        DataGridView1.Refresh()
        Return エラー数
    End Function
    Private Sub ファイル名復元()
        Dim DT As DataTable = DataSetWork.Tables("DataTableRename")

        ProgressBar1.Maximum = DT.Rows.Count - 1

        For n As Integer = 0 To DT.Rows.Count - 1 Step 1
            ' Only rows renamed successfully (○) are moved back, with source and target swapped.
            ' Other rows have their result cleared, and a failed restore is marked ×.
            If DT(n).Item("処理結果").ToString() = "○" Then
                Try
                    Dim myNewPath As String = Path.Combine(フォルダ, DT(n).Item("OldFilesName"))
                    Dim myChgPath As String = Path.Combine(フォルダ, DT(n).Item("NewFilesName"))
                    System.IO.File.Move(myChgPath, myNewPath)
                    DT(n).Item("処理結果") = ""
                Catch ex As Exception
                    DT(n).Item("処理結果") = "×"
                End Try
            Else
                DT(n).Item("処理結果") = ""
            End If
            ProgressBar1.Value = n
        Next
        DataGridView1.Refresh()
    End Sub
    Private Sub Button一括ファイル名変更_Click(sender As Object, e As EventArgs) Handles Button一括ファイル名変更.Click
        Dim エラー数 As Integer = 一括ファイル名変更()
        If エラー数 > 0 Then
            ' After failures the form stays open so the ○/× results remain visible; it closes only
            ' when every move succeeded.
            If MessageBox.Show(エラー数 & "件のファイル名変更に失敗しました。すべて元に戻しますか？", "", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ファイル名復元()
            End If
        Else
            Me.Close()
        End If
    End Sub


    Private Sub Button処理対象フォルダ_Click(sender As Object, e As EventArgs) Handles Button処理対象フォルダ.Click
        フォルダを開く(フォルダ)
    End Sub


    Private Sub Button文字列登録_Click(sender As Object, e As EventArgs) Handles Button文字列登録.Click
        Dim fb As New Form定義文字列編集
        fb.Text = "一括ファイル名変更 定義"
        fb.BindingSource1.DataMember = "一括変更定義"
        fb.ShowDialog()
        fb.Dispose()
    End Sub

    Private Sub NumericUpDown連番初期値_KeyPress(sender As Object, e As KeyPressEventArgs) Handles NumericUpDown連番初期値.KeyPress
        Timer1.Start()
    End Sub
    Private Sub NumericUpDown連番初期値_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown連番初期値.ValueChanged
        Timer1.Start()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping before rebuilding makes each timer start yield exactly one ReadFolder call.
        Timer1.Stop()
        ReadFolder()
    End Sub
End Class
