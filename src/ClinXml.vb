' Reads, writes and saves a shared XmlDocument held in XML_DATA through XPath queries, and every
' method here works on that one document. Readers return the first text node under an element, or
' an empty string when there is none. getXmlTextLoop flattens an element's children into one
' dictionary per record, starting a new record at each SERIALNO1 or SERIALNO2 element. Writers
' create or replace text nodes, remove matched nodes and set a NOVALUE attribute. saveClinXML
' writes the whole document to PATH_SAVE_XML, so edits reach the file only after it is called.
Imports System.Xml

Public Class ClinXml

    ''' <summary>
    ''' XMLをドキュメント作成するメゾット
    ''' </summary>
    Public Shared Sub saveClinXML()

        'XMLのフォーマットをつける
        Dim w As New XmlTextWriter(PATH_SAVE_XML, System.Text.Encoding.UTF8)
        ' Each nesting level is indented by one tab character.
        With w
            .Formatting = Formatting.Indented '字下げする
            .IndentChar = vbTab              '字下げする文字をタブにする
            .Indentation = 1                 '字下げの長さを 1 文字にする
        End With

        'XMLを書き込む
        Try
            ' The Finally block closes the writer even when Save throws, so the file handle is not
            ' left open.
            XML_DATA.Save(w)
        Finally
            'ファイルを閉じる
            w.Close()
        End Try

    End Sub

    ''' <summary>
    ''' 単一のテキストノードの値を取得する
    ''' </summary>
    ''' <param name="xPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function getXmlTextData(ByVal xPath As String) As String
        getXmlTextData = Nothing

        Dim rtnStr As String = String.Empty
        ' Only the first text node of the first match is read. A missing node or an element with
        ' no text both yield an empty string, never Nothing.
        If XML_DATA.SelectSingleNode(xPath & "/text()") IsNot Nothing Then
            rtnStr = XML_DATA.SelectSingleNode(xPath & "/text()").InnerText
        End If
        getXmlTextData = rtnStr

    End Function

    ''' <summary>
    ''' XmlElementが指し示すテキストノードの値を取得する
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function getXmlTextData(ByVal xElement As XmlElement) As String
        getXmlTextData = Nothing

        Dim rtnStr As String = String.Empty
        ' Works like the XPath overload but relative to the given element, so the caller chooses
        ' which of several matches to read.
        If xElement.SelectSingleNode("./text()") IsNot Nothing Then
            rtnStr = xElement.SelectSingleNode("./text()").InnerText
        End If
        getXmlTextData = rtnStr

    End Function

    ''' <summary>
    ''' ノードのループでテキストノードの値を取得する
    ''' </summary>
    ''' <param name="xPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function getXmlTextLoop(ByVal xPath As String, Optional xPathCnt As Integer = 0) As List(Of Dictionary(Of String, String))

        '変数定義
        Dim lstRtnData As New List(Of Dictionary(Of String, String))
        ' Holds the record being built; it is added to the result only when the next serial
        ' element arrives or the loop ends.
        Dim dicData As New Dictionary(Of String, String)
        Dim bWriteFlg As Boolean = False

        'XMLデータを格納
        Dim xElement As XmlElement = CType(XML_DATA.SelectNodes(xPath).Item(xPathCnt), System.Xml.XmlElement)
        ' Item returns Nothing when xPathCnt is past the last match, so an unmatched path gives an
        ' empty list. Every child is cast to XmlElement, so the children must all be elements.
        If xElement IsNot Nothing Then
            For Each xChildNode As XmlNode In xElement.ChildNodes

                'キャストする
                Dim xWork As XmlElement = CType(xChildNode, System.Xml.XmlElement)

                '変数ラベルを除外する
                Select Case xWork.Name
                    Case "VARIABLELABEL"

                        bWriteFlg = False

                        '変数ラベル以外を出力する
                    Case "SERIALNO1", "SERIALNO2"

                        '辞書をListに格納する
                        '最初のループ時は格納しない
                        If dicData.Count <> 0 Then
                            lstRtnData.Add(dicData)
                        End If

                        '辞書を初期化する
                        dicData = New Dictionary(Of String, String)

                        '格納フラグをリセットする
                        bWriteFlg = True
                    Case Else

                        '格納フラグをリセットする
                        bWriteFlg = True
                End Select

                If bWriteFlg Then

                    'テキストノードを取得する
                    If xWork.SelectSingleNode("./text()") IsNot Nothing Then
                        ' Dictionary.Add throws when a name repeats within one record, so each
                        ' record needs distinct child names.
                        dicData.Add(xWork.Name, xWork.SelectSingleNode("./text()").InnerText)
                    Else

                        'TABLEを作成する為の元情報作成
                        Dim b_MakeTableOrder As Boolean = False
                        ' This first pass only decides whether to flatten. Flattening happens when
                        ' at least one grandchild is named something other than VARIABLELABEL,
                        ' CHANGEDATE or CHANGEREASON.
                        For Each xChildNode_Child As XmlNode In xWork.ChildNodes

                            Dim xWork_Child As XmlElement = CType(xChildNode_Child, System.Xml.XmlElement)

                            Select Case xWork_Child.Name
                                Case "VARIABLELABEL"
                                    'ループ対象外

                                Case "CHANGEDATE"

                                    '施設番号裁判 一旦テーブル作成対象から外す
                                Case "CHANGEREASON"
                                    '改正理由(TABLEの場合で状況が異なる場合、独自対応)
                                    Continue For

                                Case Else
                                    b_MakeTableOrder = True
                            End Select
                        Next

                        'テーブルを作成する場合
                        If b_MakeTableOrder Then

                            ' The second pass skips only VARIABLELABEL, so CHANGEDATE and
                            ' CHANGEREASON are still copied once flattening was chosen.
                            ' Grandchildren without text are stored as empty strings.
                            For Each xChildNode_Child As XmlNode In xWork.ChildNodes
                                Dim xWork_Child As XmlElement = CType(xChildNode_Child, System.Xml.XmlElement)

                                If xWork_Child.Name <> "VARIABLELABEL" Then

                                    'テキストノードを取得する
                                    If xWork_Child.SelectSingleNode("./text()") IsNot Nothing Then
                                        dicData.Add(xWork_Child.Name, xWork_Child.SelectSingleNode("./text()").InnerText)
                                    Else
                                        dicData.Add(xWork_Child.Name, "")
                                    End If

                                End If
                            Next

                        Else
                            ' A childless or label-only element still gets a key, with an empty
                            ' value, so callers see the column.
                            dicData.Add(xWork.Name, "")
                        End If

                    End If
                    ' The flag is reset for the next child; each Select branch sets it again.
                    bWriteFlg = False
                End If

            Next

            '辞書をListに格納する
            If dicData.Count <> 0 Then
                lstRtnData.Add(dicData)
            End If


        End If

        Return lstRtnData
    End Function

    ''' <summary>
    ''' テキストノードの値をセットする
    ''' </summary>
    ''' <param name="xPath"></param>
    ''' <param name="writeStr"></param>
    ''' <remarks></remarks>
    Public Shared Sub setXmlTextData(ByVal xPath As String, ByVal writeStr As String, Optional writeIndex As Integer = 0)

        ' The writeIndex-th match must exist, because a Nothing element fails on the next line.
        Dim targetXElement As XmlElement = CType(XML_DATA.SelectNodes(xPath).Item(writeIndex), System.Xml.XmlElement)

        If targetXElement.SelectSingleNode("./text()") Is Nothing Then
            ' The new text node is created by XML_DATA so that it belongs to the same document as
            ' the target.
            targetXElement.AppendChild(XML_DATA.CreateTextNode(writeStr))
        Else
            targetXElement.SelectSingleNode("./text()").InnerText = writeStr
        End If

    End Sub

    ''' <summary>
    ''' テキストノードの値をセットする
    ''' </summary>
    ''' <param name="xElement"></param>
    ''' <param name="writeStr"></param>
    ''' <remarks></remarks>
    Public Shared Sub setXmlTextData(ByVal xElement As XmlElement, ByVal writeStr As String)

        ' The element must belong to XML_DATA, since AppendChild rejects a node created by a
        ' different document.
        If xElement.SelectSingleNode("./text()") Is Nothing Then
            xElement.AppendChild(XML_DATA.CreateTextNode(writeStr))
        Else
            xElement.SelectSingleNode("./text()").InnerText = writeStr
        End If

    End Sub


    ''' <summary>
    ''' ノードの削除
    ''' 最後の1つは削除出来ないので、読み込みデータにNothingを設定
    ''' </summary>
    ''' <param name="xPath"></param>
    ''' <param name="delIndex"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function delXmlTextLoop(ByVal xPath As String, ByVal delIndex As Integer) As Boolean

        Dim changeIndixes As XmlNodeList = XML_DATA.SelectNodes(xPath)
        ' delIndex must be within the match count, because a Nothing element fails on the
        ' ParentNode check.
        Dim wTargetXmlElm As XmlElement = CType(changeIndixes(delIndex), System.Xml.XmlElement)

        Dim resultFlg As Boolean = False

        If wTargetXmlElm.ParentNode IsNot Nothing Then
            '要素を選択できた場合は、消去
            If changeIndixes.Count = 1 Then
                resultFlg = True
            Else
                wTargetXmlElm.ParentNode.RemoveChild(wTargetXmlElm)
            End If
        End If

        Return resultFlg

    End Function

    ''' <summary>
    ''' Xmlの子要素をすべて削除する
    ''' </summary>
    ''' <param name="xPath"></param>
    ''' <remarks></remarks>
    Public Shared Sub delXmlTag(ByVal xPath) '子要素の削除

        Dim nodes As XmlNodeList
        ' The matched nodes themselves are removed along with their subtrees, not just their
        ' children.
        nodes = XML_DATA.SelectNodes(xPath)

        If nodes IsNot Nothing Then
            ' Walks from the last match back to the first while removing each node from its
            ' parent.
            For i As Integer = nodes.Count - 1 To 0 Step -1
                '末端から削除
                nodes(i).ParentNode.RemoveChild(nodes(i))

            Next i
        End If
    End Sub

    ''' <summary>
    ''' 指定のタグに対してNO VALUEの値を与える
    ''' </summary>
    ''' <param name="xPath"></param>
    ''' <param name="flg"></param>
    ''' <param name="xPathCnt"></param>
    ''' <remarks></remarks>
    Public Shared Sub setNoValue(ByVal xPath As String, ByVal flg As Boolean, Optional xPathCnt As Integer = 0)

        Dim targetXElement As XmlElement = CType(XML_DATA.SelectNodes(xPath).Item(xPathCnt), System.Xml.XmlElement)

        'bool->string
        Dim flgStr As String
        If flg Then
            flgStr = "TRUE"
        Else
            flgStr = "FALSE"
        End If

        ' SetAttribute overwrites any NOVALUE already present, so repeated calls leave a single
        ' attribute. The xPathCnt-th match must exist.
        targetXElement.SetAttribute("NOVALUE", flgStr)

    End Sub

End Class
