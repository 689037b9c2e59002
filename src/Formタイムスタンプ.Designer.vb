<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formタイムスタンプ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formタイムスタンプ))
        Me.DateTimePicker更新日時 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker作成日時 = New System.Windows.Forms.DateTimePicker
        Me.TextBox作成日時 = New System.Windows.Forms.TextBox
        Me.TextBox更新日時 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox時間モード = New System.Windows.Forms.ComboBox
        Me.Button中止 = New System.Windows.Forms.Button
        Me.Buttonタイムスタンプ変更 = New System.Windows.Forms.Button
        Me.CheckBox作成日時 = New System.Windows.Forms.CheckBox
        Me.CheckBox更新日時 = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'DateTimePicker更新日時
        '
        Me.DateTimePicker更新日時.CustomFormat = "yyyy年M月d日  HH:mm:ss"
        Me.DateTimePicker更新日時.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.DateTimePicker更新日時.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker更新日時.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateTimePicker更新日時.Location = New System.Drawing.Point(352, 44)
        Me.DateTimePicker更新日時.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DateTimePicker更新日時.Name = "DateTimePicker更新日時"
        Me.DateTimePicker更新日時.Size = New System.Drawing.Size(192, 25)
        Me.DateTimePicker更新日時.TabIndex = 8
        '
        'DateTimePicker作成日時
        '
        Me.DateTimePicker作成日時.CustomFormat = "yyyy年M月d日  HH:mm:ss"
        Me.DateTimePicker作成日時.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.DateTimePicker作成日時.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker作成日時.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateTimePicker作成日時.Location = New System.Drawing.Point(352, 8)
        Me.DateTimePicker作成日時.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DateTimePicker作成日時.Name = "DateTimePicker作成日時"
        Me.DateTimePicker作成日時.Size = New System.Drawing.Size(192, 25)
        Me.DateTimePicker作成日時.TabIndex = 6
        '
        'TextBox作成日時
        '
        Me.TextBox作成日時.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox作成日時.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox作成日時.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox作成日時.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextBox作成日時.Location = New System.Drawing.Point(120, 8)
        Me.TextBox作成日時.Name = "TextBox作成日時"
        Me.TextBox作成日時.ReadOnly = True
        Me.TextBox作成日時.Size = New System.Drawing.Size(184, 25)
        Me.TextBox作成日時.TabIndex = 11
        Me.TextBox作成日時.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox更新日時
        '
        Me.TextBox更新日時.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox更新日時.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox更新日時.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox更新日時.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextBox更新日時.Location = New System.Drawing.Point(120, 44)
        Me.TextBox更新日時.Name = "TextBox更新日時"
        Me.TextBox更新日時.ReadOnly = True
        Me.TextBox更新日時.Size = New System.Drawing.Size(184, 25)
        Me.TextBox更新日時.TabIndex = 12
        Me.TextBox更新日時.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(312, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 16)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "→"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(312, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "→"
        '
        'ComboBox時間モード
        '
        Me.ComboBox時間モード.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ts時間モード", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox時間モード.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.ComboBox時間モード.Items.AddRange(New Object() {"   00:00:00", "元の時間設定", "現在時間設定"})
        Me.ComboBox時間モード.Location = New System.Drawing.Point(440, 80)
        Me.ComboBox時間モード.Name = "ComboBox時間モード"
        Me.ComboBox時間モード.Size = New System.Drawing.Size(104, 26)
        Me.ComboBox時間モード.TabIndex = 19
        Me.ComboBox時間モード.Text = My.MySettings.Default.ts時間モード
        '
        'Button中止
        '
        Me.Button中止.BackColor = System.Drawing.SystemColors.Control
        Me.Button中止.Font = My.MySettings.Default.Font9
        Me.Button中止.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button中止.Location = New System.Drawing.Point(24, 80)
        Me.Button中止.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button中止.Name = "Button中止"
        Me.Button中止.Size = New System.Drawing.Size(94, 29)
        Me.Button中止.TabIndex = 10
        Me.Button中止.Text = "中止(&A)"
        Me.Button中止.UseVisualStyleBackColor = False
        '
        'Buttonタイムスタンプ変更
        '
        Me.Buttonタイムスタンプ変更.BackColor = System.Drawing.SystemColors.Control
        Me.Buttonタイムスタンプ変更.Font = My.MySettings.Default.Font9
        Me.Buttonタイムスタンプ変更.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Buttonタイムスタンプ変更.Location = New System.Drawing.Point(224, 80)
        Me.Buttonタイムスタンプ変更.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Buttonタイムスタンプ変更.Name = "Buttonタイムスタンプ変更"
        Me.Buttonタイムスタンプ変更.Size = New System.Drawing.Size(192, 29)
        Me.Buttonタイムスタンプ変更.TabIndex = 9
        Me.Buttonタイムスタンプ変更.Text = "タイムスタンプ変更(&F)"
        Me.Buttonタイムスタンプ変更.UseVisualStyleBackColor = False
        '
        'CheckBox作成日時
        '
        Me.CheckBox作成日時.AutoSize = True
        Me.CheckBox作成日時.Checked = My.MySettings.Default.tsCheckBox作成日時
        Me.CheckBox作成日時.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox作成日時.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "tsCheckBox作成日時", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox作成日時.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox作成日時.ForeColor = System.Drawing.Color.SteelBlue
        Me.CheckBox作成日時.Location = New System.Drawing.Point(24, 8)
        Me.CheckBox作成日時.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CheckBox作成日時.Name = "CheckBox作成日時"
        Me.CheckBox作成日時.Size = New System.Drawing.Size(97, 22)
        Me.CheckBox作成日時.TabIndex = 5
        Me.CheckBox作成日時.Text = "作成日時(&W)"
        Me.CheckBox作成日時.UseVisualStyleBackColor = True
        '
        'CheckBox更新日時
        '
        Me.CheckBox更新日時.AutoSize = True
        Me.CheckBox更新日時.Checked = My.MySettings.Default.tsCheckBox更新日時
        Me.CheckBox更新日時.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox更新日時.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "tsCheckBox更新日時", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox更新日時.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox更新日時.ForeColor = System.Drawing.Color.SteelBlue
        Me.CheckBox更新日時.Location = New System.Drawing.Point(24, 44)
        Me.CheckBox更新日時.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CheckBox更新日時.Name = "CheckBox更新日時"
        Me.CheckBox更新日時.Size = New System.Drawing.Size(93, 22)
        Me.CheckBox更新日時.TabIndex = 7
        Me.CheckBox更新日時.Text = "更新日時(&S)"
        Me.CheckBox更新日時.UseVisualStyleBackColor = True
        '
        'Formタイムスタンプ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(565, 120)
        Me.Controls.Add(Me.ComboBox時間モード)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox更新日時)
        Me.Controls.Add(Me.TextBox作成日時)
        Me.Controls.Add(Me.Button中止)
        Me.Controls.Add(Me.Buttonタイムスタンプ変更)
        Me.Controls.Add(Me.DateTimePicker更新日時)
        Me.Controls.Add(Me.DateTimePicker作成日時)
        Me.Controls.Add(Me.CheckBox作成日時)
        Me.Controls.Add(Me.CheckBox更新日時)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(550, 150)
        Me.Name = "Formタイムスタンプ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "タイムスタンプ変更 "
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Buttonタイムスタンプ変更 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker更新日時 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker作成日時 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox作成日時 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox更新日時 As System.Windows.Forms.CheckBox
    Friend WithEvents Button中止 As System.Windows.Forms.Button
    Friend WithEvents TextBox作成日時 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox更新日時 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox時間モード As System.Windows.Forms.ComboBox
End Class
