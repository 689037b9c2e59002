<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form定義文字列編集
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
        Me.DataGridViewFormat文字列 = New System.Windows.Forms.DataGridView()
        Me.StrDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet11 = New DateFiles.DataSet1()
        Me.Button登録 = New System.Windows.Forms.Button()
        Me.Button説明 = New System.Windows.Forms.Button()
        Me.Button上へ移動 = New System.Windows.Forms.Button()
        Me.Button下へ移動 = New System.Windows.Forms.Button()
        CType(Me.DataGridViewFormat文字列, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewFormat文字列
        '
        Me.DataGridViewFormat文字列.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewFormat文字列.AutoGenerateColumns = False
        Me.DataGridViewFormat文字列.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridViewFormat文字列.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DataGridViewFormat文字列.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewFormat文字列.ColumnHeadersVisible = False
        Me.DataGridViewFormat文字列.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StrDataGridViewTextBoxColumn})
        Me.DataGridViewFormat文字列.DataSource = Me.BindingSource1
        Me.DataGridViewFormat文字列.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewFormat文字列.Name = "DataGridViewFormat文字列"
        Me.DataGridViewFormat文字列.RowHeadersWidth = 30
        Me.DataGridViewFormat文字列.RowTemplate.Height = 21
        Me.DataGridViewFormat文字列.Size = New System.Drawing.Size(413, 212)
        Me.DataGridViewFormat文字列.TabIndex = 4
        '
        'StrDataGridViewTextBoxColumn
        '
        Me.StrDataGridViewTextBoxColumn.DataPropertyName = "str"
        Me.StrDataGridViewTextBoxColumn.HeaderText = "str"
        Me.StrDataGridViewTextBoxColumn.Name = "StrDataGridViewTextBoxColumn"
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "新規作成定義"
        Me.BindingSource1.DataSource = Me.DataSet11
        '
        'DataSet11
        '
        Me.DataSet11.DataSetName = "DataSet1"
        Me.DataSet11.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button登録
        '
        Me.Button登録.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button登録.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button登録.Location = New System.Drawing.Point(285, 216)
        Me.Button登録.Name = "Button登録"
        Me.Button登録.Size = New System.Drawing.Size(115, 27)
        Me.Button登録.TabIndex = 6
        Me.Button登録.Text = "登録(&S)"
        Me.Button登録.UseVisualStyleBackColor = True
        '
        'Button説明
        '
        Me.Button説明.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button説明.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button説明.Location = New System.Drawing.Point(8, 216)
        Me.Button説明.Name = "Button説明"
        Me.Button説明.Size = New System.Drawing.Size(80, 27)
        Me.Button説明.TabIndex = 7
        Me.Button説明.Text = "説明(&A)"
        Me.Button説明.UseVisualStyleBackColor = True
        '
        'Button上へ移動
        '
        Me.Button上へ移動.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button上へ移動.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button上へ移動.Location = New System.Drawing.Point(112, 216)
        Me.Button上へ移動.Name = "Button上へ移動"
        Me.Button上へ移動.Size = New System.Drawing.Size(80, 27)
        Me.Button上へ移動.TabIndex = 8
        Me.Button上へ移動.Text = "↑上へ移動(&E)"
        Me.Button上へ移動.UseVisualStyleBackColor = True
        '
        'Button下へ移動
        '
        Me.Button下へ移動.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button下へ移動.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button下へ移動.Location = New System.Drawing.Point(192, 216)
        Me.Button下へ移動.Name = "Button下へ移動"
        Me.Button下へ移動.Size = New System.Drawing.Size(80, 27)
        Me.Button下へ移動.TabIndex = 9
        Me.Button下へ移動.Text = "↓下へ移動(&D)"
        Me.Button下へ移動.UseVisualStyleBackColor = True
        '
        'Form定義文字列編集
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(413, 248)
        Me.Controls.Add(Me.Button下へ移動)
        Me.Controls.Add(Me.Button上へ移動)
        Me.Controls.Add(Me.Button説明)
        Me.Controls.Add(Me.Button登録)
        Me.Controls.Add(Me.DataGridViewFormat文字列)
        Me.Name = "Form定義文字列編集"
        Me.Text = "定義文字列編集"
        CType(Me.DataGridViewFormat文字列, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewFormat文字列 As System.Windows.Forms.DataGridView
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents StrDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataSet11 As DateFiles.DataSet1
    Friend WithEvents Button登録 As System.Windows.Forms.Button
    Friend WithEvents Button説明 As System.Windows.Forms.Button
    Friend WithEvents Button上へ移動 As System.Windows.Forms.Button
    Friend WithEvents Button下へ移動 As System.Windows.Forms.Button
End Class
