' Lets the user pick one .xlsx file, either by dropping it on the text box or by browsing, and
' then imports it as one of two kinds of clinical-trial data. The kind is fixed by the string
' passed to the constructor. That string sets the window title, the browse-dialog filter and which
' import routine receives the sheet. The import button reads the workbook into a two-dimensional
' array, passes it on and closes the form with OK.
Imports System.IO

Public Class Fm07_02_Import_Excel
    ''' <summary>
    ''' Only "施設" and "数量" are handled; any other value leaves the title and filter unset and makes
    ''' import a no-op that still returns OK.
    ''' </summary>
    Private docType As String = String.Empty
    ''' <summary>
    '''  コンストラクタ
    ''' </summary>
    ''' <param name="type"></param>
    ''' <remarks></remarks>
    Sub New(ByVal type As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        docType = type

        Select Case docType
            Case "施設"
                Me.Text = "実施医療機関情報EXCELファイル取り込み画面"
            Case "数量"
                Me.Text = "治験使用薬、治験使用機器相当、治験使用製品相当数量情報EXCELファイル取り込み画面"
        End Select
    End Sub

    ''' <summary>
    ''' EXCEL取込みボタンを押下した時に実行します
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Import_Click(sender As System.Object, e As System.EventArgs) Handles btn_Import.Click
        ' EXCELファイルを読み込み
        Dim path As String = tb_File.Text
        ' The path is typed or chosen earlier and only checked here, at import time.
        If System.IO.File.Exists(path) = False Then
            MsgBox("EXCELファイルが存在しません")
            Return
        End If

        Dim arr As Object(,)
        Try
            ' A read error and a result that is not a two-dimensional Object array both land in
            ' the same catch and message.
            arr = DirectCast(UseExcel.getArrayFromExcel(path), Object(,))
        Catch ex As Exception
            MsgBox("EXCELファイルの読み込みに失敗しました。")
            Return
        End Try

        'ドキュメントタイプによって処理を分ける
        Select Case docType
            Case "施設"
                ' 実施医療機関情報取り込み
                Call CreateMEDICALINSTITUT.ImportMedicalInstitut(arr)
            Case "数量"
                ' 治験使用薬、治験使用機器相当、治験使用製品相当数量情報取り込み
                Call CreateQUANTITIESINVESTPRODUCT.ImportQuantitiesInvestProduct(arr)
        End Select

        ' Reached only once the import routine returns; exceptions it throws are not caught in
        ' this handler.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' ファイルドラッグ処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tb_File_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles tb_File.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' ファイルドロップ処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tb_File_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles tb_File.DragDrop
        ' GetData returns Object, which is implicitly converted to a String array here.
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop, False)

        ' Exactly one dropped file is accepted; two or more are rejected.
        If files.Count <> 1 Then
            MsgBox("ファイルは一つだけドロップしてください")
            Return
        End If

        Dim fileName As String = files(0)
        ' Compares the last five characters to two spellings only, so "a.xlsx" passes while
        ' "a.Xlsx" or "a.xls" is rejected.
        If Microsoft.VisualBasic.Strings.Right(fileName, 5) <> ".xlsx" And Microsoft.VisualBasic.Strings.Right(fileName, 5) <> ".XLSX" Then
            MsgBox("EXCELファイルをドロップしてください")
            Return
        End If

        Me.tb_File.Text = fileName


    End Sub

    ''' <summary>
    ''' 「開く」ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Open_Click(sender As System.Object, e As System.EventArgs) Handles btn_Open.Click
        'Excelファイルを選択するダイアログを返す
        Dim ofd As New OpenFileDialog()

        ''ドキュメントタイプによって処理を分ける
        Select Case docType
            Case "施設"
                '[ファイルの種類]に表示されるオプションを指定する
                ofd.Filter = "実施医療機関情報EXCELファイル|*.xlsx"
            Case "数量"
                ofd.Filter = "治験使用薬、治験使用機器相当、治験使用製品相当数量情報EXCELファイル|*.xlsx"
        End Select

        'タイトルを設定する
        ofd.Title = "取り込みたいEXCELファイルを選択してください"
        'ダイアログを表示する
        If ofd.ShowDialog() = DialogResult.OK Then
            ' Cancelling the dialog leaves any earlier path in place.
            Me.tb_File.Text = ofd.FileName
        End If

    End Sub

    ''' <summary>
    '''  キャンセルボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Close_Click(sender As System.Object, e As System.EventArgs) Handles btn_Close.Click
        ' No DialogResult is set here, so a modal caller does not receive OK.
        Me.Close()
    End Sub
End Class
