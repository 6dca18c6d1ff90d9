<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm04_WRITE_TOP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm04_WRITE_TOP))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn_InfoRef = New System.Windows.Forms.Button()
        Me.btn_InfoCombi = New System.Windows.Forms.Button()
        Me.btn_Common = New System.Windows.Forms.Button()
        Me.btn_InfoMedical = New System.Windows.Forms.Button()
        Me.btn_InfoNote = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_FileName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Folder = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_InfoRef)
        Me.GroupBox2.Controls.Add(Me.btn_InfoCombi)
        Me.GroupBox2.Controls.Add(Me.btn_Common)
        Me.GroupBox2.Controls.Add(Me.btn_InfoMedical)
        Me.GroupBox2.Controls.Add(Me.btn_InfoNote)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 99)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(467, 159)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "編集"
        '
        'btn_InfoRef
        '
        Me.btn_InfoRef.Location = New System.Drawing.Point(208, 109)
        Me.btn_InfoRef.Name = "btn_InfoRef"
        Me.btn_InfoRef.Size = New System.Drawing.Size(244, 34)
        Me.btn_InfoRef.TabIndex = 4
        Me.btn_InfoRef.Text = "参照する治験届出情報"
        Me.btn_InfoRef.UseVisualStyleBackColor = True
        '
        'btn_InfoCombi
        '
        Me.btn_InfoCombi.Location = New System.Drawing.Point(15, 69)
        Me.btn_InfoCombi.Name = "btn_InfoCombi"
        Me.btn_InfoCombi.Size = New System.Drawing.Size(437, 34)
        Me.btn_InfoCombi.TabIndex = 3
        Me.btn_InfoCombi.Text = "治験使用薬、治験使用機器相当、治験使用製品相当（主たる被験薬を除く。）の情報"
        Me.btn_InfoCombi.UseVisualStyleBackColor = True
        '
        'btn_Common
        '
        Me.btn_Common.Location = New System.Drawing.Point(15, 28)
        Me.btn_Common.Name = "btn_Common"
        Me.btn_Common.Size = New System.Drawing.Size(187, 34)
        Me.btn_Common.TabIndex = 0
        Me.btn_Common.Text = "治験届出共通事項"
        Me.btn_Common.UseVisualStyleBackColor = True
        '
        'btn_InfoMedical
        '
        Me.btn_InfoMedical.Location = New System.Drawing.Point(15, 109)
        Me.btn_InfoMedical.Name = "btn_InfoMedical"
        Me.btn_InfoMedical.Size = New System.Drawing.Size(187, 34)
        Me.btn_InfoMedical.TabIndex = 2
        Me.btn_InfoMedical.Text = "実施医療機関情報"
        Me.btn_InfoMedical.UseVisualStyleBackColor = True
        '
        'btn_InfoNote
        '
        Me.btn_InfoNote.Location = New System.Drawing.Point(208, 28)
        Me.btn_InfoNote.Name = "btn_InfoNote"
        Me.btn_InfoNote.Size = New System.Drawing.Size(244, 34)
        Me.btn_InfoNote.TabIndex = 1
        Me.btn_InfoNote.Text = "主たる被験薬に関する届出事項"
        Me.btn_InfoNote.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_FileName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lbl_Folder)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(467, 81)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "XML情報"
        '
        'lbl_FileName
        '
        Me.lbl_FileName.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_FileName.Location = New System.Drawing.Point(100, 53)
        Me.lbl_FileName.Name = "lbl_FileName"
        Me.lbl_FileName.Size = New System.Drawing.Size(320, 16)
        Me.lbl_FileName.TabIndex = 8
        Me.lbl_FileName.Text = "xxx.xml"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "XMLファイル名："
        '
        'lbl_Folder
        '
        Me.lbl_Folder.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Folder.Location = New System.Drawing.Point(100, 27)
        Me.lbl_Folder.Name = "lbl_Folder"
        Me.lbl_Folder.Size = New System.Drawing.Size(320, 16)
        Me.lbl_Folder.TabIndex = 7
        Me.lbl_Folder.Text = "C:\xxx"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "保存フォルダ："
        '
        'Fm04_WRITE_TOP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(494, 276)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(510, 315)
        Me.MinimumSize = New System.Drawing.Size(510, 315)
        Me.Name = "Fm04_WRITE_TOP"
        Me.Text = "XML編集トップ画面"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents btn_Common As Button
    Friend WithEvents btn_InfoMedical As Button
    Friend WithEvents btn_InfoNote As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lbl_FileName As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lbl_Folder As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btn_InfoRef As Button
    Friend WithEvents btn_InfoCombi As Button
End Class
