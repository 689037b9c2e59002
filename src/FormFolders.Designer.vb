<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFolders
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
        Me.FoldersDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataSet1 = New DateFiles.DataSet1()
        Me.FoldersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.名前DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FolderDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.FoldersDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FoldersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FoldersDataGridView
        '
        Me.FoldersDataGridView.AutoGenerateColumns = False
        Me.FoldersDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.FoldersDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.FoldersDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.名前DataGridViewTextBoxColumn, Me.FolderDataGridViewTextBoxColumn})
        Me.FoldersDataGridView.DataSource = Me.FoldersBindingSource
        Me.FoldersDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FoldersDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.FoldersDataGridView.Name = "FoldersDataGridView"
        Me.FoldersDataGridView.RowTemplate.Height = 21
        Me.FoldersDataGridView.Size = New System.Drawing.Size(674, 407)
        Me.FoldersDataGridView.TabIndex = 1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'FoldersBindingSource
        '
        Me.FoldersBindingSource.DataMember = "Folders"
        Me.FoldersBindingSource.DataSource = Me.DataSet1
        '
        '名前DataGridViewTextBoxColumn
        '
        Me.名前DataGridViewTextBoxColumn.DataPropertyName = "名前"
        Me.名前DataGridViewTextBoxColumn.FillWeight = 50.76142!
        Me.名前DataGridViewTextBoxColumn.HeaderText = "名前"
        Me.名前DataGridViewTextBoxColumn.Name = "名前DataGridViewTextBoxColumn"
        '
        'FolderDataGridViewTextBoxColumn
        '
        Me.FolderDataGridViewTextBoxColumn.DataPropertyName = "Folder"
        Me.FolderDataGridViewTextBoxColumn.FillWeight = 149.2386!
        Me.FolderDataGridViewTextBoxColumn.HeaderText = "フォルダ パス"
        Me.FolderDataGridViewTextBoxColumn.MinimumWidth = 100
        Me.FolderDataGridViewTextBoxColumn.Name = "FolderDataGridViewTextBoxColumn"
        '
        'FormFolders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(674, 407)
        Me.Controls.Add(Me.FoldersDataGridView)
        Me.Name = "FormFolders"
        Me.Text = "Folder記録 list"
        CType(Me.FoldersDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FoldersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FoldersDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents 名前DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FolderDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FoldersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As DateFiles.DataSet1
End Class
