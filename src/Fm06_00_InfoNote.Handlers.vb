' Handles the buttons and closing of a form that edits one notification record held in the shared
' XML document XML_DATA. Saving copies the form's fields into nodes addressed from KEY_XPATH and
' then calls saveClinXML. It then disables the save button and closes the form. The closing
' handler treats an enabled save button as unsaved changes and asks before discarding them.
' Change-info buttons open a dialog on the child element named by each button's Tag and recolor
' the button list when that dialog returns OK.
Partial Public Class Fm06_00_InfoNote
    Inherits System.Windows.Forms.Form

#Region "Gロジック"

    ''' <summary>
    ''' Has no Handles clause, so it runs only for buttons whose Click event is attached to it at
    ''' run time. The button's Tag supplies the child element name appended to MY_XPATH. If no node
    ''' matches, ele is Nothing and is passed to the dialog unchanged.
    ''' </summary>
    Private Sub chgInfoButton_Click(sender As System.Object, e As System.EventArgs)

        Dim btn As Button = sender
        Dim MY_TAG As String = btn.Tag
        Dim ele As Xml.XmlElement = XML_DATA.SelectSingleNode(MY_XPATH & "/" & MY_TAG)

        Dim cif As Fm92_ChangeInfo = New Fm92_ChangeInfo(ele, XML_DATA)
        cif.StartPosition = FormStartPosition.CenterScreen
        If cif.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' Runs only on OK, so a cancelled dialog leaves the button colors as they were.
            common.setChangeInfoBtnColor(XML_DATA.SelectSingleNode(MY_XPATH), chgInfoButtonList, -1)

        End If
    End Sub


    Private Sub btn_Save_Click(sender As System.Object, e As System.EventArgs) Handles btn_Save.Click

        ' Every field is written at index 0 of the path that its Tag_ function builds from
        ' KEY_XPATH.
        setXmlTextData(Tag_届出年月日(KEY_XPATH), tb_届出年月日.Text, 0)

        setXmlTextData(Tag_届出分類(KEY_XPATH), cb_届出分類.Text, 0)

        setXmlTextData(Tag_変更回数(KEY_XPATH), tb_変更回数.Text, 0)

        setXmlTextData(Tag_届出区分(KEY_XPATH), cb_届出区分.Text, 0)

        setXmlTextData(Tag_30日調査対応被験薬区分(KEY_XPATH), cb_30日調査対応被験薬区分.Text, 0)
        ' An empty selection also marks the node as having no value. A non-empty one clears that
        ' mark, so picking a value after an earlier empty save removes the mark.
        If cb_30日調査対応被験薬区分.Text = "" Then
            setNoValue(Tag_30日調査対応被験薬区分(KEY_XPATH), True, 0)
        Else
            setNoValue(Tag_30日調査対応被験薬区分(KEY_XPATH), False, 0)
        End If

        setXmlTextData(Tag_中止日年月日(KEY_XPATH), tb_中止日年月日.Text, 0)

        setXmlTextData(Tag_中止理由(KEY_XPATH), tb_中止理由.Text, 0)

        setXmlTextData(Tag_その後の対応状況(KEY_XPATH), tb_その後の対応状況.Text, 0)

        setXmlTextData(Tag_成分及び分量(KEY_XPATH), tb_成分及び分量.Text, 0)

        setXmlTextData(Tag_製造方法(KEY_XPATH), tb_製造方法.Text, 0)

        setXmlTextData(Tag_予定される効能又は効果(KEY_XPATH), tb_予定される効能又は効果.Text, 0)

        setXmlTextData(Tag_薬効分類番号(KEY_XPATH), tb_薬効分類番号.Text, 0)

        setXmlTextData(Tag_予定される用法及び用量(KEY_XPATH), tb_予定される用法及び用量.Text, 0)

        setXmlTextData(Tag_実施計画書識別記号(KEY_XPATH), tb_実施計画書識別記号.Text, 0)

        ' Index 0 is a blank entry that is stored as an empty string. Every other entry is stored
        ' shifted down by one, so SelectedIndex 3 saves "2".
        If cb_開発の相.SelectedIndex = 0 Then
            setXmlTextData(Tag_開発の相(KEY_XPATH), "", 0)
        Else
            setXmlTextData(Tag_開発の相(KEY_XPATH), CStr(cb_開発の相.SelectedIndex - 1), 0)
        End If

        setXmlTextData(Tag_試験の種類(KEY_XPATH), cb_試験の種類.Text, 0)

        setXmlTextData(Tag_目的(KEY_XPATH), tb_目的.Text, 0)

        setXmlTextData(Tag_予定被験者数_被験薬(KEY_XPATH), tb_予定被験者数_被験薬.Text, 0)

        setXmlTextData(Tag_予定被験者数_合計(KEY_XPATH), tb_予定被験者数_合計.Text, 0)

        setXmlTextData(Tag_対象疾患(KEY_XPATH), tb_対象疾患.Text, 0)

        setXmlTextData(Tag_用法及び用量(KEY_XPATH), tb_用法及び用量.Text, 0)

        setXmlTextData(Tag_開始日年月日(KEY_XPATH), tb_開始日年月日.Text, 0)

        setXmlTextData(Tag_終了日年月日(KEY_XPATH), tb_終了日年月日.Text, 0)

        setXmlTextData(Tag_有償の理由等(KEY_XPATH), tb_有償の理由等.Text, 0)

        setXmlTextData(Tag_カルタヘナ_該当(KEY_XPATH), cb_カルタヘナ_該当.Text, 0)

        setXmlTextData(Tag_カルタヘナ_詳述(KEY_XPATH), tb_カルタヘナ_詳述.Text, 0)

        setXmlTextData(Tag_生物由来_該当(KEY_XPATH), cb_生物由来_該当.Text, 0)

        setXmlTextData(Tag_コンパニオン_該当(KEY_XPATH), cb_コンパニオン_該当.Text, 0)

        setXmlTextData(Tag_コンビ_該当(KEY_XPATH), cb_コンビ_該当.Text, 0)

        setXmlTextData(Tag_主たる被験薬_その他(KEY_XPATH), tb_主たる被験薬_その他.Text, 0)

        setXmlTextData(Tag_臨床試験_該当(KEY_XPATH), cb_臨床試験_該当.Text, 0)

        setXmlTextData(Tag_国際共同治験_該当(KEY_XPATH), cb_国際共同治験_該当.Text, 0)

        setXmlTextData(Tag_国際共同治験_内容(KEY_XPATH), tb_国際共同治験_内容.Text, 0)

        setXmlTextData(Tag_ゲノム_該当(KEY_XPATH), cb_ゲノム_該当.Text, 0)

        setXmlTextData(Tag_マイクロ_該当(KEY_XPATH), cb_マイクロ_該当.Text, 0)

        setXmlTextData(Tag_併用機械器具_該当(KEY_XPATH), cb_併用機械器具_該当.Text, 0)

        setXmlTextData(Tag_当該届出_その他(KEY_XPATH), tb_当該届出_その他.Text, 0)

        setXmlTextData(Tag_届出書添付資料_備考(KEY_XPATH), tb_備考.Text, 0)

        ' Called after all the node updates, so it sees every value set above.
        saveClinXML()


        ' Must come before Close: FormClosing reads Enabled, and leaving it on would bring up the
        ' discard prompt right after a save.
        btn_Save.Enabled = False
        Me.Close()
    End Sub

    Private Sub Form6_00_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim result As DialogResult
        ' btn_close also goes through this check, because it calls Close.
        If btn_Save.Enabled Then
            ' Button2 (No) is the default, so pressing Enter keeps the form open.
            result = MessageBox.Show("変更を保存せず、画面を閉じてもよろしいでしょうか？", _
                                   "質問", _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Exclamation, _
                                   MessageBoxDefaultButton.Button2)
            Select Case result
                Case System.Windows.Forms.DialogResult.Yes
                    ' Yes only logs a line; the close then goes ahead with the edits unsaved.
                    Console.WriteLine("はい")
                Case System.Windows.Forms.DialogResult.No
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub btn_close_Click(sender As System.Object, e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub


    Private Sub btn_薬効分類番号検索_Click(sender As Object, e As EventArgs) Handles btn_薬効分類番号検索.Click
        ' The text box itself is handed to the lookup form. Nothing here reads a result back after
        ' the dialog closes.
        Dim drugNumberForm = New Fm95_FindDrugNumber(tb_薬効分類番号)
        drugNumberForm.StartPosition = FormStartPosition.CenterScreen
        drugNumberForm.ShowDialog()
    End Sub

#End Region

End Class
