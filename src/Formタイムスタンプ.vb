''' <summary>DateFiles: タイムスタンプ変更</summary>
Public Class Formタイムスタンプ
    ''' <summary>
    ''' Path of the target file or folder, set by the caller before the form loads; Load opens it as
    ''' a FileInfo and タイムスタンプ変更 writes the new times to it.
    ''' </summary>
    Public 選択ファイルパス As String
    ''' <summary>
    ''' Starting date for both pickers; 時間設定 then replaces only its time of day and keeps the date.
    ''' </summary>
    Public 指定日付 As Date
    Private Info As System.IO.FileInfo
    Private Atr As FileAttribute
    ''' <summary>
    ''' True when the target is a folder, which makes タイムスタンプ変更 use the Directory methods instead of
    ''' the File methods.
    ''' </summary>
    Private isDir As Boolean
    '+------------------------------------------------------------+
    '| Formタイムスタンプ Load 全てのコントロールを初期化します。 |
    '+------------------------------------------------------------+
    Private Sub Formタイムスタンプ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '選択ファイルパス読み込み
        Try
            ' If the path cannot be turned into a FileInfo, the message is shown and the form
            ' closes, so none of the controls below get set up.
            Info = New System.IO.FileInfo(選択ファイルパス)
        Catch ex As Exception
            MsgBox(ex.Message)
            Me.Close()
            Exit Sub
        End Try

        ' The two text boxes use this format, and 時間設定 reads them back with CDate, so a change
        ' here must still be something CDate can parse.
        Dim fm As String = "yyyy年 M月dd日 HH:mm:ss"   ' 日付フォーマット

        '属性
        Atr = Info.Attributes
        ' Bit test on the attribute flags, so a folder is detected even when other flags such as
        ' Hidden are also set.
        isDir = (Atr And FileAttribute.Directory) = FileAttribute.Directory

        ' [ファイルプロパティ]ダイアログから消されないよう、現在設定を一応保存
        TextBox作成日時.Text = Info.CreationTime.ToString(fm)
        ' These two boxes hold the current times, and the "元の時間設定" mode copies their time of day
        ' back into the pickers.
        TextBox更新日時.Text = Info.LastWriteTime.ToString(fm)


        ' DateTimePickerの初期値セット
        DateTimePicker作成日時.Value = 指定日付
        ' 時間設定 runs right after this and overwrites the time of day that came with 指定日付.
        DateTimePicker更新日時.Value = 指定日付

        '時間セット
        時間設定()

        ' 各部品表示
        VisibleSet()

        ' フォームのキャプションにファイル名表示
        Me.Text = IO.Path.GetFileName(選択ファイルパス)

        ' 変更ボタンにマウスカーソルセット
        マウスカーソル位置指定(Me.Buttonタイムスタンプ変更)
    End Sub


    '+------------------------+
    '| タイムスタンプ変更Sub  |
    '|                        |
    '| 機能: タイムスタンプ変 |
    '| 　　  更します。       |
    '+------------------------+
    Private Sub タイムスタンプ変更()
        Try
            If isDir Then
                ' 対象がディレクトリの場合
                Form1.WebBrowser表示.Navigate("")                      ' Browser の開放
                Application.DoEvents()
                ' A time whose box is unchecked is left unchanged on disk.
                If CheckBox作成日時.Checked Then
                    System.IO.Directory.SetCreationTime(選択ファイルパス, DateTimePicker作成日時.Value)
                End If
                If CheckBox更新日時.Checked Then
                    System.IO.Directory.SetLastWriteTime(選択ファイルパス, DateTimePicker更新日時.Value)
                End If
            Else
                ' 対象がファイルの場合
                If CheckBox作成日時.Checked Then
                    System.IO.File.SetCreationTime(選択ファイルパス, DateTimePicker作成日時.Value)
                End If
                If CheckBox更新日時.Checked Then
                    System.IO.File.SetLastWriteTime(選択ファイルパス, DateTimePicker更新日時.Value)
                End If
            End If
        Catch ex As Exception
            ' If the creation time fails, the exception skips the update-time write, so nothing
            ' after the failing call is applied.
            MsgBox(ex.Message, , "タイムスタンプ変更")
        End Try
    End Sub

    '+------------------------+
    '| CheckBox作成日時       |
    '|                        |
    '| 機能: チェックボックス |
    '| 　　  チェックが変更   |
    '| 　　  されたとき       |
    '+------------------------+
    Private Sub CheckBox作成日時_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox作成日時.CheckedChanged
        ' Keeps the picker and its label shown only while that time is selected for change.
        VisibleSet()
    End Sub

    '+------------------------+
    '| CheckBox更新日時       |
    '|                        |
    '| 機能: チェックボックス |
    '| 　　  チェックが変更   |
    '| 　　  されたとき       |
    '+------------------------+
    Private Sub CheckBox更新日時_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox更新日時.CheckedChanged
        VisibleSet()
    End Sub

    '+------------------------+
    '| CheckBox利用日時       |
    '|                        |
    '| 機能: チェックボックス |
    '| 　　  チェックが変更   |
    '| 　　  されたとき       |
    '+------------------------+
    Private Sub CheckBox利用日時_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        VisibleSet()
    End Sub

    '+--------------+
    '| VisibleSet   |
    '|              |
    '| 機能: 不要な |
    '|       部品の |
    '|       非表示 |
    '|       処理   |
    '+--------------+
    Private Sub VisibleSet()

        DateTimePicker作成日時.Visible = CheckBox作成日時.Checked
        Label1.Visible = CheckBox作成日時.Checked

        DateTimePicker更新日時.Visible = CheckBox更新日時.Checked
        Label2.Visible = CheckBox更新日時.Checked
    End Sub

    '+--------------------------+
    '| Button中止_Click         |
    '|                          |
    '| 機能: 中止ボタンクリック |
    '|       処理               |
    '+--------------------------+
    Private Sub Button中止_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button中止.Click
        Me.Close()
    End Sub

    '+---------------------------------+
    '| Buttonタイムスタンプ変更_Click  |
    '|                                 |
    '| 機能: タイムスタンプ変更ボタン  |
    '|       クリック時処理            |
    '+---------------------------------+
    Private Sub Buttonタイムスタンプ変更_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buttonタイムスタンプ変更.Click
        タイムスタンプ変更()
        ' Closes even after an error, because タイムスタンプ変更 has already reported the problem in a
        ' message box.
        Me.Close()
    End Sub

    '+-------------------+
    '| 時間設定          |
    '|                   |
    '| 機能: 時間設定を  |
    '|     : セットする  |
    '+-------------------+
    Private Sub 時間設定()
        ' The mode is either one of the three preset labels or a time the user typed, which goes
        ' to Case Else.
        Dim 時間strg As String = Trim(ComboBox時間モード.Text)
        Select Case 時間strg
            Case "00:00:00"
                時間設定Sub(#12:00:00 AM#)
            Case "元の時間設定"
                時間設定Sub(CDate(TextBox作成日時.Text), CDate(TextBox更新日時.Text))
            Case "現在時間設定"
                時間設定Sub(Now())
            Case Else
                時間設定Sub(時間strg)
        End Select
    End Sub

    '+-------------------+
    '| 時間設定Sub       |
    '|                   |
    '| 機能: 時間設定を  |
    '|     : セットする  |
    '+-------------------+
    Private Sub 時間設定Sub(ByVal 時間s As String)
        ' If ParseExact fails, 時間t keeps its default value, whose time of day is midnight. For
        ' example, "09:05:00" gives 9:05 but "9:5" gives 00:00:00.
        Dim 時間t As Date
        Try
            時間t = Date.ParseExact(時間s, "HH:mm:ss", Nothing)
        Catch ex As Exception

        End Try
        時間設定Sub(時間t, 時間t)
    End Sub

    '+-------------------+
    '| 時間設定Sub       |
    '|                   |
    '| 機能: 時間設定を  |
    '|     : セットする  |
    '+-------------------+
    Private Sub 時間設定Sub(ByVal 時間 As Date)
        時間設定Sub(時間, 時間)
    End Sub

    '+-------------------+
    '| 時間設定Sub       |
    '|                   |
    '| 機能: 時間設定を  |
    '|     : セットする  |
    '+-------------------+
    Private Sub 時間設定Sub(ByVal 作成時 As Date, ByVal 更新時 As Date)
        With DateTimePicker作成日時
            ' Removes the current time of day and adds the new one while keeping the date. For
            ' example, 14:30:10 minus 14:30:10 gives midnight, and adding 08:00:00 gives 08:00:00
            ' on the same day.
            .Value = .Value - .Value.TimeOfDay + 作成時.TimeOfDay
        End With
        With DateTimePicker更新日時
            .Value = .Value - .Value.TimeOfDay + 更新時.TimeOfDay
        End With
    End Sub

    Private Sub ComboBox時間モード_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox時間モード.SelectedIndexChanged
        ' Created is False while the form is still loading, so changes made during setup are
        ' ignored; Load calls 時間設定 itself after the pickers have their date.
        If Me.Created Then
            時間設定()
            BSelect()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so a half-typed time fails to parse and the pickers show midnight
    ''' until the text is complete.
    ''' </summary>
    Private Sub ComboBox時間モード_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox時間モード.TextChanged
        If Me.Created Then
            時間設定()
        End If
    End Sub

    Private Sub BSelect()
        Me.Buttonタイムスタンプ変更.Select()
    End Sub

    ''' <summary>
    ''' Leaving a picker with the mouse moves focus back to the change button.
    ''' </summary>
    Private Sub DateTimePicker作成日時_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker作成日時.MouseLeave
        BSelect()
    End Sub

    Private Sub DateTimePicker更新日時_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker更新日時.MouseLeave
        BSelect()
    End Sub
End Class
