<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form日付ファイル名変更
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form日付ファイル名変更))
        Me.TextBox後付加 = New System.Windows.Forms.TextBox
        Me.Button文字列登録 = New System.Windows.Forms.Button
        Me.Buttonファイル名変更 = New System.Windows.Forms.Button
        Me.TextBox新ファイル名 = New System.Windows.Forms.TextBox
        Me.Button中止 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxファイル = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox_Format = New System.Windows.Forms.ComboBox
        Me.CheckBox作成日時 = New System.Windows.Forms.CheckBox
        Me.CheckBox更新日時 = New System.Windows.Forms.CheckBox
        Me.TextBox前付加 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'TextBox後付加
        '
        Me.TextBox後付加.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox後付加.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox後付加.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox後付加.Location = New System.Drawing.Point(568, 8)
        Me.TextBox後付加.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBox後付加.Name = "TextBox後付加"
        Me.TextBox後付加.Size = New System.Drawing.Size(104, 25)
        Me.TextBox後付加.TabIndex = 7
        '
        'Button文字列登録
        '
        Me.Button文字列登録.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button文字列登録.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button文字列登録.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button文字列登録.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button文字列登録.Location = New System.Drawing.Point(16, 8)
        Me.Button文字列登録.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button文字列登録.Name = "Button文字列登録"
        Me.Button文字列登録.Size = New System.Drawing.Size(104, 28)
        Me.Button文字列登録.TabIndex = 8
        Me.Button文字列登録.Text = "文字列登録(&W)"
        Me.Button文字列登録.UseVisualStyleBackColor = False
        '
        'Buttonファイル名変更
        '
        Me.Buttonファイル名変更.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonファイル名変更.BackColor = System.Drawing.SystemColors.Control
        Me.Buttonファイル名変更.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonファイル名変更.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Buttonファイル名変更.Location = New System.Drawing.Point(544, 84)
        Me.Buttonファイル名変更.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Buttonファイル名変更.Name = "Buttonファイル名変更"
        Me.Buttonファイル名変更.Size = New System.Drawing.Size(128, 28)
        Me.Buttonファイル名変更.TabIndex = 10
        Me.Buttonファイル名変更.Text = "ファイル名変更(&F)"
        Me.Buttonファイル名変更.UseVisualStyleBackColor = False
        '
        'TextBox新ファイル名
        '
        Me.TextBox新ファイル名.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox新ファイル名.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox新ファイル名.Location = New System.Drawing.Point(368, 44)
        Me.TextBox新ファイル名.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBox新ファイル名.Name = "TextBox新ファイル名"
        Me.TextBox新ファイル名.Size = New System.Drawing.Size(304, 25)
        Me.TextBox新ファイル名.TabIndex = 9
        '
        'Button中止
        '
        Me.Button中止.BackColor = System.Drawing.SystemColors.Control
        Me.Button中止.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button中止.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button中止.Location = New System.Drawing.Point(16, 84)
        Me.Button中止.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button中止.Name = "Button中止"
        Me.Button中止.Size = New System.Drawing.Size(64, 28)
        Me.Button中止.TabIndex = 16
        Me.Button中止.Text = "中止(&A)"
        Me.Button中止.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(336, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 18)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "→"
        '
        'TextBoxファイル
        '
        Me.TextBoxファイル.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxファイル.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxファイル.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextBoxファイル.Location = New System.Drawing.Point(16, 44)
        Me.TextBoxファイル.Name = "TextBoxファイル"
        Me.TextBoxファイル.ReadOnly = True
        Me.TextBoxファイル.Size = New System.Drawing.Size(304, 25)
        Me.TextBoxファイル.TabIndex = 18
        Me.TextBoxファイル.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(160, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 18)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Time stamp 変更"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_Format
        '
        Me.ComboBox_Format.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox_Format.DisplayMember = "str"
        Me.ComboBox_Format.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.ComboBox_Format.FormattingEnabled = True
        Me.ComboBox_Format.Location = New System.Drawing.Point(256, 8)
        Me.ComboBox_Format.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboBox_Format.MaxDropDownItems = 20
        Me.ComboBox_Format.Name = "ComboBox_Format"
        Me.ComboBox_Format.Size = New System.Drawing.Size(304, 26)
        Me.ComboBox_Format.TabIndex = 21
        Me.ComboBox_Format.Text = "<指定日:yyyy_MM_dd>"
        Me.ComboBox_Format.ValueMember = "str"
        '
        'CheckBox作成日時
        '
        Me.CheckBox作成日時.AutoSize = True
        Me.CheckBox作成日時.Checked = My.MySettings.Default.CheckBox作成日時
        Me.CheckBox作成日時.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox作成日時.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CheckBox作成日時", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox作成日時.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox作成日時.ForeColor = System.Drawing.Color.RoyalBlue
        Me.CheckBox作成日時.Location = New System.Drawing.Point(280, 88)
        Me.CheckBox作成日時.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CheckBox作成日時.Name = "CheckBox作成日時"
        Me.CheckBox作成日時.Size = New System.Drawing.Size(93, 22)
        Me.CheckBox作成日時.TabIndex = 11
        Me.CheckBox作成日時.Text = "作成日時(&S)"
        Me.CheckBox作成日時.UseVisualStyleBackColor = True
        '
        'CheckBox更新日時
        '
        Me.CheckBox更新日時.AutoSize = True
        Me.CheckBox更新日時.Checked = My.MySettings.Default.CheckBox更新日時
        Me.CheckBox更新日時.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox更新日時.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CheckBox更新日時", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox更新日時.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox更新日時.ForeColor = System.Drawing.Color.RoyalBlue
        Me.CheckBox更新日時.Location = New System.Drawing.Point(384, 88)
        Me.CheckBox更新日時.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CheckBox更新日時.Name = "CheckBox更新日時"
        Me.CheckBox更新日時.Size = New System.Drawing.Size(94, 22)
        Me.CheckBox更新日時.TabIndex = 13
        Me.CheckBox更新日時.Text = "更新日時(&D)"
        Me.CheckBox更新日時.UseVisualStyleBackColor = True
        '
        'TextBox前付加
        '
        Me.TextBox前付加.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox前付加.Location = New System.Drawing.Point(128, 8)
        Me.TextBox前付加.Name = "TextBox前付加"
        Me.TextBox前付加.Size = New System.Drawing.Size(120, 25)
        Me.TextBox前付加.TabIndex = 23
        '
        'Form日付ファイル名変更
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(685, 122)
        Me.Controls.Add(Me.TextBox前付加)
        Me.Controls.Add(Me.ComboBox_Format)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxファイル)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button中止)
        Me.Controls.Add(Me.CheckBox作成日時)
        Me.Controls.Add(Me.CheckBox更新日時)
        Me.Controls.Add(Me.Button文字列登録)
        Me.Controls.Add(Me.Buttonファイル名変更)
        Me.Controls.Add(Me.TextBox新ファイル名)
        Me.Controls.Add(Me.TextBox後付加)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(628, 149)
        Me.Name = "Form日付ファイル名変更"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ファイル名 変更"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox後付加 As System.Windows.Forms.TextBox
    Friend WithEvents Button文字列登録 As System.Windows.Forms.Button
    Friend WithEvents Buttonファイル名変更 As System.Windows.Forms.Button
    Friend WithEvents TextBox新ファイル名 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox作成日時 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox更新日時 As System.Windows.Forms.CheckBox
    Friend WithEvents Button中止 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxファイル As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents ComboBox_Format As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox前付加 As System.Windows.Forms.TextBox
End Class
