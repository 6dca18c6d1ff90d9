<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm94_ChangeReasonManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm94_ChangeReasonManager))
        Me.btn_Del = New System.Windows.Forms.Button
        Me.btn_Add = New System.Windows.Forms.Button
        Me.lb_変更理由一覧 = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tb_追加変更理由 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btn_Del
        '
        Me.btn_Del.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_Del.Location = New System.Drawing.Point(12, 321)
        Me.btn_Del.Name = "btn_Del"
        Me.btn_Del.Size = New System.Drawing.Size(75, 23)
        Me.btn_Del.TabIndex = 4
        Me.btn_Del.Text = "削除"
        Me.btn_Del.UseVisualStyleBackColor = True
        '
        'btn_Add
        '
        Me.btn_Add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Add.Location = New System.Drawing.Point(305, 30)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(75, 23)
        Me.btn_Add.TabIndex = 1
        Me.btn_Add.Text = "追加"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'lb_変更理由一覧
        '
        Me.lb_変更理由一覧.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_変更理由一覧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_変更理由一覧.FormattingEnabled = True
        Me.lb_変更理由一覧.ItemHeight = 12
        Me.lb_変更理由一覧.Location = New System.Drawing.Point(12, 80)
        Me.lb_変更理由一覧.Name = "lb_変更理由一覧"
        Me.lb_変更理由一覧.Size = New System.Drawing.Size(368, 230)
        Me.lb_変更理由一覧.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "変更理由一覧"
        '
        'tb_追加変更理由
        '
        Me.tb_追加変更理由.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_追加変更理由.Location = New System.Drawing.Point(14, 32)
        Me.tb_追加変更理由.Name = "tb_追加変更理由"
        Me.tb_追加変更理由.Size = New System.Drawing.Size(282, 19)
        Me.tb_追加変更理由.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "追加する変更理由を入力してください"
        '
        'btn_Close
        '
        Me.btn_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Close.Location = New System.Drawing.Point(305, 321)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 5
        Me.btn_Close.Text = "閉じる"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Fm94_ChangeReasonManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(392, 352)
        Me.Controls.Add(Me.tb_追加変更理由)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lb_変更理由一覧)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Del)
        Me.Controls.Add(Me.btn_Add)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(408, 391)
        Me.MinimumSize = New System.Drawing.Size(408, 391)
        Me.Name = "Fm94_ChangeReasonManager"
        Me.Text = "変更理由編集画面"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btn_Del As System.Windows.Forms.Button
    Private WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents lb_変更理由一覧 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_追加変更理由 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents btn_Close As System.Windows.Forms.Button
End Class
