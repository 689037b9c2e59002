<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form画像保存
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
        Me.components = New System.ComponentModel.Container()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBoxファイル名 = New System.Windows.Forms.TextBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.CheckBox枠内拡大 = New System.Windows.Forms.CheckBox()
        Me.Buttonフォルダ選択 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox上書き確認 = New System.Windows.Forms.CheckBox()
        Me.ComboBox縮小枠 = New System.Windows.Forms.ComboBox()
        Me.Buttonキャンセル = New System.Windows.Forms.Button()
        Me.jpg画像品質 = New System.Windows.Forms.ComboBox()
        Me.Button保存 = New System.Windows.Forms.Button()
        Me.ComboBox縮小枠型 = New System.Windows.Forms.ComboBox()
        Me.ComboBox補完方法 = New System.Windows.Forms.ComboBox()
        Me.CheckBox縮小指示 = New System.Windows.Forms.CheckBox()
        Me.Labelピクセル = New System.Windows.Forms.Label()
        Me.ComboBox出力画像種別 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Labeljpg画像品質 = New System.Windows.Forms.Label()
        Me.FoldersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New DateFiles.DataSet1()
        Me.Button登録 = New System.Windows.Forms.Button()
        Me.Button開 = New System.Windows.Forms.Button()
        Me.ComboBoxフォルダ = New System.Windows.Forms.ComboBox()
        Me.Button編集 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FoldersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(488, 44)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(168, 148)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 45
        Me.PictureBox1.TabStop = False
        '
        'TextBoxファイル名
        '
        Me.TextBoxファイル名.BackColor = System.Drawing.Color.White
        Me.TextBoxファイル名.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxファイル名.Font = My.MySettings.Default.Font9
        Me.TextBoxファイル名.ForeColor = System.Drawing.Color.Black
        Me.TextBoxファイル名.Location = New System.Drawing.Point(104, 44)
        Me.TextBoxファイル名.Name = "TextBoxファイル名"
        Me.TextBoxファイル名.Size = New System.Drawing.Size(360, 18)
        Me.TextBoxファイル名.TabIndex = 2
        '
        'CheckBox枠内拡大
        '
        Me.CheckBox枠内拡大.AutoSize = True
        Me.CheckBox枠内拡大.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox枠内拡大.Checked = My.MySettings.Default.gs枠内拡大
        Me.CheckBox枠内拡大.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "gs枠内拡大", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox枠内拡大.Font = My.MySettings.Default.Font9
        Me.CheckBox枠内拡大.ForeColor = System.Drawing.Color.Black
        Me.CheckBox枠内拡大.Location = New System.Drawing.Point(376, 76)
        Me.CheckBox枠内拡大.Name = "CheckBox枠内拡大"
        Me.CheckBox枠内拡大.Size = New System.Drawing.Size(94, 22)
        Me.CheckBox枠内拡大.TabIndex = 50
        Me.CheckBox枠内拡大.Text = "枠内拡大(&G)"
        Me.CheckBox枠内拡大.UseVisualStyleBackColor = False
        '
        'Buttonフォルダ選択
        '
        Me.Buttonフォルダ選択.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonフォルダ選択.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Buttonフォルダ選択.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Buttonフォルダ選択.Font = My.MySettings.Default.Font9
        Me.Buttonフォルダ選択.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Buttonフォルダ選択.Location = New System.Drawing.Point(592, 8)
        Me.Buttonフォルダ選択.Name = "Buttonフォルダ選択"
        Me.Buttonフォルダ選択.Size = New System.Drawing.Size(64, 28)
        Me.Buttonフォルダ選択.TabIndex = 1
        Me.Buttonフォルダ選択.Text = "参照(&R)"
        Me.Buttonフォルダ選択.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = My.MySettings.Default.Font9
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(32, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 24)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "File 名"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckBox上書き確認
        '
        Me.CheckBox上書き確認.AutoSize = True
        Me.CheckBox上書き確認.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox上書き確認.Checked = My.MySettings.Default.gs上書き確認
        Me.CheckBox上書き確認.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox上書き確認.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "gs上書き確認", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox上書き確認.Font = My.MySettings.Default.Font9
        Me.CheckBox上書き確認.ForeColor = System.Drawing.Color.Black
        Me.CheckBox上書き確認.Location = New System.Drawing.Point(240, 168)
        Me.CheckBox上書き確認.Name = "CheckBox上書き確認"
        Me.CheckBox上書き確認.Size = New System.Drawing.Size(94, 22)
        Me.CheckBox上書き確認.TabIndex = 11
        Me.CheckBox上書き確認.Text = "上書確認(&D)"
        Me.CheckBox上書き確認.UseVisualStyleBackColor = False
        '
        'ComboBox縮小枠
        '
        Me.ComboBox縮小枠.BackColor = System.Drawing.Color.White
        Me.ComboBox縮小枠.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox縮小枠.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "gs縮小枠", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox縮小枠.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox縮小枠.Font = My.MySettings.Default.Font9
        Me.ComboBox縮小枠.ForeColor = System.Drawing.Color.Black
        Me.ComboBox縮小枠.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ComboBox縮小枠.Items.AddRange(New Object() {"600", "800", "1000", "1200", "1600", "2000"})
        Me.ComboBox縮小枠.Location = New System.Drawing.Point(128, 76)
        Me.ComboBox縮小枠.Name = "ComboBox縮小枠"
        Me.ComboBox縮小枠.Size = New System.Drawing.Size(56, 26)
        Me.ComboBox縮小枠.TabIndex = 4
        Me.ComboBox縮小枠.Text = My.MySettings.Default.gs縮小枠
        '
        'Buttonキャンセル
        '
        Me.Buttonキャンセル.BackColor = System.Drawing.SystemColors.Control
        Me.Buttonキャンセル.Font = My.MySettings.Default.Font9
        Me.Buttonキャンセル.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Buttonキャンセル.Location = New System.Drawing.Point(16, 160)
        Me.Buttonキャンセル.Name = "Buttonキャンセル"
        Me.Buttonキャンセル.Size = New System.Drawing.Size(72, 32)
        Me.Buttonキャンセル.TabIndex = 13
        Me.Buttonキャンセル.Text = "中止 (&A)"
        Me.Buttonキャンセル.UseVisualStyleBackColor = False
        '
        'jpg画像品質
        '
        Me.jpg画像品質.BackColor = System.Drawing.Color.White
        Me.jpg画像品質.Cursor = System.Windows.Forms.Cursors.Default
        Me.jpg画像品質.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "gsjpg画像品質", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.jpg画像品質.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.jpg画像品質.Font = My.MySettings.Default.Font9
        Me.jpg画像品質.ForeColor = System.Drawing.Color.Black
        Me.jpg画像品質.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.jpg画像品質.Items.AddRange(New Object() {"75", "80", "85", "90", "95", "100"})
        Me.jpg画像品質.Location = New System.Drawing.Point(296, 116)
        Me.jpg画像品質.Name = "jpg画像品質"
        Me.jpg画像品質.Size = New System.Drawing.Size(56, 26)
        Me.jpg画像品質.TabIndex = 9
        Me.jpg画像品質.Text = My.MySettings.Default.gsjpg画像品質
        '
        'Button保存
        '
        Me.Button保存.BackColor = System.Drawing.SystemColors.Control
        Me.Button保存.Font = My.MySettings.Default.Font9
        Me.Button保存.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button保存.Location = New System.Drawing.Point(360, 160)
        Me.Button保存.Name = "Button保存"
        Me.Button保存.Size = New System.Drawing.Size(104, 32)
        Me.Button保存.TabIndex = 12
        Me.Button保存.Text = "保存 (&F)"
        Me.Button保存.UseVisualStyleBackColor = False
        '
        'ComboBox縮小枠型
        '
        Me.ComboBox縮小枠型.BackColor = System.Drawing.Color.White
        Me.ComboBox縮小枠型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox縮小枠型.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox縮小枠型.Font = My.MySettings.Default.Font9
        Me.ComboBox縮小枠型.ForeColor = System.Drawing.Color.Black
        Me.ComboBox縮小枠型.Items.AddRange(New Object() {"正方形内", "横幅指定", "縦幅指定", "対角線長"})
        Me.ComboBox縮小枠型.Location = New System.Drawing.Point(264, 76)
        Me.ComboBox縮小枠型.Name = "ComboBox縮小枠型"
        Me.ComboBox縮小枠型.Size = New System.Drawing.Size(88, 26)
        Me.ComboBox縮小枠型.TabIndex = 5
        '
        'ComboBox補完方法
        '
        Me.ComboBox補完方法.BackColor = System.Drawing.Color.White
        Me.ComboBox補完方法.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox補完方法.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox補完方法.Font = My.MySettings.Default.Font9
        Me.ComboBox補完方法.ForeColor = System.Drawing.Color.Black
        Me.ComboBox補完方法.Items.AddRange(New Object() {"高品質補間", "Default", "高品質Bicubic", "Bicubic", "高品質Bilinear", "Bilinear", "最近傍補間", "低品質補間"})
        Me.ComboBox補完方法.Location = New System.Drawing.Point(360, 116)
        Me.ComboBox補完方法.Name = "ComboBox補完方法"
        Me.ComboBox補完方法.Size = New System.Drawing.Size(104, 26)
        Me.ComboBox補完方法.TabIndex = 10
        '
        'CheckBox縮小指示
        '
        Me.CheckBox縮小指示.AutoSize = True
        Me.CheckBox縮小指示.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox縮小指示.Checked = My.MySettings.Default.gs縮小指示
        Me.CheckBox縮小指示.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "gs縮小指示", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox縮小指示.Font = My.MySettings.Default.Font9
        Me.CheckBox縮小指示.ForeColor = System.Drawing.Color.Black
        Me.CheckBox縮小指示.Location = New System.Drawing.Point(32, 76)
        Me.CheckBox縮小指示.Name = "CheckBox縮小指示"
        Me.CheckBox縮小指示.Size = New System.Drawing.Size(93, 22)
        Me.CheckBox縮小指示.TabIndex = 3
        Me.CheckBox縮小指示.Text = "枠内縮小(&S)"
        Me.CheckBox縮小指示.UseVisualStyleBackColor = False
        '
        'Labelピクセル
        '
        Me.Labelピクセル.AutoSize = True
        Me.Labelピクセル.Font = My.MySettings.Default.Font9
        Me.Labelピクセル.ForeColor = System.Drawing.Color.Black
        Me.Labelピクセル.Location = New System.Drawing.Point(192, 80)
        Me.Labelピクセル.Name = "Labelピクセル"
        Me.Labelピクセル.Size = New System.Drawing.Size(41, 18)
        Me.Labelピクセル.TabIndex = 35
        Me.Labelピクセル.Text = "pixels"
        '
        'ComboBox出力画像種別
        '
        Me.ComboBox出力画像種別.BackColor = System.Drawing.Color.White
        Me.ComboBox出力画像種別.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox出力画像種別.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBox出力画像種別.Font = My.MySettings.Default.Font9
        Me.ComboBox出力画像種別.ForeColor = System.Drawing.Color.Black
        Me.ComboBox出力画像種別.Items.AddRange(New Object() {"jpg", "bmp", "gif", "tif", "png"})
        Me.ComboBox出力画像種別.Location = New System.Drawing.Point(128, 116)
        Me.ComboBox出力画像種別.Name = "ComboBox出力画像種別"
        Me.ComboBox出力画像種別.Size = New System.Drawing.Size(56, 26)
        Me.ComboBox出力画像種別.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.Font = My.MySettings.Default.Font9
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(24, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "作成画像種別"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labeljpg画像品質
        '
        Me.Labeljpg画像品質.Font = My.MySettings.Default.Font9
        Me.Labeljpg画像品質.ForeColor = System.Drawing.Color.Black
        Me.Labeljpg画像品質.Location = New System.Drawing.Point(200, 120)
        Me.Labeljpg画像品質.Name = "Labeljpg画像品質"
        Me.Labeljpg画像品質.Size = New System.Drawing.Size(88, 16)
        Me.Labeljpg画像品質.TabIndex = 31
        Me.Labeljpg画像品質.Text = "JPEG画像品質"
        Me.Labeljpg画像品質.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FoldersBindingSource
        '
        Me.FoldersBindingSource.DataMember = "Folders"
        Me.FoldersBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button登録
        '
        Me.Button登録.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button登録.BackColor = System.Drawing.Color.MintCream
        Me.Button登録.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button登録.Font = My.MySettings.Default.Font9
        Me.Button登録.ForeColor = System.Drawing.Color.Red
        Me.Button登録.Location = New System.Drawing.Point(496, 8)
        Me.Button登録.Name = "Button登録"
        Me.Button登録.Size = New System.Drawing.Size(64, 28)
        Me.Button登録.TabIndex = 52
        Me.Button登録.Text = "登録(&T)"
        Me.Button登録.UseVisualStyleBackColor = False
        Me.Button登録.Visible = False
        '
        'Button開
        '
        Me.Button開.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button開.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button開.Font = My.MySettings.Default.Font9
        Me.Button開.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Button開.Location = New System.Drawing.Point(8, 8)
        Me.Button開.Name = "Button開"
        Me.Button開.Size = New System.Drawing.Size(88, 28)
        Me.Button開.TabIndex = 53
        Me.Button開.Text = "保存場所(&Q)"
        Me.Button開.UseVisualStyleBackColor = False
        '
        'ComboBoxフォルダ
        '
        Me.ComboBoxフォルダ.AllowDrop = True
        Me.ComboBoxフォルダ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxフォルダ.BackColor = System.Drawing.Color.White
        Me.ComboBoxフォルダ.DataSource = Me.FoldersBindingSource
        Me.ComboBoxフォルダ.DisplayMember = "Folder"
        Me.ComboBoxフォルダ.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxフォルダ.Font = My.MySettings.Default.Font9
        Me.ComboBoxフォルダ.ForeColor = System.Drawing.Color.Blue
        Me.ComboBoxフォルダ.FormattingEnabled = True
        Me.ComboBoxフォルダ.Location = New System.Drawing.Point(104, 8)
        Me.ComboBoxフォルダ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBoxフォルダ.Name = "ComboBoxフォルダ"
        Me.ComboBoxフォルダ.Size = New System.Drawing.Size(480, 26)
        Me.ComboBoxフォルダ.TabIndex = 54
        Me.ComboBoxフォルダ.ValueMember = "Folder"
        '
        'Button編集
        '
        Me.Button編集.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button編集.BackColor = System.Drawing.Color.MintCream
        Me.Button編集.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button編集.Font = My.MySettings.Default.Font9
        Me.Button編集.ForeColor = System.Drawing.Color.Blue
        Me.Button編集.Location = New System.Drawing.Point(504, 8)
        Me.Button編集.Name = "Button編集"
        Me.Button編集.Size = New System.Drawing.Size(64, 28)
        Me.Button編集.TabIndex = 55
        Me.Button編集.Text = "編集(&E)"
        Me.Button編集.UseVisualStyleBackColor = False
        Me.Button編集.Visible = False
        '
        'Form画像保存
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(665, 206)
        Me.Controls.Add(Me.Button登録)
        Me.Controls.Add(Me.Button開)
        Me.Controls.Add(Me.CheckBox枠内拡大)
        Me.Controls.Add(Me.Buttonフォルダ選択)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxファイル名)
        Me.Controls.Add(Me.CheckBox上書き確認)
        Me.Controls.Add(Me.ComboBox縮小枠)
        Me.Controls.Add(Me.Buttonキャンセル)
        Me.Controls.Add(Me.jpg画像品質)
        Me.Controls.Add(Me.Button保存)
        Me.Controls.Add(Me.ComboBox縮小枠型)
        Me.Controls.Add(Me.ComboBox補完方法)
        Me.Controls.Add(Me.CheckBox縮小指示)
        Me.Controls.Add(Me.Labelピクセル)
        Me.Controls.Add(Me.ComboBox出力画像種別)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Labeljpg画像品質)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button編集)
        Me.Controls.Add(Me.ComboBoxフォルダ)
        Me.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(670, 233)
        Me.Name = "Form画像保存"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FoldersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox縮小枠型 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox補完方法 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox縮小指示 As System.Windows.Forms.CheckBox
    Friend WithEvents Labelピクセル As System.Windows.Forms.Label
    Friend WithEvents ComboBox出力画像種別 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Labeljpg画像品質 As System.Windows.Forms.Label
    Friend WithEvents Button保存 As System.Windows.Forms.Button
    Friend WithEvents jpg画像品質 As System.Windows.Forms.ComboBox
    Friend WithEvents Buttonキャンセル As System.Windows.Forms.Button
    Friend WithEvents ComboBox縮小枠 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox上書き確認 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxファイル名 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Buttonフォルダ選択 As System.Windows.Forms.Button
    Friend WithEvents CheckBox枠内拡大 As System.Windows.Forms.CheckBox
    Friend WithEvents FoldersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As DateFiles.DataSet1
    Friend WithEvents Button登録 As System.Windows.Forms.Button
    Friend WithEvents Button開 As System.Windows.Forms.Button
    Friend WithEvents ComboBoxフォルダ As System.Windows.Forms.ComboBox
    Friend WithEvents Button編集 As System.Windows.Forms.Button
End Class
