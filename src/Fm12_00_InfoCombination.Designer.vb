<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm12_00_InfoCombination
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm12_00_InfoCombination))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.dgv_主たる被験薬以外の情報 = New System.Windows.Forms.DataGridView
        Me.col_順序番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_記号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_種類 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_区別 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_承認 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btn_Add_InfoCombination = New System.Windows.Forms.Button
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        CType(Me.dgv_主たる被験薬以外の情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.dgv_主たる被験薬以外の情報)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Location = New System.Drawing.Point(9, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1083, 514)
        Me.Panel1.TabIndex = 12
        '
        'dgv_主たる被験薬以外の情報
        '
        Me.dgv_主たる被験薬以外の情報.AllowUserToAddRows = False
        Me.dgv_主たる被験薬以外の情報.AllowUserToDeleteRows = False
        Me.dgv_主たる被験薬以外の情報.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgv_主たる被験薬以外の情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_主たる被験薬以外の情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_順序番号, Me.col_名称, Me.col_記号, Me.col_種類, Me.col_区別, Me.Col_承認})
        Me.dgv_主たる被験薬以外の情報.Location = New System.Drawing.Point(38, 62)
        Me.dgv_主たる被験薬以外の情報.MultiSelect = False
        Me.dgv_主たる被験薬以外の情報.Name = "dgv_主たる被験薬以外の情報"
        Me.dgv_主たる被験薬以外の情報.ReadOnly = True
        Me.dgv_主たる被験薬以外の情報.RowHeadersVisible = False
        Me.dgv_主たる被験薬以外の情報.RowTemplate.Height = 21
        Me.dgv_主たる被験薬以外の情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_主たる被験薬以外の情報.Size = New System.Drawing.Size(1025, 449)
        Me.dgv_主たる被験薬以外の情報.TabIndex = 0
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
        Me.col_記号.HeaderText = "記号・名称等"
        Me.col_記号.Name = "col_記号"
        Me.col_記号.ReadOnly = True
        Me.col_記号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_種類
        '
        Me.col_種類.FillWeight = 250.0!
        Me.col_種類.HeaderText = "記号・名称等の種類"
        Me.col_種類.MaxInputLength = 100
        Me.col_種類.Name = "col_種類"
        Me.col_種類.ReadOnly = True
        Me.col_種類.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_種類.Width = 150
        '
        'col_区別
        '
        Me.col_区別.FillWeight = 250.0!
        Me.col_区別.HeaderText = "被験薬／対照薬／併用薬／レスキュー薬などの区別"
        Me.col_区別.Name = "col_区別"
        Me.col_区別.ReadOnly = True
        Me.col_区別.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_区別.Width = 280
        '
        'Col_承認
        '
        Me.Col_承認.HeaderText = "国内における承認状況"
        Me.Col_承認.Name = "Col_承認"
        Me.Col_承認.ReadOnly = True
        Me.Col_承認.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_承認.Width = 150
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.btn_Add_InfoCombination)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1056, 466)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "治験使用薬、治験使用機器相当、治験使用製品相当（主たる被験薬を除く。）の情報"
        '
        'btn_Add_InfoCombination
        '
        Me.btn_Add_InfoCombination.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_InfoCombination.Name = "btn_Add_InfoCombination"
        Me.btn_Add_InfoCombination.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoCombination.TabIndex = 0
        Me.btn_Add_InfoCombination.Text = "追加"
        Me.btn_Add_InfoCombination.UseVisualStyleBackColor = True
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
        'Fm12_00_InfoCombination
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SpringGreen
        Me.ClientSize = New System.Drawing.Size(1104, 562)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Fm12_00_InfoCombination"
        Me.Text = "治験使用薬、治験使用機器相当、治験使用製品相当（主たる被験薬を除く。）の情報" & _
            " 編集画面"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgv_主たる被験薬以外の情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgv_主たる被験薬以外の情報 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add_InfoCombination As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents col_順序番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_記号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_種類 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_区別 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_承認 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
