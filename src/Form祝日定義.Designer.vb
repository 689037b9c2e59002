<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form祝日定義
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
        Me.components = New System.ComponentModel.Container
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.祭日CDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.祭日名DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.月DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.日DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.開始年DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.終了年DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.計算種別DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.祝日定義BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.暦DataSet = New DateFiles.暦DataSet
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.祝日定義BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.暦DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.祭日CDDataGridViewTextBoxColumn, Me.祭日名DataGridViewTextBoxColumn, Me.月DataGridViewTextBoxColumn, Me.日DataGridViewTextBoxColumn, Me.開始年DataGridViewTextBoxColumn, Me.終了年DataGridViewTextBoxColumn, Me.計算種別DataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.祝日定義BindingSource
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(650, 324)
        Me.DataGridView1.TabIndex = 0
        '
        '祭日CDDataGridViewTextBoxColumn
        '
        Me.祭日CDDataGridViewTextBoxColumn.DataPropertyName = "祭日CD"
        Me.祭日CDDataGridViewTextBoxColumn.HeaderText = "CD"
        Me.祭日CDDataGridViewTextBoxColumn.Name = "祭日CDDataGridViewTextBoxColumn"
        Me.祭日CDDataGridViewTextBoxColumn.Width = 40
        '
        '祭日名DataGridViewTextBoxColumn
        '
        Me.祭日名DataGridViewTextBoxColumn.DataPropertyName = "祭日名"
        Me.祭日名DataGridViewTextBoxColumn.HeaderText = "祭日名"
        Me.祭日名DataGridViewTextBoxColumn.Name = "祭日名DataGridViewTextBoxColumn"
        Me.祭日名DataGridViewTextBoxColumn.Width = 200
        '
        '月DataGridViewTextBoxColumn
        '
        Me.月DataGridViewTextBoxColumn.DataPropertyName = "月"
        Me.月DataGridViewTextBoxColumn.HeaderText = "月"
        Me.月DataGridViewTextBoxColumn.Name = "月DataGridViewTextBoxColumn"
        Me.月DataGridViewTextBoxColumn.Width = 40
        '
        '日DataGridViewTextBoxColumn
        '
        Me.日DataGridViewTextBoxColumn.DataPropertyName = "日"
        Me.日DataGridViewTextBoxColumn.HeaderText = "日"
        Me.日DataGridViewTextBoxColumn.Name = "日DataGridViewTextBoxColumn"
        Me.日DataGridViewTextBoxColumn.Width = 40
        '
        '開始年DataGridViewTextBoxColumn
        '
        Me.開始年DataGridViewTextBoxColumn.DataPropertyName = "開始年"
        Me.開始年DataGridViewTextBoxColumn.HeaderText = "開始年"
        Me.開始年DataGridViewTextBoxColumn.Name = "開始年DataGridViewTextBoxColumn"
        Me.開始年DataGridViewTextBoxColumn.Width = 60
        '
        '終了年DataGridViewTextBoxColumn
        '
        Me.終了年DataGridViewTextBoxColumn.DataPropertyName = "終了年"
        Me.終了年DataGridViewTextBoxColumn.HeaderText = "終了年"
        Me.終了年DataGridViewTextBoxColumn.Name = "終了年DataGridViewTextBoxColumn"
        Me.終了年DataGridViewTextBoxColumn.Width = 60
        '
        '計算種別DataGridViewTextBoxColumn
        '
        Me.計算種別DataGridViewTextBoxColumn.DataPropertyName = "計算種別"
        Me.計算種別DataGridViewTextBoxColumn.HeaderText = "計算種別"
        Me.計算種別DataGridViewTextBoxColumn.Name = "計算種別DataGridViewTextBoxColumn"
        Me.計算種別DataGridViewTextBoxColumn.Width = 40
        '
        '祝日定義BindingSource
        '
        Me.祝日定義BindingSource.DataMember = "祝日定義"
        Me.祝日定義BindingSource.DataSource = Me.暦DataSet
        '
        '暦DataSet
        '
        Me.暦DataSet.DataSetName = "暦DataSet"
        Me.暦DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Form祝日定義
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 324)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "Form祝日定義"
        Me.Text = "Form祝日定義"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.祝日定義BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.暦DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents 祝日定義BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 暦DataSet As DateFiles.暦DataSet
    Friend WithEvents 祭日CDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 祭日名DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 月DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 日DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 開始年DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 終了年DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 計算種別DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
