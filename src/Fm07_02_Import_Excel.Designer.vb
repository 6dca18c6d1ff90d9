<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm07_02_Import_Excel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm07_02_Import_Excel))
        Me.btn_Open = New System.Windows.Forms.Button()
        Me.tb_File = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_Import = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btn_Open
        '
        Me.btn_Open.Location = New System.Drawing.Point(520, 11)
        Me.btn_Open.Name = "btn_Open"
        Me.btn_Open.Size = New System.Drawing.Size(40, 20)
        Me.btn_Open.TabIndex = 2
        Me.btn_Open.Text = "参照"
        Me.btn_Open.UseVisualStyleBackColor = True
        '
        'tb_File
        '
        Me.tb_File.AllowDrop = True
        Me.tb_File.Location = New System.Drawing.Point(98, 12)
        Me.tb_File.Name = "tb_File"
        Me.tb_File.Size = New System.Drawing.Size(416, 19)
        Me.tb_File.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "変換ファイル："
        '
        'btn_Import
        '
        Me.btn_Import.Location = New System.Drawing.Point(170, 40)
        Me.btn_Import.Name = "btn_Import"
        Me.btn_Import.Size = New System.Drawing.Size(97, 34)
        Me.btn_Import.TabIndex = 3
        Me.btn_Import.Text = "取り込み"
        Me.btn_Import.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(298, 40)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(97, 34)
        Me.btn_Close.TabIndex = 4
        Me.btn_Close.Text = "キャンセル"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Fm07_02_Import_Excel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(574, 84)
        Me.Controls.Add(Me.btn_Import)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Open)
        Me.Controls.Add(Me.tb_File)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(590, 123)
        Me.MinimumSize = New System.Drawing.Size(590, 123)
        Me.Name = "Fm07_02_Import_Excel"
        Me.Text = "EXCELファイル選択画面"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Open As System.Windows.Forms.Button
    Friend WithEvents tb_File As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_Import As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
End Class
