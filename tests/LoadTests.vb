Imports R = 治験計画届作成ツール.My.Resources

''' <summary>
''' Each test saves an XML file, opens it through LoadIn in one mode, and then checks two things:
''' the file that the editing top reported, and the XML written to disk.
''' </summary>
Public Class LoadTests

    ''' <summary>
    ''' Parses the given string into a new document; LoadXml throws if the string is not well-formed
    ''' XML, so callers pass the resource templates.
    ''' </summary>
    Private Shared Function Template(ByVal xml As String) As XmlDocument
        Dim doc As New XmlDocument
        doc.LoadXml(xml)
        Return doc
    End Function

    ''' <summary>
    ''' Appends a text node instead of setting InnerText, so child elements such as VARIABLELABEL
    ''' stay in place; index picks which XPath match gets the text, and an index past the last match
    ''' yields Nothing and the call fails.
    ''' </summary>
    Private Shared Sub SetText(ByVal doc As XmlDocument, ByVal xpath As String, ByVal value As String, Optional ByVal index As Integer = 0)
        doc.SelectNodes(xpath)(index).AppendChild(doc.CreateTextNode(value))
    End Sub

    ''' <summary>
    ''' Writes the document as name (n.xml by default) into the folder NewFolder returns and gives
    ''' back the full path; the revise, relabel and abort tests expect copies named from this base,
    ''' such as New_n.xml.
    ''' </summary>
    Private Shared Function Save(ByVal doc As XmlDocument, Optional ByVal name As String = "n.xml") As String
        Dim file As String = Path.Combine(NewFolder(), name)
        doc.Save(file)
        Return file
    End Function

    ''' <summary>Opens Fm03_Load as Fm01_TOP does, loads the file in the given mode and returns the
    ''' file that Fm04_WRITE_TOP shows, or Nothing when it did not open.</summary>
    Private Shared Function LoadIn(ByVal type As String, ByVal file As String, ByVal mode As Func(Of Fm03_Load, RadioButton), ByVal messages As List(Of String)) As String
        ' The notice type passed here decides which kind of file the form accepts, as the refusals
        ' for 治験届 and 開発中止届 below show.
        Dim f As New Fm03_Load(type)
        f.tb_File.Text = file
        ' A Nothing mode leaves the form's default choice; only the missing and malformed file
        ' cases use it.
        If mode IsNot Nothing Then mode(f).Checked = True
        Dim shown As String = Nothing
        Using d As New Dialogs()
            ' The handler reads the folder and file name labels of the top form and closes it; if
            ' no Fm04_WRITE_TOP appears, shown stays Nothing, which is how the refusal tests
            ' detect a failed load.
            d.On(Of Fm04_WRITE_TOP)(Sub(top)
                                        shown = Path.Combine(top.lbl_Folder.Text, top.lbl_FileName.Text)
                                        top.Close()
                                    End Sub)
            Click(f.btn_Save)
            ' The messages seen during this load are appended, so one list passed to several loads
            ' gathers their messages in call order.
            messages.AddRange(d.Messages)
        End Using
        ' The load form is disposed whether or not the load opened a file.
        f.Dispose()
        Return shown
    End Function

    <Fact>
    Public Sub EditModeEditsTheChosenFileItself()
        NewAppData()
        Dim doc As XmlDocument = Template(R.XML_TEMPLATE)
        SetText(doc, TagInfo.Tag_治験成分記号(1), "ABC-1")
        Dim file As String = Save(doc)
        Dim msgs As New List(Of String)
        Assert.Equal(file, LoadIn("治験届", file, Function(f) f.rb_Write, msgs))
        Assert.Empty(msgs)
        Assert.Equal("ABC-1", Text(TagInfo.Tag_治験成分記号(1)))
    End Sub

    <Fact>
    Public Sub ReviseCopiesTheFileWithoutChangeInformationAndDeletedEntries()
        NewAppData()
        Dim doc As XmlDocument = Template(R.XML_TEMPLATE)
        Dim code As XmlElement = doc.SelectSingleNode(TagInfo.Tag_治験成分記号(1))
        ' Marks the item as updated and adds a change date and reason before its text, the state
        ' the change mode must reset in its copy.
        code.SetAttribute("STATUS", "UPDATE")
        code.InnerXml &= "<CHANGEDATE>20260101</CHANGEDATE><CHANGEREASON>誤記</CHANGEREASON>ABC-1"
        Dim remarks As XmlElement = doc.SelectSingleNode(TagInfo.Path_備考)
        ' AddEntry gives the remarks a second SERIALNO1/DETAIL pair, so index 1 in the calls below
        ' addresses it.
        AddEntry(remarks)
        SetText(doc, TagInfo.Path_備考 & "/SERIALNO1", "1", 0)
        SetText(doc, TagInfo.Path_備考 & "/DETAIL", "keep", 0)
        SetText(doc, TagInfo.Path_備考 & "/SERIALNO1", "2", 1)
        SetText(doc, TagInfo.Path_備考 & "/DETAIL", "drop", 1)
        ' Only the second serial number carries STATUS=DELETE; the copy must drop that entry's
        ' serial and detail both, leaving just "1" and "keep".
        CType(remarks.SelectNodes("SERIALNO1")(1), XmlElement).SetAttribute("STATUS", "DELETE")
        Dim file As String = Save(doc)

        Dim shown As String = LoadIn("治験届", file, Function(f) f.rb_Change, New List(Of String))

        Assert.Equal(Path.Combine(Path.GetDirectoryName(file), "New_n.xml"), shown.Replace("\", "/"))
        Dim copy As XmlDocument = Load(shown)
        ' The copy keeps no change date or reason, and no element in it has a STATUS attribute
        ' other than NONE.
        Assert.Empty(copy.SelectNodes("//CHANGEDATE|//CHANGEREASON").Cast(Of XmlNode))
        Assert.Empty(copy.SelectNodes("//*[@STATUS!='NONE']").Cast(Of XmlNode))
        Assert.Equal({"1"}, copy.SelectNodes(TagInfo.Path_備考 & "/SERIALNO1/text()").Cast(Of XmlNode).Select(Function(n) n.Value))
        Assert.Equal({"keep"}, copy.SelectNodes(TagInfo.Path_備考 & "/DETAIL/text()").Cast(Of XmlNode).Select(Function(n) n.Value))
        Assert.Equal("ABC-1", copy.SelectSingleNode(TagInfo.Tag_治験成分記号(1) & "/text()").Value)
        ' The source file still holds STATUS=UPDATE, so the change mode wrote only the New_ copy.
        Assert.Equal("UPDATE", CType(Load(file).SelectSingleNode(TagInfo.Tag_治験成分記号(1)), XmlElement).GetAttribute("STATUS"))
    End Sub

    ''' <summary>A file of the old schema: no INFOFORMVERSION and none of the sections added since,
    ''' the old labels, and the items the old schema alone had.</summary>
    Private Shared Function OldSchemaFile() As String
        Dim doc As XmlDocument = Template(R.XML_TEMPLATE)
        ' Each XPath must match, or n is Nothing and RemoveChild throws, so this list has to
        ' follow the template's structure.
        For Each gone As String In {"//INFOFORMVERSION", TagInfo.Tag_届出区分(1), "//INFONOTE/INFOOTHERS_PRIMARY", "//INFONOTE/INFOOTHERS_PROTOCOL", "//INFOCOMBINATION", "//INFOREFCLINTRIALPLANNOTER"}
            Dim n As XmlNode = doc.SelectSingleNode(gone)
            n.ParentNode.RemoveChild(n)
        Next
        ' Appends two elements of the old schema; the OTHERCOMMENTS text is what the version-up
        ' must move into the current その他 item.
        doc.SelectSingleNode(TagInfo.Path_治験調整医師又は治験調整委員会構成医師に関する情報).InnerXml &= "<KEYINVEST_TITLE><VARIABLELABEL>治験調整医師の職名</VARIABLELABEL></KEYINVEST_TITLE>"
        doc.SelectSingleNode(TagInfo.Path_届出事項).InnerXml &= "<OTHERCOMMENTS><VARIABLELABEL>その他</VARIABLELABEL>旧その他</OTHERCOMMENTS>"
        ' Replace acts on the whole serialized text and changes every occurrence; the > and < in
        ' the label patterns limit the matches to complete element text.
        Dim xml As String = doc.OuterXml.Replace("iykckn_all_v3_0_0.xsd", "xml_schema.xsd")
        xml = xml.Replace(">主たる被験薬の治験成分記号<", ">治験成分記号<").Replace(">治験責任医師に関する情報<", ">責任医師に関する情報<")
        Dim file As String = Path.Combine(NewFolder(), "old.xml")
        ' Written as text, since the edits above exist only in the string and not in doc.
        IO.File.WriteAllText(file, xml)
        Return file
    End Function

    <Fact>
    Public Sub VersionUpTurnsAnOldSchemaFileIntoTheCurrentOne()
        NewAppData()
        Dim file As String = OldSchemaFile()
        Dim shown As String = LoadIn("治験届", file, Function(f) f.rb_VersionUp, New List(Of String))

        ' The version-up writes NewVersion_old.xml beside the source file.
        Assert.Equal(Path.Combine(Path.GetDirectoryName(file), "NewVersion_old.xml"), shown.Replace("\", "/"))
        Dim doc As XmlDocument = Load(shown)
        Assert.Contains("iykckn_all_v3_0_0.xsd", doc.OuterXml)
        Assert.Equal("主たる被験薬の治験成分記号", doc.SelectSingleNode(TagInfo.Tag_治験成分記号(1) & "/VARIABLELABEL").InnerText)
        Assert.Equal("治験責任医師に関する情報", doc.SelectSingleNode(TagInfo.Path_実施医療機関ごとの事項_責任医師に関する情報 & "/VARIABLELABEL").InnerText)
        Assert.Equal("旧その他", doc.SelectSingleNode(TagInfo.Tag_当該届出_その他(1) & "/text()").Value)
        Assert.Null(doc.SelectSingleNode("//KEYINVEST_TITLE|//INFONOTE/OTHERCOMMENTS"))
        Dim order As String() = doc.DocumentElement.ChildNodes.Cast(Of XmlNode).Select(Function(n) n.Name).ToArray()
        ' Beyond restoring the removed sections, the version-up must put the root's children in
        ' exactly this order.
        Assert.Equal({"VARIABLELABEL", "INFOFORMVERSION", "COMMONINFOCLINTRIALPLANNOTE", "INFONOTE", "INFOCOMBINATION", "INFOMEDICALINSTITUT", "INFOREFCLINTRIALPLANNOTER"}, order)
        ' The restored filing category must come directly after TIMESCHANGE.
        Assert.Equal("TIMESCHANGE", doc.SelectSingleNode(TagInfo.Tag_届出区分(1)).PreviousSibling.Name)
    End Sub

    <Fact>
    Public Sub RelabelCorrectsTheCroAndSmoLabelsInACopy()
        NewAppData()
        Dim doc As XmlDocument = Template(R.XML_TEMPLATE)
        doc.SelectSingleNode(TagInfo.Path_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲 & "/VARIABLELABEL").InnerText = "旧CRO"
        doc.SelectSingleNode(TagInfo.Path_実施医療機関ごとの事項_SMOの氏名住所及び委託する業務の範囲 & "/VARIABLELABEL").InnerText = "旧SMO"
        Dim file As String = Save(doc)
        Dim shown As String = LoadIn("治験届", file, Function(f) f.rb_Label, New List(Of String))

        ' Relabel writes a NewLabel_ copy whose CRO and SMO labels match a fresh template, while
        ' the source keeps the old label text.
        Assert.EndsWith("NewLabel_n.xml", shown)
        Dim copy As XmlDocument = Load(shown)
        Dim fresh As XmlDocument = Template(R.XML_TEMPLATE)
        For Each p As String In {TagInfo.Path_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲, TagInfo.Path_実施医療機関ごとの事項_SMOの氏名住所及び委託する業務の範囲}
            Assert.Equal(fresh.SelectSingleNode(p & "/VARIABLELABEL").InnerText, copy.SelectSingleNode(p & "/VARIABLELABEL").InnerText)
        Next
        Assert.Contains("旧CRO", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub LoadRefusesMissingMalformedOutdatedAndWrongKindOfFiles()
        NewAppData()
        Dim folder As String = NewFolder()
        Dim bad As String = Path.Combine(folder, "bad.xml")
        ' An unclosed root element, so parsing this file fails.
        IO.File.WriteAllText(bad, "<CLINTRIALPLANNOTE>")
        Dim current As String = Save(Template(R.XML_TEMPLATE))
        Dim msgs As New List(Of String)
        ' Five refused loads in order: a path that does not exist, the unclosed file, an
        ' old-schema file in edit mode, a current file in version-up mode, and an abort file
        ' opened as 治験届; each returns Nothing and adds the message at its position below.
        Assert.Null(LoadIn("治験届", Path.Combine(folder, "none.xml"), Nothing, msgs))
        Assert.Null(LoadIn("治験届", bad, Nothing, msgs))
        Assert.Null(LoadIn("治験届", OldSchemaFile(), Function(f) f.rb_Write, msgs))
        Assert.Null(LoadIn("治験届", current, Function(f) f.rb_VersionUp, msgs))
        Assert.Null(LoadIn("治験届", Save(Template(R.XML_END_TEMPLATE)), Function(f) f.rb_Write, msgs))
        Assert.Equal({"XMLファイルが存在しません", "xmlファイルの読み込みに失敗しました。", "ファイルが現バージョンの治験届ではありません。",
                      "旧バージョンのXMLではありません。", "ファイルが治験届ではありません。"}, msgs)
    End Sub

    <Fact>
    Public Sub AbortNoticeEditsAnAbortFileAndMakesOneFromANotice()
        NewAppData()
        Dim msgs As New List(Of String)
        Dim abort As String = Save(Template(R.XML_END_TEMPLATE))
        ' With type 開発中止届, edit mode opens an abort file in place.
        Assert.Equal(abort, LoadIn("開発中止届", abort, Function(f) f.rb_Write, msgs))

        Dim doc As XmlDocument = Template(R.XML_TEMPLATE)
        SetText(doc, TagInfo.Tag_治験成分記号(1), "ABC-1")
        Dim notice As String = Save(doc)
        ' Change mode turns a 治験届 into a New_ copy that is an abort notice.
        Dim shown As String = LoadIn("開発中止届", notice, Function(f) f.rb_Change, msgs)
        Assert.EndsWith("New_n.xml", shown)
        Dim made As XmlDocument = Load(shown)
        Assert.Equal("開発中止届", made.SelectSingleNode(TagInfo.Tag_届出分類(1) & "/text()").Value)
        Assert.Equal("ABC-1", made.SelectSingleNode(TagInfo.Tag_治験成分記号(1) & "/text()").Value)
        Dim names As Func(Of XmlDocument, String()) = Function(x) x.SelectNodes("//*[not(self::VARIABLELABEL)]").Cast(Of XmlNode).Select(Function(n) n.Name).ToArray()
        ' Ignoring labels, the copy has the end template's element names in document order, while
        ' keeping the component code from the source.
        Assert.Equal(names(Template(R.XML_END_TEMPLATE)), names(made))

        ' The mode and the file kind must agree: change mode needs a 治験届 and edit mode needs an
        ' abort file.
        Assert.Null(LoadIn("開発中止届", abort, Function(f) f.rb_Change, msgs))
        Assert.Null(LoadIn("開発中止届", notice, Function(f) f.rb_Write, msgs))
        ' Only the two refused loads added messages; the two successful loads into the same list
        ' added none.
        Assert.Equal({"ファイルが治験届ではありません。", "ファイルが開発中止届ではありません。"}, msgs)
    End Sub

End Class
