<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm95_FindDrugNumber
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm95_FindDrugNumber))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lb_3 = New System.Windows.Forms.ListBox
        Me.lb_2 = New System.Windows.Forms.ListBox
        Me.lb_1 = New System.Windows.Forms.ListBox
        Me.btn_Save = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_分類番号 = New System.Windows.Forms.Label
        Me.lbl_分類名 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lb_3)
        Me.GroupBox1.Controls.Add(Me.lb_2)
        Me.GroupBox1.Controls.Add(Me.lb_1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(431, 453)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'lb_3
        '
        Me.lb_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_3.FormattingEnabled = True
        Me.lb_3.ItemHeight = 12
        Me.lb_3.Location = New System.Drawing.Point(6, 302)
        Me.lb_3.Name = "lb_3"
        Me.lb_3.Size = New System.Drawing.Size(418, 136)
        Me.lb_3.TabIndex = 2
        '
        'lb_2
        '
        Me.lb_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_2.FormattingEnabled = True
        Me.lb_2.ItemHeight = 12
        Me.lb_2.Location = New System.Drawing.Point(6, 160)
        Me.lb_2.Name = "lb_2"
        Me.lb_2.Size = New System.Drawing.Size(418, 136)
        Me.lb_2.TabIndex = 1
        '
        'lb_1
        '
        Me.lb_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_1.FormattingEnabled = True
        Me.lb_1.ItemHeight = 12
        Me.lb_1.Location = New System.Drawing.Point(6, 18)
        Me.lb_1.Name = "lb_1"
        Me.lb_1.Size = New System.Drawing.Size(418, 136)
        Me.lb_1.TabIndex = 0
        '
        'btn_Save
        '
        Me.btn_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_Save.Location = New System.Drawing.Point(179, 545)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(97, 34)
        Me.btn_Save.TabIndex = 2
        Me.btn_Save.Text = "挿入"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "分類名："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "分類番号："
        '
        'lbl_分類番号
        '
        Me.lbl_分類番号.AutoSize = True
        Me.lbl_分類番号.Location = New System.Drawing.Point(80, 47)
        Me.lbl_分類番号.Name = "lbl_分類番号"
        Me.lbl_分類番号.Size = New System.Drawing.Size(11, 12)
        Me.lbl_分類番号.TabIndex = 11
        Me.lbl_分類番号.Text = "-"
        '
        'lbl_分類名
        '
        Me.lbl_分類名.AutoSize = True
        Me.lbl_分類名.Location = New System.Drawing.Point(80, 18)
        Me.lbl_分類名.Name = "lbl_分類名"
        Me.lbl_分類名.Size = New System.Drawing.Size(11, 12)
        Me.lbl_分類名.TabIndex = 11
        Me.lbl_分類名.Text = "-"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lbl_分類名)
        Me.GroupBox2.Controls.Add(Me.lbl_分類番号)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 465)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(431, 73)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Fm95_FindDrugNumber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(455, 585)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(471, 624)
        Me.MinimumSize = New System.Drawing.Size(471, 624)
        Me.Name = "Fm95_FindDrugNumber"
        Me.Text = "薬効分類検索画面"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents lb_3 As System.Windows.Forms.ListBox
    Friend WithEvents lb_2 As System.Windows.Forms.ListBox
    Friend WithEvents lb_1 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_分類番号 As System.Windows.Forms.Label
    Friend WithEvents lbl_分類名 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
