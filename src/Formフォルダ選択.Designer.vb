Option Strict On
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formフォルダ選択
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formフォルダ選択))
        Me.ListBoxFolders = New System.Windows.Forms.ListBox()
        Me.FoldersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New DateFiles.DataSet1()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        CType(Me.FoldersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBoxFolders
        '
        Me.ListBoxFolders.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBoxFolders.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.FoldersBindingSource, "Folder", True))
        Me.ListBoxFolders.DataSource = Me.FoldersBindingSource
        Me.ListBoxFolders.DisplayMember = "Folder"
        Me.ListBoxFolders.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBoxFolders.FormattingEnabled = True
        Me.ListBoxFolders.ItemHeight = 18
        Me.ListBoxFolders.Location = New System.Drawing.Point(0, 0)
        Me.ListBoxFolders.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListBoxFolders.Name = "ListBoxFolders"
        Me.ListBoxFolders.Size = New System.Drawing.Size(481, 184)
        Me.ListBoxFolders.TabIndex = 0
        Me.ListBoxFolders.ValueMember = "Folder"
        '
        'FoldersBindingSource
        '
        Me.FoldersBindingSource.DataMember = "Folders"
        Me.FoldersBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ButtonOK
        '
        Me.ButtonOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonOK.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.ButtonOK.Location = New System.Drawing.Point(112, 210)
        Me.ButtonOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(121, 42)
        Me.ButtonOK.TabIndex = 1
        Me.ButtonOK.Text = "Ｏ Ｋ  (&A)"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.ButtonCancel.Location = New System.Drawing.Point(252, 210)
        Me.ButtonCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(131, 42)
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "キャンセル (&C)"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'Formフォルダ選択
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(478, 260)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ListBoxFolders)
        Me.Font = My.MySettings.Default.Font9
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Formフォルダ選択"
        Me.Text = "フォルダ選択"
        CType(Me.FoldersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBoxFolders As System.Windows.Forms.ListBox
    Friend WithEvents FoldersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As DateFiles.DataSet1
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
