' Takes the sheet cells read from Excel as a 1-based two-dimensional array and writes
' investigational product quantities into the shared clinical trial plan document in
' Globals.XML_DATA, editing it in place. A first pass finds the header rows by the keys in column
' 1. A second pass matches each data column to a medical institution by its serial number. For
' each matched institution it fills a copy of the quantities block taken from the embedded
' template, swaps it in for the institution's existing block, and then sets that institution's
' subject counts.
Option Strict On
Imports System.Xml

Public Class CreateQUANTITIESINVESTPRODUCT


    ''' <summary>
    ''' Column 1 holds the row keys; each later column holds one institution's values.
    ''' </summary>
    Const TAG_COL As Integer = 1
    Const DATA_COL_START As Integer = 2 'データが定義されている一番最初の列

    ''' <summary>
    ''' 治験薬等使用量のデータをデータv9の治験計画届　XMLに設定する.
    ''' </summary>
    ''' <param name="array">Excelから読みこんだシート情報</param>
    ''' <remarks></remarks>
    Public Shared Sub ImportQuantitiesInvestProduct(ByVal array As Object(,))

        Dim TAG_ROW_START As Integer = 0
        Dim TAG_ROW_END As Integer = 0
        Dim LAST_ROW_START As Integer = 1
        Dim DATA_ROW_FINISH As Integer = 0  '最後の行

        Dim fromxDocument As XmlDocument
        Dim ChildTagNode As XmlNode
        Dim xElement As XmlElement


        'ヘッダを探す
        For i As Integer = LAST_ROW_START To array.GetLength(0)
            Dim key As String = Convert.ToString(array(i, TAG_COL))
            Select Case key
                Case "実施医療機関順序番号"
                    TAG_ROW_END = i + 1
                    TAG_ROW_START = i
                Case "実施医療機関予定被験者数"
                    DATA_ROW_FINISH = i - 1
            End Select
        Next

        Dim Tag_実施医療機関順序番号() As String = TagInfo.Tag_実施医療機関ごとの事項_順序番号
        ' The position r of a serial number in this list becomes Index, which then selects the
        ' institution's quantities, INFOSUBINVESTIGATOR and subject count nodes, so all these
        ' lists must keep the same institution order.
        Dim xItemList1 As XmlNodeList = Globals.XML_DATA.SelectNodes(Tag_実施医療機関順序番号(KEY_XPATH)) '実施医療機関　仮定
        fromxDocument = New XmlDocument()

        ' The template supplies an INFOQUANTITIESINVESTPRODUCT element whose children act as the
        ' pattern for one product entry.
        fromxDocument.LoadXml(My.Resources.XML_TEMPLATE)
        'XPathを指定する
        ChildTagNode = fromxDocument.DocumentElement.SelectSingleNode("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOQUANTITIESINVESTPRODUCT")

        For x As Integer = DATA_COL_START To array.GetLength(1)
            Dim xKey As String = Convert.ToString(array(TAG_ROW_START, x))
            Dim Index As Integer = -1
            '実施医療機関を探す
            For r As Integer = 0 To xItemList1.Count - 1
                Dim xValue As String = ClinXml.getXmlTextData(CType(xItemList1(r), XmlElement))
                If xKey.Equals(xValue) = True Then
                    Index = r
                    Exit For
                End If
            Next r

            If Index <> -1 Then
                ' The deep copy already holds one entry group, which the first serial number row
                ' fills through kaisuCount 0.
                Dim xDesNode As XmlNode = ChildTagNode.CloneNode(True)
                Dim kaisuCount As Integer = 0
                For y As Integer = TAG_ROW_END To DATA_ROW_FINISH
                    Dim xKey2 As String = Convert.ToString(array(y, TAG_COL))
                    ' Each later "順序番号" row appends copies of the template children except
                    ' VARIABLELABEL and moves kaisuCount to the new group, and a blank serial
                    ' number cell ends this column's product list. For example, with serial rows
                    ' at 6, 12 and 18 and row 18 blank, the column gets two groups, with
                    ' kaisuCount 0 and then 1.
                    If y <> TAG_ROW_END And xKey2.Equals("順序番号") = True Then
                        If Convert.ToString(array(y, x)).Length = 0 Then
                            Exit For
                        End If
                        For Each ChildNode As XmlElement In ChildTagNode.ChildNodes
                            If ChildNode.Name <> "VARIABLELABEL" Then
                                Dim ChildTagNode2 As XmlNode = ChildNode.CloneNode(True)

                                '変数の追加
                                xDesNode.AppendChild(ChildTagNode2)
                            End If
                        Next
                        kaisuCount += 1
                    End If


                    Select Case xKey2
                        Case "順序番号"
                            ' SelectNodes(name)(kaisuCount) reaches the current group because each
                            ' group adds one element of every name in the same order. Serial
                            ' numbers are converted to narrow characters, while the other values
                            ' are written as read.
                            setXmlTextData(fromxDocument, CType(xDesNode.SelectNodes("SERIALNO2")(kaisuCount), XmlElement), StrConv(Convert.ToString(array(y, x)), VbStrConv.Narrow))
                        Case "治験使用薬、治験使用機器相当、治験使用製品相当の名称"
                            setXmlTextData(fromxDocument, CType(xDesNode.SelectNodes("NAMEINVESTPRODUCT")(kaisuCount), XmlElement), Convert.ToString(array(y, x)))
                        Case "予定交付（入手）数量"
                            setXmlTextData(fromxDocument, CType(xDesNode.SelectNodes("QUANTITIESPLANNED")(kaisuCount), XmlElement), Convert.ToString(array(y, x)))
                        Case "交付数量"
                            setXmlTextData(fromxDocument, CType(xDesNode.SelectNodes("QUANTITIESSUPPLIED")(kaisuCount), XmlElement), Convert.ToString(array(y, x)))
                        Case "使用数量"
                            setXmlTextData(fromxDocument, CType(xDesNode.SelectNodes("QUANTITIESUSED")(kaisuCount), XmlElement), Convert.ToString(array(y, x)))
                        Case "回収数量"
                            setXmlTextData(fromxDocument, CType(xDesNode.SelectNodes("QUANTITIESWITHDRAWN")(kaisuCount), XmlElement), Convert.ToString(array(y, x)))
                        Case "廃棄数量"
                            setXmlTextData(fromxDocument, CType(xDesNode.SelectNodes("QUANTITIESABROGATED")(kaisuCount), XmlElement), Convert.ToString(array(y, x)))
                    End Select
                Next


                ' The institution's old block is removed and the filled copy is inserted after its
                ' INFOSUBINVESTIGATOR at the same Index. ImportNode is needed because xDesNode
                ' belongs to the template document, not to XML_DATA.
                Dim xItemList As XmlNodeList = Globals.XML_DATA.SelectNodes("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOQUANTITIESINVESTPRODUCT")
                xElement = CType(xItemList(Index), XmlElement)
                xElement.ParentNode.RemoveChild(xElement)
                xItemList = Globals.XML_DATA.SelectNodes("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOSUBINVESTIGATOR")
                Dim xElement2 As XmlElement = CType(xItemList(Index), XmlElement)
                xElement2.ParentNode.InsertAfter(Globals.XML_DATA.ImportNode(xDesNode, True), xElement2)

                '実施医療機関被験者数
                For y As Integer = DATA_ROW_FINISH + 1 To array.GetLength(0)
                    Dim xKey2 As String = Convert.ToString(array(y, TAG_COL))
                    Select Case xKey2
                        Case "実施医療機関予定被験者数"
                            ClinXml.setXmlTextData(CType(Globals.XML_DATA.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_実施医療機関予定被験者数(TagInfo.KEY_XPATH))(Index), XmlElement), Convert.ToString(array(y, x)))
                        Case "実施医療機関被験者数"
                            ClinXml.setXmlTextData(CType(Globals.XML_DATA.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_実施医療機関被験者数(TagInfo.KEY_XPATH))(Index), XmlElement), Convert.ToString(array(y, x)))
                    End Select

                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' 内部のテキストノードに値を設定する
    ''' </summary>
    ''' <param name="xDocument"></param>
    ''' <param name="xElement"></param>
    ''' <param name="writeStr"></param>
    ''' <remarks></remarks>
    Private Shared Sub setXmlTextData(ByVal xDocument As XmlDocument, ByVal xElement As XmlElement, ByVal writeStr As String)
        ' The value goes into the first text child if one exists; otherwise a new text node,
        ' created by xDocument, is appended, so xDocument must be the element's owner document.
        Dim xtext As XmlNode = xElement.SelectSingleNode("./text()")
        If xtext Is Nothing Then
            xElement.AppendChild(xDocument.CreateTextNode(writeStr))
        Else
            xElement.SelectSingleNode("./text()").InnerText = writeStr
        End If
    End Sub

End Class
