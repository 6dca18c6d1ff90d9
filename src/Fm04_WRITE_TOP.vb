''' <summary>
''' Top menu form for a notification document: the constructor shows the file name and folder of
''' PATH_SAVE_XML and, when DOC_TYPE is 開発中止届, hides four section buttons and retitles the note
''' button. Each visible button opens its section form as a centred modal dialog, so this menu waits
''' until that form closes. DOC_TYPE is read both here and on every note-button click.
''' </summary>
Public Class Fm04_WRITE_TOP

    '****************************************************************
    ' コンストラクタ
    '****************************************************************
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナに必要です。
        InitializeComponent()

        ' この呼び出しは、InitializeComponent() 呼び出しの後で行う必要があります。
        ' パス情報の設定  
        lbl_FileName.Text = IO.Path.GetFileName(PATH_SAVE_XML)
        lbl_Folder.Text = IO.Path.GetDirectoryName(PATH_SAVE_XML)

        ' 文書種類が開発中止届の場合
        If DOC_TYPE = "開発中止届" Then
            ' Ⅱ　共通情報のボタンを非表示
            btn_Common.Visible = False
            btn_InfoMedical.Visible = False
            btn_InfoCombi.Visible = False
            btn_InfoRef.Visible = False
            ' Ⅰ　主たる被験薬に関する届出事項のボタンのタイトルを開発中止届に変更
            btn_InfoNote.Text = "開発中止届"
        End If

    End Sub

    Private Sub btn_Common_Click(sender As Object, e As EventArgs) Handles btn_Common.Click
        Dim form As New Fm05_CommonInfoClinTrialPlanNote
        form.StartPosition = FormStartPosition.CenterScreen
        ' ShowDialog blocks until the child form closes, so only one section form is open at a
        ' time.
        form.ShowDialog()
    End Sub

    Private Sub btn_InfoNote_Click(sender As Object, e As EventArgs) Handles btn_InfoNote.Click
        ' A DOC_TYPE other than these two values matches no case, so clicking opens nothing.
        Select Case DOC_TYPE
            Case "治験届"
                Dim form As New Fm06_00_InfoNote
                form.StartPosition = FormStartPosition.CenterScreen
                form.ShowDialog()
            ' The abort notice uses its own form; the constructor retitled this button to match.
            Case "開発中止届"
                Dim form As New Fm09_DevelopAbort
                form.StartPosition = FormStartPosition.CenterScreen
                form.ShowDialog()
        End Select
    End Sub

    Private Sub btn_InfoMedical_Click(sender As Object, e As EventArgs) Handles btn_InfoMedical.Click
        Dim form As New Fm07_00_InfoMedicalInstitut
        form.StartPosition = FormStartPosition.CenterScreen
        form.ShowDialog()
    End Sub

    Private Sub btn_InfoRef_Click(sender As Object, e As EventArgs) Handles btn_InfoRef.Click
        Dim form As New Fm11_00_InfoRefclintrialPlannoter
        form.StartPosition = FormStartPosition.CenterScreen
        form.ShowDialog()
    End Sub

    Private Sub btn_InfoCombi_Click(sender As Object, e As EventArgs) Handles btn_InfoCombi.Click
        Dim form As New Fm12_00_InfoCombination
        form.StartPosition = FormStartPosition.CenterScreen
        form.ShowDialog()
    End Sub
End Class
