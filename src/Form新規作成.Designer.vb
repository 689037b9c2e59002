<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form新規作成
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button期間指定一括作成 = New System.Windows.Forms.Button()
        Me.Button新規作成 = New System.Windows.Forms.Button()
        Me.TextBox新ファイル名 = New System.Windows.Forms.TextBox()
        Me.ComboBox原型ファイル = New System.Windows.Forms.ComboBox()
        Me.Button中止 = New System.Windows.Forms.Button()
        Me.Button文字列登録 = New System.Windows.Forms.Button()
        Me.ComboBox_Format = New System.Windows.Forms.ComboBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.CheckBox別フォルダ保存 = New System.Windows.Forms.CheckBox()
        Me.Label原型 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button登録 = New System.Windows.Forms.Button()
        Me.Button編集 = New System.Windows.Forms.Button()
        Me.Button保存フォルダ = New System.Windows.Forms.Button()
        Me.Button参照 = New System.Windows.Forms.Button()
        Me.ComboBoxフォルダ = New System.Windows.Forms.ComboBox()
        Me.TextBox前付加文字列 = New System.Windows.Forms.TextBox()
        Me.TextBox後付加文字列 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Button期間指定一括作成
        '
        Me.Button期間指定一括作成.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button期間指定一括作成.BackColor = System.Drawing.SystemColors.Control
        Me.Button期間指定一括作成.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button期間指定一括作成.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button期間指定一括作成.Location = New System.Drawing.Point(296, 12)
        Me.Button期間指定一括作成.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button期間指定一括作成.Name = "Button期間指定一括作成"
        Me.Button期間指定一括作成.Size = New System.Drawing.Size(136, 28)
        Me.Button期間指定一括作成.TabIndex = 6
        Me.Button期間指定一括作成.Text = "期間指定一括作成(&D)"
        Me.Button期間指定一括作成.UseVisualStyleBackColor = False
        '
        'Button新規作成
        '
        Me.Button新規作成.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button新規作成.BackColor = System.Drawing.SystemColors.Control
        Me.Button新規作成.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button新規作成.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button新規作成.Location = New System.Drawing.Point(535, 168)
        Me.Button新規作成.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button新規作成.Name = "Button新規作成"
        Me.Button新規作成.Size = New System.Drawing.Size(120, 28)
        Me.Button新規作成.TabIndex = 7
        Me.Button新規作成.Text = "新規作成(&F)"
        Me.Button新規作成.UseVisualStyleBackColor = False
        '
        'TextBox新ファイル名
        '
        Me.TextBox新ファイル名.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox新ファイル名.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextBox新ファイル名.Location = New System.Drawing.Point(264, 84)
        Me.TextBox新ファイル名.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBox新ファイル名.Name = "TextBox新ファイル名"
        Me.TextBox新ファイル名.Size = New System.Drawing.Size(391, 25)
        Me.TextBox新ファイル名.TabIndex = 5
        '
        'ComboBox原型ファイル
        '
        Me.ComboBox原型ファイル.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox原型ファイル.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox原型ファイル.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox原型ファイル.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.ComboBox原型ファイル.FormattingEnabled = True
        Me.ComboBox原型ファイル.Location = New System.Drawing.Point(56, 12)
        Me.ComboBox原型ファイル.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboBox原型ファイル.Name = "ComboBox原型ファイル"
        Me.ComboBox原型ファイル.Size = New System.Drawing.Size(231, 26)
        Me.ComboBox原型ファイル.TabIndex = 4
        '
        'Button中止
        '
        Me.Button中止.BackColor = System.Drawing.SystemColors.Control
        Me.Button中止.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button中止.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button中止.Location = New System.Drawing.Point(8, 168)
        Me.Button中止.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button中止.Name = "Button中止"
        Me.Button中止.Size = New System.Drawing.Size(72, 28)
        Me.Button中止.TabIndex = 8
        Me.Button中止.Text = "中止(&A)"
        Me.Button中止.UseVisualStyleBackColor = False
        '
        'Button文字列登録
        '
        Me.Button文字列登録.BackColor = System.Drawing.Color.Lavender
        Me.Button文字列登録.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button文字列登録.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button文字列登録.ForeColor = System.Drawing.Color.Blue
        Me.Button文字列登録.Location = New System.Drawing.Point(144, 52)
        Me.Button文字列登録.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button文字列登録.Name = "Button文字列登録"
        Me.Button文字列登録.Size = New System.Drawing.Size(104, 24)
        Me.Button文字列登録.TabIndex = 13
        Me.Button文字列登録.Text = "文字列定義(&W)"
        Me.Button文字列登録.UseVisualStyleBackColor = False
        '
        'ComboBox_Format
        '
        Me.ComboBox_Format.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox_Format.DisplayMember = "str"
        Me.ComboBox_Format.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.ComboBox_Format.FormattingEnabled = True
        Me.ComboBox_Format.Location = New System.Drawing.Point(344, 52)
        Me.ComboBox_Format.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboBox_Format.MaxDropDownItems = 20
        Me.ComboBox_Format.Name = "ComboBox_Format"
        Me.ComboBox_Format.Size = New System.Drawing.Size(248, 26)
        Me.ComboBox_Format.TabIndex = 10
        Me.ComboBox_Format.Text = "<指定日:yyyy_MM_dd>"
        Me.ComboBox_Format.ValueMember = "str"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 200)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(649, 12)
        Me.ProgressBar1.TabIndex = 23
        Me.ProgressBar1.Visible = False
        '
        'CheckBox別フォルダ保存
        '
        Me.CheckBox別フォルダ保存.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox別フォルダ保存.AutoSize = True
        Me.CheckBox別フォルダ保存.Checked = My.MySettings.Default.fm別フォルダ保存
        Me.CheckBox別フォルダ保存.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "fm別フォルダ保存", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox別フォルダ保存.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.CheckBox別フォルダ保存.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox別フォルダ保存.Location = New System.Drawing.Point(16, 96)
        Me.CheckBox別フォルダ保存.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox別フォルダ保存.Name = "CheckBox別フォルダ保存"
        Me.CheckBox別フォルダ保存.Size = New System.Drawing.Size(105, 22)
        Me.CheckBox別フォルダ保存.TabIndex = 22
        Me.CheckBox別フォルダ保存.Text = "別場所保存(&S)"
        Me.CheckBox別フォルダ保存.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CheckBox別フォルダ保存.UseVisualStyleBackColor = True
        '
        'Label原型
        '
        Me.Label原型.AutoSize = True
        Me.Label原型.BackColor = System.Drawing.Color.Lavender
        Me.Label原型.Font = My.MySettings.Default.Font9
        Me.Label原型.ForeColor = System.Drawing.Color.Blue
        Me.Label原型.Location = New System.Drawing.Point(8, 16)
        Me.Label原型.Name = "Label原型"
        Me.Label原型.Size = New System.Drawing.Size(44, 18)
        Me.Label原型.TabIndex = 20
        Me.Label原型.Text = "原型："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = My.MySettings.Default.Font9
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(176, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 18)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "作成 File 名："
        '
        'Button登録
        '
        Me.Button登録.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button登録.BackColor = System.Drawing.Color.OldLace
        Me.Button登録.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button登録.Font = My.MySettings.Default.Font9
        Me.Button登録.ForeColor = System.Drawing.Color.Blue
        Me.Button登録.Location = New System.Drawing.Point(487, 124)
        Me.Button登録.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button登録.Name = "Button登録"
        Me.Button登録.Size = New System.Drawing.Size(72, 24)
        Me.Button登録.TabIndex = 15
        Me.Button登録.Text = "登録(&T)"
        Me.Button登録.UseVisualStyleBackColor = False
        Me.Button登録.Visible = False
        '
        'Button編集
        '
        Me.Button編集.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button編集.BackColor = System.Drawing.Color.OldLace
        Me.Button編集.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button編集.Font = My.MySettings.Default.Font9
        Me.Button編集.ForeColor = System.Drawing.Color.Blue
        Me.Button編集.Location = New System.Drawing.Point(499, 124)
        Me.Button編集.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button編集.Name = "Button編集"
        Me.Button編集.Size = New System.Drawing.Size(72, 24)
        Me.Button編集.TabIndex = 16
        Me.Button編集.Text = "編集(&E)"
        Me.Button編集.UseVisualStyleBackColor = False
        Me.Button編集.Visible = False
        '
        'Button保存フォルダ
        '
        Me.Button保存フォルダ.BackColor = System.Drawing.Color.Lavender
        Me.Button保存フォルダ.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button保存フォルダ.Font = My.MySettings.Default.Font9
        Me.Button保存フォルダ.ForeColor = System.Drawing.Color.Blue
        Me.Button保存フォルダ.Location = New System.Drawing.Point(8, 124)
        Me.Button保存フォルダ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button保存フォルダ.Name = "Button保存フォルダ"
        Me.Button保存フォルダ.Size = New System.Drawing.Size(88, 24)
        Me.Button保存フォルダ.TabIndex = 18
        Me.Button保存フォルダ.Text = "保存場所(&Q)"
        Me.Button保存フォルダ.UseVisualStyleBackColor = False
        '
        'Button参照
        '
        Me.Button参照.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button参照.BackColor = System.Drawing.Color.Lavender
        Me.Button参照.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button参照.Font = My.MySettings.Default.Font9
        Me.Button参照.ForeColor = System.Drawing.Color.Blue
        Me.Button参照.Location = New System.Drawing.Point(592, 124)
        Me.Button参照.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button参照.Name = "Button参照"
        Me.Button参照.Size = New System.Drawing.Size(65, 24)
        Me.Button参照.TabIndex = 17
        Me.Button参照.Text = "参照(&R)"
        Me.Button参照.UseVisualStyleBackColor = False
        '
        'ComboBoxフォルダ
        '
        Me.ComboBoxフォルダ.AllowDrop = True
        Me.ComboBoxフォルダ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxフォルダ.BackColor = System.Drawing.Color.White
        Me.ComboBoxフォルダ.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "fmフォルダ", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxフォルダ.DisplayMember = "Folder"
        Me.ComboBoxフォルダ.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxフォルダ.Font = My.MySettings.Default.Font9
        Me.ComboBoxフォルダ.ForeColor = System.Drawing.Color.Blue
        Me.ComboBoxフォルダ.FormattingEnabled = True
        Me.ComboBoxフォルダ.Location = New System.Drawing.Point(104, 124)
        Me.ComboBoxフォルダ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBoxフォルダ.Name = "ComboBoxフォルダ"
        Me.ComboBoxフォルダ.Size = New System.Drawing.Size(483, 26)
        Me.ComboBoxフォルダ.TabIndex = 14
        Me.ComboBoxフォルダ.Text = My.MySettings.Default.fmフォルダ
        Me.ComboBoxフォルダ.ValueMember = "Folder"
        '
        'TextBox前付加文字列
        '
        Me.TextBox前付加文字列.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox前付加文字列.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextBox前付加文字列.Location = New System.Drawing.Point(264, 52)
        Me.TextBox前付加文字列.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBox前付加文字列.Name = "TextBox前付加文字列"
        Me.TextBox前付加文字列.Size = New System.Drawing.Size(78, 25)
        Me.TextBox前付加文字列.TabIndex = 24
        '
        'TextBox後付加文字列
        '
        Me.TextBox後付加文字列.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox後付加文字列.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox後付加文字列.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextBox後付加文字列.Location = New System.Drawing.Point(592, 52)
        Me.TextBox後付加文字列.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBox後付加文字列.Name = "TextBox後付加文字列"
        Me.TextBox後付加文字列.Size = New System.Drawing.Size(63, 25)
        Me.TextBox後付加文字列.TabIndex = 25
        '
        'Form新規作成
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.ClientSize = New System.Drawing.Size(668, 213)
        Me.Controls.Add(Me.TextBox後付加文字列)
        Me.Controls.Add(Me.TextBox前付加文字列)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.CheckBox別フォルダ保存)
        Me.Controls.Add(Me.Label原型)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button登録)
        Me.Controls.Add(Me.Button編集)
        Me.Controls.Add(Me.Button保存フォルダ)
        Me.Controls.Add(Me.Button参照)
        Me.Controls.Add(Me.ComboBoxフォルダ)
        Me.Controls.Add(Me.Button文字列登録)
        Me.Controls.Add(Me.ComboBox_Format)
        Me.Controls.Add(Me.Button中止)
        Me.Controls.Add(Me.Button期間指定一括作成)
        Me.Controls.Add(Me.Button新規作成)
        Me.Controls.Add(Me.TextBox新ファイル名)
        Me.Controls.Add(Me.ComboBox原型ファイル)
        Me.MinimumSize = New System.Drawing.Size(631, 240)
        Me.Name = "Form新規作成"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "新規作成"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button期間指定一括作成 As System.Windows.Forms.Button
    Friend WithEvents Button新規作成 As System.Windows.Forms.Button
    Friend WithEvents TextBox新ファイル名 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox原型ファイル As System.Windows.Forms.ComboBox
    Friend WithEvents Button中止 As System.Windows.Forms.Button
    Friend WithEvents Button文字列登録 As System.Windows.Forms.Button
    Friend WithEvents Button登録 As System.Windows.Forms.Button
    Friend WithEvents Button編集 As System.Windows.Forms.Button
    Friend WithEvents Button保存フォルダ As System.Windows.Forms.Button
    Friend WithEvents Button参照 As System.Windows.Forms.Button
    Friend WithEvents ComboBoxフォルダ As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label原型 As System.Windows.Forms.Label
    Friend WithEvents CheckBox別フォルダ保存 As System.Windows.Forms.CheckBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Private WithEvents ComboBox_Format As System.Windows.Forms.ComboBox
    Private WithEvents TextBox前付加文字列 As System.Windows.Forms.TextBox
    Private WithEvents TextBox後付加文字列 As System.Windows.Forms.TextBox
End Class
