<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formファイル処理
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formファイル処理))
        Me.Button開く = New System.Windows.Forms.Button()
        Me.Button登録 = New System.Windows.Forms.Button()
        Me.CheckBox上書き確認 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxファイル名 = New System.Windows.Forms.TextBox()
        Me.Button参照 = New System.Windows.Forms.Button()
        Me.Button中止 = New System.Windows.Forms.Button()
        Me.Button複写 = New System.Windows.Forms.Button()
        Me.ComboBoxフォルダ = New System.Windows.Forms.ComboBox()
        Me.FoldersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New DateFiles.DataSet1()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button移動 = New System.Windows.Forms.Button()
        Me.Button編集 = New System.Windows.Forms.Button()
        CType(Me.FoldersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button開く
        '
        Me.Button開く.BackColor = System.Drawing.Color.Silver
        Me.Button開く.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button開く.Font = My.MySettings.Default.Font9
        Me.Button開く.ForeColor = System.Drawing.Color.Blue
        Me.Button開く.Location = New System.Drawing.Point(8, 8)
        Me.Button開く.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button開く.Name = "Button開く"
        Me.Button開く.Size = New System.Drawing.Size(88, 28)
        Me.Button開く.TabIndex = 10
        Me.Button開く.Text = "保存場所(&Q)"
        Me.Button開く.UseVisualStyleBackColor = False
        '
        'Button登録
        '
        Me.Button登録.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button登録.BackColor = System.Drawing.Color.OldLace
        Me.Button登録.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button登録.Font = My.MySettings.Default.Font9
        Me.Button登録.ForeColor = System.Drawing.Color.Blue
        Me.Button登録.Location = New System.Drawing.Point(392, 8)
        Me.Button登録.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button登録.Name = "Button登録"
        Me.Button登録.Size = New System.Drawing.Size(72, 24)
        Me.Button登録.TabIndex = 2
        Me.Button登録.Text = "登録(&T)"
        Me.Button登録.UseVisualStyleBackColor = False
        Me.Button登録.Visible = False
        '
        'CheckBox上書き確認
        '
        Me.CheckBox上書き確認.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox上書き確認.AutoSize = True
        Me.CheckBox上書き確認.Checked = My.MySettings.Default.sv上書き確認
        Me.CheckBox上書き確認.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox上書き確認.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "sv上書き確認", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox上書き確認.ForeColor = System.Drawing.Color.Black
        Me.CheckBox上書き確認.Location = New System.Drawing.Point(176, 80)
        Me.CheckBox上書き確認.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox上書き確認.Name = "CheckBox上書き確認"
        Me.CheckBox上書き確認.Size = New System.Drawing.Size(93, 22)
        Me.CheckBox上書き確認.TabIndex = 7
        Me.CheckBox上書き確認.Text = "上書確認(&S)"
        Me.CheckBox上書き確認.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CheckBox上書き確認.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = My.MySettings.Default.Font9
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(48, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 18)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "File名"
        '
        'TextBoxファイル名
        '
        Me.TextBoxファイル名.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxファイル名.BackColor = System.Drawing.Color.White
        Me.TextBoxファイル名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxファイル名.Font = My.MySettings.Default.Font9
        Me.TextBoxファイル名.ForeColor = System.Drawing.Color.Black
        Me.TextBoxファイル名.Location = New System.Drawing.Point(104, 40)
        Me.TextBoxファイル名.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxファイル名.Name = "TextBoxファイル名"
        Me.TextBoxファイル名.Size = New System.Drawing.Size(294, 25)
        Me.TextBoxファイル名.TabIndex = 6
        Me.TextBoxファイル名.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button参照
        '
        Me.Button参照.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button参照.BackColor = System.Drawing.Color.Silver
        Me.Button参照.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button参照.Font = My.MySettings.Default.Font9
        Me.Button参照.ForeColor = System.Drawing.Color.Blue
        Me.Button参照.Location = New System.Drawing.Point(504, 8)
        Me.Button参照.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button参照.Name = "Button参照"
        Me.Button参照.Size = New System.Drawing.Size(65, 28)
        Me.Button参照.TabIndex = 4
        Me.Button参照.Text = "参照(&R)"
        Me.Button参照.UseVisualStyleBackColor = False
        '
        'Button中止
        '
        Me.Button中止.BackColor = System.Drawing.Color.Honeydew
        Me.Button中止.Font = My.MySettings.Default.Font9
        Me.Button中止.ForeColor = System.Drawing.Color.Black
        Me.Button中止.Location = New System.Drawing.Point(8, 76)
        Me.Button中止.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button中止.Name = "Button中止"
        Me.Button中止.Size = New System.Drawing.Size(80, 28)
        Me.Button中止.TabIndex = 1
        Me.Button中止.Text = "中止(&A)"
        Me.Button中止.UseVisualStyleBackColor = False
        '
        'Button複写
        '
        Me.Button複写.BackColor = System.Drawing.Color.LavenderBlush
        Me.Button複写.Font = My.MySettings.Default.Font9
        Me.Button複写.ForeColor = System.Drawing.Color.Black
        Me.Button複写.Location = New System.Drawing.Point(280, 76)
        Me.Button複写.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button複写.Name = "Button複写"
        Me.Button複写.Size = New System.Drawing.Size(120, 28)
        Me.Button複写.TabIndex = 9
        Me.Button複写.Text = "File 複写(&S)"
        Me.Button複写.UseVisualStyleBackColor = False
        '
        'ComboBoxフォルダ
        '
        Me.ComboBoxフォルダ.AllowDrop = True
        Me.ComboBoxフォルダ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxフォルダ.BackColor = System.Drawing.Color.White
        Me.ComboBoxフォルダ.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "sv保存フォルダ", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxフォルダ.DataSource = Me.FoldersBindingSource
        Me.ComboBoxフォルダ.DisplayMember = "Folder"
        Me.ComboBoxフォルダ.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxフォルダ.Font = My.MySettings.Default.Font9
        Me.ComboBoxフォルダ.ForeColor = System.Drawing.Color.Blue
        Me.ComboBoxフォルダ.FormattingEnabled = True
        Me.ComboBoxフォルダ.Location = New System.Drawing.Point(104, 8)
        Me.ComboBoxフォルダ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBoxフォルダ.Name = "ComboBoxフォルダ"
        Me.ComboBoxフォルダ.Size = New System.Drawing.Size(397, 26)
        Me.ComboBoxフォルダ.TabIndex = 0
        Me.ComboBoxフォルダ.Text = My.MySettings.Default.sv保存フォルダ
        Me.ComboBoxフォルダ.ValueMember = "Folder"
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
        'Button移動
        '
        Me.Button移動.BackColor = System.Drawing.Color.LavenderBlush
        Me.Button移動.Font = My.MySettings.Default.Font9
        Me.Button移動.ForeColor = System.Drawing.Color.Black
        Me.Button移動.Location = New System.Drawing.Point(416, 76)
        Me.Button移動.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button移動.Name = "Button移動"
        Me.Button移動.Size = New System.Drawing.Size(128, 28)
        Me.Button移動.TabIndex = 8
        Me.Button移動.Text = "File 移動(&G)"
        Me.Button移動.UseVisualStyleBackColor = False
        '
        'Button編集
        '
        Me.Button編集.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button編集.BackColor = System.Drawing.Color.OldLace
        Me.Button編集.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button編集.Font = My.MySettings.Default.Font9
        Me.Button編集.ForeColor = System.Drawing.Color.Blue
        Me.Button編集.Location = New System.Drawing.Point(405, 8)
        Me.Button編集.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button編集.Name = "Button編集"
        Me.Button編集.Size = New System.Drawing.Size(72, 24)
        Me.Button編集.TabIndex = 3
        Me.Button編集.Text = "編集(&E)"
        Me.Button編集.UseVisualStyleBackColor = False
        Me.Button編集.Visible = False
        '
        'Formファイル処理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(578, 113)
        Me.Controls.Add(Me.Button登録)
        Me.Controls.Add(Me.Button編集)
        Me.Controls.Add(Me.Button移動)
        Me.Controls.Add(Me.Button開く)
        Me.Controls.Add(Me.CheckBox上書き確認)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxファイル名)
        Me.Controls.Add(Me.Button参照)
        Me.Controls.Add(Me.Button中止)
        Me.Controls.Add(Me.Button複写)
        Me.Controls.Add(Me.ComboBoxフォルダ)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1399, 150)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(586, 140)
        Me.Name = "Formファイル処理"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "File 処理"
        CType(Me.FoldersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBoxフォルダ As System.Windows.Forms.ComboBox
    Friend WithEvents Button複写 As System.Windows.Forms.Button
    Friend WithEvents Button中止 As System.Windows.Forms.Button
    Friend WithEvents Button参照 As System.Windows.Forms.Button
    Friend WithEvents TextBoxファイル名 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox上書き確認 As System.Windows.Forms.CheckBox
    Friend WithEvents Button登録 As System.Windows.Forms.Button
    Friend WithEvents Button開く As System.Windows.Forms.Button
    Friend WithEvents FoldersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As DateFiles.DataSet1
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Button移動 As System.Windows.Forms.Button
    Friend WithEvents Button編集 As System.Windows.Forms.Button
End Class
