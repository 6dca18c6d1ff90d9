''' <summary>
''' Builds XML for a set of medical institutions from a two-dimensional block of cell values and
''' splices it into XML_DATA. Each data column is treated as one institution. ImportMedicalInstitut
''' first scans column TAG_COL for fixed label strings to learn which row holds each field and where
''' each repeating section begins and ends. It then walks the data columns from DATA_COL_START,
''' filling a detached copy of the INFOEACHMEDICALINSTITUT element from the XML_TEMPLATE resource;
''' extra institutions and extra section entries are handled by appending blank clones of template
''' children and writing to the N-th same-named element by index. Every value is written through
''' setXmlTextData, and XML_DATA is changed only once, after all columns are done.
''' </summary>
Public Class CreateMEDICALINSTITUT
    ''' <summary>
    ''' Column index that holds the row labels; both the position scan and every section loop read
    ''' their labels from this column.
    ''' </summary>
    Private Const TAG_COL As Integer = 1
    ''' <summary>
    ''' First column holding institution data. The first institution fills the children the working
    ''' copy already has, and only later columns append cloned ones.
    ''' </summary>
    Private Const DATA_COL_START As Integer = 2

    ''' <summary>
    ''' The loops treat array as 1-based in both dimensions, reading rows 1 to GetLength(0) and
    ''' columns up to GetLength(1).
    ''' </summary>
    Public Shared Sub ImportMedicalInstitut(array As Object(,))

        Dim row As Integer
        Dim col As Integer
        Dim seq_row As Integer

        ' Holds the label text of the current row; reused by the position scan and by every
        ' section loop.
        Dim check_seq As String

        ' Each Tag_ variable holds a row number found by the scan below, and stays 0 if its label
        ' never appears. Some hold the label's own row, some the row after a section header (where
        ' the first entry starts) and some the row before a header (where the previous section
        ' ends).
        Dim Tag_実施医療機関のエクセルでの位置 As Integer = 0
        Dim Tag_実施医療機関の名称のエクセルでの位置 As Integer = 0
        Dim Tag_実施診療科のエクセルでの位置 As Integer = 0
        Dim Tag_所在地１のエクセルでの位置 As Integer = 0
        Dim Tag_所在地２のエクセルでの位置 As Integer = 0
        Dim Tag_電話番号のエクセルでの位置 As Integer = 0
        Dim Tag_治験責任医師に関する情報のをエクセルでの位置 As Integer = 0
        Dim Tag_治験分担医師に関する情報のエクセルでの位置 As Integer = 0
        Dim Tag_治験分担医師に関する情報のをエクセルでの位置 As Integer = 0
        Dim Tag_治験使用薬治験使用機器相当治験使用製品相当数量情報のエクセルでの位置 As Integer = 0
        Dim Tag_治験使用薬治験使用機器相当治験使用製品相当数量情報のをエクセルでの位置 As Integer = 0
        Dim Tag_実施医療機関予定被験者数のエクセルでの位置 As Integer = 0
        Dim Tag_実施医療機関予定被験者数を入れるエクセルでの位置 As Integer = 0
        Dim Tag_実施医療機関被験者数のエクセルでの位置 As Integer = 0
        Dim Tag_治験の実施に係る業務の一部を実施医療機関から受託する者治験施設支援機関ＳＭＯ等の氏名住所及び委託する業務の範囲を入れるエクセルでの位置 As Integer = 0
        Dim Tag_倫理審査委員会のエクセルでの位置 As Integer = 0
        Dim Tag_倫理審査委員会をを入れるエクセルでの位置 As Integer = 0
        Dim Tag_その他のエクセルでの位置 As Integer = 0
        Dim Tag_その他に入れるExcel As Integer = 0

        ' Single pass over all rows. If a label occurs more than once, the last occurrence wins
        ' because each match overwrites its variable.
        For row = 1 To array.GetLength(0)
            check_seq = Convert.ToString(array(row, TAG_COL))
            Select Case check_seq
                Case "実施医療機関ごとの事項"
                    ' Stores the row after this header; that row holds each column's first serial
                    ' number, which the column loop also uses to detect the end of the data.
                    Tag_実施医療機関のエクセルでの位置 = row + 1
                Case "実施医療機関の名称"
                    Tag_実施医療機関の名称のエクセルでの位置 = row
                Case "実施診療科"
                    Tag_実施診療科のエクセルでの位置 = row
                Case "所在地１"
                    Tag_所在地１のエクセルでの位置 = row
                Case "所在地２"
                    Tag_所在地２のエクセルでの位置 = row
                Case "電話番号"
                    Tag_電話番号のエクセルでの位置 = row
                Case "治験責任医師に関する情報"
                    ' Start of the INFOINVESTIGATOR range; its end comes from the next header, one
                    ' row above it.
                    Tag_治験責任医師に関する情報のをエクセルでの位置 = row + 1
                Case "治験分担医師に関する情報"
                    ' One header marks two bounds: row - 1 closes the INFOINVESTIGATOR range and
                    ' row + 1 opens the INFOSUBINVESTIGATOR range. With the header at row 30, the
                    ' previous section covers rows up to 29 and this one starts at 31.
                    Tag_治験分担医師に関する情報のエクセルでの位置 = row - 1
                    Tag_治験分担医師に関する情報のをエクセルでの位置 = row + 1
                Case "治験使用薬、治験使用機器相当、治験使用製品相当数量情報"
                    Tag_治験使用薬治験使用機器相当治験使用製品相当数量情報のエクセルでの位置 = row - 1
                    Tag_治験使用薬治験使用機器相当治験使用製品相当数量情報のをエクセルでの位置 = row + 1
                Case "実施医療機関予定被験者数"
                    ' Here row - 1 ends the INFOQUANTITIESINVESTPRODUCT range, while the label row
                    ' itself holds the value later written to PLANNUMSUBJMEDICALINSTUTUT.
                    Tag_実施医療機関予定被験者数のエクセルでの位置 = row - 1
                    Tag_実施医療機関予定被験者数を入れるエクセルでの位置 = row
                Case "実施医療機関被験者数"
                    Tag_実施医療機関被験者数のエクセルでの位置 = row
                Case "治験の実施に係る業務の一部を実施医療機関から受託する者（治験施設支援機関（ＳＭＯ）等）の氏名、住所及び委託する業務の範囲"
                    ' Only the start of the INFOSMOINMEDINST range is stored here; its end comes
                    ' from the next header's row - 1.
                    Tag_治験の実施に係る業務の一部を実施医療機関から受託する者治験施設支援機関ＳＭＯ等の氏名住所及び委託する業務の範囲を入れるエクセルでの位置 = row + 1
                Case "治験審査委員会に関する情報"
                    ' row - 1 closes the INFOSMOINMEDINST range and row + 1 opens the INFOIRB
                    ' range.
                    Tag_倫理審査委員会のエクセルでの位置 = row - 1
                    Tag_倫理審査委員会をを入れるエクセルでの位置 = row + 1
                Case "その他"
                    ' row - 1 closes the INFOIRB range; the label row itself holds the value
                    ' written to OTHERS.
                    Tag_その他のエクセルでの位置 = row - 1
                    Tag_その他に入れるExcel = row
                ' Rows with any other label, including the 順序番号 rows inside sections, are ignored
                ' in this pass.
                Case Else
            End Select
        Next

        '医療機関テンプレート読み込み
        Dim xmlDocTemplate As New System.Xml.XmlDocument
        ' The template is loaded into its own document, so every edit below happens away from
        ' XML_DATA until the final splice.
        xmlDocTemplate.LoadXml(My.Resources.XML_TEMPLATE)

        '　各項目を追加する場所
        Dim xmlNodeInfoEachMEDICALINSTITUT As System.Xml.XmlNode
        ' This node is never filled. It stays the blank pattern whose children are cloned for each
        ' extra institution, and its sub-nodes serve as patterns for extra section entries.
        xmlNodeInfoEachMEDICALINSTITUT = xmlDocTemplate.DocumentElement. _
            SelectSingleNode("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT" & _
                              "/INFOEACHMEDICALINSTITUT")

        Dim xmlGPNodeInfoEachMEDICALINSTITUT As System.Xml.XmlNode
        ' Deep copy that receives all values. It is not attached to the template's tree but is
        ' still owned by xmlDocTemplate, which is why that document is passed to setXmlTextData.
        xmlGPNodeInfoEachMEDICALINSTITUT = xmlNodeInfoEachMEDICALINSTITUT.CloneNode(True)

        'ノードの移動に必要
        Dim xmlNodeAddTarget As System.Xml.XmlNode = Nothing

        '複数の情報の場合
        Dim Seq As Integer
        Dim Seq2 As Integer


        ' Seq selects which occurrence of each child name in the working copy belongs to the
        ' current institution; Seq2 does the same for entries inside the current section.
        Seq = 0

        ' The loop ends at the first column whose serial-number cell is empty, so columns after a
        ' gap are never read.
        For col = DATA_COL_START To array.GetLength(1) Step 1
            '項番がなくなったらデータがないと判断する
            If Convert.ToString(array(Tag_実施医療機関のエクセルでの位置, col)).Length = 0 Then
                Exit For
            End If
            '2個目の医療機関でノードの増設
            If col <> DATA_COL_START Then

                ' Appends one blank copy of every template child except VARIABLELABEL. After the
                ' third column the working copy holds three SERIALNO1 elements, and Seq = 2 points
                ' at the newest.
                For Each xmlChildNodeInfoEachMEDICALINSTITUT As System.Xml.XmlElement In xmlNodeInfoEachMEDICALINSTITUT.ChildNodes

                    Dim xmlNodeTarget = xmlChildNodeInfoEachMEDICALINSTITUT

                    If xmlNodeTarget.Name <> "VARIABLELABEL" Then

                        xmlNodeAddTarget = xmlNodeTarget.CloneNode(True)

                        xmlGPNodeInfoEachMEDICALINSTITUT.AppendChild(xmlNodeAddTarget)
                    End If
                Next

                ' Seq is advanced only after appending, so it equals the number of sets added so
                ' far and always indexes the set for this column.
                Seq = Seq + 1
            End If

            ' SelectNodes(name)(Seq) picks the Seq-th same-named child, which is the set belonging
            ' to this column. The serial number is converted to narrow (single-byte) characters
            ' before writing.
            setXmlTextData(xmlDocTemplate, _
                       xmlGPNodeInfoEachMEDICALINSTITUT. _
                       SelectNodes("SERIALNO1")(Seq),
                       StrConv(Convert.ToString(array(Tag_実施医療機関のエクセルでの位置, col)),
                               VbStrConv.Narrow))

            setXmlTextData(xmlDocTemplate, _
                           xmlGPNodeInfoEachMEDICALINSTITUT. _
                           SelectNodes("INSTITUTE_NAME")(Seq), _
               Convert.ToString(array(Tag_実施医療機関の名称のエクセルでの位置, col)))

            setXmlTextData(xmlDocTemplate, _
                           xmlGPNodeInfoEachMEDICALINSTITUT. _
                           SelectNodes("DEPARTMENT")(Seq), _
               Convert.ToString(array(Tag_実施診療科のエクセルでの位置, col)))

            setXmlTextData(xmlDocTemplate, _
                           xmlGPNodeInfoEachMEDICALINSTITUT. _
                           SelectNodes("INSTITUTE_ADDRESS1")(Seq), _
               Convert.ToString(array(Tag_所在地１のエクセルでの位置, col)))

            setXmlTextData(xmlDocTemplate, _
                           xmlGPNodeInfoEachMEDICALINSTITUT. _
                           SelectNodes("INSTITUTE_ADDRESS2")(Seq), _
               Convert.ToString(array(Tag_所在地２のエクセルでの位置, col)))

            setXmlTextData(xmlDocTemplate, _
                           xmlGPNodeInfoEachMEDICALINSTITUT. _
                           SelectNodes("INSTITUTE_TELNUM")(Seq), _
               Convert.ToString(array(Tag_電話番号のエクセルでの位置, col)))

            '治験責任医師情報 INFOINVESTIGATER
            Dim xmlGPNodeInfoInvestigator As System.Xml.XmlNode
            Dim xmlNodeInfoInvestigator As System.Xml.XmlNode

            ' The target group is this institution's own INFOINVESTIGATOR. The pattern for extra
            ' entries is the first INFOINVESTIGATOR of the untouched template, so appended clones
            ' arrive empty.
            xmlGPNodeInfoInvestigator = xmlGPNodeInfoEachMEDICALINSTITUT.SelectNodes("INFOINVESTIGATOR")(Seq)

            xmlNodeInfoInvestigator = xmlNodeInfoEachMEDICALINSTITUT.SelectSingleNode("INFOINVESTIGATOR")


            ' Seq2 restarts at 0 for every section and column, because each institution has its
            ' own target group.
            Seq2 = 0
            ' Walks from the row after the header to the row before the next header. Example:
            ' range 21–29 with 順序番号 at rows 21 and 25 and a value at row 25; row 25 appends a set,
            ' Seq2 becomes 1, and rows 26–29 write into the second set.
            For seq_row = Tag_治験責任医師に関する情報のをエクセルでの位置 To Tag_治験分担医師に関する情報のエクセルでの位置 Step 1
                check_seq = Convert.ToString(array(seq_row, TAG_COL))
                ' Excluding the start row keeps the first entry from adding a set, since the group
                ' already has one. The first entry's emptiness is not checked, so its fields are
                ' always written.
                If (seq_row <> Tag_治験責任医師に関する情報のをエクセルでの位置) And (check_seq.Equals("順序番号")) Then
                    ' An empty serial number ends the section for this column; later rows in the
                    ' range are skipped even if they hold values.
                    If Convert.ToString(array(seq_row, col)).Length = 0 Then
                        Exit For
                    End If
                    '2個目の治験責任医師でノードの増設
                    For Each xmlChildNodeInfoInvestigator As System.Xml.XmlElement In xmlNodeInfoInvestigator.ChildNodes

                        Dim xmlNodeTarget = xmlChildNodeInfoInvestigator

                        If xmlNodeTarget.Name <> "VARIABLELABEL" Then

                            xmlNodeAddTarget = xmlNodeTarget.CloneNode(True)

                            ' Clones go into this institution's group, never into the pattern, so
                            ' the pattern stays a single blank set.
                            xmlGPNodeInfoInvestigator.AppendChild(xmlNodeAddTarget)
                        End If
                    Next

                    Seq2 = Seq2 + 1
                End If

                ' Runs for every row in the range, including the row that just appended a set, so
                ' its serial number lands in the new set's SERIALNO2.
                Select Case check_seq
                    Case "順序番号"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoInvestigator. _
                                       SelectNodes("SERIALNO2")(Seq2),
                                       StrConv(Convert.ToString(array(seq_row, col)),
                                               VbStrConv.Narrow))
                    Case "治験責任医師の氏名"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoInvestigator. _
                                       SelectNodes("CHIEFINVEST_NAME")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case "大学番号"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoInvestigator. _
                                       SelectNodes("NUMMEDICALSCHOOL")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case "卒業年"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoInvestigator. _
                                       SelectNodes("GRADUATYEARMEDICALSCHOOL")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case "氏名よみかな"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoInvestigator. _
                                       SelectNodes("CHIEFINVEST_PRONOUNCE")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    ' Rows with unrecognized or blank labels write nothing.
                    Case Else
                End Select
            Next

            '治験分担医師情報 INFOSUBINVESTIGATER
            Dim xmlGPNodeInfoSubInvestigator As System.Xml.XmlNode
            Dim xmlNodeInfoSubInvestigator As System.Xml.XmlNode

            xmlGPNodeInfoSubInvestigator = xmlGPNodeInfoEachMEDICALINSTITUT. _
                SelectNodes("INFOSUBINVESTIGATOR")(Seq)

            ' Same expansion scheme as INFOINVESTIGATOR, with its own pattern node and its own
            ' Seq2 count.
            xmlNodeInfoSubInvestigator = xmlNodeInfoEachMEDICALINSTITUT. _
                SelectSingleNode("INFOSUBINVESTIGATOR")

            Seq2 = 0
            ' Range runs from the row after the header to the row before the
            ' INFOQUANTITIESINVESTPRODUCT header.
            For seq_row = Tag_治験分担医師に関する情報のをエクセルでの位置 To Tag_治験使用薬治験使用機器相当治験使用製品相当数量情報のエクセルでの位置 Step 1
                check_seq = Convert.ToString(array(seq_row, TAG_COL))
                If (seq_row <> Tag_治験分担医師に関する情報のをエクセルでの位置) And (check_seq.Equals("順序番号")) Then
                    If Convert.ToString(array(seq_row, col)).Length = 0 Then
                        Exit For
                    End If
                    '2個目の治験分担医師でノードの増設
                    For Each xmlChildNodeInfoSubInvestigator As System.Xml.XmlElement In xmlNodeInfoSubInvestigator.ChildNodes

                        Dim xmlNodeTarget = xmlChildNodeInfoSubInvestigator

                        If xmlNodeTarget.Name <> "VARIABLELABEL" Then

                            xmlNodeAddTarget = xmlNodeTarget.CloneNode(True)

                            xmlGPNodeInfoSubInvestigator.AppendChild(xmlNodeAddTarget)
                        End If
                    Next

                    Seq2 = Seq2 + 1
                End If

                Select Case check_seq
                    Case "順序番号"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoSubInvestigator. _
                                       SelectNodes("SERIALNO2")(Seq2),
                                       StrConv(Convert.ToString(array(seq_row, col)),
                                               VbStrConv.Narrow))
                    Case "治験分担医師の氏名"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoSubInvestigator. _
                                       SelectNodes("INVESTIGATER_NAME")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    ' The same 氏名よみかな label maps to INVEST_PRONOUNCE here and to
                    ' CHIEFINVEST_PRONOUNCE above; only the row range decides which element
                    ' receives it.
                    Case "氏名よみかな"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoSubInvestigator. _
                                       SelectNodes("INVEST_PRONOUNCE")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case Else
                End Select
            Next

            '治験使用薬等相当数量情報 INFOQUANTITIESINVESTPRODUCT
            Dim xmlGPNodeInfoQuantitiesInvestProduct As System.Xml.XmlNode
            Dim xmlNodeInfoQuantitiesInvestProduct As System.Xml.XmlNode

            xmlGPNodeInfoQuantitiesInvestProduct = xmlGPNodeInfoEachMEDICALINSTITUT. _
                SelectNodes("INFOQUANTITIESINVESTPRODUCT")(Seq)

            xmlNodeInfoQuantitiesInvestProduct = xmlNodeInfoEachMEDICALINSTITUT. _
                SelectSingleNode("INFOQUANTITIESINVESTPRODUCT")

            Seq2 = 0

            ' Range ends at the row before the 実施医療機関予定被験者数 label, so that label's row is not read
            ' as part of this section.
            For seq_row = Tag_治験使用薬治験使用機器相当治験使用製品相当数量情報のをエクセルでの位置 To Tag_実施医療機関予定被験者数のエクセルでの位置 Step 1
                check_seq = Convert.ToString(array(seq_row, TAG_COL))
                If (seq_row <> Tag_治験使用薬治験使用機器相当治験使用製品相当数量情報のをエクセルでの位置) And (check_seq.Equals("順序番号")) Then
                    If Convert.ToString(array(seq_row, col)).Length = 0 Then
                        Exit For
                    End If
                    '2個目の治験使用薬等でノードの増設
                    For Each xmlChildNodeInfoQuantitiesInvestProduct As System.Xml.XmlElement In xmlNodeInfoQuantitiesInvestProduct.ChildNodes

                        Dim xmlNodeTarget = xmlChildNodeInfoQuantitiesInvestProduct

                        If xmlNodeTarget.Name <> "VARIABLELABEL" Then

                            xmlNodeAddTarget = xmlNodeTarget.CloneNode(True)

                            xmlGPNodeInfoQuantitiesInvestProduct.AppendChild(xmlNodeAddTarget)
                        End If
                    Next

                    ' Seq2 now indexes the just-appended set, so the remaining rows of this entry
                    ' fill its SERIALNO2, name and quantity elements.
                    Seq2 = Seq2 + 1
                End If

                Select Case check_seq
                    Case "順序番号"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoQuantitiesInvestProduct. _
                                       SelectNodes("SERIALNO2")(Seq2),
                                       StrConv(Convert.ToString(array(seq_row, col)),
                                               VbStrConv.Narrow))

                    Case "治験使用薬、治験使用機器相当、治験使用製品相当の名称"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoQuantitiesInvestProduct. _
                                       SelectNodes("NAMEINVESTPRODUCT")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case "予定交付（入手）数量"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoQuantitiesInvestProduct. _
                                       SelectNodes("QUANTITIESPLANNED")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case "交付数量"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoQuantitiesInvestProduct. _
                                       SelectNodes("QUANTITIESSUPPLIED")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case "使用数量"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoQuantitiesInvestProduct. _
                                       SelectNodes("QUANTITIESUSED")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case "回収数量"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoQuantitiesInvestProduct. _
                                       SelectNodes("QUANTITIESWITHDRAWN")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case "廃棄数量"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoQuantitiesInvestProduct. _
                                       SelectNodes("QUANTITIESABROGATED")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case Else
                End Select
            Next

            '実施医療機関予定被験者数 PLANNUMSUBJMEDICALINSTUTUT
            setXmlTextData(xmlDocTemplate, _
                           xmlGPNodeInfoEachMEDICALINSTITUT. _
                           SelectNodes("PLANNUMSUBJMEDICALINSTUTUT")(Seq), _
               Convert.ToString(array(Tag_実施医療機関予定被験者数を入れるエクセルでの位置, col)))

            '実施医療機関被験者数 NUMSUBJENROLLINSTITUTION
            setXmlTextData(xmlDocTemplate, _
                           xmlGPNodeInfoEachMEDICALINSTITUT. _
                           SelectNodes("NUMSUBJENROLLINSTITUTION")(Seq), _
               Convert.ToString(array(Tag_実施医療機関被験者数のエクセルでの位置, col)))

            '治験業務委託機関 INFOSMOINMEDINST
            Dim xmlGPNodeInfoSMOInMedInst As System.Xml.XmlNode
            Dim xmlNodeInfoSMOInMedInst As System.Xml.XmlNode

            xmlGPNodeInfoSMOInMedInst = xmlGPNodeInfoEachMEDICALINSTITUT. _
                SelectNodes("INFOSMOINMEDINST")(Seq)

            xmlNodeInfoSMOInMedInst = xmlNodeInfoEachMEDICALINSTITUT. _
                SelectSingleNode("INFOSMOINMEDINST")

            Seq2 = 0
            ' Range runs from the row after the INFOSMOINMEDINST header to the row before the
            ' INFOIRB header.
            For seq_row = Tag_治験の実施に係る業務の一部を実施医療機関から受託する者治験施設支援機関ＳＭＯ等の氏名住所及び委託する業務の範囲を入れるエクセルでの位置 To Tag_倫理審査委員会のエクセルでの位置 Step 1
                check_seq = Convert.ToString(array(seq_row, TAG_COL))
                If (seq_row <> Tag_治験の実施に係る業務の一部を実施医療機関から受託する者治験施設支援機関ＳＭＯ等の氏名住所及び委託する業務の範囲を入れるエクセルでの位置) And (check_seq.Equals("順序番号")) Then
                    If Convert.ToString(array(seq_row, col)).Length = 0 Then
                        Exit For
                    End If
                    '2個目の治験業務委託機関の場合ノードの増設
                    For Each xmlChildNodeInfoSMOInMedInst As System.Xml.XmlElement In xmlNodeInfoSMOInMedInst.ChildNodes

                        Dim xmlNodeTarget = xmlChildNodeInfoSMOInMedInst

                        If xmlNodeTarget.Name <> "VARIABLELABEL" Then

                            xmlNodeAddTarget = xmlNodeTarget.CloneNode(True)

                            xmlGPNodeInfoSMOInMedInst.AppendChild(xmlNodeAddTarget)
                        End If
                    Next

                    Seq2 = Seq2 + 1
                End If

                Select Case check_seq
                    Case "順序番号"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoSMOInMedInst. _
                                       SelectNodes("SERIALNO2")(Seq2),
                                       StrConv(Convert.ToString(array(seq_row, col)),
                                               VbStrConv.Narrow))

                    ' 住所１ and 住所２ also appear in the INFOIRB section; the row range alone decides
                    ' whether they go to SMO_ or IRB_ elements.
                    Case "氏名"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoSMOInMedInst. _
                                       SelectNodes("SMO_NAME")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case "住所１"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoSMOInMedInst. _
                                       SelectNodes("SMO_ADDRESS1")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case "住所２"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoSMOInMedInst. _
                                       SelectNodes("SMO_ADDRESS2")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case "委託する業務の範囲"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoSMOInMedInst. _
                                       SelectNodes("SMO_SERVICE")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case Else
                End Select
            Next

            '治験審査委員会 INFOIRB
            Dim xmlGPNodeInfoIRB As System.Xml.XmlNode
            Dim xmlNodeInfoIRB As System.Xml.XmlNode

            xmlGPNodeInfoIRB = xmlGPNodeInfoEachMEDICALINSTITUT. _
                SelectNodes("INFOIRB")(Seq)

            xmlNodeInfoIRB = xmlNodeInfoEachMEDICALINSTITUT. _
                SelectSingleNode("INFOIRB")

            Seq2 = 0
            ' Range ends at the row before the その他 label, whose own row is read separately for
            ' OTHERS.
            For seq_row = Tag_倫理審査委員会をを入れるエクセルでの位置 To Tag_その他のエクセルでの位置 Step 1
                check_seq = Convert.ToString(array(seq_row, TAG_COL))
                If (seq_row <> Tag_倫理審査委員会をを入れるエクセルでの位置) And (check_seq.Equals("順序番号")) Then
                    If Convert.ToString(array(seq_row, col)).Length = 0 Then
                        Exit For
                    End If
                    '2個目の治験審査委員会の場合ノードの増設
                    For Each xmlChildNodeInfoIRB As System.Xml.XmlElement In xmlNodeInfoIRB.ChildNodes

                        Dim xmlNodeTarget = xmlChildNodeInfoIRB

                        If xmlNodeTarget.Name <> "VARIABLELABEL" Then

                            xmlNodeAddTarget = xmlNodeTarget.CloneNode(True)

                            xmlGPNodeInfoIRB.AppendChild(xmlNodeAddTarget)
                        End If
                    Next

                    Seq2 = Seq2 + 1
                End If

                Select Case check_seq
                    Case "順序番号"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoIRB. _
                                       SelectNodes("SERIALNO2")(Seq2),
                                       StrConv(Convert.ToString(array(seq_row, col)),
                                               VbStrConv.Narrow))

                    ' Unlike the other fields, this value is converted to wide (double-byte)
                    ' characters before writing.
                    Case "院内・外部の区分"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoIRB. _
                                       SelectNodes("TYPEIRB")(Seq2),
                                       StrConv(Convert.ToString(array(seq_row, col)),
                                               VbStrConv.Wide))

                    Case "治験審査委員会の設置者の名称"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoIRB. _
                                       SelectNodes("IRB_OWNER_NAME")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case "住所１"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoIRB. _
                                       SelectNodes("IRB_ADDRESS1")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    Case "住所２"
                        setXmlTextData(xmlDocTemplate, _
                                       xmlGPNodeInfoIRB. _
                                       SelectNodes("IRB_ADDRESS2")(Seq2), _
                           Convert.ToString(array(seq_row, col)))

                    ' Unmatched labels are ignored, so rows outside the known set never create or
                    ' change elements.
                    Case Else
                End Select
            Next

            'その他
            setXmlTextData(xmlDocTemplate, _
                           xmlGPNodeInfoEachMEDICALINSTITUT. _
                           SelectNodes("OTHERS")(Seq), _
               Convert.ToString(array(Tag_その他に入れるExcel, col)))
        Next

        ' Runs once after all columns. The first INFOEACHMEDICALINSTITUT found in XML_DATA is
        ' removed before the filled copy is inserted, so that earlier block is not kept next to
        ' the new one.
        Dim xmlNodeTargetMED As System.Xml.XmlElement
        xmlNodeTargetMED = XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT")
        '実施医療機関の部分を削除する
        xmlNodeTargetMED.ParentNode.RemoveChild(xmlNodeTargetMED)

        Dim xmlNodeTargetSY As System.Xml.XmlElement
        ' ImportNode is needed because the filled copy is owned by xmlDocTemplate, and a node
        ' owned by another document cannot be inserted into XML_DATA directly.
        xmlNodeTargetSY = XML_DATA.SelectSingleNode(TagInfo.Tag_脚注(TagInfo.KEY_XPATH))
        ' The block is placed before the node found through TagInfo.Tag_脚注(TagInfo.KEY_XPATH).
        xmlNodeTargetSY.ParentNode.InsertBefore(XML_DATA.ImportNode(xmlGPNodeInfoEachMEDICALINSTITUT, True), xmlNodeTargetSY)

    End Sub
    ' XMLに値を書き込む
    Private Shared Sub setXmlTextData(ByVal xDocument As System.Xml.XmlDocument, _
                          ByVal xElement As System.Xml.XmlElement, ByVal writeStr As String)

        ' When the element already has a text child, only that first text child's content is
        ' replaced; otherwise a new text node made by xDocument is appended. xDocument must be the
        ' element's owner document or AppendChild fails. Child elements are left untouched, and an
        ' empty cell gives an empty text value.
        If xElement.SelectSingleNode("./text()") Is Nothing Then
            xElement.AppendChild(xDocument.CreateTextNode(writeStr))
        Else
            xElement.SelectSingleNode("./text()").InnerText = writeStr
        End If
    End Sub
End Class
