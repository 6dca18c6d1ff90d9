<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm07_00_InfoMedicalInstitut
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm07_00_InfoMedicalInstitut))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.tb_脚注 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.dgv_実施医療機関ごとの事項 = New System.Windows.Forms.DataGridView()
        Me.col_順序番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.所在地1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_所在地2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_業者コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Btn_Import_InfoQuantitiesInvestProduct = New System.Windows.Forms.Button()
        Me.Btn_Import_InfoEachMedicalInstitut = New System.Windows.Forms.Button()
        Me.btn_Add_InfoEachMedicalInstitut = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        CType(Me.dgv_実施医療機関ごとの事項, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox18)
        Me.Panel1.Controls.Add(Me.dgv_実施医療機関ごとの事項)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Location = New System.Drawing.Point(9, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1083, 514)
        Me.Panel1.TabIndex = 12
        '
        'GroupBox18
        '
        Me.GroupBox18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox18.Controls.Add(Me.tb_脚注)
        Me.GroupBox18.Controls.Add(Me.Button1)
        Me.GroupBox18.Controls.Add(Me.Label24)
        Me.GroupBox18.Location = New System.Drawing.Point(13, 454)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(1056, 47)
        Me.GroupBox18.TabIndex = 9
        Me.GroupBox18.TabStop = False
        '
        'tb_脚注
        '
        Me.tb_脚注.Location = New System.Drawing.Point(177, 16)
        Me.tb_脚注.Name = "tb_脚注"
        Me.tb_脚注.Size = New System.Drawing.Size(800, 19)
        Me.tb_脚注.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button1.Location = New System.Drawing.Point(983, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 24)
        Me.Button1.TabIndex = 1
        Me.Button1.TabStop = False
        Me.Button1.Tag = "FOOTNOTE"
        Me.Button1.Text = "変更情報"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(23, 19)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "脚注"
        '
        'dgv_実施医療機関ごとの事項
        '
        Me.dgv_実施医療機関ごとの事項.AllowUserToAddRows = False
        Me.dgv_実施医療機関ごとの事項.AllowUserToDeleteRows = False
        Me.dgv_実施医療機関ごとの事項.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgv_実施医療機関ごとの事項.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_実施医療機関ごとの事項.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_順序番号, Me.col_名称, Me.所在地1, Me.col_所在地2, Me.col_業者コード, Me.Column1})
        Me.dgv_実施医療機関ごとの事項.Location = New System.Drawing.Point(38, 64)
        Me.dgv_実施医療機関ごとの事項.MultiSelect = False
        Me.dgv_実施医療機関ごとの事項.Name = "dgv_実施医療機関ごとの事項"
        Me.dgv_実施医療機関ごとの事項.ReadOnly = True
        Me.dgv_実施医療機関ごとの事項.RowHeadersVisible = False
        Me.dgv_実施医療機関ごとの事項.RowTemplate.Height = 21
        Me.dgv_実施医療機関ごとの事項.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_実施医療機関ごとの事項.Size = New System.Drawing.Size(1025, 374)
        Me.dgv_実施医療機関ごとの事項.TabIndex = 0
        '
        'col_順序番号
        '
        Me.col_順序番号.FillWeight = 80.0!
        Me.col_順序番号.HeaderText = "順序番号"
        Me.col_順序番号.MaxInputLength = 2
        Me.col_順序番号.Name = "col_順序番号"
        Me.col_順序番号.ReadOnly = True
        Me.col_順序番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_順序番号.Width = 80
        '
        'col_名称
        '
        Me.col_名称.FillWeight = 250.0!
        Me.col_名称.HeaderText = "実施医療機関の名称"
        Me.col_名称.Name = "col_名称"
        Me.col_名称.ReadOnly = True
        Me.col_名称.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_名称.Width = 250
        '
        '所在地1
        '
        Me.所在地1.FillWeight = 150.0!
        Me.所在地1.HeaderText = "実施診療科"
        Me.所在地1.Name = "所在地1"
        Me.所在地1.ReadOnly = True
        Me.所在地1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.所在地1.Width = 150
        '
        'col_所在地2
        '
        Me.col_所在地2.FillWeight = 250.0!
        Me.col_所在地2.HeaderText = "所在地1"
        Me.col_所在地2.Name = "col_所在地2"
        Me.col_所在地2.ReadOnly = True
        Me.col_所在地2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_所在地2.Width = 250
        '
        'col_業者コード
        '
        Me.col_業者コード.FillWeight = 250.0!
        Me.col_業者コード.HeaderText = "所在地2"
        Me.col_業者コード.Name = "col_業者コード"
        Me.col_業者コード.ReadOnly = True
        Me.col_業者コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_業者コード.Width = 250
        '
        'Column1
        '
        Me.Column1.HeaderText = "電話番号"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Btn_Import_InfoQuantitiesInvestProduct)
        Me.GroupBox3.Controls.Add(Me.Btn_Import_InfoEachMedicalInstitut)
        Me.GroupBox3.Controls.Add(Me.btn_Add_InfoEachMedicalInstitut)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1056, 432)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "実施医療機関ごとの事項"
        '
        'Btn_Import_InfoQuantitiesInvestProduct
        '
        Me.Btn_Import_InfoQuantitiesInvestProduct.Location = New System.Drawing.Point(806, 18)
        Me.Btn_Import_InfoQuantitiesInvestProduct.Name = "Btn_Import_InfoQuantitiesInvestProduct"
        Me.Btn_Import_InfoQuantitiesInvestProduct.Size = New System.Drawing.Size(213, 24)
        Me.Btn_Import_InfoQuantitiesInvestProduct.TabIndex = 17
        Me.Btn_Import_InfoQuantitiesInvestProduct.Text = "治験使用薬数量情報EXCELインポート"
        Me.Btn_Import_InfoQuantitiesInvestProduct.UseVisualStyleBackColor = True
        '
        'Btn_Import_InfoEachMedicalInstitut
        '
        Me.Btn_Import_InfoEachMedicalInstitut.Location = New System.Drawing.Point(587, 18)
        Me.Btn_Import_InfoEachMedicalInstitut.Name = "Btn_Import_InfoEachMedicalInstitut"
        Me.Btn_Import_InfoEachMedicalInstitut.Size = New System.Drawing.Size(213, 24)
        Me.Btn_Import_InfoEachMedicalInstitut.TabIndex = 16
        Me.Btn_Import_InfoEachMedicalInstitut.Text = "実施医療機関情報EXCELインポート"
        Me.Btn_Import_InfoEachMedicalInstitut.UseVisualStyleBackColor = True
        '
        'btn_Add_InfoEachMedicalInstitut
        '
        Me.btn_Add_InfoEachMedicalInstitut.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_InfoEachMedicalInstitut.Name = "btn_Add_InfoEachMedicalInstitut"
        Me.btn_Add_InfoEachMedicalInstitut.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoEachMedicalInstitut.TabIndex = 0
        Me.btn_Add_InfoEachMedicalInstitut.Text = "追加"
        Me.btn_Add_InfoEachMedicalInstitut.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.Location = New System.Drawing.Point(1021, 531)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(72, 25)
        Me.btn_close.TabIndex = 15
        Me.btn_close.Text = "閉じる"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_Save.Location = New System.Drawing.Point(515, 530)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(72, 25)
        Me.btn_Save.TabIndex = 14
        Me.btn_Save.Text = "保存"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'Fm07_00_InfoMedicalInstitut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(1104, 562)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Fm07_00_InfoMedicalInstitut"
        Me.Text = "実施医療機関情報 編集画面"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.dgv_実施医療機関ごとの事項, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgv_実施医療機関ごとの事項 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add_InfoEachMedicalInstitut As System.Windows.Forms.Button
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_脚注 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents col_順序番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 所在地1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_所在地2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_業者コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Btn_Import_InfoQuantitiesInvestProduct As System.Windows.Forms.Button
    Friend WithEvents Btn_Import_InfoEachMedicalInstitut As System.Windows.Forms.Button
End Class
