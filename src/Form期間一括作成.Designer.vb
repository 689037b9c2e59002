<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form期間一括作成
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
        Me.Button一括作成 = New System.Windows.Forms.Button()
        Me.DateTimePicker開始日 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker終了日 = New System.Windows.Forms.DateTimePicker()
        Me.Button中止 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox連番開始番号 = New System.Windows.Forms.TextBox()
        Me.TextBox開始日 = New System.Windows.Forms.TextBox()
        Me.TextBox終了日 = New System.Windows.Forms.TextBox()
        Me.Label件数 = New System.Windows.Forms.Label()
        Me.ComboBox_Format = New System.Windows.Forms.ComboBox()
        Me.Button書式定義 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button一括作成
        '
        Me.Button一括作成.BackColor = System.Drawing.SystemColors.Control
        Me.Button一括作成.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button一括作成.Location = New System.Drawing.Point(208, 168)
        Me.Button一括作成.Name = "Button一括作成"
        Me.Button一括作成.Size = New System.Drawing.Size(144, 28)
        Me.Button一括作成.TabIndex = 4
        Me.Button一括作成.Text = "一括作成実行(&F)"
        Me.Button一括作成.UseVisualStyleBackColor = False
        '
        'DateTimePicker開始日
        '
        Me.DateTimePicker開始日.CustomFormat = "yyyy年M月d日"
        Me.DateTimePicker開始日.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.DateTimePicker開始日.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker開始日.ImeMode = System.Windows.Forms.ImeMode.[Disable]
        Me.DateTimePicker開始日.Location = New System.Drawing.Point(72, 96)
        Me.DateTimePicker開始日.Name = "DateTimePicker開始日"
        Me.DateTimePicker開始日.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker開始日.Size = New System.Drawing.Size(128, 25)
        Me.DateTimePicker開始日.TabIndex = 30
        '
        'DateTimePicker終了日
        '
        Me.DateTimePicker終了日.CustomFormat = "yyyy年M月d日"
        Me.DateTimePicker終了日.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.DateTimePicker終了日.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker終了日.ImeMode = System.Windows.Forms.ImeMode.[Disable]
        Me.DateTimePicker終了日.Location = New System.Drawing.Point(72, 124)
        Me.DateTimePicker終了日.Name = "DateTimePicker終了日"
        Me.DateTimePicker終了日.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DateTimePicker終了日.Size = New System.Drawing.Size(128, 25)
        Me.DateTimePicker終了日.TabIndex = 31
        '
        'Button中止
        '
        Me.Button中止.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button中止.BackColor = System.Drawing.SystemColors.Control
        Me.Button中止.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button中止.Location = New System.Drawing.Point(20, 170)
        Me.Button中止.Name = "Button中止"
        Me.Button中止.Size = New System.Drawing.Size(64, 28)
        Me.Button中止.TabIndex = 34
        Me.Button中止.Text = "中止(&A)"
        Me.Button中止.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = My.MySettings.Default.Font9
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(16, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 18)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "開始日："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = My.MySettings.Default.Font9
        Me.Label3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label3.Location = New System.Drawing.Point(16, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 18)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "終了日："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = My.MySettings.Default.Font9
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(16, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 18)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "連番開始番号："
        '
        'TextBox連番開始番号
        '
        Me.TextBox連番開始番号.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextBox連番開始番号.Location = New System.Drawing.Point(112, 16)
        Me.TextBox連番開始番号.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBox連番開始番号.Name = "TextBox連番開始番号"
        Me.TextBox連番開始番号.Size = New System.Drawing.Size(56, 25)
        Me.TextBox連番開始番号.TabIndex = 38
        Me.TextBox連番開始番号.Text = "1"
        Me.TextBox連番開始番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox開始日
        '
        Me.TextBox開始日.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox開始日.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox開始日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox開始日.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TextBox開始日.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextBox開始日.Location = New System.Drawing.Point(208, 96)
        Me.TextBox開始日.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBox開始日.Name = "TextBox開始日"
        Me.TextBox開始日.ReadOnly = True
        Me.TextBox開始日.Size = New System.Drawing.Size(157, 25)
        Me.TextBox開始日.TabIndex = 39
        Me.TextBox開始日.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox終了日
        '
        Me.TextBox終了日.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox終了日.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox終了日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox終了日.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TextBox終了日.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextBox終了日.Location = New System.Drawing.Point(208, 124)
        Me.TextBox終了日.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBox終了日.Name = "TextBox終了日"
        Me.TextBox終了日.ReadOnly = True
        Me.TextBox終了日.Size = New System.Drawing.Size(157, 25)
        Me.TextBox終了日.TabIndex = 40
        Me.TextBox終了日.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label件数
        '
        Me.Label件数.AutoSize = True
        Me.Label件数.Font = My.MySettings.Default.Font9
        Me.Label件数.ForeColor = System.Drawing.Color.Black
        Me.Label件数.Location = New System.Drawing.Point(240, 24)
        Me.Label件数.Name = "Label件数"
        Me.Label件数.Size = New System.Drawing.Size(32, 18)
        Me.Label件数.TabIndex = 41
        Me.Label件数.Text = "件数"
        '
        'ComboBox_Format
        '
        Me.ComboBox_Format.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox_Format.DisplayMember = "str"
        Me.ComboBox_Format.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.ComboBox_Format.FormattingEnabled = True
        Me.ComboBox_Format.Location = New System.Drawing.Point(128, 56)
        Me.ComboBox_Format.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboBox_Format.MaxDropDownItems = 20
        Me.ComboBox_Format.Name = "ComboBox_Format"
        Me.ComboBox_Format.Size = New System.Drawing.Size(232, 26)
        Me.ComboBox_Format.TabIndex = 42
        Me.ComboBox_Format.Text = "<指定日:yyyy_MM_dd>"
        Me.ComboBox_Format.ValueMember = "str"
        '
        'Button書式定義
        '
        Me.Button書式定義.BackColor = System.Drawing.Color.Lavender
        Me.Button書式定義.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button書式定義.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button書式定義.ForeColor = System.Drawing.Color.Blue
        Me.Button書式定義.Location = New System.Drawing.Point(16, 56)
        Me.Button書式定義.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button書式定義.Name = "Button書式定義"
        Me.Button書式定義.Size = New System.Drawing.Size(104, 24)
        Me.Button書式定義.TabIndex = 43
        Me.Button書式定義.Text = "書式定義(&W)"
        Me.Button書式定義.UseVisualStyleBackColor = False
        '
        'Form期間一括作成
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.ClientSize = New System.Drawing.Size(385, 216)
        Me.Controls.Add(Me.Button書式定義)
        Me.Controls.Add(Me.ComboBox_Format)
        Me.Controls.Add(Me.Label件数)
        Me.Controls.Add(Me.TextBox終了日)
        Me.Controls.Add(Me.TextBox開始日)
        Me.Controls.Add(Me.TextBox連番開始番号)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button中止)
        Me.Controls.Add(Me.DateTimePicker終了日)
        Me.Controls.Add(Me.DateTimePicker開始日)
        Me.Controls.Add(Me.Button一括作成)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form期間一括作成"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "期間指定一括作成"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DateTimePicker開始日 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker終了日 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox連番開始番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label件数 As System.Windows.Forms.Label
    Private WithEvents Button一括作成 As System.Windows.Forms.Button
    Private WithEvents Button中止 As System.Windows.Forms.Button
    Private WithEvents TextBox開始日 As System.Windows.Forms.TextBox
    Private WithEvents TextBox終了日 As System.Windows.Forms.TextBox
    Private WithEvents ComboBox_Format As System.Windows.Forms.ComboBox
    Friend WithEvents Button書式定義 As System.Windows.Forms.Button
End Class
