<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form選択ファイル群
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
        Me.CheckedListBoxFiles = New System.Windows.Forms.CheckedListBox()
        Me.Button閉じる = New System.Windows.Forms.Button()
        Me.Buttonコピー = New System.Windows.Forms.Button()
        Me.Button切り取り = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TextBox件数 = New System.Windows.Forms.TextBox()
        Me.Button削除 = New System.Windows.Forms.Button()
        Me.Button移動 = New System.Windows.Forms.Button()
        Me.Button保存 = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckedListBoxFiles
        '
        Me.CheckedListBoxFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBoxFiles.FormattingEnabled = True
        Me.CheckedListBoxFiles.Location = New System.Drawing.Point(0, 0)
        Me.CheckedListBoxFiles.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckedListBoxFiles.Name = "CheckedListBoxFiles"
        Me.CheckedListBoxFiles.Size = New System.Drawing.Size(519, 264)
        Me.CheckedListBoxFiles.TabIndex = 0
        '
        'Button閉じる
        '
        Me.Button閉じる.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button閉じる.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button閉じる.Location = New System.Drawing.Point(192, 280)
        Me.Button閉じる.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button閉じる.Name = "Button閉じる"
        Me.Button閉じる.Size = New System.Drawing.Size(87, 32)
        Me.Button閉じる.TabIndex = 1
        Me.Button閉じる.Text = "閉じる(&A)"
        Me.Button閉じる.UseVisualStyleBackColor = True
        '
        'Buttonコピー
        '
        Me.Buttonコピー.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Buttonコピー.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonコピー.Location = New System.Drawing.Point(368, 280)
        Me.Buttonコピー.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Buttonコピー.Name = "Buttonコピー"
        Me.Buttonコピー.Size = New System.Drawing.Size(88, 32)
        Me.Buttonコピー.TabIndex = 2
        Me.Buttonコピー.Text = "コピー(&C)"
        Me.Buttonコピー.UseVisualStyleBackColor = True
        '
        'Button切り取り
        '
        Me.Button切り取り.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button切り取り.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button切り取り.Location = New System.Drawing.Point(280, 280)
        Me.Button切り取り.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button切り取り.Name = "Button切り取り"
        Me.Button切り取り.Size = New System.Drawing.Size(88, 32)
        Me.Button切り取り.TabIndex = 3
        Me.Button切り取り.Text = "切り取り(&X)"
        Me.Button切り取り.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(226, 268)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(8, 8)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.CheckedListBoxFiles)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.PictureBox1)
        Me.SplitContainer1.Size = New System.Drawing.Size(749, 268)
        Me.SplitContainer1.SplitterDistance = 519
        Me.SplitContainer1.TabIndex = 5
        '
        'TextBox件数
        '
        Me.TextBox件数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox件数.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox件数.ForeColor = System.Drawing.Color.Blue
        Me.TextBox件数.Location = New System.Drawing.Point(8, 284)
        Me.TextBox件数.Name = "TextBox件数"
        Me.TextBox件数.ReadOnly = True
        Me.TextBox件数.Size = New System.Drawing.Size(176, 25)
        Me.TextBox件数.TabIndex = 7
        Me.TextBox件数.TabStop = False
        Me.TextBox件数.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button削除
        '
        Me.Button削除.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button削除.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button削除.Location = New System.Drawing.Point(496, 280)
        Me.Button削除.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button削除.Name = "Button削除"
        Me.Button削除.Size = New System.Drawing.Size(64, 32)
        Me.Button削除.TabIndex = 8
        Me.Button削除.Text = "削除(&D)"
        Me.Button削除.UseVisualStyleBackColor = True
        '
        'Button移動
        '
        Me.Button移動.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button移動.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button移動.Location = New System.Drawing.Point(632, 280)
        Me.Button移動.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button移動.Name = "Button移動"
        Me.Button移動.Size = New System.Drawing.Size(64, 32)
        Me.Button移動.TabIndex = 9
        Me.Button移動.Text = "移動(&G)"
        Me.Button移動.UseVisualStyleBackColor = True
        '
        'Button保存
        '
        Me.Button保存.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button保存.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button保存.Location = New System.Drawing.Point(568, 280)
        Me.Button保存.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button保存.Name = "Button保存"
        Me.Button保存.Size = New System.Drawing.Size(64, 32)
        Me.Button保存.TabIndex = 10
        Me.Button保存.Text = "保存(&S)"
        Me.Button保存.UseVisualStyleBackColor = True
        '
        'Form選択ファイル群
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(765, 313)
        Me.Controls.Add(Me.Button保存)
        Me.Controls.Add(Me.Button移動)
        Me.Controls.Add(Me.Button削除)
        Me.Controls.Add(Me.TextBox件数)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Buttonコピー)
        Me.Controls.Add(Me.Button閉じる)
        Me.Controls.Add(Me.Button切り取り)
        Me.Font = My.MySettings.Default.Font9
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Form選択ファイル群"
        Me.Text = "選択ファイル群処理"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckedListBoxFiles As System.Windows.Forms.CheckedListBox
    Friend WithEvents Button閉じる As System.Windows.Forms.Button
    Friend WithEvents Buttonコピー As System.Windows.Forms.Button
    Friend WithEvents Button切り取り As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TextBox件数 As System.Windows.Forms.TextBox
    Friend WithEvents Button削除 As System.Windows.Forms.Button
    Friend WithEvents Button移動 As System.Windows.Forms.Button
    Friend WithEvents Button保存 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
