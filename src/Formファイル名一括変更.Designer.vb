<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formファイル名一括変更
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
        Me.DataSet1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New DateFiles.DataSet1()
        Me.ComboBox_Format = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.n = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OldFilesNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NewFilesNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.処理結果 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataTableRenameBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetWork = New DateFiles.DataSetWork()
        Me.Button一括ファイル名変更 = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Button処理対象フォルダ = New System.Windows.Forms.Button()
        Me.Label処理対象フォルダ = New System.Windows.Forms.Label()
        Me.Button文字列登録 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.NumericUpDown連番初期値 = New System.Windows.Forms.NumericUpDown()
        Me.Label連番初期値 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.DataSet1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableRenameBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetWork, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown連番初期値, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataSet1BindingSource
        '
        Me.DataSet1BindingSource.DataSource = Me.DataSet1
        Me.DataSet1BindingSource.Position = 0
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ComboBox_Format
        '
        Me.ComboBox_Format.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_Format.BackColor = System.Drawing.Color.White
        Me.ComboBox_Format.DataSource = Me.DataSet1BindingSource
        Me.ComboBox_Format.DisplayMember = "str"
        Me.ComboBox_Format.Font = My.MySettings.Default.Font9
        Me.ComboBox_Format.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Format.FormattingEnabled = True
        Me.ComboBox_Format.Location = New System.Drawing.Point(192, 36)
        Me.ComboBox_Format.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboBox_Format.MaxDropDownItems = 20
        Me.ComboBox_Format.Name = "ComboBox_Format"
        Me.ComboBox_Format.Size = New System.Drawing.Size(320, 26)
        Me.ComboBox_Format.TabIndex = 2
        Me.ComboBox_Format.ValueMember = "str"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.n, Me.OldFilesNameDataGridViewTextBoxColumn, Me.NewFilesNameDataGridViewTextBoxColumn, Me.処理結果})
        Me.DataGridView1.DataSource = Me.DataTableRenameBindingSource
        Me.DataGridView1.Font = My.MySettings.Default.Font9
        Me.DataGridView1.Location = New System.Drawing.Point(8, 68)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 30
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(590, 352)
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.TabStop = False
        '
        'n
        '
        Me.n.DataPropertyName = "n"
        Me.n.HeaderText = "No"
        Me.n.Name = "n"
        Me.n.ReadOnly = True
        Me.n.Width = 30
        '
        'OldFilesNameDataGridViewTextBoxColumn
        '
        Me.OldFilesNameDataGridViewTextBoxColumn.DataPropertyName = "OldFilesName"
        Me.OldFilesNameDataGridViewTextBoxColumn.HeaderText = "元 File 名"
        Me.OldFilesNameDataGridViewTextBoxColumn.Name = "OldFilesNameDataGridViewTextBoxColumn"
        Me.OldFilesNameDataGridViewTextBoxColumn.ReadOnly = True
        Me.OldFilesNameDataGridViewTextBoxColumn.Width = 200
        '
        'NewFilesNameDataGridViewTextBoxColumn
        '
        Me.NewFilesNameDataGridViewTextBoxColumn.DataPropertyName = "NewFilesName"
        Me.NewFilesNameDataGridViewTextBoxColumn.HeaderText = "新 File 名"
        Me.NewFilesNameDataGridViewTextBoxColumn.Name = "NewFilesNameDataGridViewTextBoxColumn"
        Me.NewFilesNameDataGridViewTextBoxColumn.ReadOnly = True
        Me.NewFilesNameDataGridViewTextBoxColumn.Width = 300
        '
        '処理結果
        '
        Me.処理結果.DataPropertyName = "処理結果"
        Me.処理結果.HeaderText = ""
        Me.処理結果.Name = "処理結果"
        Me.処理結果.ReadOnly = True
        Me.処理結果.Width = 25
        '
        'DataTableRenameBindingSource
        '
        Me.DataTableRenameBindingSource.DataMember = "DataTableRename"
        Me.DataTableRenameBindingSource.DataSource = Me.DataSetWork
        '
        'DataSetWork
        '
        Me.DataSetWork.DataSetName = "DataSetWork"
        Me.DataSetWork.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button一括ファイル名変更
        '
        Me.Button一括ファイル名変更.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button一括ファイル名変更.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button一括ファイル名変更.Font = My.MySettings.Default.Font9
        Me.Button一括ファイル名変更.Location = New System.Drawing.Point(464, 424)
        Me.Button一括ファイル名変更.Name = "Button一括ファイル名変更"
        Me.Button一括ファイル名変更.Size = New System.Drawing.Size(134, 28)
        Me.Button一括ファイル名変更.TabIndex = 8
        Me.Button一括ファイル名変更.Text = "一括 File 名 変更(&F)"
        Me.Button一括ファイル名変更.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Cyan
        Me.ProgressBar1.Location = New System.Drawing.Point(64, 428)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(392, 23)
        Me.ProgressBar1.TabIndex = 9
        Me.ProgressBar1.Visible = False
        '
        'Button処理対象フォルダ
        '
        Me.Button処理対象フォルダ.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button処理対象フォルダ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button処理対象フォルダ.Font = My.MySettings.Default.Font9
        Me.Button処理対象フォルダ.Location = New System.Drawing.Point(8, 4)
        Me.Button処理対象フォルダ.Name = "Button処理対象フォルダ"
        Me.Button処理対象フォルダ.Size = New System.Drawing.Size(128, 28)
        Me.Button処理対象フォルダ.TabIndex = 10
        Me.Button処理対象フォルダ.Text = "処理対象Folder(&Q)"
        Me.Button処理対象フォルダ.UseVisualStyleBackColor = False
        '
        'Label処理対象フォルダ
        '
        Me.Label処理対象フォルダ.AutoSize = True
        Me.Label処理対象フォルダ.ForeColor = System.Drawing.Color.Blue
        Me.Label処理対象フォルダ.Location = New System.Drawing.Point(144, 12)
        Me.Label処理対象フォルダ.Name = "Label処理対象フォルダ"
        Me.Label処理対象フォルダ.Size = New System.Drawing.Size(115, 12)
        Me.Label処理対象フォルダ.TabIndex = 11
        Me.Label処理対象フォルダ.Text = "Label処理対象フォルダ"
        '
        'Button文字列登録
        '
        Me.Button文字列登録.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button文字列登録.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button文字列登録.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button文字列登録.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button文字列登録.Location = New System.Drawing.Point(520, 36)
        Me.Button文字列登録.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button文字列登録.Name = "Button文字列登録"
        Me.Button文字列登録.Size = New System.Drawing.Size(72, 28)
        Me.Button文字列登録.TabIndex = 12
        Me.Button文字列登録.Text = "登録(&T)"
        Me.Button文字列登録.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button1.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button1.Location = New System.Drawing.Point(8, 424)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(48, 28)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "閉(&A)"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'NumericUpDown連番初期値
        '
        Me.NumericUpDown連番初期値.Location = New System.Drawing.Point(88, 40)
        Me.NumericUpDown連番初期値.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDown連番初期値.Name = "NumericUpDown連番初期値"
        Me.NumericUpDown連番初期値.Size = New System.Drawing.Size(56, 19)
        Me.NumericUpDown連番初期値.TabIndex = 14
        Me.NumericUpDown連番初期値.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown連番初期値.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label連番初期値
        '
        Me.Label連番初期値.AutoSize = True
        Me.Label連番初期値.Location = New System.Drawing.Point(16, 44)
        Me.Label連番初期値.Name = "Label連番初期値"
        Me.Label連番初期値.Size = New System.Drawing.Size(65, 12)
        Me.Label連番初期値.TabIndex = 15
        Me.Label連番初期値.Text = "連番初期値"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Formファイル名一括変更
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(606, 452)
        Me.Controls.Add(Me.Label連番初期値)
        Me.Controls.Add(Me.NumericUpDown連番初期値)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button文字列登録)
        Me.Controls.Add(Me.Label処理対象フォルダ)
        Me.Controls.Add(Me.Button処理対象フォルダ)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Button一括ファイル名変更)
        Me.Controls.Add(Me.ComboBox_Format)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "Formファイル名一括変更"
        Me.Text = "ファイル名一括変更"
        CType(Me.DataSet1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableRenameBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetWork, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown連番初期値, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataTableRenameBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSetWork As DateFiles.DataSetWork
    Friend WithEvents ComboBox_Format As ComboBox
    Friend WithEvents DataSet1 As DateFiles.DataSet1
    Friend WithEvents DataSet1BindingSource As BindingSource
    Friend WithEvents Button一括ファイル名変更 As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Button処理対象フォルダ As Button
    Friend WithEvents Label処理対象フォルダ As Label
    Friend WithEvents Button文字列登録 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents n As DataGridViewTextBoxColumn
    Friend WithEvents OldFilesNameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents NewFilesNameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 処理結果 As DataGridViewTextBoxColumn
    Friend WithEvents NumericUpDown連番初期値 As NumericUpDown
    Friend WithEvents Label連番初期値 As Label
    Friend WithEvents Timer1 As Timer
End Class
