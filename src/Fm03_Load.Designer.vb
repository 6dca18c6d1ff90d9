<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm03_Load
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm03_Load))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rb_VersionUp = New System.Windows.Forms.RadioButton
        Me.rb_Write = New System.Windows.Forms.RadioButton
        Me.rb_Change = New System.Windows.Forms.RadioButton
        Me.btn_Open = New System.Windows.Forms.Button
        Me.tb_File = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.rb_Label = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb_Label)
        Me.GroupBox1.Controls.Add(Me.rb_VersionUp)
        Me.GroupBox1.Controls.Add(Me.rb_Write)
        Me.GroupBox1.Controls.Add(Me.rb_Change)
        Me.GroupBox1.Location = New System.Drawing.Point(163, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(356, 46)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "読込方法"
        '
        'rb_VersionUp
        '
        Me.rb_VersionUp.AutoSize = True
        Me.rb_VersionUp.Location = New System.Drawing.Point(151, 21)
        Me.rb_VersionUp.Name = "rb_VersionUp"
        Me.rb_VersionUp.Size = New System.Drawing.Size(93, 16)
        Me.rb_VersionUp.TabIndex = 10
        Me.rb_VersionUp.TabStop = True
        Me.rb_VersionUp.Text = "バージョンアップ"
        Me.rb_VersionUp.UseVisualStyleBackColor = True
        '
        'rb_Write
        '
        Me.rb_Write.AutoSize = True
        Me.rb_Write.Location = New System.Drawing.Point(20, 21)
        Me.rb_Write.Name = "rb_Write"
        Me.rb_Write.Size = New System.Drawing.Size(47, 16)
        Me.rb_Write.TabIndex = 0
        Me.rb_Write.TabStop = True
        Me.rb_Write.Text = "編集"
        Me.rb_Write.UseVisualStyleBackColor = True
        '
        'rb_Change
        '
        Me.rb_Change.AutoSize = True
        Me.rb_Change.Location = New System.Drawing.Point(86, 21)
        Me.rb_Change.Name = "rb_Change"
        Me.rb_Change.Size = New System.Drawing.Size(47, 16)
        Me.rb_Change.TabIndex = 1
        Me.rb_Change.TabStop = True
        Me.rb_Change.Text = "改訂"
        Me.rb_Change.UseVisualStyleBackColor = True
        '
        'btn_Open
        '
        Me.btn_Open.Location = New System.Drawing.Point(525, 61)
        Me.btn_Open.Name = "btn_Open"
        Me.btn_Open.Size = New System.Drawing.Size(40, 20)
        Me.btn_Open.TabIndex = 2
        Me.btn_Open.Text = "参照"
        Me.btn_Open.UseVisualStyleBackColor = True
        '
        'tb_File
        '
        Me.tb_File.AllowDrop = True
        Me.tb_File.Location = New System.Drawing.Point(103, 62)
        Me.tb_File.Name = "tb_File"
        Me.tb_File.Size = New System.Drawing.Size(416, 19)
        Me.tb_File.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(27, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "読込ファイル："
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(175, 90)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(97, 34)
        Me.btn_Save.TabIndex = 3
        Me.btn_Save.Text = "作成画面へ進む"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(303, 90)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(97, 34)
        Me.btn_Close.TabIndex = 4
        Me.btn_Close.Text = "キャンセル"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'rb_Label
        '
        Me.rb_Label.AutoSize = True
        Me.rb_Label.Location = New System.Drawing.Point(267, 21)
        Me.rb_Label.Name = "rb_Label"
        Me.rb_Label.Size = New System.Drawing.Size(83, 16)
        Me.rb_Label.TabIndex = 11
        Me.rb_Label.TabStop = True
        Me.rb_Label.Text = "項目名修正"
        Me.rb_Label.UseVisualStyleBackColor = True
        '
        'Fm03_Load
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(574, 131)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Open)
        Me.Controls.Add(Me.tb_File)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(590, 170)
        Me.MinimumSize = New System.Drawing.Size(590, 170)
        Me.Name = "Fm03_Load"
        Me.Text = "読込XML選択画面"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Write As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Change As System.Windows.Forms.RadioButton
    Friend WithEvents btn_Open As System.Windows.Forms.Button
    Friend WithEvents tb_File As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents rb_VersionUp As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Label As System.Windows.Forms.RadioButton
End Class
