Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents 月ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 月ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 月ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 月ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 月ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 月ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 月ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 月ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripフォルダ As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem親フォルダ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemフォルダ指定 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents フォルダをダイアログで選択DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents フォルダ選択SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents フォルダ記憶WToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button妹 As System.Windows.Forms.Button
    Friend WithEvents 次のファイルへDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 祝日定義ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox日付実行モード As System.Windows.Forms.ComboBox
    Friend WithEvents Button隠す As System.Windows.Forms.Button
    Friend WithEvents Buttonカレンダー表示 As System.Windows.Forms.Button
    Friend WithEvents ListBox月リスト As System.Windows.Forms.ListBox
    Friend WithEvents ContextMenuStrip月リスト As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 前年ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 翌年ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 日付リストToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 月リストToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents S書式設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイル名変更RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip選択ファイル As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ファイル切り取りXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイルコピーCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイル貼り付けVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイル削除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイル名変更RToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイル転送SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents マイコンピュータCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 選択ファイルの移動SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 一括名前変更ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Buttonフォルダ関連 As System.Windows.Forms.Button
    Friend WithEvents Button戻る As System.Windows.Forms.Button
    Friend WithEvents Button姉 As System.Windows.Forms.Button
    Friend WithEvents LabelTEST As System.Windows.Forms.Label
    Friend WithEvents DataSetWork1 As DateFiles.DataSetWork
    Friend WithEvents ToolStripMenuItem戻フォルダ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem隠す As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemカレンダ表示 As System.Windows.Forms.ToolStripMenuItem

End Class
