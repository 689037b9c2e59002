Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.NumericUpDown年 = New System.Windows.Forms.NumericUpDown
        Me.ListBox日付 = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip日付 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.先月SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.翌月FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.月ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.月ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.月ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.月ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.月ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.月ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.月ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.月ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.月ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.月ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.月ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.月ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.祝日定義ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.月リストToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComboBox月 = New System.Windows.Forms.ComboBox
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Button上位フォルダ = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button下 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.ContextMenuStripM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.親フォルダToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.姉フォルダEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem戻フォルダ = New System.Windows.Forms.ToolStripMenuItem
        Me.妹フォルダSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Open実行 = New System.Windows.Forms.ToolStripMenuItem
        Me.Edit実行FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Open実行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.選択ファイルの削除XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ファイル名変更RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.選択ファイルの移動SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Edit実行 = New System.Windows.Forms.ToolStripMenuItem
        Me.登録済フォルダから選択VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.フォルダ登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.フォルダダイアログで選択DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.マイコンピュータCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.一括名前変更ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem隠す = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemカレンダ表示 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStripPictureBox = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.切取保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.左回転ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.右回転ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.半回転DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.上下反転CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.左右反転GToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.次のファイルへDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button開 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button妹 = New System.Windows.Forms.Button
        Me.Button隠す = New System.Windows.Forms.Button
        Me.Buttonカレンダー表示 = New System.Windows.Forms.Button
        Me.Buttonフォルダ関連 = New System.Windows.Forms.Button
        Me.ListBoxFiles = New System.Windows.Forms.ListBox
        Me.Button戻る = New System.Windows.Forms.Button
        Me.Button姉 = New System.Windows.Forms.Button
        Me.Button説明 = New System.Windows.Forms.Button
        Me.ContextMenuStripフォルダ = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem親フォルダ = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemフォルダ指定 = New System.Windows.Forms.ToolStripMenuItem
        Me.フォルダ選択SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.フォルダ記憶WToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.フォルダをダイアログで選択DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListBox月リスト = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip月リスト = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.前年ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.翌年ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.日付リストToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.S書式設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip選択ファイル = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ファイル切り取りXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ファイルコピーCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ファイル貼り付けVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ファイル削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ファイル名変更RToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ファイル転送SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComboBox日付実行モード = New System.Windows.Forms.ComboBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBoxIcon = New System.Windows.Forms.PictureBox
        Me.LabelTEST = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.WebBrowser表示 = New System.Windows.Forms.WebBrowser
        Me.TextBox表示 = New System.Windows.Forms.TextBox
        Me.DataSet設定 = New DateFiles.DataSet1
        Me.Format文字列BindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Format文字列BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Format文字列BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetWork1 = New DateFiles.DataSetWork
        CType(Me.NumericUpDown年, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip日付.SuspendLayout()
        Me.ContextMenuStripM.SuspendLayout()
        Me.ContextMenuStripPictureBox.SuspendLayout()
        Me.ContextMenuStripフォルダ.SuspendLayout()
        Me.ContextMenuStrip月リスト.SuspendLayout()
        Me.ContextMenuStrip選択ファイル.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet設定, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Format文字列BindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Format文字列BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Format文字列BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NumericUpDown年
        '
        Me.NumericUpDown年.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDown年.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.NumericUpDown年.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDown年.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.NumericUpDown年.Location = New System.Drawing.Point(616, 0)
        Me.NumericUpDown年.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.NumericUpDown年.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumericUpDown年.Name = "NumericUpDown年"
        Me.NumericUpDown年.Size = New System.Drawing.Size(64, 25)
        Me.NumericUpDown年.TabIndex = 10
        Me.NumericUpDown年.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListBox日付
        '
        Me.ListBox日付.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox日付.BackColor = System.Drawing.Color.White
        Me.ListBox日付.ContextMenuStrip = Me.ContextMenuStrip日付
        Me.ListBox日付.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ListBox日付.Font = New System.Drawing.Font("メイリオ", 9.75!)
        Me.ListBox日付.ForeColor = System.Drawing.Color.White
        Me.ListBox日付.FormattingEnabled = True
        Me.ListBox日付.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ListBox日付.IntegralHeight = False
        Me.ListBox日付.ItemHeight = 20
        Me.ListBox日付.Location = New System.Drawing.Point(616, 28)
        Me.ListBox日付.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.ListBox日付.Name = "ListBox日付"
        Me.ListBox日付.Size = New System.Drawing.Size(128, 436)
        Me.ListBox日付.TabIndex = 14
        '
        'ContextMenuStrip日付
        '
        Me.ContextMenuStrip日付.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.先月SToolStripMenuItem, Me.翌月FToolStripMenuItem, Me.月ToolStripMenuItem, Me.月ToolStripMenuItem1, Me.月ToolStripMenuItem2, Me.月ToolStripMenuItem3, Me.月ToolStripMenuItem4, Me.月ToolStripMenuItem5, Me.月ToolStripMenuItem6, Me.月ToolStripMenuItem7, Me.月ToolStripMenuItem8, Me.月ToolStripMenuItem9, Me.月ToolStripMenuItem10, Me.月ToolStripMenuItem11, Me.祝日定義ToolStripMenuItem, Me.月リストToolStripMenuItem})
        Me.ContextMenuStrip日付.Name = "ContextMenuStrip月"
        Me.ContextMenuStrip日付.Size = New System.Drawing.Size(143, 356)
        '
        '先月SToolStripMenuItem
        '
        Me.先月SToolStripMenuItem.Name = "先月SToolStripMenuItem"
        Me.先月SToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.先月SToolStripMenuItem.Text = "先月(&E)"
        '
        '翌月FToolStripMenuItem
        '
        Me.翌月FToolStripMenuItem.Name = "翌月FToolStripMenuItem"
        Me.翌月FToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.翌月FToolStripMenuItem.Text = "翌月(&D)"
        '
        '月ToolStripMenuItem
        '
        Me.月ToolStripMenuItem.Name = "月ToolStripMenuItem"
        Me.月ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.月ToolStripMenuItem.Text = "1月"
        '
        '月ToolStripMenuItem1
        '
        Me.月ToolStripMenuItem1.Name = "月ToolStripMenuItem1"
        Me.月ToolStripMenuItem1.Size = New System.Drawing.Size(142, 22)
        Me.月ToolStripMenuItem1.Text = "2月"
        '
        '月ToolStripMenuItem2
        '
        Me.月ToolStripMenuItem2.Name = "月ToolStripMenuItem2"
        Me.月ToolStripMenuItem2.Size = New System.Drawing.Size(142, 22)
        Me.月ToolStripMenuItem2.Text = "3月"
        '
        '月ToolStripMenuItem3
        '
        Me.月ToolStripMenuItem3.Name = "月ToolStripMenuItem3"
        Me.月ToolStripMenuItem3.Size = New System.Drawing.Size(142, 22)
        Me.月ToolStripMenuItem3.Text = "4月"
        '
        '月ToolStripMenuItem4
        '
        Me.月ToolStripMenuItem4.Name = "月ToolStripMenuItem4"
        Me.月ToolStripMenuItem4.Size = New System.Drawing.Size(142, 22)
        Me.月ToolStripMenuItem4.Text = "5月"
        '
        '月ToolStripMenuItem5
        '
        Me.月ToolStripMenuItem5.Name = "月ToolStripMenuItem5"
        Me.月ToolStripMenuItem5.Size = New System.Drawing.Size(142, 22)
        Me.月ToolStripMenuItem5.Text = "6月"
        '
        '月ToolStripMenuItem6
        '
        Me.月ToolStripMenuItem6.Name = "月ToolStripMenuItem6"
        Me.月ToolStripMenuItem6.Size = New System.Drawing.Size(142, 22)
        Me.月ToolStripMenuItem6.Text = "7月"
        '
        '月ToolStripMenuItem7
        '
        Me.月ToolStripMenuItem7.Name = "月ToolStripMenuItem7"
        Me.月ToolStripMenuItem7.Size = New System.Drawing.Size(142, 22)
        Me.月ToolStripMenuItem7.Text = "8月"
        '
        '月ToolStripMenuItem8
        '
        Me.月ToolStripMenuItem8.Name = "月ToolStripMenuItem8"
        Me.月ToolStripMenuItem8.Size = New System.Drawing.Size(142, 22)
        Me.月ToolStripMenuItem8.Text = "9月"
        '
        '月ToolStripMenuItem9
        '
        Me.月ToolStripMenuItem9.Name = "月ToolStripMenuItem9"
        Me.月ToolStripMenuItem9.Size = New System.Drawing.Size(142, 22)
        Me.月ToolStripMenuItem9.Text = "10月"
        '
        '月ToolStripMenuItem10
        '
        Me.月ToolStripMenuItem10.Name = "月ToolStripMenuItem10"
        Me.月ToolStripMenuItem10.Size = New System.Drawing.Size(142, 22)
        Me.月ToolStripMenuItem10.Text = "11月"
        '
        '月ToolStripMenuItem11
        '
        Me.月ToolStripMenuItem11.Name = "月ToolStripMenuItem11"
        Me.月ToolStripMenuItem11.Size = New System.Drawing.Size(142, 22)
        Me.月ToolStripMenuItem11.Text = "12月"
        '
        '祝日定義ToolStripMenuItem
        '
        Me.祝日定義ToolStripMenuItem.Name = "祝日定義ToolStripMenuItem"
        Me.祝日定義ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.祝日定義ToolStripMenuItem.Text = "祝日定義"
        '
        '月リストToolStripMenuItem
        '
        Me.月リストToolStripMenuItem.Name = "月リストToolStripMenuItem"
        Me.月リストToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.月リストToolStripMenuItem.Text = "月リスト(&A)"
        '
        'ComboBox月
        '
        Me.ComboBox月.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox月.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox月.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox月.FormattingEnabled = True
        Me.ComboBox月.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox月.Items.AddRange(New Object() {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"})
        Me.ComboBox月.Location = New System.Drawing.Point(688, 0)
        Me.ComboBox月.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboBox月.MaxDropDownItems = 12
        Me.ComboBox月.Name = "ComboBox月"
        Me.ComboBox月.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox月.Size = New System.Drawing.Size(56, 26)
        Me.ComboBox月.TabIndex = 11
        '
        'Button上位フォルダ
        '
        Me.Button上位フォルダ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button上位フォルダ.BackColor = System.Drawing.SystemColors.Control
        Me.Button上位フォルダ.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button上位フォルダ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button上位フォルダ.Location = New System.Drawing.Point(48, 468)
        Me.Button上位フォルダ.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button上位フォルダ.Name = "Button上位フォルダ"
        Me.Button上位フォルダ.Size = New System.Drawing.Size(56, 24)
        Me.Button上位フォルダ.TabIndex = 2
        Me.Button上位フォルダ.Text = "親(&A)"
        Me.ToolTip1.SetToolTip(Me.Button上位フォルダ, "上位階層フォルダを一覧します")
        Me.Button上位フォルダ.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "folder.gif")
        Me.ImageList1.Images.SetKeyName(1, "IE.gif")
        Me.ImageList1.Images.SetKeyName(2, "scutGreen.gif")
        Me.ImageList1.Images.SetKeyName(3, "G.gif")
        Me.ImageList1.Images.SetKeyName(4, "txt.gif")
        Me.ImageList1.Images.SetKeyName(5, "DOC.gif")
        Me.ImageList1.Images.SetKeyName(6, "XLS.gif")
        Me.ImageList1.Images.SetKeyName(7, "PDF.gif")
        Me.ImageList1.Images.SetKeyName(8, "Open.gif")
        Me.ImageList1.Images.SetKeyName(9, "drirv.gif")
        '
        'Button下
        '
        Me.Button下.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button下.BackColor = System.Drawing.SystemColors.Control
        Me.Button下.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button下.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button下.Location = New System.Drawing.Point(248, 468)
        Me.Button下.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button下.Name = "Button下"
        Me.Button下.Size = New System.Drawing.Size(48, 24)
        Me.Button下.TabIndex = 6
        Me.Button下.Text = "↓(&D)"
        Me.ToolTip1.SetToolTip(Me.Button下, "下のファイルを選択します")
        Me.Button下.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(200, 468)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(48, 24)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "↑(&E)"
        Me.ToolTip1.SetToolTip(Me.Button1, "上のファイルを選択します。")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ContextMenuStripM
        '
        Me.ContextMenuStripM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.親フォルダToolStripMenuItem, Me.姉フォルダEToolStripMenuItem, Me.ToolStripMenuItem戻フォルダ, Me.妹フォルダSToolStripMenuItem, Me.ToolStripSeparator1, Me.Open実行, Me.Edit実行, Me.マイコンピュータCToolStripMenuItem, Me.一括名前変更ToolStripMenuItem, Me.ToolStripMenuItem隠す, Me.ToolStripMenuItemカレンダ表示})
        Me.ContextMenuStripM.Name = "ContextMenuStrip1"
        Me.ContextMenuStripM.Size = New System.Drawing.Size(192, 230)
        Me.ContextMenuStripM.Text = "abc"
        '
        '親フォルダToolStripMenuItem
        '
        Me.親フォルダToolStripMenuItem.Name = "親フォルダToolStripMenuItem"
        Me.親フォルダToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.親フォルダToolStripMenuItem.Text = "親フォルダ(&A)"
        '
        '姉フォルダEToolStripMenuItem
        '
        Me.姉フォルダEToolStripMenuItem.Name = "姉フォルダEToolStripMenuItem"
        Me.姉フォルダEToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.姉フォルダEToolStripMenuItem.Text = "姉フォルダ(&W)"
        '
        'ToolStripMenuItem戻フォルダ
        '
        Me.ToolStripMenuItem戻フォルダ.Name = "ToolStripMenuItem戻フォルダ"
        Me.ToolStripMenuItem戻フォルダ.Size = New System.Drawing.Size(191, 22)
        Me.ToolStripMenuItem戻フォルダ.Text = "戻フォルダ(&Z)"
        '
        '妹フォルダSToolStripMenuItem
        '
        Me.妹フォルダSToolStripMenuItem.Name = "妹フォルダSToolStripMenuItem"
        Me.妹フォルダSToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.妹フォルダSToolStripMenuItem.Text = "妹フォルダ(&S)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(188, 6)
        '
        'Open実行
        '
        Me.Open実行.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Edit実行FToolStripMenuItem, Me.Open実行ToolStripMenuItem, Me.選択ファイルの削除XToolStripMenuItem, Me.ファイル名変更RToolStripMenuItem, Me.選択ファイルの移動SToolStripMenuItem})
        Me.Open実行.Name = "Open実行"
        Me.Open実行.Size = New System.Drawing.Size(191, 22)
        Me.Open実行.Text = "選択ファイル実行(&G)"
        '
        'Edit実行FToolStripMenuItem
        '
        Me.Edit実行FToolStripMenuItem.Name = "Edit実行FToolStripMenuItem"
        Me.Edit実行FToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.Edit実行FToolStripMenuItem.Text = "選択ファイルをEDIT実行(&E)"
        '
        'Open実行ToolStripMenuItem
        '
        Me.Open実行ToolStripMenuItem.Name = "Open実行ToolStripMenuItem"
        Me.Open実行ToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.Open実行ToolStripMenuItem.Text = "選択ファイルをOPEN実行(&F)"
        '
        '選択ファイルの削除XToolStripMenuItem
        '
        Me.選択ファイルの削除XToolStripMenuItem.Name = "選択ファイルの削除XToolStripMenuItem"
        Me.選択ファイルの削除XToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.選択ファイルの削除XToolStripMenuItem.Text = "選択ファイルの削除(&D)"
        '
        'ファイル名変更RToolStripMenuItem
        '
        Me.ファイル名変更RToolStripMenuItem.Name = "ファイル名変更RToolStripMenuItem"
        Me.ファイル名変更RToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ファイル名変更RToolStripMenuItem.Text = "選択ファイル名変更(&R)"
        '
        '選択ファイルの移動SToolStripMenuItem
        '
        Me.選択ファイルの移動SToolStripMenuItem.Name = "選択ファイルの移動SToolStripMenuItem"
        Me.選択ファイルの移動SToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.選択ファイルの移動SToolStripMenuItem.Text = "選択ファイルの移動(&S)"
        '
        'Edit実行
        '
        Me.Edit実行.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.登録済フォルダから選択VToolStripMenuItem, Me.フォルダ登録ToolStripMenuItem, Me.フォルダダイアログで選択DToolStripMenuItem})
        Me.Edit実行.Name = "Edit実行"
        Me.Edit実行.Size = New System.Drawing.Size(191, 22)
        Me.Edit実行.Text = "フォルダ指定(&F)"
        '
        '登録済フォルダから選択VToolStripMenuItem
        '
        Me.登録済フォルダから選択VToolStripMenuItem.Name = "登録済フォルダから選択VToolStripMenuItem"
        Me.登録済フォルダから選択VToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.登録済フォルダから選択VToolStripMenuItem.Text = "登録済フォルダから選択(&V)"
        '
        'フォルダ登録ToolStripMenuItem
        '
        Me.フォルダ登録ToolStripMenuItem.Name = "フォルダ登録ToolStripMenuItem"
        Me.フォルダ登録ToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.フォルダ登録ToolStripMenuItem.Text = "現在のフォルダを登録記憶(&S)"
        '
        'フォルダダイアログで選択DToolStripMenuItem
        '
        Me.フォルダダイアログで選択DToolStripMenuItem.Name = "フォルダダイアログで選択DToolStripMenuItem"
        Me.フォルダダイアログで選択DToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.フォルダダイアログで選択DToolStripMenuItem.Text = "フォルダをダイアログで選択(&D)"
        '
        'マイコンピュータCToolStripMenuItem
        '
        Me.マイコンピュータCToolStripMenuItem.Name = "マイコンピュータCToolStripMenuItem"
        Me.マイコンピュータCToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.マイコンピュータCToolStripMenuItem.Text = "マイコンピュータ(&C)"
        '
        '一括名前変更ToolStripMenuItem
        '
        Me.一括名前変更ToolStripMenuItem.Name = "一括名前変更ToolStripMenuItem"
        Me.一括名前変更ToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.一括名前変更ToolStripMenuItem.Text = "一括名前変更(&R)"
        '
        'ToolStripMenuItem隠す
        '
        Me.ToolStripMenuItem隠す.Name = "ToolStripMenuItem隠す"
        Me.ToolStripMenuItem隠す.Size = New System.Drawing.Size(191, 22)
        Me.ToolStripMenuItem隠す.Text = "下行を隠す(&V)"
        '
        'ToolStripMenuItemカレンダ表示
        '
        Me.ToolStripMenuItemカレンダ表示.Name = "ToolStripMenuItemカレンダ表示"
        Me.ToolStripMenuItemカレンダ表示.Size = New System.Drawing.Size(191, 22)
        Me.ToolStripMenuItemカレンダ表示.Text = "日付リスト表示(&X)"
        '
        'ContextMenuStripPictureBox
        '
        Me.ContextMenuStripPictureBox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.切取保存ToolStripMenuItem, Me.保存ToolStripMenuItem, Me.左回転ToolStripMenuItem, Me.右回転ToolStripMenuItem, Me.半回転DToolStripMenuItem, Me.上下反転CToolStripMenuItem, Me.左右反転GToolStripMenuItem, Me.次のファイルへDToolStripMenuItem})
        Me.ContextMenuStripPictureBox.Name = "ContextMenuStripPictureBox"
        Me.ContextMenuStripPictureBox.Size = New System.Drawing.Size(180, 180)
        '
        '切取保存ToolStripMenuItem
        '
        Me.切取保存ToolStripMenuItem.Name = "切取保存ToolStripMenuItem"
        Me.切取保存ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.切取保存ToolStripMenuItem.Text = "切取保存(&A)"
        '
        '保存ToolStripMenuItem
        '
        Me.保存ToolStripMenuItem.Name = "保存ToolStripMenuItem"
        Me.保存ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.保存ToolStripMenuItem.Text = "保存(&S)"
        '
        '左回転ToolStripMenuItem
        '
        Me.左回転ToolStripMenuItem.Name = "左回転ToolStripMenuItem"
        Me.左回転ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.左回転ToolStripMenuItem.Text = "左90°回転(&X)"
        '
        '右回転ToolStripMenuItem
        '
        Me.右回転ToolStripMenuItem.Name = "右回転ToolStripMenuItem"
        Me.右回転ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.右回転ToolStripMenuItem.Text = "右90°回転(&V)"
        '
        '半回転DToolStripMenuItem
        '
        Me.半回転DToolStripMenuItem.Name = "半回転DToolStripMenuItem"
        Me.半回転DToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.半回転DToolStripMenuItem.Text = "180°回転(&C)"
        '
        '上下反転CToolStripMenuItem
        '
        Me.上下反転CToolStripMenuItem.Name = "上下反転CToolStripMenuItem"
        Me.上下反転CToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.上下反転CToolStripMenuItem.Text = "上下反転(&E)"
        '
        '左右反転GToolStripMenuItem
        '
        Me.左右反転GToolStripMenuItem.Name = "左右反転GToolStripMenuItem"
        Me.左右反転GToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.左右反転GToolStripMenuItem.Text = "左右反転(&F)"
        '
        '次のファイルへDToolStripMenuItem
        '
        Me.次のファイルへDToolStripMenuItem.Name = "次のファイルへDToolStripMenuItem"
        Me.次のファイルへDToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.次のファイルへDToolStripMenuItem.Text = "次のファイルへ(&D)"
        '
        'Button開
        '
        Me.Button開.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button開.BackColor = System.Drawing.SystemColors.Control
        Me.Button開.ContextMenuStrip = Me.ContextMenuStripM
        Me.Button開.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button開.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button開.Location = New System.Drawing.Point(296, 468)
        Me.Button開.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button開.Name = "Button開"
        Me.Button開.Size = New System.Drawing.Size(48, 24)
        Me.Button開.TabIndex = 8
        Me.Button開.Text = "開(&G)"
        Me.ToolTip1.SetToolTip(Me.Button開, "選択ファイルを実行します")
        Me.Button開.UseVisualStyleBackColor = False
        '
        'Button妹
        '
        Me.Button妹.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button妹.BackColor = System.Drawing.SystemColors.Control
        Me.Button妹.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button妹.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button妹.Location = New System.Drawing.Point(152, 468)
        Me.Button妹.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button妹.Name = "Button妹"
        Me.Button妹.Size = New System.Drawing.Size(48, 24)
        Me.Button妹.TabIndex = 35
        Me.Button妹.Text = "妹(&S)"
        Me.ToolTip1.SetToolTip(Me.Button妹, "選択ファイルを移動か複写します")
        Me.Button妹.UseVisualStyleBackColor = False
        '
        'Button隠す
        '
        Me.Button隠す.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button隠す.BackColor = System.Drawing.SystemColors.Control
        Me.Button隠す.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button隠す.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button隠す.Location = New System.Drawing.Point(528, 468)
        Me.Button隠す.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button隠す.Name = "Button隠す"
        Me.Button隠す.Size = New System.Drawing.Size(57, 24)
        Me.Button隠す.TabIndex = 38
        Me.Button隠す.Text = "隠(&V)"
        Me.ToolTip1.SetToolTip(Me.Button隠す, "コマンドボタンを隠します。")
        Me.Button隠す.UseVisualStyleBackColor = False
        '
        'Buttonカレンダー表示
        '
        Me.Buttonカレンダー表示.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonカレンダー表示.BackColor = System.Drawing.SystemColors.Control
        Me.Buttonカレンダー表示.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Buttonカレンダー表示.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Buttonカレンダー表示.Location = New System.Drawing.Point(552, 468)
        Me.Buttonカレンダー表示.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Buttonカレンダー表示.Name = "Buttonカレンダー表示"
        Me.Buttonカレンダー表示.Size = New System.Drawing.Size(64, 24)
        Me.Buttonカレンダー表示.TabIndex = 40
        Me.Buttonカレンダー表示.Text = "日付(&X)"
        Me.ToolTip1.SetToolTip(Me.Buttonカレンダー表示, "カレンダを表示します")
        Me.Buttonカレンダー表示.UseVisualStyleBackColor = False
        '
        'Buttonフォルダ関連
        '
        Me.Buttonフォルダ関連.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Buttonフォルダ関連.BackColor = System.Drawing.SystemColors.Control
        Me.Buttonフォルダ関連.ContextMenuStrip = Me.ContextMenuStripM
        Me.Buttonフォルダ関連.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Buttonフォルダ関連.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Buttonフォルダ関連.Location = New System.Drawing.Point(344, 468)
        Me.Buttonフォルダ関連.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Buttonフォルダ関連.Name = "Buttonフォルダ関連"
        Me.Buttonフォルダ関連.Size = New System.Drawing.Size(121, 24)
        Me.Buttonフォルダ関連.TabIndex = 42
        Me.Buttonフォルダ関連.Text = "フォルダ関連(&F)"
        Me.ToolTip1.SetToolTip(Me.Buttonフォルダ関連, "選択ファイルを実行します")
        Me.Buttonフォルダ関連.UseVisualStyleBackColor = False
        '
        'ListBoxFiles
        '
        Me.ListBoxFiles.AllowDrop = True
        Me.ListBoxFiles.BackColor = System.Drawing.Color.White
        Me.ListBoxFiles.ContextMenuStrip = Me.ContextMenuStripM
        Me.ListBoxFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxFiles.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ListBoxFiles.Font = New System.Drawing.Font("メイリオ", 9.75!)
        Me.ListBoxFiles.ForeColor = System.Drawing.Color.Black
        Me.ListBoxFiles.FormattingEnabled = True
        Me.ListBoxFiles.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ListBoxFiles.IntegralHeight = False
        Me.ListBoxFiles.ItemHeight = 20
        Me.ListBoxFiles.Location = New System.Drawing.Point(0, 0)
        Me.ListBoxFiles.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ListBoxFiles.Name = "ListBoxFiles"
        Me.ListBoxFiles.Size = New System.Drawing.Size(180, 468)
        Me.ListBoxFiles.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ListBoxFiles, "マイコンピュータからドラッグドロップできます。")
        '
        'Button戻る
        '
        Me.Button戻る.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button戻る.BackColor = System.Drawing.SystemColors.Control
        Me.Button戻る.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button戻る.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button戻る.Location = New System.Drawing.Point(0, 468)
        Me.Button戻る.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button戻る.Name = "Button戻る"
        Me.Button戻る.Size = New System.Drawing.Size(48, 24)
        Me.Button戻る.TabIndex = 43
        Me.Button戻る.Text = "戻(&Z)"
        Me.ToolTip1.SetToolTip(Me.Button戻る, "選択ファイルを移動か複写します")
        Me.Button戻る.UseVisualStyleBackColor = False
        '
        'Button姉
        '
        Me.Button姉.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button姉.BackColor = System.Drawing.SystemColors.Control
        Me.Button姉.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button姉.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button姉.Location = New System.Drawing.Point(103, 468)
        Me.Button姉.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button姉.Name = "Button姉"
        Me.Button姉.Size = New System.Drawing.Size(49, 24)
        Me.Button姉.TabIndex = 44
        Me.Button姉.Text = "姉(&w)"
        Me.ToolTip1.SetToolTip(Me.Button姉, "選択ファイルを移動か複写します")
        Me.Button姉.UseVisualStyleBackColor = False
        '
        'Button説明
        '
        Me.Button説明.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button説明.BackColor = System.Drawing.SystemColors.Control
        Me.Button説明.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button説明.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button説明.Location = New System.Drawing.Point(464, 468)
        Me.Button説明.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button説明.Name = "Button説明"
        Me.Button説明.Size = New System.Drawing.Size(64, 24)
        Me.Button説明.TabIndex = 34
        Me.Button説明.Text = "説明(&T)"
        Me.Button説明.UseVisualStyleBackColor = False
        '
        'ContextMenuStripフォルダ
        '
        Me.ContextMenuStripフォルダ.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem親フォルダ, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripSeparator2, Me.ToolStripMenuItemフォルダ指定, Me.フォルダ選択SToolStripMenuItem, Me.フォルダ記憶WToolStripMenuItem, Me.フォルダをダイアログで選択DToolStripMenuItem})
        Me.ContextMenuStripフォルダ.Name = "ContextMenuStrip1"
        Me.ContextMenuStripフォルダ.ShowImageMargin = False
        Me.ContextMenuStripフォルダ.Size = New System.Drawing.Size(154, 164)
        Me.ContextMenuStripフォルダ.Text = "フォルダ指定"
        '
        'ToolStripMenuItem親フォルダ
        '
        Me.ToolStripMenuItem親フォルダ.Name = "ToolStripMenuItem親フォルダ"
        Me.ToolStripMenuItem親フォルダ.Size = New System.Drawing.Size(153, 22)
        Me.ToolStripMenuItem親フォルダ.Text = "親フォルダ(&A)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(153, 22)
        Me.ToolStripMenuItem3.Text = "姉フォルダ(&W)"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(153, 22)
        Me.ToolStripMenuItem4.Text = "妹フォルダ(&S)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(150, 6)
        '
        'ToolStripMenuItemフォルダ指定
        '
        Me.ToolStripMenuItemフォルダ指定.Name = "ToolStripMenuItemフォルダ指定"
        Me.ToolStripMenuItemフォルダ指定.Size = New System.Drawing.Size(153, 22)
        Me.ToolStripMenuItemフォルダ指定.Text = "フォルダ指定(&F)"
        '
        'フォルダ選択SToolStripMenuItem
        '
        Me.フォルダ選択SToolStripMenuItem.Name = "フォルダ選択SToolStripMenuItem"
        Me.フォルダ選択SToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.フォルダ選択SToolStripMenuItem.Text = "フォルダ選択(&S)"
        '
        'フォルダ記憶WToolStripMenuItem
        '
        Me.フォルダ記憶WToolStripMenuItem.Name = "フォルダ記憶WToolStripMenuItem"
        Me.フォルダ記憶WToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.フォルダ記憶WToolStripMenuItem.Text = "フォルダ記憶(&W)"
        '
        'フォルダをダイアログで選択DToolStripMenuItem
        '
        Me.フォルダをダイアログで選択DToolStripMenuItem.Name = "フォルダをダイアログで選択DToolStripMenuItem"
        Me.フォルダをダイアログで選択DToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.フォルダをダイアログで選択DToolStripMenuItem.Text = "ダイアログ選択(&X)"
        '
        'ListBox月リスト
        '
        Me.ListBox月リスト.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox月リスト.BackColor = System.Drawing.Color.White
        Me.ListBox月リスト.ContextMenuStrip = Me.ContextMenuStrip月リスト
        Me.ListBox月リスト.Font = New System.Drawing.Font("メイリオ", 9.75!)
        Me.ListBox月リスト.ForeColor = System.Drawing.Color.Black
        Me.ListBox月リスト.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ListBox月リスト.IntegralHeight = False
        Me.ListBox月リスト.ItemHeight = 20
        Me.ListBox月リスト.Items.AddRange(New Object() {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"})
        Me.ListBox月リスト.Location = New System.Drawing.Point(615, 28)
        Me.ListBox月リスト.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.ListBox月リスト.Name = "ListBox月リスト"
        Me.ListBox月リスト.Size = New System.Drawing.Size(128, 436)
        Me.ListBox月リスト.TabIndex = 41
        '
        'ContextMenuStrip月リスト
        '
        Me.ContextMenuStrip月リスト.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.前年ToolStripMenuItem, Me.翌年ToolStripMenuItem, Me.日付リストToolStripMenuItem, Me.S書式設定ToolStripMenuItem})
        Me.ContextMenuStrip月リスト.Name = "ContextMenuStrip月リスト"
        Me.ContextMenuStrip月リスト.Size = New System.Drawing.Size(149, 92)
        '
        '前年ToolStripMenuItem
        '
        Me.前年ToolStripMenuItem.Name = "前年ToolStripMenuItem"
        Me.前年ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.前年ToolStripMenuItem.Text = "E 前年"
        '
        '翌年ToolStripMenuItem
        '
        Me.翌年ToolStripMenuItem.Name = "翌年ToolStripMenuItem"
        Me.翌年ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.翌年ToolStripMenuItem.Text = "D 翌年"
        '
        '日付リストToolStripMenuItem
        '
        Me.日付リストToolStripMenuItem.Name = "日付リストToolStripMenuItem"
        Me.日付リストToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.日付リストToolStripMenuItem.Text = "A 日付リスト"
        '
        'S書式設定ToolStripMenuItem
        '
        Me.S書式設定ToolStripMenuItem.Name = "S書式設定ToolStripMenuItem"
        Me.S書式設定ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.S書式設定ToolStripMenuItem.Text = "S 書式設定"
        '
        'ContextMenuStrip選択ファイル
        '
        Me.ContextMenuStrip選択ファイル.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイル切り取りXToolStripMenuItem, Me.ファイルコピーCToolStripMenuItem, Me.ファイル貼り付けVToolStripMenuItem, Me.ファイル削除DToolStripMenuItem, Me.ファイル名変更RToolStripMenuItem1, Me.ファイル転送SToolStripMenuItem})
        Me.ContextMenuStrip選択ファイル.Name = "ContextMenuStrip選択ファイル"
        Me.ContextMenuStrip選択ファイル.Size = New System.Drawing.Size(191, 136)
        '
        'ファイル切り取りXToolStripMenuItem
        '
        Me.ファイル切り取りXToolStripMenuItem.Name = "ファイル切り取りXToolStripMenuItem"
        Me.ファイル切り取りXToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ファイル切り取りXToolStripMenuItem.Text = "ファイル切り取り(&X)"
        '
        'ファイルコピーCToolStripMenuItem
        '
        Me.ファイルコピーCToolStripMenuItem.Name = "ファイルコピーCToolStripMenuItem"
        Me.ファイルコピーCToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ファイルコピーCToolStripMenuItem.Text = "ファイルコピー(&C)"
        '
        'ファイル貼り付けVToolStripMenuItem
        '
        Me.ファイル貼り付けVToolStripMenuItem.Name = "ファイル貼り付けVToolStripMenuItem"
        Me.ファイル貼り付けVToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ファイル貼り付けVToolStripMenuItem.Text = "ファイル貼り付け(&V)"
        '
        'ファイル削除DToolStripMenuItem
        '
        Me.ファイル削除DToolStripMenuItem.Name = "ファイル削除DToolStripMenuItem"
        Me.ファイル削除DToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ファイル削除DToolStripMenuItem.Text = "ファイル削除(&D)"
        '
        'ファイル名変更RToolStripMenuItem1
        '
        Me.ファイル名変更RToolStripMenuItem1.Name = "ファイル名変更RToolStripMenuItem1"
        Me.ファイル名変更RToolStripMenuItem1.Size = New System.Drawing.Size(190, 22)
        Me.ファイル名変更RToolStripMenuItem1.Text = "ファイル名変更(&R)"
        '
        'ファイル転送SToolStripMenuItem
        '
        Me.ファイル転送SToolStripMenuItem.Name = "ファイル転送SToolStripMenuItem"
        Me.ファイル転送SToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ファイル転送SToolStripMenuItem.Text = "ファイル転送(&S)"
        '
        'ComboBox日付実行モード
        '
        Me.ComboBox日付実行モード.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox日付実行モード.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "日付実行モード", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox日付実行モード.FormattingEnabled = True
        Me.ComboBox日付実行モード.Items.AddRange(New Object() {"ファイル名変更", "タイムスタンプ変更", "ファイル新規作成"})
        Me.ComboBox日付実行モード.Location = New System.Drawing.Point(618, 468)
        Me.ComboBox日付実行モード.Name = "ComboBox日付実行モード"
        Me.ComboBox日付実行モード.Size = New System.Drawing.Size(128, 25)
        Me.ComboBox日付実行モード.TabIndex = 37
        Me.ComboBox日付実行モード.Text = My.MySettings.Default.日付実行モード
        '
        'SplitContainer1
        '
        Me.SplitContainer1.AllowDrop = True
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.DataBindings.Add(New System.Windows.Forms.Binding("SplitterDistance", My.MySettings.Default, "分離位置", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListBoxFiles)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PictureBoxIcon)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelTEST)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PictureBox1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.WebBrowser表示)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBox表示)
        Me.SplitContainer1.Size = New System.Drawing.Size(608, 468)
        Me.SplitContainer1.SplitterDistance = My.MySettings.Default.分離位置
        Me.SplitContainer1.SplitterWidth = 3
        Me.SplitContainer1.TabIndex = 31
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(208, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 17)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "　　　"
        '
        'PictureBoxIcon
        '
        Me.PictureBoxIcon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxIcon.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxIcon.Name = "PictureBoxIcon"
        Me.PictureBoxIcon.Size = New System.Drawing.Size(425, 468)
        Me.PictureBoxIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxIcon.TabIndex = 33
        Me.PictureBoxIcon.TabStop = False
        '
        'LabelTEST
        '
        Me.LabelTEST.AutoSize = True
        Me.LabelTEST.ForeColor = System.Drawing.Color.Red
        Me.LabelTEST.Location = New System.Drawing.Point(128, 12)
        Me.LabelTEST.Name = "LabelTEST"
        Me.LabelTEST.Size = New System.Drawing.Size(0, 17)
        Me.LabelTEST.TabIndex = 45
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(425, 468)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 28
        Me.PictureBox1.TabStop = False
        '
        'WebBrowser表示
        '
        Me.WebBrowser表示.ContextMenuStrip = Me.ContextMenuStripPictureBox
        Me.WebBrowser表示.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser表示.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser表示.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowser表示.MinimumSize = New System.Drawing.Size(16, 22)
        Me.WebBrowser表示.Name = "WebBrowser表示"
        Me.WebBrowser表示.Size = New System.Drawing.Size(425, 468)
        Me.WebBrowser表示.TabIndex = 0
        '
        'TextBox表示
        '
        Me.TextBox表示.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox表示.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox表示.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox表示.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox表示.Location = New System.Drawing.Point(0, 0)
        Me.TextBox表示.Margin = New System.Windows.Forms.Padding(8, 3, 8, 3)
        Me.TextBox表示.Multiline = True
        Me.TextBox表示.Name = "TextBox表示"
        Me.TextBox表示.ReadOnly = True
        Me.TextBox表示.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox表示.Size = New System.Drawing.Size(425, 468)
        Me.TextBox表示.TabIndex = 25
        '
        'DataSet設定
        '
        Me.DataSet設定.DataSetName = "DataSet1"
        Me.DataSet設定.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Format文字列BindingSource2
        '
        Me.Format文字列BindingSource2.DataMember = "Format文字列"
        Me.Format文字列BindingSource2.DataSource = Me.DataSet設定
        '
        'Format文字列BindingSource1
        '
        Me.Format文字列BindingSource1.DataMember = "Format文字列"
        Me.Format文字列BindingSource1.DataSource = Me.DataSet設定
        '
        'Format文字列BindingSource
        '
        Me.Format文字列BindingSource.DataMember = "Format文字列"
        Me.Format文字列BindingSource.DataSource = Me.DataSet設定
        '
        'DataSetWork1
        '
        Me.DataSetWork1.DataSetName = "DataSetWork"
        Me.DataSetWork1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(746, 491)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.NumericUpDown年)
        Me.Controls.Add(Me.ComboBox月)
        Me.Controls.Add(Me.ListBox日付)
        Me.Controls.Add(Me.ListBox月リスト)
        Me.Controls.Add(Me.Button戻る)
        Me.Controls.Add(Me.Button上位フォルダ)
        Me.Controls.Add(Me.Button妹)
        Me.Controls.Add(Me.Button隠す)
        Me.Controls.Add(Me.Button説明)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button下)
        Me.Controls.Add(Me.Buttonフォルダ関連)
        Me.Controls.Add(Me.Button開)
        Me.Controls.Add(Me.Button姉)
        Me.Controls.Add(Me.ComboBox日付実行モード)
        Me.Controls.Add(Me.Buttonカレンダー表示)
        Me.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MinimumSize = New System.Drawing.Size(754, 300)
        Me.Name = "Form1"
        Me.Text = "日付ファイル"
        CType(Me.NumericUpDown年, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip日付.ResumeLayout(False)
        Me.ContextMenuStripM.ResumeLayout(False)
        Me.ContextMenuStripPictureBox.ResumeLayout(False)
        Me.ContextMenuStripフォルダ.ResumeLayout(False)
        Me.ContextMenuStrip月リスト.ResumeLayout(False)
        Me.ContextMenuStrip選択ファイル.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet設定, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Format文字列BindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Format文字列BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Format文字列BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetWork1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
