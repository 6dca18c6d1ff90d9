''' <summary>
''' Drives the 主たる被験薬以外 screens against a notice kept both in XML_DATA and on disk: the list form
''' Fm12_00_InfoCombination, the per-item form Fm12_01_InfoCombinationItem and the loop-input forms
''' inside it. Each test first calls NewAppData and then TwoItems, because NewNotice loads the
''' template into XML_DATA and sets the file that the save buttons write. A Dialogs watcher answers
''' modal forms, so each handler must be queued with On before the click that opens its form.
''' Results are checked in the grids and in the XML, either through Data or by reloading the file
''' with Load.
''' </summary>
Public Class CombinationTests

    ''' <summary>A notice with two items, 医薬品 and 医療機器.</summary>
    Private Shared Function TwoItems() As String
        Dim file As String = NewNotice()
        ' AddEntry clones every child of the group except VARIABLELABEL, so the template's one
        ' entry becomes two; the last argument of setXmlTextData below then picks entry 0 or 1 by
        ' i.
        AddEntry(Data.SelectSingleNode(TagInfo.Path_主たる被験薬以外の情報))
        For i As Integer = 0 To 1
            ClinXml.setXmlTextData(TagInfo.Tag_主たる被験薬以外の情報_順序番号(1), CStr(i + 1), i)
            ClinXml.setXmlTextData(TagInfo.Tag_主たる被験薬以外の情報_製品の別(1), {"医薬品", "医療機器"}(i), i)
        Next
        ' Saved so the file on disk holds both items as well as XML_DATA.
        ClinXml.saveClinXML()
        Return file
    End Function

    <Fact>
    Public Sub TheItemListShowsAddsAndOpensItems()
        NewAppData()
        Dim file As String = TwoItems()
        Dim form As New Fm12_00_InfoCombination
        Dim grid As DataGridView = form.dgv_主たる被験薬以外の情報
        ' Each row has six cells: 順序番号, 製品の別 and four cells still empty; the edit below fills the
        ' sixth.
        Assert.Equal({({"1", "医薬品", "", "", "", ""}), ({"2", "医療機器", "", "", "", ""})}, Rows(grid))
        Using d As New Dialogs(DialogResult.Yes)
            ' No handler is queued yet, so any modal form this click opened would be closed and
            ' listed in Unexpected; the row it adds is counted further down, and the one queued
            ' answer, Yes, goes to a message box if one appears.
            Click(form.btn_Add_InfoCombination)
            ' Queued before the double-click, because the watcher gives a form to a handler only
            ' if one is already queued for that form's type.
            d.On(Of Fm12_01_InfoCombinationItem)(Sub(item)
                                                     Assert.Equal("医療機器", item.cb_製品の別.Text)
                                                     item.cb_承認.SelectedIndex = 1
                                                     item.btn_Save.PerformClick()
                                                 End Sub)
            ' Row 1 is the second item, which is why the handler expects 医療機器.
            DoubleClick(grid, 1)
            Assert.Empty(d.Unexpected)
        End Using
        ' SelectedIndex 1 of cb_承認 shows as 未承認 in the sixth cell once the item form saves.
        Assert.Equal({"2", "医療機器", "", "", "", "未承認"}, Rows(grid)(1))
        Assert.Equal(3, grid.Rows.Count)
        Click(form.btn_Save)
        ' Three 届出事項 entries in the reloaded file show that the added item reached the disk
        ' through the list form's save.
        Assert.Equal(3, Load(file).SelectNodes(TagInfo.Path_主たる被験薬以外の届出事項).Count)
    End Sub

    <Fact>
    Public Sub AnItemLoadsSavesAsksBeforeClosingUnsavedAndDeletes()
        NewAppData()
        Dim file As String = TwoItems()
        ' The constructor argument is the entry index, so 1 loads the second item made by
        ' TwoItems.
        Dim item As New Fm12_01_InfoCombinationItem(1)
        Assert.Equal({"2", "医療機器"}, {item.tb_順序番号.Text, item.cb_製品の別.Text})
        item.tb_記号.Text = "DEV-1"
        item.cb_記号の種類.SelectedIndex = 2
        item.cb_薬などの区別.SelectedIndex = 4
        item.cb_30日調査対応被験薬区分.Text = "新有効成分"
        item.tb_対象疾患.Text = "疾患"
        item.cb_カルタヘナ_該当.SelectedIndex = 1
        item.tb_その他備考.Text = "備考"
        item.cb_副作用.SelectedIndex = 1
        Using d As New Dialogs()
            ' Choosing indexes 1, 0 and 3 in the three lists gives code 214, which the search form
            ' writes into tb_薬効分類番号 on save; no answers are queued, so any message box gets Yes.
            d.On(Of Fm95_FindDrugNumber)(Sub(f)
                                             f.lb_1.SelectedIndex = 1
                                             f.lb_2.SelectedIndex = 0
                                             f.lb_3.SelectedIndex = 3
                                             f.btn_Save.PerformClick()
                                         End Sub)
            Click(item.btn_薬効分類番号検索)
        End Using
        Assert.Equal("214", item.tb_薬効分類番号.Text)
        Click(item.btn_Save)
        ' A successful save ends the item form with DialogResult OK.
        Assert.Equal(DialogResult.OK, item.DialogResult)

        Dim saved As XmlDocument = Load(file)
        ' Reads the text of the i-th node matched by a TagInfo entry's XPath in the reloaded file,
        ' or an empty string when the node or its text is missing.
        Dim at As Func(Of String(), Integer, String) = Function(t, i) If(saved.SelectNodes(t(TagInfo.KEY_XPATH))(i).SelectSingleNode("text()")?.Value, "")
        ' Combos set by SelectedIndex are stored as their shown text, for example index 2 of
        ' cb_記号の種類 as 治験識別記号.
        Assert.Equal({"DEV-1", "治験識別記号", "レスキュー薬", "新有効成分", "214", "疾患", "該当なし", "備考", "有"},
                     {at(TagInfo.Tag_主たる被験薬以外の情報_記号, 1), at(TagInfo.Tag_主たる被験薬以外の情報_記号の種類, 1),
                      at(TagInfo.Tag_主たる被験薬以外の情報_薬などの区別, 1), at(TagInfo.Tag_主たる被験薬以外の届出事項_30日, 1),
                      at(TagInfo.Tag_主たる被験薬以外の届出事項_薬効分類番号, 1), at(TagInfo.Tag_主たる被験薬以外の届出事項_対象疾患, 1),
                      at(TagInfo.Tag_主たる被験薬以外の届出事項_カルタヘナ_該当, 1), at(TagInfo.Tag_主たる被験薬以外の届出事項_その他備考, 1),
                      at(TagInfo.Tag_主たる被験薬以外の届出事項_副作用の有無, 1)})
        ' Entry 0 keeps an empty 記号: editing index 1 writes only the second entry.
        Assert.Equal("", at(TagInfo.Tag_主たる被験薬以外の情報_記号, 0))
        ' Once 30日 has a value, its element carries NOVALUE FALSE.
        Assert.Equal("FALSE", CType(saved.SelectNodes(TagInfo.Tag_主たる被験薬以外の届出事項_30日(1))(1), XmlElement).GetAttribute("NOVALUE"))

        item = New Fm12_01_InfoCombinationItem(0)
        ' Answers go to message boxes in order: No to the one raised by closing, so the form stays
        ' open, then Yes to the delete prompt.
        Using d As New Dialogs(DialogResult.No, DialogResult.Yes)
            Click(item.btn_close)
            Assert.False(item.IsDisposed)
            Click(item.btn_Delete)
            Assert.Equal(2, d.Messages.Count)
        End Using
        ' The remaining entry keeps 順序番号 2, so deleting does not renumber; these checks read
        ' XML_DATA, because nothing has been saved after the delete.
        Assert.Equal({"2"}, Data.SelectNodes(TagInfo.Tag_主たる被験薬以外の情報_順序番号(1) & "/text()").Cast(Of XmlNode).Select(Function(n) n.Value))
        Assert.Equal(1, Data.SelectNodes(TagInfo.Path_主たる被験薬以外の届出事項).Count)
    End Sub

    <Fact>
    Public Sub AnItemsLoopGridsWorkForThatItemOnly()
        NewAppData()
        TwoItems()
        Dim item As New Fm12_01_InfoCombinationItem(1)
        ' Each row pairs a loop grid of item 1 with its Add button, the name of the text box its
        ' loop form edits, and the XPath that matches that group across all items.
        Dim grids As Object()() = {
            ({item.dgv_主以外_製造所又は営業所の名称及び所在地, item.btn_Add_comb_InfoNameAddressManufactPlant, "tb_名称", TagInfo.Path_主たる被験薬以外の届出事項_名称及び所在地}),
            ({item.dgv_主以外_剤形コード情報, item.btn_Add_comb_InfoDosageFormCode, "tb_剤形コード", TagInfo.Path_主たる被験薬以外の届出事項_剤形コード情報}),
            ({item.dgv_主以外_投与経路コード情報1, item.btn_Add_comb_InfoAdminRouteCode, "tb_投与経路コード", TagInfo.Path_主たる被験薬以外の届出事項_予定される用法及び用量_投与経路コード情報}),
            ({item.dgv_主以外_投与経路コード情報2, item.btn_Add_comb_InfoDosageAdmin_InfoAdminRouteCode, "tb_投与経路コード", TagInfo.Path_主たる被験薬以外の届出事項_用法及び用量_投与経路コード情報}),
            ({item.dgv_主以外_外国製造業者に関する情報, item.btn_Add_comb_InfoForeignManufacturer, "tb_海外依頼者、外国製造業者の名称（邦文）", TagInfo.Path_主たる被験薬以外の届出事項_海外})}
        Using d As New Dialogs()
            For Each g As Object() In grids
                Dim grid As DataGridView = g(0)
                Dim field As String = g(2)
                ' Entry 1 goes into the grid's existing first row by double-click and entry 2
                ' through the Add button; each click opens one Fm12_99_LoopInputForm, which takes
                ' the handler queued just before it.
                For Each entry As String() In {({"1", "11"}), ({"2", "22"})}
                    d.On(Of Fm12_99_LoopInputForm)(Sub(f)
                                                       Find(Of TextBox)(f, "tb_順序番号").Text = entry(0)
                                                       Find(Of TextBox)(f, field).Text = entry(1)
                                                       Find(Of Button)(f, "btn_Save").PerformClick()
                                                   End Sub)
                    If entry(0) = "1" Then DoubleClick(grid, 0) Else Click(CType(g(1), Button))
                Next
                Assert.Equal({"1", "2"}, Rows(grid).Select(Function(r) r(0)))
                Assert.Equal({"11", "22"}, Rows(grid).Select(Function(r) r(1)))
                ' groups(0) belongs to item 0 and still has one SERIALNO2, while groups(1) belongs
                ' to item 1 and now has two, so each grid wrote only to its own item.
                Dim groups As XmlNodeList = Data.SelectNodes(CStr(g(3)))
                Assert.Equal(1, groups(0).SelectNodes("SERIALNO2").Count)
                Assert.Equal(2, groups(1).SelectNodes("SERIALNO2").Count)
            Next
            ' The delete handler is queued before the double-click on row 0, and its confirmation
            ' box gets Yes by default.
            d.On(Of Fm12_99_LoopInputForm)(Sub(f) Find(Of Button)(f, "btn_Delete").PerformClick())
            DoubleClick(item.dgv_主以外_剤形コード情報, 0)
            Assert.Empty(d.Unexpected)
        End Using
        Assert.Equal({({"2", "22"})}, Rows(item.dgv_主以外_剤形コード情報))
        ' Once filled, item 1's 海外 group carries NOVALUE FALSE.
        Assert.Equal("FALSE", CType(Data.SelectNodes(TagInfo.Path_主たる被験薬以外の届出事項_海外)(1), XmlElement).GetAttribute("NOVALUE"))
        item.btn_Save.PerformClick()
    End Sub

End Class
