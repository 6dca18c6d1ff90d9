''' <summary>
''' A form that shows the common-information fields of a clinical trial plan notification, taken
''' from the shared XML document, and lets the user edit and save them. The constructor fills each
''' control from its element's XPath and takes the input length limit from TagInfo. The change-info
''' buttons open a Fm92_ChangeInfo dialog on one child element of MY_XPATH and recolour all buttons
''' after an OK. Saving writes every control back into the XML, persists it with saveClinXML and
''' closes the form. The button list must be built after InitializeComponent, because the buttons
''' are found on the form.
''' </summary>
Public Class Fm05_CommonInfoClinTrialPlanNote
    ' 自分のＸＰａｔｈ
    Private Const MY_XPATH As String = "//CLINTRIALPLANNOTE/COMMONINFOCLINTRIALPLANNOTE"

    ' コンストラクタ
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' データ更新ボタンのリストを生成する
        common.getChgInfoBtnList(chgInfoButtonList, Me)
        ' データ更新ボタンのイベントを設定する
        For Each chgInfoButton As Button In chgInfoButtonList
            ' All buttons share one handler, which picks the element to edit from the clicked
            ' button's Tag.
            AddHandler chgInfoButton.Click, New EventHandler(AddressOf chgInfoButton_Click)
        Next

        ' The buttons are coloured once from the XML as it is at load, and again only after a
        ' dialog returns OK.
        common.setChangeInfoBtnColor(XML_DATA.SelectSingleNode(MY_XPATH), chgInfoButtonList, -1)

        With tb_治験成分記号
            .Text = ClinXml.getXmlTextData(TagInfo.Tag_治験成分記号(TagInfo.KEY_XPATH))
            .MaxLength = TagInfo.Tag_治験成分記号(TagInfo.KEY_LIMIT)
        End With

        ' The combo offers only "1" and "2", and any other stored value selects index 0. For
        ' example, an empty element shows "1", and saving then writes "1".
        With cb_治験の種類
            .Items.Add("1")
            .Items.Add("2")
            Select Case ClinXml.getXmlTextData(TagInfo.Tag_治験の種類(TagInfo.KEY_XPATH))
                Case "1"
                    .SelectedIndex = 0
                Case "2"
                    .SelectedIndex = 1
                Case Else
                    .SelectedIndex = 0
            End Select
        End With

        With tb_初回届出受付番号
            .Text = ClinXml.getXmlTextData(TagInfo.Tag_初回届出受付番号(TagInfo.KEY_XPATH))
            .MaxLength = TagInfo.Tag_初回届出受付番号(TagInfo.KEY_LIMIT)
        End With

        With tb_初回届出年月日
            .Text = ClinXml.getXmlTextData(TagInfo.Tag_初回届出年月日(TagInfo.KEY_XPATH))
            .MaxLength = TagInfo.Tag_初回届出年月日(TagInfo.KEY_LIMIT)
            ' Keystrokes are filtered to digits, and the date is checked when focus leaves the
            ' box.
            AddHandler .KeyPress, New KeyPressEventHandler(AddressOf common.InputOnlyNumber)
            AddHandler .LostFocus, New EventHandler(AddressOf common.checkDate)
        End With

        With tb_届出回数
            .Text = ClinXml.getXmlTextData(TagInfo.Tag_届出回数(TagInfo.KEY_XPATH))
            .MaxLength = TagInfo.Tag_届出回数(TagInfo.KEY_LIMIT)
            ' This field gets the digits-only filter but no date check.
            AddHandler .KeyPress, New KeyPressEventHandler(AddressOf common.InputOnlyNumber)
        End With

        With tb_当該治験計画届出受付番号
            .Text = ClinXml.getXmlTextData(TagInfo.Tag_当該治験計画届出受付番号(TagInfo.KEY_XPATH))
            .MaxLength = TagInfo.Tag_当該治験計画届出受付番号(TagInfo.KEY_LIMIT)
        End With

        With tb_当該治験計画届出年月日
            .Text = ClinXml.getXmlTextData(TagInfo.Tag_当該治験計画届出年月日(TagInfo.KEY_XPATH))
            .MaxLength = TagInfo.Tag_当該治験計画届出年月日(TagInfo.KEY_LIMIT)
            AddHandler .KeyPress, New KeyPressEventHandler(AddressOf common.InputOnlyNumber)
            AddHandler .LostFocus, New EventHandler(AddressOf common.checkDate)
        End With

    End Sub

    ' データ更新ボタンのリスト
    Private chgInfoButtonList As List(Of Button) = New List(Of Button)

    ' データ更新ボタンのイベント
    Private Sub chgInfoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ボタンのタグ
        Dim tagName As String = CType(sender, Button).Tag
        ' 更新対象データのエレメント
        Dim elem As Xml.XmlElement = XML_DATA.SelectSingleNode( _
                        "//CLINTRIALPLANNOTE/COMMONINFOCLINTRIALPLANNOTE/" & tagName)
        ' データ更新画面の生成とVisible
        Dim chgInfoFm As New Fm92_ChangeInfo(elem, XML_DATA)
        chgInfoFm.StartPosition = FormStartPosition.CenterScreen
        If chgInfoFm.ShowDialog = Windows.Forms.DialogResult.OK Then
            common.setChangeInfoBtnColor(XML_DATA.SelectSingleNode(MY_XPATH), chgInfoButtonList, -1)
        End If
    End Sub

    ' 閉じるボタンのイベント
    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Close.Click
        ' Closing here writes none of the controls' text back to the XML.
        Me.Close()
    End Sub

    ' 保存ボタンのイベント
    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Save.Click
        ' Every field is written into the in-memory XML before saveClinXML persists it in a single
        ' step.
        ClinXml.setXmlTextData(TagInfo.Tag_治験成分記号(TagInfo.KEY_XPATH), tb_治験成分記号.Text, 0)
        ClinXml.setXmlTextData(TagInfo.Tag_治験の種類(TagInfo.KEY_XPATH), cb_治験の種類.Text, 0)

        ClinXml.setXmlTextData(TagInfo.Tag_初回届出受付番号(TagInfo.KEY_XPATH), tb_初回届出受付番号.Text, 0)
        ClinXml.setXmlTextData(TagInfo.Tag_初回届出年月日(TagInfo.KEY_XPATH), tb_初回届出年月日.Text, 0)

        ClinXml.setXmlTextData(TagInfo.Tag_届出回数(TagInfo.KEY_XPATH), tb_届出回数.Text, 0)

        ClinXml.setXmlTextData(TagInfo.Tag_当該治験計画届出受付番号(TagInfo.KEY_XPATH), tb_当該治験計画届出受付番号.Text, 0)
        ClinXml.setXmlTextData(TagInfo.Tag_当該治験計画届出年月日(TagInfo.KEY_XPATH), tb_当該治験計画届出年月日.Text, 0)

        ClinXml.saveClinXML()
        ' The form closes only after the save call returns.
        Me.Close()
    End Sub

End Class
