<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form年月Format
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
        Me.ComboBox年 = New System.Windows.Forms.ComboBox()
        Me.TextBoxサンプル表示 = New System.Windows.Forms.TextBox()
        Me.TextBox前付加 = New System.Windows.Forms.TextBox()
        Me.TextBox後付加 = New System.Windows.Forms.TextBox()
        Me.ComboBox月 = New System.Windows.Forms.ComboBox()
        Me.ComboBox連結 = New System.Windows.Forms.ComboBox()
        Me.CheckBox和暦 = New System.Windows.Forms.CheckBox()
        Me.CheckBox年号 = New System.Windows.Forms.CheckBox()
        Me.Button書式変更 = New System.Windows.Forms.Button()
        Me.Button中止 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ComboBox年
        '
        Me.ComboBox年.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox年.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ym年", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox年.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.ComboBox年.FormattingEnabled = True
        Me.ComboBox年.Items.AddRange(New Object() {"yyyy", "yy"})
        Me.ComboBox年.Location = New System.Drawing.Point(112, 44)
        Me.ComboBox年.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboBox年.MaxDropDownItems = 20
        Me.ComboBox年.Name = "ComboBox年"
        Me.ComboBox年.Size = New System.Drawing.Size(56, 26)
        Me.ComboBox年.TabIndex = 25
        Me.ComboBox年.Text = My.MySettings.Default.ym年
        '
        'TextBoxサンプル表示
        '
        Me.TextBoxサンプル表示.BackColor = System.Drawing.Color.Snow
        Me.TextBoxサンプル表示.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxサンプル表示.ForeColor = System.Drawing.Color.DarkRed
        Me.TextBoxサンプル表示.Location = New System.Drawing.Point(24, 92)
        Me.TextBoxサンプル表示.Name = "TextBoxサンプル表示"
        Me.TextBoxサンプル表示.ReadOnly = True
        Me.TextBoxサンプル表示.Size = New System.Drawing.Size(208, 31)
        Me.TextBoxサンプル表示.TabIndex = 27
        Me.TextBoxサンプル表示.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox前付加
        '
        Me.TextBox前付加.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ym前付加", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox前付加.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox前付加.Location = New System.Drawing.Point(24, 44)
        Me.TextBox前付加.Name = "TextBox前付加"
        Me.TextBox前付加.Size = New System.Drawing.Size(80, 25)
        Me.TextBox前付加.TabIndex = 28
        Me.TextBox前付加.Text = My.MySettings.Default.ym前付加
        '
        'TextBox後付加
        '
        Me.TextBox後付加.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ym後付加", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox後付加.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox後付加.Location = New System.Drawing.Point(264, 44)
        Me.TextBox後付加.Name = "TextBox後付加"
        Me.TextBox後付加.Size = New System.Drawing.Size(80, 25)
        Me.TextBox後付加.TabIndex = 29
        Me.TextBox後付加.Text = My.MySettings.Default.ym後付加
        '
        'ComboBox月
        '
        Me.ComboBox月.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox月.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ym月", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox月.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.ComboBox月.FormattingEnabled = True
        Me.ComboBox月.Items.AddRange(New Object() {"MM", "M", "M月"})
        Me.ComboBox月.Location = New System.Drawing.Point(200, 44)
        Me.ComboBox月.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboBox月.MaxDropDownItems = 20
        Me.ComboBox月.Name = "ComboBox月"
        Me.ComboBox月.Size = New System.Drawing.Size(56, 26)
        Me.ComboBox月.TabIndex = 30
        Me.ComboBox月.Text = My.MySettings.Default.ym月
        '
        'ComboBox連結
        '
        Me.ComboBox連結.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox連結.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ym連結", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox連結.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.ComboBox連結.FormattingEnabled = True
        Me.ComboBox連結.Items.AddRange(New Object() {"", "-", "_", "年"})
        Me.ComboBox連結.Location = New System.Drawing.Point(168, 44)
        Me.ComboBox連結.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboBox連結.MaxDropDownItems = 20
        Me.ComboBox連結.Name = "ComboBox連結"
        Me.ComboBox連結.Size = New System.Drawing.Size(37, 26)
        Me.ComboBox連結.TabIndex = 31
        Me.ComboBox連結.Text = My.MySettings.Default.ym連結
        '
        'CheckBox和暦
        '
        Me.CheckBox和暦.AutoSize = True
        Me.CheckBox和暦.Checked = My.MySettings.Default.ym和暦
        Me.CheckBox和暦.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ym和暦", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox和暦.Location = New System.Drawing.Point(32, 12)
        Me.CheckBox和暦.Name = "CheckBox和暦"
        Me.CheckBox和暦.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox和暦.TabIndex = 32
        Me.CheckBox和暦.Text = "和暦"
        Me.CheckBox和暦.UseVisualStyleBackColor = True
        '
        'CheckBox年号
        '
        Me.CheckBox年号.AutoSize = True
        Me.CheckBox年号.Checked = My.MySettings.Default.ym年号
        Me.CheckBox年号.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ym年号", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox年号.Location = New System.Drawing.Point(104, 12)
        Me.CheckBox年号.Name = "CheckBox年号"
        Me.CheckBox年号.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox年号.TabIndex = 36
        Me.CheckBox年号.Text = "年号"
        Me.CheckBox年号.UseVisualStyleBackColor = True
        Me.CheckBox年号.Visible = False
        '
        'Button書式変更
        '
        Me.Button書式変更.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button書式変更.Location = New System.Drawing.Point(256, 92)
        Me.Button書式変更.Name = "Button書式変更"
        Me.Button書式変更.Size = New System.Drawing.Size(96, 28)
        Me.Button書式変更.TabIndex = 37
        Me.Button書式変更.Text = "書式変更 (&S)"
        Me.Button書式変更.UseVisualStyleBackColor = True
        '
        'Button中止
        '
        Me.Button中止.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button中止.Location = New System.Drawing.Point(272, 4)
        Me.Button中止.Name = "Button中止"
        Me.Button中止.Size = New System.Drawing.Size(72, 28)
        Me.Button中止.TabIndex = 38
        Me.Button中止.Text = "中止(&X)"
        Me.Button中止.UseVisualStyleBackColor = True
        '
        'Form年月Format
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(363, 142)
        Me.Controls.Add(Me.Button中止)
        Me.Controls.Add(Me.Button書式変更)
        Me.Controls.Add(Me.CheckBox年号)
        Me.Controls.Add(Me.CheckBox和暦)
        Me.Controls.Add(Me.ComboBox連結)
        Me.Controls.Add(Me.ComboBox月)
        Me.Controls.Add(Me.TextBox後付加)
        Me.Controls.Add(Me.TextBox前付加)
        Me.Controls.Add(Me.TextBoxサンプル表示)
        Me.Controls.Add(Me.ComboBox年)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form年月Format"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "年月書式指定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents ComboBox年 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxサンプル表示 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox前付加 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox後付加 As System.Windows.Forms.TextBox
    Private WithEvents ComboBox月 As System.Windows.Forms.ComboBox
    Private WithEvents ComboBox連結 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox和暦 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox年号 As System.Windows.Forms.CheckBox
    Friend WithEvents Button書式変更 As System.Windows.Forms.Button
    Friend WithEvents Button中止 As System.Windows.Forms.Button
End Class
