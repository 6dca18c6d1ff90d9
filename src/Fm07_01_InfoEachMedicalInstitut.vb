' Edits one repeated medical-institution entry in the shared XML document Globals.XML_DATA, chosen
' by the row index passed to the constructor and kept in Me.Tag for the later handlers. The
' constructor fills the text boxes from that entry's nodes, loads its nested repeating groups into
' grids, and wires the change-info buttons. Save writes each text box back at the same index,
' saves the document and closes. Delete removes the entry's nodes at that index. Closing while the
' Save button is still enabled asks the user to confirm discarding changes.
Imports System.Xml

Public Class Fm07_01_InfoEachMedicalInstitut

#Region "メンバ変数"
    ''' <summary>
    ''' Base path shared by the change-info logic: chgInfoButton_Click appends a button's Tag to it,
    ''' and setChangeInfoBtnColor gets its first match together with the row index.
    ''' </summary>
    Dim MY_XPATH As String = "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT"
    ''' <summary>
    '''変更情報ボタンを格納するList
    ''' </summary>
    Dim chgInfoButtonList As New List(Of Button)
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal iRowIndex As Integer)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Tag = iRowIndex

        ' The list must be filled before the handlers are attached and before the colouring call
        ' below, since both walk it.
        common.getChgInfoBtnList(chgInfoButtonList, Me)
        '変更ボタンクリック時イベント設定
        For Each chgInfoButton As Button In chgInfoButtonList
            ' Every change-info button shares this one handler; the clicked button's Tag tells it
            ' which child field of the entry to open.
            AddHandler chgInfoButton.Click, AddressOf chgInfoButton_Click
        Next
        ' Colours the buttons from the change data of the entry at iRowIndex; the same call runs
        ' again after an OK in the change-info dialog.
        common.setChangeInfoBtnColor(Globals.XML_DATA.SelectSingleNode(MY_XPATH), chgInfoButtonList, iRowIndex)

        ' 初期値設定（パネルの高さを画面の高さー60に設定）
        Dim H As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The form height follows the primary screen, e.g. a 1080-pixel screen gives a 1020 form
        ' and a 940 panel.
        Me.Height = H - 60
        Me.Panel1.Height = Me.Height - 80

        '---------------------------------------------------
        '　画面項目初期表示（対象DEPARTMENT）
        '---------------------------------------------------
        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/SERIALNO1
        With Me.tb_順序番号
            ' SelectNodes returns this field's nodes across all entries, so indexing by iRowIndex
            ' assumes each entry has exactly one such node in document order; an index past the
            ' end yields Nothing from the node list.
            .Text = ClinXml.getXmlTextData(Globals.XML_DATA.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_順序番号(TagInfo.KEY_XPATH))(iRowIndex))
            ' The limit comes from the same TagInfo entry as the path, so the box stops input at
            ' the length allowed for that XML field.
            .MaxLength = TagInfo.Tag_実施医療機関ごとの事項_順序番号(TagInfo.KEY_LIMIT)
            ' Only the serial-number box gets this KeyPress filter; the other fields accept any
            ' text.
            AddHandler .KeyPress, AddressOf common.InputOnlyNumber
        End With
        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INSTITUTE_NAME
        With Me.tb_実施医療機関の名称
            .Text = ClinXml.getXmlTextData(Globals.XML_DATA.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_実施医療機関の名称(TagInfo.KEY_XPATH))(iRowIndex))
            .MaxLength = TagInfo.Tag_実施医療機関ごとの事項_実施医療機関の名称(TagInfo.KEY_LIMIT)
        End With
        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/DEPARTMENTOFINSTITUTE
        With Me.tb_実施診療科
            .Text = ClinXml.getXmlTextData(Globals.XML_DATA.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_実施診療科(TagInfo.KEY_XPATH))(iRowIndex))
            .MaxLength = TagInfo.Tag_実施医療機関ごとの事項_実施診療科(TagInfo.KEY_LIMIT)
        End With
        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INSTITUTE_ADDRESS1
        With Me.tb_所在地1
            .Text = ClinXml.getXmlTextData(Globals.XML_DATA.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_所在地１(TagInfo.KEY_XPATH))(iRowIndex))
            .MaxLength = TagInfo.Tag_実施医療機関ごとの事項_所在地１(TagInfo.KEY_LIMIT)
        End With
        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INSTITUTE_ADDRESS2
        With Me.tb_所在地2
            .Text = ClinXml.getXmlTextData(Globals.XML_DATA.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_所在地２(TagInfo.KEY_XPATH))(iRowIndex))
            .MaxLength = TagInfo.Tag_実施医療機関ごとの事項_所在地２(TagInfo.KEY_LIMIT)
        End With
        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INSTITUTE_TELNUM
        With Me.tb_電話番号
            .Text = ClinXml.getXmlTextData(Globals.XML_DATA.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_電話番号(TagInfo.KEY_XPATH))(iRowIndex))
            .MaxLength = TagInfo.Tag_実施医療機関ごとの事項_電話番号(TagInfo.KEY_LIMIT)
        End With
        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/PLANNUMSUBJMEDICALINSTUTUT
        With Me.tb_実施医療機関予定被験者数
            .Text = ClinXml.getXmlTextData(Globals.XML_DATA.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_実施医療機関予定被験者数(TagInfo.KEY_XPATH))(iRowIndex))
            .MaxLength = TagInfo.Tag_実施医療機関ごとの事項_実施医療機関予定被験者数(TagInfo.KEY_LIMIT)
        End With
        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/NUMSUBJENROLLINSTITUTION
        With Me.tb_実施医療機関被験者数
            .Text = ClinXml.getXmlTextData(Globals.XML_DATA.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_実施医療機関被験者数(TagInfo.KEY_XPATH))(iRowIndex))
            .MaxLength = TagInfo.Tag_実施医療機関ごとの事項_実施医療機関被験者数(TagInfo.KEY_LIMIT)
        End With
        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/OTHERS
        With Me.tb_その他
            .Text = ClinXml.getXmlTextData(Globals.XML_DATA.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_その他(TagInfo.KEY_XPATH))(iRowIndex))
            .MaxLength = TagInfo.Tag_実施医療機関ごとの事項_その他(TagInfo.KEY_LIMIT)
        End With

        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOINVESTIGATOR
        common.loadLoopInfo("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOINVESTIGATOR", Me.dgv_責任医師に関する情報, Me.btn_Add_InfoInvestigator)
        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOSUBINVESTIGATOR
        common.loadLoopInfo("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOSUBINVESTIGATOR", Me.dgv_分担医師に関する情報, Me.btn_Add_InfoSubInvestigator)
        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOQUANTITIESINVESTPRODUCT
        common.loadLoopInfo("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOQUANTITIESINVESTPRODUCT", Me.dgv_治験薬数量情報, Me.btn_Add_InfoQuantitiesInvestProduct)
        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOSMOINMEDINST
        common.loadLoopInfo("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOSMOINMEDINST", Me.dgv_SMOの氏名住所及び委託する業務の範囲, Me.btn_Add_InfoSmoInMedinst)
        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOIRB
        common.loadLoopInfo("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOIRB", Me.dgv_治験審査委員会に関する情報, Me.btn_Add_InfoIrb)

    End Sub
#End Region

#Region "各ボタンイベント"
    ''' <summary>
    ''' 変更情報ボタンイベント
    ''' </summary>
    Private Sub chgInfoButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The Tag holds a path relative to MY_XPATH, naming the field whose change history is
        ' shown.
        Dim chgInfoXmlPath As String
        '選択された行のINDEX0を取得
        chgInfoXmlPath = CType(sender, Button).Tag
        ' Me.Tag was set to the row index in the constructor and is converted back to Integer
        ' here.
        Dim xmlIndex As Integer = Me.Tag

        ' As with the text boxes, all matching nodes across entries are fetched and the row index
        ' picks this entry's one; DirectCast throws if the match is not an element.
        Dim xmlElm As XmlElement = DirectCast(Globals.XML_DATA.SelectNodes(MY_XPATH & "/" & chgInfoXmlPath)(xmlIndex), XmlElement)

        ' The dialog receives both the element and the whole document.
        Dim chgInfoFrm As New Fm92_ChangeInfo(xmlElm, Globals.XML_DATA)
        chgInfoFrm.StartPosition = FormStartPosition.CenterScreen
        Dim ret As DialogResult = chgInfoFrm.ShowDialog()
        ' Only OK refreshes the button colours; any other result leaves them as they were.
        If ret = Windows.Forms.DialogResult.OK Then
            '背景色設定
            common.setChangeInfoBtnColor(Globals.XML_DATA.SelectSingleNode(MY_XPATH), chgInfoButtonList, xmlIndex)
        End If
    End Sub
    ''' <summary>
    ''' 保存ボタンクリック処理
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        'XMLデータ書き込み
        Dim iRowIndex As Integer = Me.Tag

        '編集中の値をXMLに書き込み
        '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/SERIALNO1
        ClinXml.setXmlTextData(TagInfo.Tag_実施医療機関ごとの事項_順序番号(TagInfo.KEY_XPATH), Me.tb_順序番号.Text, iRowIndex)
        ' Each field is written back with the same path and row index it was loaded from; the grid
        ' contents are not written by this handler.
        ClinXml.setXmlTextData(TagInfo.Tag_実施医療機関ごとの事項_実施医療機関の名称(TagInfo.KEY_XPATH), Me.tb_実施医療機関の名称.Text, iRowIndex)
        ClinXml.setXmlTextData(TagInfo.Tag_実施医療機関ごとの事項_実施診療科(TagInfo.KEY_XPATH), Me.tb_実施診療科.Text, iRowIndex)
        ClinXml.setXmlTextData(TagInfo.Tag_実施医療機関ごとの事項_所在地１(TagInfo.KEY_XPATH), Me.tb_所在地1.Text, iRowIndex)
        ClinXml.setXmlTextData(TagInfo.Tag_実施医療機関ごとの事項_所在地２(TagInfo.KEY_XPATH), Me.tb_所在地2.Text, iRowIndex)
        ClinXml.setXmlTextData(TagInfo.Tag_実施医療機関ごとの事項_電話番号(TagInfo.KEY_XPATH), Me.tb_電話番号.Text, iRowIndex)
        ClinXml.setXmlTextData(TagInfo.Tag_実施医療機関ごとの事項_実施医療機関予定被験者数(TagInfo.KEY_XPATH), Me.tb_実施医療機関予定被験者数.Text, iRowIndex)
        ClinXml.setXmlTextData(TagInfo.Tag_実施医療機関ごとの事項_実施医療機関被験者数(TagInfo.KEY_XPATH), Me.tb_実施医療機関被験者数.Text, iRowIndex)
        ClinXml.setXmlTextData(TagInfo.Tag_実施医療機関ごとの事項_その他(TagInfo.KEY_XPATH), Me.tb_その他.Text, iRowIndex)

        ' The document is persisted only after all nine fields are written, so the file never
        ' holds a half-updated entry from this form.
        ClinXml.saveClinXML()
        ' Disabling Save before Close makes FormClosing skip the unsaved-changes prompt.
        Me.btn_Save.Enabled = False
        ' Lets the caller that opened this form see that the entry changed.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' 閉じるボタンクリック処理
    ''' </summary>
    Private Sub btn_close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_close.Click
        ' Close raises FormClosing, which may still cancel it.
        Me.Close()
    End Sub
    ''' <summary>
    ''' 画面クローズ時処理
    ''' </summary>
    Private Sub Form7_01_FormClosing(ByVal sender As System.Object, _
                    ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The Save button's enabled state serves as the unsaved-changes flag; with it disabled the
        ' form closes without asking.
        If Me.btn_Save.Enabled = True Then
            '閉じる前にメッセージボックスを表示
            Dim result As DialogResult = MessageBox.Show("変更を保存せず、画面を閉じてもよろしいでしょうか？", _
                            "質問", _
                            MessageBoxButtons.YesNo, _
                            MessageBoxIcon.Exclamation, _
                            MessageBoxDefaultButton.Button2)
            'メッセージで［いいえ］の場合はキャンセル
            If result = DialogResult.Yes Then
                'はいがクリックされた時の処理
                Console.WriteLine("はい")
            ElseIf result = DialogResult.No Then
                ' Answering No keeps the form open; Yes lets the close go ahead.
                e.Cancel = True

            End If
        End If
    End Sub
    ''' <summary>
    ''' 削除ボタンクリック処理
    ''' </summary>
    Private Sub btn_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        '削除前にメッセージボックスを表示
        Dim result As DialogResult = MessageBox.Show("この項目を削除してよろしいでしょうか？" & _
                    vbCrLf & "削除するともとには戻せません", _
                    "質問", _
                    MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Exclamation, _
                    MessageBoxDefaultButton.Button2)

        'メッセージで［はい］の場合は削除
        If result = Windows.Forms.DialogResult.Yes Then

            ' Every path below is cleared at this same index, covering both the text fields and
            ' the nested repeating groups loaded into the grids.
            Dim iRowIndex As Integer = Me.Tag
            '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/SERIALNO1
            ClinXml.delXmlTextLoop(TagInfo.Tag_実施医療機関ごとの事項_順序番号(TagInfo.KEY_XPATH), iRowIndex)
            '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INSTITUTE_NAME
            ClinXml.delXmlTextLoop(TagInfo.Tag_実施医療機関ごとの事項_実施医療機関の名称(TagInfo.KEY_XPATH), iRowIndex)
            '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/DEPARTMENTOFINSTITUTE
            ClinXml.delXmlTextLoop(TagInfo.Tag_実施医療機関ごとの事項_実施診療科(TagInfo.KEY_XPATH), iRowIndex)
            '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INSTITUTE_ADDRESS1
            ClinXml.delXmlTextLoop(TagInfo.Tag_実施医療機関ごとの事項_所在地１(TagInfo.KEY_XPATH), iRowIndex)
            '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INSTITUTE_ADDRESS2
            ClinXml.delXmlTextLoop(TagInfo.Tag_実施医療機関ごとの事項_所在地２(TagInfo.KEY_XPATH), iRowIndex)
            '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INSTITUTE_TELNUM
            ClinXml.delXmlTextLoop(TagInfo.Tag_実施医療機関ごとの事項_電話番号(TagInfo.KEY_XPATH), iRowIndex)
            '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOINVESTIGATOR
            ClinXml.delXmlTextLoop("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOINVESTIGATOR", iRowIndex)
            '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOSUBINVESTIGATOR
            ClinXml.delXmlTextLoop("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOSUBINVESTIGATOR", iRowIndex)
            '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOQUANTITIESINVESTPRODUCT
            ClinXml.delXmlTextLoop("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOQUANTITIESINVESTPRODUCT", iRowIndex)
            '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/PLANNUMSUBJMEDICALINSTUTUT
            ClinXml.delXmlTextLoop(TagInfo.Tag_実施医療機関ごとの事項_実施医療機関予定被験者数(TagInfo.KEY_XPATH), iRowIndex)
            '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/NUMSUBJENROLLINSTITUTION
            ClinXml.delXmlTextLoop(TagInfo.Tag_実施医療機関ごとの事項_実施医療機関被験者数(TagInfo.KEY_XPATH), iRowIndex)
            '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOSMOINMEDINST
            ClinXml.delXmlTextLoop("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOSMOINMEDINST", iRowIndex)
            '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOIRB
            ClinXml.delXmlTextLoop("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOIRB", iRowIndex)
            '//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/OTHERS
            ClinXml.delXmlTextLoop(TagInfo.Tag_実施医療機関ごとの事項_その他(TagInfo.KEY_XPATH), iRowIndex)

            ' Disabled so the close that follows does not ask about unsaved changes; unlike Save,
            ' no saveClinXML call is made here, so the removal stays in the in-memory document.
            Me.btn_Save.Enabled = False
            ' When the form is shown modally, setting DialogResult closes it, and the caller sees
            ' OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
#End Region


End Class
