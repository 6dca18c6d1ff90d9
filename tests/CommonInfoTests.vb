''' <summary>
''' Checks that Fm05_CommonInfoClinTrialPlanNote loads and saves its seven common fields and rejects
''' a date that does not exist. It also checks that Fm92_ChangeInfo records, refuses and removes
''' change information on an element. Values are written into XML_DATA with setXmlTextData before a
''' form is built, so the form shows them when it opens, and saves are checked by reloading the file
''' that NewNotice set. The 変更情報 dialogs run inside a Dialogs watcher through the ChangeInfo helper,
''' which collects the message texts they raise.
''' </summary>
Public Class CommonInfoTests

    ''' <summary>
    ''' Each TagInfo entry is an array whose element at KEY_XPATH is the XPath used to set and read
    ''' that field; the order matches values and the controls checked in the first test.
    ''' </summary>
    Private Shared ReadOnly Fields As String()() = {
        TagInfo.Tag_治験成分記号, TagInfo.Tag_治験の種類, TagInfo.Tag_初回届出受付番号, TagInfo.Tag_初回届出年月日,
        TagInfo.Tag_届出回数, TagInfo.Tag_当該治験計画届出受付番号, TagInfo.Tag_当該治験計画届出年月日}

    <Fact>
    Public Sub TheSevenCommonFieldsLoadAndSave()
        NewAppData()
        Dim file As String = NewNotice()
        Dim values As String() = {"ABC-1", "2", "R-1", "20250101", "3", "R-2", "20260101"}
        For i As Integer = 0 To 6
            ClinXml.setXmlTextData(Fields(i)(TagInfo.KEY_XPATH), values(i))
        Next
        Dim f As New Fm05_CommonInfoClinTrialPlanNote
        ' cb_治験の種類 shows the stored 2 as its text.
        Assert.Equal(values, {f.tb_治験成分記号.Text, f.cb_治験の種類.Text, f.tb_初回届出受付番号.Text, f.tb_初回届出年月日.Text,
                              f.tb_届出回数.Text, f.tb_当該治験計画届出受付番号.Text, f.tb_当該治験計画届出年月日.Text})
        f.tb_治験成分記号.Text = "XYZ-9"
        ' Index 0 of cb_治験の種類 is saved as 1, as the expected list shows, and the four untouched
        ' fields keep their loaded values.
        f.cb_治験の種類.SelectedIndex = 0
        f.tb_当該治験計画届出年月日.Text = "20261231"
        Click(f.btn_Save)
        Dim saved As XmlDocument = Load(file)
        Assert.Equal({"XYZ-9", "1", "R-1", "20250101", "3", "R-2", "20261231"},
                     Fields.Select(Function(t) saved.SelectSingleNode(t(TagInfo.KEY_XPATH) & "/text()").Value))
    End Sub

    <Fact>
    Public Sub AWrongDateGetsItsMessage()
        NewAppData()
        NewNotice()
        Dim f As New Fm05_CommonInfoClinTrialPlanNote
        f.Show()
        Using d As New Dialogs()
            For Each value As String In {"20260230", "20260228"}
                f.tb_初回届出年月日.Text = value
                ' LostFocus is raised through the protected OnLostFocus by reflection, because the
                ' shown text box never really loses focus during the test.
                GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.tb_初回届出年月日, {EventArgs.Empty})
            Next
            f.Close()
            ' One message for two values: the first value is not a real day and gets it, the
            ' second passes.
            Assert.Equal({"yyyyMMdd形式で入力ください"}, d.Messages)
        End Using
    End Sub

    ''' <summary>Opens 変更情報 from the button, lets the handler fill it, and returns the messages.</summary>
    Private Shared Function ChangeInfo(ByVal btn As Button, ByVal handler As Action(Of Fm92_ChangeInfo), ParamArray answers() As DialogResult) As List(Of String)
        ' Queued answers go to message boxes and the handler to the Fm92_ChangeInfo the click
        ' opens; End Using rethrows any failure inside the handler, after the list is returned.
        Using d As New Dialogs(answers)
            d.On(handler)
            Click(btn)
            Assert.Empty(d.Unexpected)
            Return d.Messages
        End Using
    End Function

    <Fact>
    Public Sub ChangeInformationIsSavedRefusedWhenIncompleteAndDeleted()
        NewAppData()
        NewNotice()
        ClinXml.setXmlTextData(TagInfo.Tag_治験成分記号(1), "ABC-1")
        Dim f As New Fm05_CommonInfoClinTrialPlanNote
        Dim btn As Button = ChangeButton(f, "TESTSUBSTANCEIDCODE")
        Assert.Equal(治験計画届作成ツール.Globals.COLOR_BTN_DEFAULT, btn.BackColor)
        ' Each save with a field missing raises a message and leaves the dialog open, so the
        ' handler fills 変更区分, 変更日 and 変更理由 one at a time and saves after each; only the fourth
        ' save succeeds.
        Dim msgs As List(Of String) = ChangeInfo(btn, Sub(c)
                                                          ' A plain value element offers only 変更(UPDATE).
                                                          Assert.Equal({"変更(UPDATE)"}, c.cb_変更区分.Items.Cast(Of String))
                                                          c.btn_Save.PerformClick()
                                                          c.cb_変更区分.SelectedIndex = 0
                                                          c.btn_Save.PerformClick()
                                                          c.tb_変更日.Text = "20261101"
                                                          c.btn_Save.PerformClick()
                                                          c.cb_変更理由.Text = "誤記修正"
                                                          c.btn_Save.PerformClick()
                                                      End Sub)
        Assert.Equal({"変更区分を選択してください", "変更日を入力してください", "変更理由を入力してください"}, msgs)
        Dim el As XmlElement = Data.SelectSingleNode(TagInfo.Tag_治験成分記号(1))
        Assert.Equal("UPDATE", el.GetAttribute("STATUS"))
        ' The save inserts CHANGEDATE and CHANGEREASON after the label and before the value text,
        ' so InnerText joins label, date, reason and value.
        Assert.Equal({"VARIABLELABEL", "CHANGEDATE", "CHANGEREASON", "#text"}, el.ChildNodes.Cast(Of XmlNode).Select(Function(n) n.Name))
        Assert.Equal("主たる被験薬の治験成分記号" & "20261101" & "誤記修正" & "ABC-1", el.InnerText)
        Assert.Equal(治験計画届作成ツール.Globals.COLOR_BTN_CHANGEINFO, btn.BackColor)

        ' Reopening shows the stored date and reason; Delete sets STATUS to NONE, removes both
        ' child elements and restores the default button color.
        ChangeInfo(btn, Sub(c)
                            Assert.Equal("20261101", c.tb_変更日.Text)
                            Assert.Equal("誤記修正", c.cb_変更理由.Text)
                            c.btn_Delete.PerformClick()
                        End Sub)
        Assert.Equal("NONE", el.GetAttribute("STATUS"))
        Assert.Equal("主たる被験薬の治験成分記号ABC-1", el.InnerText)
        Assert.Equal(治験計画届作成ツール.Globals.COLOR_BTN_DEFAULT, btn.BackColor)
        f.Close()
    End Sub

    <Fact>
    Public Sub ASerialNumberIsAppendedOrDeletedNeverUpdated()
        NewAppData()
        NewNotice()
        Dim serial As XmlElement = Data.SelectSingleNode(TagInfo.Path_備考 & "/SERIALNO1")
        ' Built directly on the SERIALNO1 element of 備考 and the document, not through a button.
        Dim c As New Fm92_ChangeInfo(serial, Data)
        ' A serial element offers only 追加(APPEND) and 削除(DELETE); index 1 stores DELETE.
        Assert.Equal({"追加(APPEND)", "削除(DELETE)"}, c.cb_変更区分.Items.Cast(Of String))
        c.cb_変更区分.SelectedIndex = 1
        c.tb_変更日.Text = "20261101"
        c.cb_変更理由.Text = "削除"
        Click(c.btn_Save)
        Assert.Equal("DELETE", serial.GetAttribute("STATUS"))
        ' UPDATE is not among its options, so a form built on it marks cb_変更区分 red and leaves it
        ' empty.
        serial.SetAttribute("STATUS", "UPDATE")
        c = New Fm92_ChangeInfo(serial, Data)
        Assert.Equal(Drawing.Color.Red, c.cb_変更区分.BackColor)
        Assert.Equal("", c.cb_変更区分.Text)
        c.Dispose()
    End Sub

End Class
