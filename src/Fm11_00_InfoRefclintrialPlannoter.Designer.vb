<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm11_00_InfoRefclintrialPlannoter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm11_00_InfoRefclintrialPlannoter))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgv_参照する治験届出情報 = New System.Windows.Forms.DataGridView()
        Me.col_順序番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_記号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_届出回数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_参照の区分 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_参照の詳細 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btn_Add_InfoRefclintrialPlannoter = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.dgv_参照する治験届出情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.dgv_参照する治験届出情報)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Location = New System.Drawing.Point(9, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1083, 514)
        Me.Panel1.TabIndex = 12
        '
        'dgv_参照する治験届出情報
        '
        Me.dgv_参照する治験届出情報.AllowUserToAddRows = False
        Me.dgv_参照する治験届出情報.AllowUserToDeleteRows = False
        Me.dgv_参照する治験届出情報.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgv_参照する治験届出情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_参照する治験届出情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_順序番号, Me.col_名称, Me.col_記号, Me.col_届出回数, Me.col_参照の区分, Me.col_参照の詳細})
        Me.dgv_参照する治験届出情報.Location = New System.Drawing.Point(38, 64)
        Me.dgv_参照する治験届出情報.MultiSelect = False
        Me.dgv_参照する治験届出情報.Name = "dgv_参照する治験届出情報"
        Me.dgv_参照する治験届出情報.ReadOnly = True
        Me.dgv_参照する治験届出情報.RowHeadersVisible = False
        Me.dgv_参照する治験届出情報.RowTemplate.Height = 21
        Me.dgv_参照する治験届出情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_参照する治験届出情報.Size = New System.Drawing.Size(1025, 452)
        Me.dgv_参照する治験届出情報.TabIndex = 0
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
        Me.col_名称.HeaderText = "医薬品／医療機器／再生医療等製品の別"
        Me.col_名称.Name = "col_名称"
        Me.col_名称.ReadOnly = True
        Me.col_名称.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_名称.Width = 250
        '
        'col_記号
        '
        Me.col_記号.FillWeight = 150.0!
        Me.col_記号.HeaderText = "治験成分記号又は治験識別記号"
        Me.col_記号.Name = "col_記号"
        Me.col_記号.ReadOnly = True
        Me.col_記号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_記号.Width = 200
        '
        'col_届出回数
        '
        Me.col_届出回数.FillWeight = 250.0!
        Me.col_届出回数.HeaderText = "届出回数"
        Me.col_届出回数.MaxInputLength = 3
        Me.col_届出回数.Name = "col_届出回数"
        Me.col_届出回数.ReadOnly = True
        Me.col_届出回数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_参照の区分
        '
        Me.col_参照の区分.FillWeight = 250.0!
        Me.col_参照の区分.HeaderText = "参照の区分"
        Me.col_参照の区分.Name = "col_参照の区分"
        Me.col_参照の区分.ReadOnly = True
        Me.col_参照の区分.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_参照の詳細
        '
        Me.col_参照の詳細.HeaderText = "参照の詳細"
        Me.col_参照の詳細.Name = "col_参照の詳細"
        Me.col_参照の詳細.ReadOnly = True
        Me.col_参照の詳細.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_参照の詳細.Width = 280
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.btn_Add_InfoRefclintrialPlannoter)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1056, 449)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "参照する治験届出情報"
        '
        'btn_Add_InfoRefclintrialPlannoter
        '
        Me.btn_Add_InfoRefclintrialPlannoter.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_InfoRefclintrialPlannoter.Name = "btn_Add_InfoRefclintrialPlannoter"
        Me.btn_Add_InfoRefclintrialPlannoter.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoRefclintrialPlannoter.TabIndex = 0
        Me.btn_Add_InfoRefclintrialPlannoter.Text = "追加"
        Me.btn_Add_InfoRefclintrialPlannoter.UseVisualStyleBackColor = True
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
        'Fm11_00_InfoRefclintrialPlannoter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SpringGreen
        Me.ClientSize = New System.Drawing.Size(1104, 562)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Fm11_00_InfoRefclintrialPlannoter"
        Me.Text = "参照する治験届出情報 編集画面"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgv_参照する治験届出情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgv_参照する治験届出情報 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add_InfoRefclintrialPlannoter As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents col_順序番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_記号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_届出回数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_参照の区分 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_参照の詳細 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
