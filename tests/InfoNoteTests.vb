''' <summary>
''' Exercises Fm06_00_InfoNote: its single fields and combos, the prompt on closing with unsaved
''' edits, the loop grids that edit entries through modal input forms, and the 薬効分類番号 search dialog.
''' Single fields are driven by the Fields table, whose TagInfo names are turned into XPaths by
''' reflection, so one loop writes every stored value and one assert compares every shown text. Grid
''' tests queue a Dialogs handler before each double-click or Add button that opens an input form,
''' and confirmation prompts get Yes unless answers are queued. Results are read from the grids,
''' from XML_DATA through Text, or from the saved file.
''' </summary>
Public Class InfoNoteTests

    ''' <summary>Control name, TagInfo field, stored value and shown text of the single fields.</summary>
    Private Shared ReadOnly Fields As String()() = {
        ({"tb_届出年月日", "届出年月日", "20261201", "20261201"}), ({"cb_届出分類", "届出分類", "治験計画変更届", "治験計画変更届"}),
        ({"tb_変更回数", "変更回数", "2", "2"}), ({"cb_届出区分", "届出区分", "2", "2"}),
        ({"cb_30日調査対応被験薬区分", "30日調査対応被験薬区分", "新投与経路", "新投与経路"}),
        ({"tb_中止日年月日", "中止日年月日", "20261130", "20261130"}), ({"tb_中止理由", "中止理由", "中止の理由", "中止の理由"}),
        ({"tb_その後の対応状況", "その後の対応状況", "対応", "対応"}), ({"tb_成分及び分量", "成分及び分量", "成分", "成分"}),
        ({"tb_製造方法", "製造方法", "製法", "製法"}), ({"tb_予定される効能又は効果", "予定される効能又は効果", "効能", "効能"}),
        ({"tb_薬効分類番号", "薬効分類番号", "117", "117"}), ({"tb_予定される用法及び用量", "予定される用法及び用量", "用法", "用法"}),
        ({"tb_実施計画書識別記号", "実施計画書識別記号", "P-1", "P-1"}), ({"cb_開発の相", "開発の相", "3", "3：第Ⅲ相"}),
        ({"cb_試験の種類", "試験の種類", "探索的試験", "探索的試験"}), ({"tb_目的", "目的", "目的", "目的"}),
        ({"tb_予定被験者数_被験薬", "予定被験者数_被験薬", "100", "100"}), ({"tb_予定被験者数_合計", "予定被験者数_合計", "200", "200"}),
        ({"tb_対象疾患", "対象疾患", "疾患", "疾患"}), ({"tb_用法及び用量", "用法及び用量", "用量", "用量"}),
        ({"tb_開始日年月日", "開始日年月日", "20270101", "20270101"}), ({"tb_終了日年月日", "終了日年月日", "20281231", "20281231"}),
        ({"tb_有償の理由等", "有償の理由等", "有償", "有償"}), ({"cb_カルタヘナ_該当", "カルタヘナ_該当", "第二種", "第二種"}),
        ({"tb_カルタヘナ_詳述", "カルタヘナ_詳述", "詳述", "詳述"}),
        ({"cb_生物由来_該当", "生物由来_該当", "特定生物由来製品（見込み）", "特定生物由来製品（見込み）"}),
        ({"cb_コンパニオン_該当", "コンパニオン_該当", "該当あり", "該当あり"}), ({"cb_コンビ_該当", "コンビ_該当", "該当なし", "該当なし"}),
        ({"tb_主たる被験薬_その他", "主たる被験薬_その他", "その他1", "その他1"}), ({"cb_臨床試験_該当", "臨床試験_該当", "主たる治験", "主たる治験"}),
        ({"cb_国際共同治験_該当", "国際共同治験_該当", "該当あり", "該当あり"}), ({"tb_国際共同治験_内容", "国際共同治験_内容", "内容", "内容"}),
        ({"cb_ゲノム_該当", "ゲノム_該当", "該当なし", "該当なし"}), ({"cb_マイクロ_該当", "マイクロ_該当", "該当あり", "該当あり"}),
        ({"cb_併用機械器具_該当", "併用機械器具_該当", "該当あり", "該当あり"}), ({"tb_当該届出_その他", "当該届出_その他", "その他2", "その他2"}),
        ({"tb_備考", "届出書添付資料_備考", "備考", "備考"})}

    ''' <summary>
    ''' Reads the shared TagInfo field named Tag_ plus the given name by reflection and returns its
    ''' KEY_XPATH element; a name with no such field makes GetField return Nothing and the call
    ''' fails.
    ''' </summary>
    Private Shared Function XPath(ByVal field As String) As String
        Return CType(GetType(TagInfo).GetField("Tag_" & field).GetValue(Nothing), String())(TagInfo.KEY_XPATH)
    End Function

    <Fact>
    Public Sub EveryFieldAndComboLoadsAndSavesWithItsCode()
        NewAppData()
        Dim file As String = NewNotice()
        ' Stored values go into XML_DATA before the form is built, so the form loads them.
        For Each f As String() In Fields
            ClinXml.setXmlTextData(XPath(f(1)), f(2))
        Next
        Dim form As New Fm06_00_InfoNote
        ' Shown text equals the stored value for every field except cb_開発の相, whose stored code 3
        ' is displayed as 3：第Ⅲ相.
        Assert.Equal(Fields.Select(Function(f) f(3)), Fields.Select(Function(f) Find(Of Control)(form, f(0)).Text))
        ' Index 1 of cb_開発の相 saves code 0, not its shown text; clearing cb_30日調査対応被験薬区分 saves an
        ' empty value, and index 3 of cb_届出区分 saves 3.
        form.cb_開発の相.SelectedIndex = 1
        form.cb_30日調査対応被験薬区分.Text = ""
        form.cb_届出区分.SelectedIndex = 3
        Click(form.btn_Save)
        ' A successful save also closes the form.
        Assert.True(form.IsDisposed)

        Dim saved As XmlDocument = Load(file)
        Dim expected As String() = Fields.Select(Function(f) f(2)).ToArray()
        ' The three changed fields are patched into the expected list by looking up their TagInfo
        ' names, so the order of Fields can change without breaking the check.
        expected(Array.FindIndex(Fields, Function(f) f(1) = "開発の相")) = "0"
        expected(Array.FindIndex(Fields, Function(f) f(1) = "30日調査対応被験薬区分")) = ""
        expected(Array.FindIndex(Fields, Function(f) f(1) = "届出区分")) = "3"
        Assert.Equal(expected, Fields.Select(Function(f) If(saved.SelectSingleNode(XPath(f(1)) & "/text()")?.Value, "")))
        ' An emptied field is flagged with NOVALUE TRUE.
        Assert.Equal("TRUE", CType(saved.SelectSingleNode(XPath("30日調査対応被験薬区分")), XmlElement).GetAttribute("NOVALUE"))
    End Sub

    <Fact>
    Public Sub ClosingWithUnsavedChangesAsksFirst()
        NewAppData()
        Dim file As String = NewNotice()
        ' The file's text before the edit, kept to prove later that declining and then confirming
        ' the close wrote nothing.
        Dim before As String = IO.File.ReadAllText(file)
        Dim form As New Fm06_00_InfoNote
        form.tb_目的.Text = "未保存"
        ' The first close prompt gets No and the form stays open; the second gets Yes and the form
        ' is disposed, and both prompts carry the same text.
        Using d As New Dialogs(DialogResult.No, DialogResult.Yes)
            Click(form.btn_close)
            Assert.False(form.IsDisposed)
            Click(form.btn_close)
            Assert.Equal(2, d.Messages.Count)
            Assert.All(d.Messages, Sub(m) Assert.Equal("変更を保存せず、画面を閉じてもよろしいでしょうか？", m))
        End Using
        Assert.True(form.IsDisposed)
        Assert.Equal(before, IO.File.ReadAllText(file))
    End Sub

    ''' <summary>Gives the template's REMARKS group two entries.</summary>
    Private Shared Sub TwoRemarks()
        ' AddEntry turns the single template entry into two. The values are set only in XML_DATA
        ' and never saved, yet the form shows both entries, so it loads from memory rather than
        ' from the file.
        AddEntry(Data.SelectSingleNode(TagInfo.Path_備考))
        ClinXml.setXmlTextData(TagInfo.Path_備考 & "/SERIALNO1", "1", 0)
        ClinXml.setXmlTextData(TagInfo.Path_備考 & "/DETAIL", "一", 0)
        ClinXml.setXmlTextData(TagInfo.Path_備考 & "/SERIALNO1", "2", 1)
        ClinXml.setXmlTextData(TagInfo.Path_備考 & "/DETAIL", "二", 1)
    End Sub

    <Fact>
    Public Sub ALoopGridAddsEditsAndDeletesEntriesAndKeepsTheLast()
        NewAppData()
        Dim file As String = NewNotice()
        TwoRemarks()
        Dim form As New Fm06_00_InfoNote
        Dim grid As DataGridView = form.dgv_備考
        Assert.Equal({({"1", "一"}), ({"2", "二"})}, Rows(grid))
        Using d As New Dialogs()
            ' Double-clicking row 1 opens the input form on the second entry. Its detail combo
            ' offers fixed choices such as マイクロドーズ臨床試験 but also keeps free text such as 二改.
            d.On(Of Fm06_99_LoopInputForm)(Sub(f)
                                               Assert.Equal("2", Find(Of TextBox)(f, "tb_順序番号").Text)
                                               Dim detail As ComboBox = Find(Of ComboBox)(f, "cb_内容")
                                               Assert.Equal("二", detail.Text)
                                               Assert.Contains("マイクロドーズ臨床試験", detail.Items.Cast(Of String))
                                               detail.Text = "二改"
                                               Find(Of Button)(f, "btn_Save").PerformClick()
                                           End Sub)
            DoubleClick(grid, 1)
            ' Opened by Add, the input form has btn_Delete disabled; the handler gives the new
            ' entry 順序番号 3.
            d.On(Of Fm06_99_LoopInputForm)(Sub(f)
                                               Assert.False(Find(Of Button)(f, "btn_Delete").Enabled)
                                               Find(Of TextBox)(f, "tb_順序番号").Text = "3"
                                               Find(Of ComboBox)(f, "cb_内容").Text = "三"
                                               Find(Of Button)(f, "btn_Save").PerformClick()
                                           End Sub)
            ' PerformClick is enough here because Rows has already shown the form.
            form.btn_Add_Remarks.PerformClick()
            Assert.Equal({({"1", "一"}), ({"2", "二改"}), ({"3", "三"})}, Rows(grid))
            ' Deleting row 0 asks for confirmation, which gets Yes; the remaining entries keep 2
            ' and 3.
            d.On(Of Fm06_99_LoopInputForm)(Sub(f) Find(Of Button)(f, "btn_Delete").PerformClick())
            DoubleClick(grid, 0)
            Assert.Equal({({"2", "二改"}), ({"3", "三"})}, Rows(grid))

            Assert.Single(form.dgv_資料名情報.Rows)
            ' dgv_資料名情報 holds the template's single entry. Deleting it gives the confirmation and
            ' then a refusal because it is the last one. The input form stays open, so the handler
            ' closes it; otherwise the watcher would close it after 20 seconds and fail the test.
            d.On(Of Fm06_99_LoopInputForm)(Sub(f)
                                               Find(Of Button)(f, "btn_Delete").PerformClick()
                                               f.Close()
                                           End Sub)
            DoubleClick(form.dgv_資料名情報, 0)
            Assert.Equal({"この項目を削除してよろしいでしょうか？" & vbCrLf & "削除するともとには戻せません", "この項目を削除してよろしいでしょうか？" & vbCrLf & "削除するともとには戻せません",
                          "最後の1件は削除できません。" & vbCrLf & "テキストを削除してください。"}, d.Messages)
            Assert.Empty(d.Unexpected)
        End Using
        Assert.Single(form.dgv_資料名情報.Rows)
        Click(form.btn_Save)
        Dim saved As XmlDocument = Load(file)
        ' The reloaded 備考 group holds the two kept entries in order, as sequence number then
        ' detail, with no renumbering.
        Assert.Equal({"2", "二改", "3", "三"}, saved.SelectNodes(TagInfo.Path_備考 & "/*[not(self::VARIABLELABEL)]/text()").Cast(Of XmlNode).Select(Function(n) n.Value))
    End Sub

    <Fact>
    Public Sub TheFilerGridAddsEditsAndDeletesThroughItsOwnForm()
        NewAppData()
        NewNotice()
        Dim form As New Fm06_00_InfoNote
        ' The template's filer grid has one empty row, so the first entry is made by
        ' double-clicking row 0 and the second by the Add button.
        Dim grid As DataGridView = form.dgv_治験届出者に関する情報
        Using d As New Dialogs()
            d.On(Of Fm06_01_InfoPersonFillNote)(Sub(f)
                                                    f.tb_順序番号.Text = "1"
                                                    ' Index 1 of 治験届出者の種別 shows as 治験依頼者 in the grid,
                                                    ' and index 2 as 治験国内管理人.
                                                    f.cb_治験届出者の種別.SelectedIndex = 1
                                                    f.tb_届出者の名称.Text = "テスト製薬"
                                                    f.tb_FAX番号.Text = "03-0000-0000"
                                                    f.btn_Save.PerformClick()
                                                End Sub)
            DoubleClick(grid, 0)
            Assert.True(form.btn_Add_InfoPersonFillNote.Enabled)
            d.On(Of Fm06_01_InfoPersonFillNote)(Sub(f)
                                                    ' On an entry opened by Add, every 変更情報 button is
                                                    ' visible.
                                                    Assert.True(AllControls(f).OfType(Of Button).Where(Function(b) b.Text = "変更情報").All(Function(b) b.Visible))
                                                    f.tb_順序番号.Text = "2"
                                                    f.cb_治験届出者の種別.SelectedIndex = 2
                                                    f.tb_担当者の氏名.Text = "担当"
                                                    f.btn_Save.PerformClick()
                                                End Sub)
            form.btn_Add_InfoPersonFillNote.PerformClick()
            ' Grid rows have eleven cells: 届出者の名称 is the third, 担当者の氏名 the eighth and FAX番号 the
            ' last.
            Assert.Equal({"1", "治験依頼者", "テスト製薬", "", "", "", "", "", "", "", "03-0000-0000"}, Rows(grid)(0))
            Assert.Equal({"2", "治験国内管理人", "", "", "", "", "", "担当", "", "", ""}, Rows(grid)(1))
            d.On(Of Fm06_01_InfoPersonFillNote)(Sub(f)
                                                    Assert.Equal("テスト製薬", f.tb_届出者の名称.Text)
                                                    Assert.Equal("治験依頼者", f.cb_治験届出者の種別.Text)
                                                    f.btn_Delete.PerformClick()
                                                End Sub)
            DoubleClick(grid, 0)
            Assert.Empty(d.Unexpected)
        End Using
        ' After the first entry is deleted, the second is the only row, and in XML_DATA it is now
        ' entry 0, which Text reads by default.
        Assert.Equal({"2", "治験国内管理人", "", "", "", "", "", "担当", "", "", ""}, Rows(grid).Single())
        Assert.Equal("担当", Text(TagInfo.Tag_治験届出者に関する情報_担当者の氏名(1)))
        form.btn_Save.PerformClick()
    End Sub

    <Fact>
    Public Sub TheEquipmentGridWorksThroughTheReferenceLoopForm()
        NewAppData()
        NewNotice()
        Dim form As New Fm06_00_InfoNote
        Dim grid As DataGridView = form.dgv_機械器具
        Using d As New Dialogs()
            For Each entry As String() In {({"1", "機器A"}), ({"2", "機器B"})}
                ' dgv_機械器具 edits its entries through Fm11_99_LoopInputForm, queued and answered
                ' like the other loop grids.
                d.On(Of Fm11_99_LoopInputForm)(Sub(f)
                                                   Find(Of TextBox)(f, "tb_順序番号").Text = entry(0)
                                                   Find(Of TextBox)(f, "tb_内容").Text = entry(1)
                                                   Find(Of Button)(f, "btn_Save").PerformClick()
                                               End Sub)
                If entry(0) = "1" Then DoubleClick(grid, 0) Else form.btn_Add_APPLICABLEORNOT.PerformClick()
            Next
            Assert.Equal({({"1", "機器A"}), ({"2", "機器B"})}, Rows(grid))
            d.On(Of Fm11_99_LoopInputForm)(Sub(f) Find(Of Button)(f, "btn_Delete").PerformClick())
            DoubleClick(grid, 0)
            Assert.Empty(d.Unexpected)
        End Using
        Assert.Equal({({"2", "機器B"})}, Rows(grid))
        ' Editing the equipment list leaves the 併用機械器具 該当 value empty in XML_DATA.
        Assert.Equal("", Text(TagInfo.Tag_併用機械器具_該当(1)))
        form.btn_Save.PerformClick()
    End Sub

    <Fact>
    Public Sub TheDrugNumberSearchListsTheCodesByLevelAndWritesTheChosenOne()
        NewAppData()
        NewNotice()
        Dim form As New Fm06_00_InfoNote
        Using d As New Dialogs()
            d.On(Of Fm95_FindDrugNumber)(Sub(f)
                                             ' lb_1 lists eight top-level codes. Choosing 1 fills
                                             ' lb_2 with its four two-digit codes, and choosing 11
                                             ' fills lb_3 with nine. On a pick, the text after the
                                             ' dash goes to lbl_分類名, and on save the code before
                                             ' the dash goes to tb_薬効分類番号.
                                             Assert.Equal(8, f.lb_1.Items.Count)
                                             f.lb_1.SelectedItem = "1 - 神経系及び感覚器官用医薬品"
                                             Assert.Equal({"11 - 中枢神経系用薬", "12 - 末梢神経系用薬", "13 - 感覚器官用薬", "19 - その他の神経系及び感覚器官用医薬品"}, f.lb_2.Items.Cast(Of String))
                                             f.lb_2.SelectedIndex = 0
                                             Assert.Equal(9, f.lb_3.Items.Count)
                                             f.lb_3.SelectedItem = "117 - 精神神経用剤"
                                             Assert.Equal("精神神経用剤", f.lbl_分類名.Text)
                                             f.btn_Save.PerformClick()
                                         End Sub)
            Click(form.btn_薬効分類番号検索)
            Assert.Empty(d.Unexpected)
        End Using
        Assert.Equal("117", form.tb_薬効分類番号.Text)
        form.btn_Save.PerformClick()
    End Sub

End Class
