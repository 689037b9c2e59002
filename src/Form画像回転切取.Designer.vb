<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form画像回転切取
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form画像回転切取))
        Me.PictureBox0 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.位置調整AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.傾き調整DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.枠幅調整FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.戻るBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.右90度回転ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左90度ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.角度リセットToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.切り出しSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.中止XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.PictureBox0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox0
        '
        Me.PictureBox0.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.PictureBox0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox0.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox0.Name = "PictureBox0"
        Me.PictureBox0.Size = New System.Drawing.Size(864, 606)
        Me.PictureBox0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox0.TabIndex = 0
        Me.PictureBox0.TabStop = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.位置調整AToolStripMenuItem, Me.傾き調整DToolStripMenuItem, Me.枠幅調整FToolStripMenuItem, Me.戻るBToolStripMenuItem, Me.右90度回転ToolStripMenuItem, Me.左90度ToolStripMenuItem, Me.角度リセットToolStripMenuItem, Me.切り出しSToolStripMenuItem, Me.保存SToolStripMenuItem, Me.中止XToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(207, 224)
        '
        '位置調整AToolStripMenuItem
        '
        Me.位置調整AToolStripMenuItem.Name = "位置調整AToolStripMenuItem"
        Me.位置調整AToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.位置調整AToolStripMenuItem.Text = "位置調整(&A)"
        '
        '傾き調整DToolStripMenuItem
        '
        Me.傾き調整DToolStripMenuItem.Name = "傾き調整DToolStripMenuItem"
        Me.傾き調整DToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.傾き調整DToolStripMenuItem.Text = "傾き調整(&F)"
        '
        '枠幅調整FToolStripMenuItem
        '
        Me.枠幅調整FToolStripMenuItem.Name = "枠幅調整FToolStripMenuItem"
        Me.枠幅調整FToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.枠幅調整FToolStripMenuItem.Text = "枠幅調整(&B)"
        '
        '戻るBToolStripMenuItem
        '
        Me.戻るBToolStripMenuItem.Name = "戻るBToolStripMenuItem"
        Me.戻るBToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.戻るBToolStripMenuItem.Text = "戻る(&Z)"
        '
        '右90度回転ToolStripMenuItem
        '
        Me.右90度回転ToolStripMenuItem.Name = "右90度回転ToolStripMenuItem"
        Me.右90度回転ToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.右90度回転ToolStripMenuItem.Text = "右90度回転(&V)"
        '
        '左90度ToolStripMenuItem
        '
        Me.左90度ToolStripMenuItem.Name = "左90度ToolStripMenuItem"
        Me.左90度ToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.左90度ToolStripMenuItem.Text = "左90度回転(&X)"
        '
        '角度リセットToolStripMenuItem
        '
        Me.角度リセットToolStripMenuItem.Name = "角度リセットToolStripMenuItem"
        Me.角度リセットToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.角度リセットToolStripMenuItem.Text = "角度リセット(&C)"
        '
        '切り出しSToolStripMenuItem
        '
        Me.切り出しSToolStripMenuItem.Name = "切り出しSToolStripMenuItem"
        Me.切り出しSToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.切り出しSToolStripMenuItem.Text = "選択範囲引き伸ばし(&W)"
        '
        '保存SToolStripMenuItem
        '
        Me.保存SToolStripMenuItem.Name = "保存SToolStripMenuItem"
        Me.保存SToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.保存SToolStripMenuItem.Text = "選択範囲保存(&S)"
        '
        '中止XToolStripMenuItem
        '
        Me.中止XToolStripMenuItem.Name = "中止XToolStripMenuItem"
        Me.中止XToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.中止XToolStripMenuItem.Text = "中止(&Q)"
        '
        'Form画像回転切取
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(864, 606)
        Me.Controls.Add(Me.PictureBox0)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Form画像回転切取"
        Me.Text = "画像回転切取"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox0 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 中止XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 戻るBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 位置調整AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 傾き調整DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 右90度回転ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 左90度ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 角度リセットToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 切り出しSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 枠幅調整FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
