''' <summary>
''' Upgrades the loaded trial-plan XML held in XML_DATA to a newer layout. FileUp first rewrites
''' labels through labelUp and removes two title tags. It then moves the OTHERCOMMENTS text, imports
''' new elements from the embedded template after fixed anchor nodes, and saves through ClinXml.
''' nameUp works on raw XML text instead: it swaps the schema location and renames VARIABLELABEL
''' texts using the pairs in the shared VLabelList. The constructor fills that list, so an instance
''' must be created before nameUp renames anything.
''' </summary>
Public Class XmlVersionUp

    ''' <summary>
    ''' Holds old-label and new-label pairs for nameUp. Because the list is shared, each New call
    ''' appends the full set again. Those duplicates do no harm, since once a tag is renamed its old
    ''' text no longer matches.
    ''' </summary>
    Public Shared VLabelList As New List(Of String())

    ''' <summary>
    ''' Matches whole tags, so a label is renamed only when it appears exactly as
    ''' &lt;VARIABLELABEL&gt;old&lt;/VARIABLELABEL&gt;. For example, the pair for 剤型コード leaves
    ''' &lt;VARIABLELABEL&gt;剤型コード情報&lt;/VARIABLELABEL&gt; untouched. Replacements run in list
    ''' order, each on the previous result.
    ''' </summary>
    Public Shared Function nameUp(ByVal xmlString As String) As String
        Dim strTmp As String = xmlString
        ' Changes the schema reference only when the attribute is written exactly in this form.
        strTmp = strTmp.Replace("xsd:noNamespaceSchemaLocation=""xml_schema.xsd""", "xsd:noNamespaceSchemaLocation=""iykckn_all_v3_0_0.xsd""")
        For Each dat As String() In VLabelList
            Dim orgStr As String = "<VARIABLELABEL>" + dat(0) + "</VARIABLELABEL>"
            Dim repStr As String = "<VARIABLELABEL>" + dat(1) + "</VARIABLELABEL>"
            strTmp = strTmp.Replace(orgStr, repStr)
        Next

        Return strTmp
    End Function

    Public Shared Sub FileUp()

        ' The OTHERCOMMENTS text is read before its tag is deleted so the value survives and can
        ' be written to its new location later.
        labelUp()
        'keyinvest_titleを削除
        ClinXml.delXmlTag("//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/INFOCOORDINVESTIGATOR/KEYINVEST_TITLE")
        'chiefinvest_titleを削除
        ClinXml.delXmlTag("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOINVESTIGATOR/CHIEFINVEST_TITLE")
        'OTHERCOMMENTS確保
        Dim strOTHERCOMMENTS As String = ClinXml.getXmlTextData("//CLINTRIALPLANNOTE/INFONOTE/OTHERCOMMENTS")
        'OTHERCOMMENTS削除
        ClinXml.delXmlTag("//CLINTRIALPLANNOTE/INFONOTE/OTHERCOMMENTS")

        '新しいxml雛形の取得
        Dim newXML As New Xml.XmlDocument
        ' Nodes come from a separate document, so each one goes through ImportNode before it is
        ' inserted into XML_DATA.
        newXML.LoadXml(My.Resources.XML_TEMPLATE)
        Dim newDocumentElement As Xml.XmlElement = newXML.DocumentElement

        Try
            'add XML_DATA//clintrialplannote/infoformversion 
            Dim setNode As Xml.XmlElement = XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE/VARIABLELABEL")
            Dim getNode As Xml.XmlElement = newDocumentElement.SelectSingleNode("//CLINTRIALPLANNOTE/INFOFORMVERSION")
            ' Each step finds an anchor in XML_DATA and inserts a deep copy of a template element
            ' right after it. If either lookup returns Nothing, the member access throws and the
            ' Catch skips saving.
            setNode.ParentNode.InsertAfter(XML_DATA.ImportNode(getNode, True), setNode)

            setNode = XML_DATA.SelectSingleNode(TagInfo.Tag_変更回数(TagInfo.KEY_XPATH))
            getNode = newDocumentElement.SelectSingleNode(TagInfo.Tag_届出区分(TagInfo.KEY_XPATH))
            setNode.ParentNode.InsertAfter(XML_DATA.ImportNode(getNode, True), setNode)

            'add //clintrialplannote/infonote/infoothers_primary 
            setNode = XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL")
            getNode = newDocumentElement.SelectSingleNode("//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PRIMARY")
            setNode.ParentNode.InsertAfter(XML_DATA.ImportNode(getNode, True), setNode)

            'add //clintrialplannote/infonote/infoothers_protocol 
            setNode = XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PRIMARY")
            getNode = newDocumentElement.SelectSingleNode("//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PROTOCOL")
            setNode.ParentNode.InsertAfter(XML_DATA.ImportNode(getNode, True), setNode)

            'メモ
            'OTHERCOMMENTSの移動について
            '従来：INFONOTE/OTHERCOMMENTS
            '新規：INFONOTE/SUMMARYPROTOCOL/INFOOTHERSCOMMENT

            setNode = XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE/INFONOTE")
            ' INFOCOMBINATION becomes a sibling of INFONOTE at the CLINTRIALPLANNOTE level, not a
            ' child of it.
            getNode = newDocumentElement.SelectSingleNode("//CLINTRIALPLANNOTE/INFOCOMBINATION")
            setNode.ParentNode.InsertAfter(XML_DATA.ImportNode(getNode, True), setNode)

            'add 
            'INFOREFCLINTRIALPLANNOTER
            '更新日：　2018/04/02
            '参照先治験計画届出番号の挿入
            setNode = XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT")
            getNode = newDocumentElement.SelectSingleNode("//CLINTRIALPLANNOTE/INFOREFCLINTRIALPLANNOTER")
            '要素を挿入
            setNode.ParentNode.InsertAfter(XML_DATA.ImportNode(getNode, True), setNode)

            'OTHERCOMMENTを挿入
            ClinXml.setXmlTextData(TagInfo.Tag_当該届出_その他(TagInfo.KEY_XPATH), strOTHERCOMMENTS, 0)
            ' The save is reached only when every insertion succeeded.
            ClinXml.saveClinXML()

        Catch ex As Exception
            ' On failure only a message is shown; the label changes and tag deletions made earlier
            ' stay in XML_DATA in memory.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites every VARIABLELABEL under each matching CRO and SMO node, whatever text it held
    ''' before.
    ''' </summary>
    Public Shared Sub labelUp()
        'ラベル変更
        setXmlLabelTextDataLoop("//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/INFOCRO", "治験の依頼（準備）及び管理に関する業務の全部又は一部を受託する者（開発業務受託機関（ＣＲＯ））の氏名、住所及び委託する業務の範囲")
        'CRO有りの場合のタグが置いてある
        setXmlLabelTextDataLoop("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOSMOINMEDINST", "治験の実施に関する業務の一部を実施医療機関から受託する者（治験施設支援機関（ＳＭＯ）等）の氏名、住所及び委託する業務の範囲")

    End Sub

    ''' <summary>
    ''' Sets the label text under every node matching xPath. An element without a text node gets one
    ''' appended; otherwise its first text node is overwritten and other children are kept.
    ''' </summary>
    Public Shared Sub setXmlLabelTextDataLoop(ByVal xPath As String, ByVal writeStr As String)
        Dim xmlNodeList As Xml.XmlNodeList = XML_DATA.SelectNodes(xPath & "/VARIABLELABEL")

        If Not xmlNodeList Is Nothing Then
            For Each node In xmlNodeList
                If node.SelectSingleNode("./text()") Is Nothing Then
                    node.AppendChild(XML_DATA.CreateTextNode(writeStr))
                Else
                    node.SelectSingleNode("./text()").InnerText = writeStr
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Appends 29 rename pairs to the shared list, in the order nameUp applies them.
    ''' </summary>
    Public Sub New()
        VLabelList.Add({"治験成分記号", "主たる被験薬の治験成分記号"})
        VLabelList.Add({"初回届出受付番号", "主たる被験薬の初回届出受付番号"})
        VLabelList.Add({"初回届出年月日", "主たる被験薬の初回届出年月日"})
        VLabelList.Add({"届出回数", "主たる被験薬の届出回数"})
        VLabelList.Add({"届出事項", "主たる被験薬に関する届出事項"})
        VLabelList.Add({"30日調査対応被験薬区分", "主たる被験薬の30日調査対応被験薬区分"})
        VLabelList.Add({"製造所又は営業所（治験薬提供者）の名称及び所在地", "主たる被験薬の製造所又は営業所（治験薬提供者）の名称及び所在地"})
        VLabelList.Add({"成分及び分量情報", "主たる被験薬の成分及び分量情報"})
        VLabelList.Add({"剤型コード情報", "剤形コード情報"})
        VLabelList.Add({"剤型コード", "剤形コード"})
        VLabelList.Add({"製造方法", "主たる被験薬の製造方法"})
        VLabelList.Add({"予定される効能又は効果情報", "主たる被験薬の予定される効能又は効果情報"})
        VLabelList.Add({"予定される用法及び用量情報", "主たる被験薬の予定される用法及び用量情報"})
        VLabelList.Add({"対象疾患", "主たる被験薬の対象疾患"})
        VLabelList.Add({"用法及び用量情報", "主たる被験薬の用法及び用量情報"})
        VLabelList.Add({"治験の費用負担者", "治験の費用負担者に関する情報"})
        VLabelList.Add({"届出書添付資料", "届書添付資料"})
        VLabelList.Add({"ＦＡＸ番号", "ＦＡＸ番号又はメールアドレス"})
        VLabelList.Add({"外国製造業者に関する情報", "海外依頼者、外国製造業者に関する情報"})
        VLabelList.Add({"外国製造業者の名称（邦文）", "海外依頼者、外国製造業者の名称（邦文）"})
        VLabelList.Add({"外国製造業者の(代表者の)氏名（邦文）", "海外依頼者、外国製造業者の(代表者の)氏名（邦文）"})
        VLabelList.Add({"外国製造業者の名称（外国文）", "海外依頼者、外国製造業者の名称（外国文）"})
        VLabelList.Add({"外国製造業者の(代表者の)氏名（外国文）", "海外依頼者、外国製造業者の(代表者の)氏名（外国文）"})
        VLabelList.Add({"責任医師に関する情報", "治験責任医師に関する情報"})
        VLabelList.Add({"責任医師の氏名", "治験責任医師の氏名"})
        VLabelList.Add({"分担医師に関する情報", "治験分担医師に関する情報"})
        VLabelList.Add({"分担医師の氏名", "治験分担医師の氏名"})
        VLabelList.Add({"治験薬数量情報", "治験使用薬、治験使用機器相当、治験使用製品相当の数量情報"})
        VLabelList.Add({"治験薬名称", "治験使用薬、治験使用機器相当、治験使用製品相当の名称"})
    End Sub

End Class
