Imports System.ComponentModel
Imports System.IO
Imports System.Data.OleDb

Partial Public Class Form1
	Inherits System.Windows.Forms.Form


#Region "カレンダー"

	Private Sub カレンダー表示()
		ToolStripMenuItemカレンダ表示.Text = "日付リスト消去(&X)"
		' Leaves room for the date list beside the split panel, minus half the frame width. For
		' example client 800, frame 16 and list 150 give 642.
		SplitContainer1.Width = Me.ClientSize.Width - ListBox日付.Width - (Me.Width - Me.ClientSize.Width) * 0.5
	End Sub

	Private Sub カレンダー隠し()
		ToolStripMenuItemカレンダ表示.Text = "日付リスト表示(&X)"
		SplitContainer1.Width = Me.ClientSize.Width
	End Sub

	Private Sub ComboBox日付実行モード_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox日付実行モード.SelectedIndexChanged
		If Me.Created Then
			カレンダー表示()
		End If
	End Sub

	Private Sub set日付ListBox()
		Dim str As String = ListBox日付.Text
		Dim y As Integer = Convert.ToInt32(NumericUpDown年.Value)
		Dim m As Integer = Val(ComboBox月.Text)
		' Val reads only leading digits, so "3月" gives 3. Empty or non-numeric text gives 0, which
		' falls back to January.
		If m <= 0 Then m = 1
		Dim 月初 As Date = y & "/" & m & "/01"
		Dim 月末 As Date = DateAdd(DateInterval.Month, 1, 月初)
		ListBox日付.Items.Clear()

		Dim d As Integer
		Dim d2 As String
		Dim str_祝日 As String
		Dim str_本体 As String
		Dim week As Integer
		Dim 祝日色 As Integer

		While 月初 < 月末
			d = 月初.Day
			d2 = 祝日.get祭日名(月初)
			If d2 = "" Then
				str_祝日 = "(" & Format(月初, "ddd") & ")"
			Else
				str_祝日 = d2
			End If
			str_本体 = 月初.Month & "/" & d.ToString("00") & " " & str_祝日
			ListBox日付.Items.Add(str_本体)

			week = 月初.DayOfWeek

			祝日色 = 0
			If d2 <> "" Then
				祝日色 = 1
			Else
				Select Case week
					Case DayOfWeek.Sunday
						祝日色 = 1
					Case DayOfWeek.Saturday
						祝日色 = 2
					Case Else
						祝日色 = 0
				End Select
			End If
			月間祝日色(d) = 祝日色
			月初 = 月初.AddDays(1)
		End While

		' Restores the selection by item text. The text includes the weekday or holiday name, so
		' the same day in another year may not match, and nothing is selected then.
		ListBox日付.Text = str
		ListBox日付.Refresh()
	End Sub

	' Mono raises no TextChanged when an item of this drop-down list is picked, so a pick rebuilds the list too.
	Private Sub ComboBox月_TextChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox月.TextChanged, ComboBox月.SelectedIndexChanged
		set日付ListBox()
	End Sub







	Private Sub Button翌月_Click(sender As System.Object, e As System.EventArgs)
		add月(1)
	End Sub

	Private Sub add月(ByVal am As Integer)
		Dim y As Integer = Convert.ToInt32(NumericUpDown年.Value)
		Dim m As Integer = Val(ComboBox月.Text)
		Dim 月初 As Date = y & "/" & m & "/01"
		月初 = DateAdd(DateInterval.Month, am, 月初)
		' The year is set before the month text, so the list rebuilt from the month change uses
		' the new year.
		NumericUpDown年.Value = 月初.Year
		ComboBox月.Text = 月初.Month.ToString & "月"
		set日付ListBox()
	End Sub

	Private Sub ComboBox月_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox月.SelectedIndexChanged
		DefoSelect()
	End Sub

	Private Sub Button先月_Click(sender As System.Object, e As System.EventArgs)
		add月(-1)
	End Sub

	Private Sub 翌月ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
		add月(1)
	End Sub

	Private Sub 先月CToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
		add月(-1)
	End Sub

	Private Sub 先月SToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 先月SToolStripMenuItem.Click
		add月(-1)
	End Sub

	Private Sub 翌月FToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 翌月FToolStripMenuItem.Click
		add月(1)
	End Sub

	Private Sub set月(ByVal m As Integer)
		ComboBox月.Text = m & "月"
		set日付ListBox()
	End Sub

	Private Sub 月ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 月ToolStripMenuItem.Click
		set月(1)
	End Sub

	Private Sub 月ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles 月ToolStripMenuItem1.Click
		set月(2)
	End Sub

	Private Sub 月ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles 月ToolStripMenuItem2.Click
		set月(3)
	End Sub

	Private Sub 月ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles 月ToolStripMenuItem3.Click
		set月(4)
	End Sub

	Private Sub 月ToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles 月ToolStripMenuItem4.Click
		set月(5)
	End Sub

	Private Sub 月ToolStripMenuItem5_Click(sender As System.Object, e As System.EventArgs) Handles 月ToolStripMenuItem5.Click
		set月(6)
	End Sub

	Private Sub 月ToolStripMenuItem6_Click(sender As System.Object, e As System.EventArgs) Handles 月ToolStripMenuItem6.Click
		set月(7)
	End Sub

	Private Sub 月ToolStripMenuItem7_Click(sender As System.Object, e As System.EventArgs) Handles 月ToolStripMenuItem7.Click
		set月(8)
	End Sub

	Private Sub 月ToolStripMenuItem8_Click(sender As System.Object, e As System.EventArgs) Handles 月ToolStripMenuItem8.Click
		set月(9)
	End Sub

	Private Sub 月ToolStripMenuItem9_Click(sender As System.Object, e As System.EventArgs) Handles 月ToolStripMenuItem9.Click
		set月(10)
	End Sub

	Private Sub 月ToolStripMenuItem10_Click(sender As System.Object, e As System.EventArgs) Handles 月ToolStripMenuItem10.Click
		set月(11)
	End Sub

	Private Sub 月ToolStripMenuItem11_Click(sender As System.Object, e As System.EventArgs) Handles 月ToolStripMenuItem11.Click
		set月(12)
	End Sub


	Private Sub NumericUpDown年_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown年.ValueChanged
		set日付ListBox()
		set月ListBox()
	End Sub

	''' <summary>
	''' An item such as "3/05 (水)" with year 2024 gives 2024/3/05. With nothing selected the date
	''' part is empty and not a date, so Today is returned.
	''' </summary>
	Private Function getYMD() As Date
		Dim y As Integer = Convert.ToInt32(NumericUpDown年.Value)
		Dim d As String = ListBox日付.SelectedItem
		Dim d2() As String = Split(d, " ")
		d = d2(0)
		Dim str As String = y & "/" & d
		If IsDate(str) Then
			Return CDate(str)
		Else
			Return Today
		End If
	End Function

	Private Sub ListBox日付_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox日付.DrawItem
		Dim index As Integer = e.Index
		If index = -1 Then Exit Sub

		Dim str As String = ListBox日付.Items(index)

		'前景色
		Dim f As Brush = New SolidBrush(e.ForeColor)

		'座標とサイズ
		Dim x As Integer = e.Bounds.X
		Dim w As Integer = e.Bounds.X
		Dim y As Integer
		Dim cx As Integer
		Dim cy As Integer
		y = e.Bounds.Y
		cx = e.Bounds.Width
		cy = e.Bounds.Height

		'背景色
		Dim bc As System.Drawing.Color = System.Drawing.Color.White
		'選択中か調べる
		If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
			'背景色
			bc = Color.FromArgb(100, 240, 255, 50)

		End If

		'祝日文字色 
		Dim 祝日色 As Integer = 月間祝日色(index + 1)  'indexは0ベース index=0(1日)
		Dim fc As System.Drawing.Color
		Select Case 祝日色
			Case 1
				fc = Color.Red
			Case 2
				fc = Color.Blue
			Case Else
				fc = System.Drawing.Color.FromArgb(255, 100, 100, 100)
		End Select

		Dim sb As New SolidBrush(fc)

		Dim brush1 As New SolidBrush(bc)

		'背景
		e.Graphics.FillRectangle(brush1, w + 1, y + 1, cx - 3, cy - 2)

		'文字
		x += 4
		Dim rect As New System.Drawing.RectangleF(x, y + 1, cx, cy)
		e.Graphics.DrawString(str, e.Font, sb, rect)

		e.Graphics.DrawLine(Pens.LightGreen, w, y + cy - 1, w + cx - 2, y + cy - 1)
		f.Dispose() : sb.Dispose() : brush1.Dispose()

	End Sub

	Private Sub ListBox日付_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ListBox日付.MouseClick
		If Me.CanFocus = False Then Exit Sub
		If 対象フォルダ = "" Then Exit Sub
		'指定ファイル 設定
		指定日付 = getYMD()

		'実行 モードにより実行分ける
		Dim m As String = ComboBox日付実行モード.Text
		' Mode names must match the combo items exactly. Any other text does nothing.
		Select Case m
			Case "ファイル名変更"
				ファイル名変更()
			Case "タイムスタンプ変更"
				タイムスタンプ変更()
			Case "ファイル新規作成"
				ファイル新規作成()
		End Select
		日付マウス位置復帰モード = True
	End Sub

#End Region

	Private Sub ListBox日付_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ListBox日付.MouseMove
		With ListBox日付
			' Row under the cursor. For example TopIndex 3, e.Y 40 and ItemHeight 16 give 3 + 2 =
			' 5.
			Dim ix As Integer = .TopIndex + Int(e.Y / .ItemHeight)
			Dim str As String = ""
			If ix >= 0 And ix < .Items.Count Then
				str = "[" & .Items(ix) & "]"
			End If
		End With
	End Sub

	Private Sub ListBox日付_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox日付.SelectedIndexChanged

	End Sub


#Region "祝日定義"
	Private Sub 祝日定義ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 祝日定義ToolStripMenuItem.Click
		Dim f As Form祝日定義 = New Form祝日定義
		' The dialog edits the holiday data in place. Declining the save leaves those edits in
		' memory without writing them.
		f.祝日定義BindingSource.DataSource = 祝日.Ds
		f.StartPosition = FormStartPosition.CenterParent
		f.ShowDialog()
		If MessageBox.Show("祝日定義を保存しますか？", "実行確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
			祝日.write()
			set日付ListBox()
		End If
	End Sub

#End Region


#Region "ファイル名変更"

	Private Sub 文字列登録(ByVal combo As ComboBox, ByVal tblName As String)
		Dim str As String = combo.Text
		C設定.addStr(str, tblName)
		combo.Refresh()
		combo.Text = str
	End Sub

	Private Sub ファイル名変更()
		Dim f As New Form日付ファイル名変更
		With f
			.選択ファイルパス = 選択ファイルパス
			With .CM置換
				.選択ファイル名 = 選択ファイル名
				.対象フォルダ = 対象フォルダ
				.ファイルサイズ = ファイルサイズ
				.指定日付 = 指定日付
				.連番 = 連番
			End With
			.ShowDialog()
			If .中止フラグ = False Then
				Dim 新ファイル名 As String = .TextBox新ファイル名.Text
				Dim 元パス As String = Path.Combine(対象フォルダ, 選択ファイル名)
				ファイル名変更処理(新ファイル名)
				' 変更できたら、Time stamp 変更でチェックされた日時を指定日付にする(Directory の設定はファイルにも効く)
				If Not File.Exists(元パス) AndAlso Not Directory.Exists(元パス) Then
					Dim 新パス As String = Path.Combine(対象フォルダ, 新ファイル名)
					Try
						If .CheckBox作成日時.Checked Then Directory.SetCreationTime(新パス, 指定日付)
						If .CheckBox更新日時.Checked Then Directory.SetLastWriteTime(新パス, 指定日付)
					Catch ex As Exception
						MsgBox(ex.Message, , "タイムスタンプ変更")
					End Try
					'クリップボードに保存
					SetFileクリップ("MOVE", 新パス)
				End If
				ListBox日付マウス位置設定()
			End If
		End With

	End Sub

	Private Sub ファイル名変更処理(ByVal NewFileName As String)

		' ":" entries cannot be renamed. " " marks a folder, whose list text carries a leading
		' space that must be kept when the item is replaced.
		If 選択ファイル名 = "" Or 選択項目種別 = ":" Or 対象フォルダ = "" Then
			Beep()
			Exit Sub
		End If

		Try
			Dim ix As Integer
			ix = ListBoxFiles.SelectedIndex
			Dim fm As String = Path.Combine(対象フォルダ, 選択ファイル名)
			Dim t As String = Path.Combine(対象フォルダ, NewFileName)
			Select Case 選択項目種別
				Case " "
					WebBrowser表示.Navigate("")
					If MsgBox("フォルダ名の" & 選択ファイル名 & " を " & NewFileName & " に変更しますか", vbOKCancel) = vbOK Then
						Directory.Move(fm, t)
						Dim ix2 As Integer = ListBoxFiles.SelectedIndex
						ListBoxFiles.Items.Remove(" " & 選択ファイル名)
						ListBoxFiles.Items.Insert(ix2, " " & NewFileName)
					Else
						Exit Sub
					End If
				Case Else
					Dim 拡張子 As String = Path.GetExtension(選択ファイル名).ToLower
					Select Case 拡張子
						' The preview is navigated away and the loop waits until it is idle, so
						' these documents are no longer shown when the file is moved.
						Case ".xls", ".doc", ".pdf"
							WebBrowser表示.Navigate("")
							Do
								My.Application.DoEvents()
							Loop While WebBrowser表示.IsBusy
					End Select
					File.Move(fm, t)
					Dim ix2 As Integer = ListBoxFiles.SelectedIndex
					ListBoxFiles.Items.Remove(選択ファイル名)
					ListBoxFiles.Items.Insert(ix2, NewFileName)
			End Select
			ListBoxFiles.Refresh()
			' After a rename the next item is selected, wrapping at the end. With 5 items, index 4
			' goes to 0.
			If ix >= ListBoxFiles.Items.Count - 1 Then
				ix = 0
			Else
				ix = ix + 1
			End If
			ListBoxFiles.SelectedIndex = ix
		Catch ex As Exception
			Beep()
			Me.Text = ex.Message
			ファイル名変更失敗時(NewFileName)
		End Try
	End Sub

	Private Sub ファイル名変更失敗時(ByVal fileName As String)
		Dim name = 対象フォルダ & "\" & Path.GetFileNameWithoutExtension(fileName)
		Dim ext As String = Path.GetExtension(fileName)

		Dim np As Integer = 2
		Dim fname As String
		'既存ファイルと重複しない連番作成
		Do
			fname = " (" & np & ")"
			If File.Exists(name & fname & ext) = False Then Exit Do
			np += 1
		Loop
		Me.Text = name & fname & ext

	End Sub

#End Region

#Region "タイムスタンプ変更"
	Private Sub タイムスタンプ変更()
		Dim f As New Formタイムスタンプ
		With f
			.選択ファイルパス = 選択ファイルパス
			.指定日付 = 指定日付
			.ShowDialog()
		End With
		'選択ファイルが引き続き有効な場合に使用可能
		次のファイルへ()
		ListBox日付マウス位置設定()
	End Sub

#End Region


#Region "新規作成"
	Private Sub ファイル新規作成()
		Dim f As New Form新規作成
		With f
			.指定日付 = 指定日付
			.連番 = 連番
			.対象フォルダ = 対象フォルダ
			With .CM置換
				.選択ファイル名 = 選択ファイル名
				.対象フォルダ = 対象フォルダ
				.ファイルサイズ = ファイルサイズ
				.指定日付 = 指定日付
				.連番 = 連番
			End With
			.ShowDialog()
			' The watcher may report a new file in this folder only after the dialog has closed.
			Dim 新ファイル名 As String = .TextBox新ファイル名.Text
			If File.Exists(Path.Combine(対象フォルダ, 新ファイル名)) AndAlso Not ListBoxFiles.Items.Contains(新ファイル名) Then ListBoxFiles.Items.Add(新ファイル名)
			' Selects the new file only if the list already holds an item with exactly that text.
			ListBoxFiles.SelectedItem = 新ファイル名
		End With
		ListBox日付マウス位置設定()
	End Sub
#End Region

#Region "マウス設定"

	Private Sub ListBox日付マウス位置設定()
		With ListBox日付
			Dim p As Point
			p.X = .Width * 0.5
			' Puts the cursor on the middle of the selected row. For example SelectedIndex 10,
			' TopIndex 5 and ItemHeight 16 give Y = 88.
			p.Y = Int((.SelectedIndex - .TopIndex + 0.5) * .ItemHeight)
			Cursor.Position = .PointToScreen(p)
		End With
		日付マウス位置復帰モード = False

	End Sub
#End Region

#Region "年月"
	Private Sub set月ListBox()
		Dim y As Integer = Convert.ToInt32(NumericUpDown年.Value)
		ListBox月リスト.Items.Clear()
		Dim fmt As String = My.Settings.年月書式
		For m = 1 To 12
			Dim 月 As Date = y & "/" & m & "/01"
			ListBox月リスト.Items.Add(日付toString(月, fmt))
		Next

	End Sub

	Private Sub 前年ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 前年ToolStripMenuItem.Click
		NumericUpDown年.Value -= 1
	End Sub

	Private Sub 翌年ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 翌年ToolStripMenuItem.Click
		NumericUpDown年.Value += 1
	End Sub

	Private Sub 日付リストToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 日付リストToolStripMenuItem.Click
		ListBox月リスト.Visible = False
		ListBox日付.Visible = True

	End Sub

	Private Sub 月リストToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 月リストToolStripMenuItem.Click
		ListBox月リスト.Visible = True
		ListBox日付.Visible = False
	End Sub

	Private Sub S書式設定ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles S書式設定ToolStripMenuItem.Click
		Dim f As Form年月Format = New Form年月Format
		f.ShowDialog()
		If f.書式変更指令 Then
			set月ListBox()
		End If
	End Sub

	Private Sub ListBox月リスト_Click(sender As System.Object, e As System.EventArgs) Handles ListBox月リスト.Click
		選択ファイル名変更(ListBox月リスト.Text & Path.GetExtension(選択ファイル名))
		ListBox年月マウス位置設定()
	End Sub

	Private Sub ListBox月リスト_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox月リスト.SelectedIndexChanged
		' 名前の変更はクリックのダイアログで一度だけ行う
	End Sub

	Private Sub ListBox年月マウス位置設定()
		With ListBox月リスト
			Dim p As Point
			p.X = .Width * 0.5
			p.Y = Int((.SelectedIndex - .TopIndex + 0.5) * .ItemHeight)
			Cursor.Position = .PointToScreen(p)
		End With
	End Sub

#End Region

#Region "メモ"

	Private Sub TextBox表示_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox表示.TextChanged
	End Sub


#End Region

#Region "ContextMenuFileS"

	Private Sub ファイル切り取りXToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ファイル切り取りXToolStripMenuItem.Click
		切り取り()
	End Sub

	Private Sub ファイルコピーCToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ファイルコピーCToolStripMenuItem.Click
		コピー()
	End Sub

	Private Sub ファイル貼り付けVToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ファイル貼り付けVToolStripMenuItem.Click
		貼り付け()
	End Sub

	Private Sub ファイル削除DToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ファイル削除DToolStripMenuItem.Click
		選択ファイルを削除する()
	End Sub

	Private Sub ファイル名変更RToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ファイル名変更RToolStripMenuItem1.Click
		選択ファイル名変更()
	End Sub

	Private Sub ファイル転送SToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ファイル転送SToolStripMenuItem.Click

	End Sub

	Private Sub ContextMenuStripM_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStripM.Opening
	End Sub


#End Region

End Class
