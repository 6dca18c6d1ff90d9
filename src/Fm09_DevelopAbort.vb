''' <summary>
''' Edits the fields of a development-abort notice held in an XML document. The constructor sizes
''' the form to the screen, fills each box from its XPath with its length limit, and loads repeating
''' sections into grids. Save writes the fields back, saves the XML and closes the form. The enabled
''' state of the Save button serves as the unsaved-changes flag that the closing handler checks.
''' </summary>
Public Class Fm09_DevelopAbort

    Sub New()
        InitializeComponent()
        Dim screenHeight As Integer
        screenHeight = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        ' Fits the form to the primary screen: on a 1080-pixel screen the form becomes 1020 high
        ' and the panel 940.
        Me.Height = screenHeight - 60

        Panel1.Height = Me.Height - 80

        With tb_治験成分記号
            .Text = getXmlTextData(Tag_治験成分記号(KEY_XPATH))
            .MaxLength = Tag_治験成分記号(KEY_LIMIT)
        End With

        With cb_治験の種類
            .Items.Add("1")
            .Items.Add("2")
            ' An unrecognised or missing value falls back to index 0 ("1"), so Save then writes
            ' "1".
            Select Case getXmlTextData(Tag_治験の種類(KEY_XPATH))
                Case "1"
                    .SelectedIndex = 0
                Case "2"
                    .SelectedIndex = 1
                Case Else
                    .SelectedIndex = 0
            End Select
        End With

        With tb_初回届出受付番号
            .Text = getXmlTextData(Tag_初回届出受付番号(KEY_XPATH))
            .MaxLength = Tag_初回届出受付番号(KEY_LIMIT)
        End With

        With tb_初回届出年月日
            .Text = getXmlTextData(Tag_初回届出年月日(KEY_XPATH))
            .MaxLength = Tag_初回届出年月日(KEY_LIMIT)
            ' KeyPress is routed through InputOnlyNumber, as for the other date boxes.
            AddHandler .KeyPress, AddressOf InputOnlyNumber
        End With

        '届出年月日
        With tb_届出年月日
            .Text = getXmlTextData(Tag_届出年月日(KEY_XPATH))
            .MaxLength = Tag_届出年月日(KEY_LIMIT)
            AddHandler .KeyPress, AddressOf InputOnlyNumber
        End With

        With cb_届出分類
            .Items.Add("")
            .Items.Add("開発中止届")
            ' Text is assigned directly, so a stored value that is not in the list is still shown
            ' and saved as it stands.
            .Text = getXmlTextData(Tag_届出分類(KEY_XPATH))
            .MaxLength = Tag_届出分類(KEY_LIMIT)
        End With

        With cb_届出区分
            .Items.Add("")
            .Items.Add("1")
            .Items.Add("2")
            .Items.Add("3")
            ' Here the fallback is the blank item at index 0, so an absent value stays blank on
            ' save.
            Select Case getXmlTextData(Tag_届出区分(KEY_XPATH))
                Case "1"
                    .SelectedIndex = 1
                Case "2"
                    .SelectedIndex = 2
                Case "3"
                    .SelectedIndex = 3
                Case Else
                    .SelectedIndex = 0
            End Select
        End With

        With tb_中止日年月日
            .Text = getXmlTextData(Tag_中止日年月日(KEY_XPATH))
            .MaxLength = Tag_中止日年月日(KEY_LIMIT)
            AddHandler .KeyPress, AddressOf InputOnlyNumber
        End With

        With tb_中止理由
            .Text = getXmlTextData(Tag_中止理由(KEY_XPATH))
            .MaxLength = Tag_中止理由(KEY_LIMIT)

        End With

        ' Each repeating section is loaded by its XPath into a grid, together with the button that
        ' adds rows to it.
        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/REMARKS", dgv_備考, Me.btn_Add_Remarks)
        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/DOCATTACHEDNOTE/INFONAMEDOCUMENTS", dgv_資料名情報, Me.btn_Add_InfoNameDocuments)
        With tb_備考
            .Text = getXmlTextData(Tag_届出書添付資料_備考(KEY_XPATH))
            .MaxLength = Tag_届出書添付資料_備考(KEY_LIMIT)
        End With

        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE", dgv_治験届出者に関する情報, Me.btn_Add_InfoPersonFillNote)

    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' Every field is written with a third argument of 0.
        setXmlTextData(Tag_治験成分記号(KEY_XPATH), Me.tb_治験成分記号.Text, 0)
        setXmlTextData(Tag_治験の種類(KEY_XPATH), Me.cb_治験の種類.Text, 0)
        setXmlTextData(Tag_初回届出受付番号(KEY_XPATH), Me.tb_初回届出受付番号.Text, 0)
        setXmlTextData(Tag_初回届出年月日(KEY_XPATH), Me.tb_初回届出年月日.Text, 0)
        setXmlTextData(Tag_届出年月日(KEY_XPATH), Me.tb_届出年月日.Text, 0)
        setXmlTextData(Tag_届出分類(KEY_XPATH), Me.cb_届出分類.Text, 0)
        setXmlTextData(Tag_届出区分(KEY_XPATH), Me.cb_届出区分.Text, 0)
        setXmlTextData(Tag_中止日年月日(KEY_XPATH), Me.tb_中止日年月日.Text, 0)
        setXmlTextData(Tag_中止理由(KEY_XPATH), Me.tb_中止理由.Text, 0)
        setXmlTextData(Tag_届出書添付資料_備考(KEY_XPATH), Me.tb_備考.Text, 0)

        ' Runs only after all fields have been written, so the saved XML holds the whole form.
        saveClinXML()

        ' Disabling Save before Close lets FormClosing skip the discard prompt.
        Me.btn_Save.Enabled = False
        Me.Close()

    End Sub

    ' フォームを閉じる瞬間
    Private Sub Fm09_DevelopAbort_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.btn_Save.Enabled = True Then

            ' Button2 (No) is the default, so pressing Enter keeps the form open.
            Select Case MessageBox.Show( _
                              "変更を保存せず、画面を閉じてもよろしいでしょうか？", _
                               "質問", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, _
                               MessageBoxDefaultButton.Button2)

                Case Windows.Forms.DialogResult.Yes
                    Console.WriteLine("はい")
                    'はい を選択(処理)
                    Exit Sub
                ' No falls through to e.Cancel = True and keeps the form open; Yes and any other
                ' result exit without cancelling.
                Case Windows.Forms.DialogResult.No
                    'いいえ を選択
                Case Else
                    Exit Sub
            End Select

            e.Cancel = True
        End If

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        ' Closing goes through FormClosing, so unsaved edits still raise the prompt.
        Me.Close()

    End Sub
End Class
