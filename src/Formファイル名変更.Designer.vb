Option Strict On
Option Explicit On


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formファイル名変更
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
        Me.Button実行 = New System.Windows.Forms.Button()
        Me.TextBox元ファイル名 = New System.Windows.Forms.TextBox()
        Me.TextBox新ファイル名we = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button中止 = New System.Windows.Forms.Button()
        Me.TextBox拡張子 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Button実行
        '
        Me.Button実行.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button実行.Location = New System.Drawing.Point(120, 128)
        Me.Button実行.Name = "Button実行"
        Me.Button実行.Size = New System.Drawing.Size(144, 28)
        Me.Button実行.TabIndex = 38
        Me.Button実行.Text = "ファイル名変更 (&S)"
        Me.Button実行.UseVisualStyleBackColor = True
        '
        'TextBox元ファイル名
        '
        Me.TextBox元ファイル名.BackColor = System.Drawing.Color.Snow
        Me.TextBox元ファイル名.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox元ファイル名.ForeColor = System.Drawing.Color.DarkRed
        Me.TextBox元ファイル名.Location = New System.Drawing.Point(32, 16)
        Me.TextBox元ファイル名.Name = "TextBox元ファイル名"
        Me.TextBox元ファイル名.ReadOnly = True
        Me.TextBox元ファイル名.Size = New System.Drawing.Size(232, 25)
        Me.TextBox元ファイル名.TabIndex = 39
        Me.TextBox元ファイル名.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox新ファイル名we
        '
        Me.TextBox新ファイル名we.BackColor = System.Drawing.Color.White
        Me.TextBox新ファイル名we.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox新ファイル名we.ForeColor = System.Drawing.Color.DarkRed
        Me.TextBox新ファイル名we.Location = New System.Drawing.Point(32, 76)
        Me.TextBox新ファイル名we.Name = "TextBox新ファイル名we"
        Me.TextBox新ファイル名we.Size = New System.Drawing.Size(184, 25)
        Me.TextBox新ファイル名we.TabIndex = 40
        Me.TextBox新ファイル名we.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(128, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 21)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "↓"
        '
        'Button中止
        '
        Me.Button中止.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button中止.Location = New System.Drawing.Point(24, 128)
        Me.Button中止.Name = "Button中止"
        Me.Button中止.Size = New System.Drawing.Size(72, 28)
        Me.Button中止.TabIndex = 42
        Me.Button中止.Text = "中止 (&A)"
        Me.Button中止.UseVisualStyleBackColor = True
        '
        'TextBox拡張子
        '
        Me.TextBox拡張子.BackColor = System.Drawing.Color.White
        Me.TextBox拡張子.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox拡張子.ForeColor = System.Drawing.Color.DarkRed
        Me.TextBox拡張子.Location = New System.Drawing.Point(216, 76)
        Me.TextBox拡張子.Name = "TextBox拡張子"
        Me.TextBox拡張子.Size = New System.Drawing.Size(50, 25)
        Me.TextBox拡張子.TabIndex = 43
        '
        'Form年月ファイル名変更
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(292, 177)
        Me.Controls.Add(Me.TextBox拡張子)
        Me.Controls.Add(Me.Button中止)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox新ファイル名we)
        Me.Controls.Add(Me.TextBox元ファイル名)
        Me.Controls.Add(Me.Button実行)
        Me.Name = "Form年月ファイル名変更"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ファイル名変更"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button実行 As System.Windows.Forms.Button
    Friend WithEvents TextBox元ファイル名 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox新ファイル名we As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button中止 As System.Windows.Forms.Button
    Friend WithEvents TextBox拡張子 As System.Windows.Forms.TextBox
End Class
