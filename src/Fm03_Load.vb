' Lets the user choose a notification XML file, by dialog or drag and drop, and prepares it for
' editing before handing over to Fm04_WRITE_TOP. The constructor stores the document type in
' DOC_TYPE and adapts the radio options to it. btn_Save_Click then validates the file, loads it
' into the shared XML_DATA document and, depending on the chosen option, may work on a copy whose
' path replaces PATH_SAVE_XML. The two recursive cleanup routines run only for the rb_Change
' option, and they must run in a fixed order. After saveClinXML, this form hides, shows the next
' form modally and closes once that form returns.
Imports System.Xml
Public Class Fm03_Load

    Public Sub New(ByVal type As String)
        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' DOC_TYPE is read again in btn_Save_Click, so the type given here decides which
        ' validation and cleanup paths run there.
        DOC_TYPE = type

        Dim toolTip1 As New ToolTip()
        With toolTip1
            .IsBalloon = True
            .ShowAlways = True
            .InitialDelay = 100
            .AutoPopDelay = 30000
            .ToolTipIcon = ToolTipIcon.None
            .ToolTipTitle = "概要"

            ' Only the two type values matched below get tooltips, so any other value leaves every
            ' option enabled and without a tooltip.
            Select Case type
                Case "治験届"
                    .SetToolTip(rb_Write, "読み込んだXMLをそのまま編集します。" & vbCrLf & "読み込み時にファイルはコピーされません。")
                Case "開発中止届"
                    .SetToolTip(rb_Write, "開発中止届XMLを編集します。" & vbCrLf & "読み込み時にファイルはコピーされません。")
            End Select
        End With

        toolTip1 = New ToolTip()
        With toolTip1
            .IsBalloon = True
            .ShowAlways = True
            .InitialDelay = 100
            .AutoPopDelay = 30000
            .ToolTipIcon = ToolTipIcon.None
            .ToolTipTitle = "概要"

            Select Case type
                Case "治験届"
                    .SetToolTip(rb_Change, "読み込み時に変更情報は削除され、STATUS='Delete'の項目も削除されます。" & vbCrLf & "読み込み時にファイルはコピーされます。")
                Case "開発中止届"
                    ' For 開発中止届 this option is relabelled, and in btn_Save_Click it then requires
                    ' a 治験届 file as input, one that has INFOMEDICALINSTITUT.
                    Me.rb_Change.Text = "新規"
                    .SetToolTip(rb_Change, "治験届を指定してください。" & vbCrLf & "読み込み時にファイルはコピーされ、開発中止届のフォーマットとして保存されます。")
            End Select
        End With

        toolTip1 = New ToolTip()
        With toolTip1
            .IsBalloon = True
            .ShowAlways = True
            .InitialDelay = 100
            .AutoPopDelay = 30000
            .ToolTipIcon = ToolTipIcon.None
            .ToolTipTitle = "概要"

            Select Case type
                Case "治験届"
                    .SetToolTip(rb_VersionUp, "読み込み時にバージョンアップ処理を行います。" & vbCrLf & "読み込み時にファイルはコピーされます。")
                Case "開発中止届"
                    ' The version-up and label options are disabled for 開発中止届, so the user cannot
                    ' pick their branches in btn_Save_Click for that type.
                    Me.rb_VersionUp.Enabled = False
            End Select
        End With
        toolTip1 = New ToolTip()
        With toolTip1
            .IsBalloon = True
            .ShowAlways = True
            .InitialDelay = 100
            .AutoPopDelay = 30000
            .ToolTipIcon = ToolTipIcon.None
            .ToolTipTitle = "概要"

            Select Case type
                Case "治験届"
                    .SetToolTip(rb_Label, "読み込み時にINFOCRO,INFOSMOINMEDINSTの項目名修正処理を行います。" & vbCrLf & "読み込み時にファイルはコピーされます。")
                Case "開発中止届"
                    Me.rb_Label.Enabled = False
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Walks xRoot depth first, so children are handled before their parent's own checks. Indexes
    ''' run backward so that removing the current element or later siblings never shifts the ones
    ''' still to visit. A SERIALNO1 or SERIALNO2 child with STATUS="DELETE" that has same-named
    ''' siblings is removed together with every following element up to the next same-named sibling.
    ''' If it is the only one of its name, nothing is removed; instead the first text node of each
    ''' sibling element except VARIABLELABEL is blanked.
    ''' </summary>
    Private Sub delChangeInfoStatusDelete(ByVal xRoot As XmlElement)

        For i As Integer = xRoot.ChildNodes.Count - 1 To 0 Step -1
            If TypeOf xRoot.ChildNodes.Item(i) Is XmlElement Then
                Dim el As XmlElement = CType(xRoot.ChildNodes.Item(i), XmlElement)
                If el.HasChildNodes Then
                    delChangeInfoStatusDelete(el)
                End If
                If el.Name = "SERIALNO1" Or el.Name = "SERIALNO2" Then
                    If el.GetAttribute("STATUS") <> "" AndAlso el.GetAttribute("STATUS") = "DELETE" Then
                        Dim count As Integer = 0
                        For Each k As Object In xRoot.ChildNodes
                            If TypeOf (k) Is XmlElement Then
                                If CType(k, XmlElement).Name = el.Name Then
                                    count += 1
                                End If

                            End If
                        Next
                        ' Example: children SERIALNO1(DELETE), A, B, SERIALNO1, C at indexes 0-4
                        ' give count 2 and nextIndex 3, so indexes 2, 1 and 0 are removed and
                        ' SERIALNO1, C remain.
                        If 1 < count Then

                            ' 0 can act as the not-found marker because the search starts at i +
                            ' 1, which is at least 1.
                            Dim nextIndex As Integer = 0
                            For j = i + 1 To xRoot.ChildNodes.Count - 1
                                If TypeOf xRoot.ChildNodes.Item(j) Is XmlElement Then
                                    If el.Name = xRoot.ChildNodes.Item(j).Name Then
                                        nextIndex = j
                                        Exit For
                                    End If
                                End If
                            Next
                            If nextIndex = 0 Then
                                ' With no later group, removal runs from the end back to i. For
                                ' example, a DELETE group at index 3 of five children loses
                                ' indexes 4 and 3. Non-element nodes in the range are kept.
                                For j = xRoot.ChildNodes.Count - 1 To i Step -1
                                    If TypeOf xRoot.ChildNodes.Item(j) Is XmlElement Then
                                        xRoot.RemoveChild(xRoot.ChildNodes.Item(j))
                                    End If
                                Next

                            Else
                                For j = nextIndex - 1 To i Step -1
                                    If TypeOf xRoot.ChildNodes.Item(j) Is XmlElement Then
                                        xRoot.RemoveChild(xRoot.ChildNodes.Item(j))
                                    End If
                                Next

                            End If
                        Else
                            ' With only one group, the elements stay in place and just their
                            ' values are cleared.
                            For Each k As Object In xRoot.ChildNodes
                                If TypeOf (k) Is XmlElement Then
                                    Dim sl As XmlElement = CType(k, XmlElement)
                                    If sl.Name <> "VARIABLELABEL" Then
                                        If sl.SelectSingleNode("./text()") IsNot Nothing Then
                                            sl.SelectSingleNode("./text()").InnerText = ""
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Removes every CHANGEDATE and CHANGEREASON element at any depth. Any non-empty STATUS other
    ''' than NONE is reset to NONE, while a missing STATUS reads as "" from GetAttribute and is left
    ''' alone. This must run after delChangeInfoStatusDelete, which depends on the STATUS="DELETE"
    ''' markers that this method overwrites.
    ''' </summary>
    Private Sub delChangeInfo(ByVal xRoot As XmlElement)
        For i As Integer = xRoot.ChildNodes.Count - 1 To 0 Step -1
            If TypeOf xRoot.ChildNodes.Item(i) Is XmlElement Then
                Dim el As XmlElement = CType(xRoot.ChildNodes.Item(i), XmlElement)
                If el.HasChildNodes Then
                    delChangeInfo(el)
                End If

                If el.Name = "CHANGEDATE" Or el.Name = "CHANGEREASON" Then
                    el.ParentNode.RemoveChild(el)

                ElseIf el.GetAttribute("STATUS") <> "" AndAlso el.GetAttribute("STATUS") <> "NONE" Then
                    el.SetAttribute("STATUS", "NONE")
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Each copy option reloads XML_DATA from the new PATH_SAVE_XML before altering it. The
    ''' INFOFORMVERSION and type checks run after any version-up, so they see the converted file.
    ''' Every failed check exits before saveClinXML, but a NewVersion_ file written before a later
    ''' failed check stays on disk.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        Dim path As String = Me.tb_File.Text
        If IO.File.Exists(path) = False Then
            MsgBox("XMLファイルが存在しません")
            Exit Sub
        End If
        Try
            ' Loads into a throwaway document so that an unparsable file is reported before
            ' PATH_SAVE_XML or XML_DATA change. With the resolver set to Nothing, no external
            ' resources are resolved during the load.
            Dim docA As New XmlDocument()
            docA.XmlResolver = Nothing
            docA.Load(path)
        Catch ex As Exception
            MsgBox("xmlファイルの読み込みに失敗しました。")
            Exit Sub

        End Try

        PATH_SAVE_XML = path

        XML_DATA.XmlResolver = Nothing
        XML_DATA.Load(PATH_SAVE_XML)

        If rb_VersionUp.Checked Then
            ' The output goes beside the source with a NewVersion_ prefix; the StreamWriter with
            ' append False overwrites any existing file of that name.
            Dim newPath = IO.Path.GetDirectoryName(PATH_SAVE_XML) + "/NewVersion_" + IO.Path.GetFileName(PATH_SAVE_XML)

            Dim sr = New System.IO.StreamReader(PATH_SAVE_XML, System.Text.Encoding.UTF8)
            Dim buf As String
            buf = sr.ReadToEnd()
            sr.Close()
            ' This is a plain text search: only files whose text contains this exact schema
            ' location attribute are converted, and any other file stops the load.
            If buf.Contains("xsd:noNamespaceSchemaLocation=""xml_schema.xsd""") Then
                buf = XmlVersionUp.nameUp(buf)
                Dim sw = New System.IO.StreamWriter(newPath, False, System.Text.Encoding.UTF8)
                sw.Write(buf)
                sw.Close()

                PATH_SAVE_XML = newPath

                ' XML_DATA is reloaded so that it reflects the converted text before FileUp, which
                ' takes no arguments, is called.
                XML_DATA.Load(PATH_SAVE_XML)

                XmlVersionUp.FileUp()
            Else
                MsgBox("旧バージョンのXMLではありません。")
                Exit Sub
            End If
        End If

        If XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE/INFOFORMVERSION") Is Nothing Then
            MsgBox("ファイルが現バージョンの治験届ではありません。")
            Exit Sub
        End If
        ' For 開発中止届, INFOMEDICALINSTITUT tells the two inputs apart: 新規 (rb_Change) needs a file
        ' that has it, and editing (rb_Write) needs a file without it. With neither option
        ' checked, no check is made here.
        If DOC_TYPE = "開発中止届" Then
            If rb_Change.Checked Then
                If XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT") Is Nothing Then
                    MsgBox("ファイルが治験届ではありません。")
                    Exit Sub
                End If
            ElseIf rb_Write.Checked Then
                If XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT") IsNot Nothing Then
                    MsgBox("ファイルが開発中止届ではありません。")
                    Exit Sub
                End If

            End If
        End If
        If DOC_TYPE = "治験届" Then
            If XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT") Is Nothing Then
                MsgBox("ファイルが治験届ではありません。")
                Exit Sub
            End If
        End If

        If rb_Label.Checked Then
            Dim newPath = IO.Path.GetDirectoryName(PATH_SAVE_XML) + "/NewLabel_" + IO.Path.GetFileName(PATH_SAVE_XML)
            ' File.Copy with overwrite True replaces any earlier NewLabel_ copy, and the picked
            ' file itself stays unchanged.
            System.IO.File.Copy(PATH_SAVE_XML, newPath, True)
            PATH_SAVE_XML = newPath
            XML_DATA.Load(PATH_SAVE_XML)
            XmlVersionUp.labelUp()

        End If

        If rb_Change.Checked Then
            Dim newPath = IO.Path.GetDirectoryName(PATH_SAVE_XML) + "/New_" + IO.Path.GetFileName(PATH_SAVE_XML)
            System.IO.File.Copy(PATH_SAVE_XML, newPath, True)
            PATH_SAVE_XML = newPath
            XML_DATA.Load(PATH_SAVE_XML)
            delChangeInfoStatusDelete(XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE"))
            delChangeInfo(XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE"))
            ' Turns the copied 治験届 into a 開発中止届: each listed section is passed to delXmlTag, then
            ' the 届出分類 tag's text is set to 開発中止届 with third argument 0.
            If DOC_TYPE = "開発中止届" Then
                delXmlTag(TagInfo.Tag_届出回数(TagInfo.KEY_XPATH))
                delXmlTag(TagInfo.Tag_当該治験計画届出受付番号(TagInfo.KEY_XPATH))
                delXmlTag(TagInfo.Tag_当該治験計画届出年月日(TagInfo.KEY_XPATH))
                delXmlTag(TagInfo.Tag_変更回数(TagInfo.KEY_XPATH))
                delXmlTag(TagInfo.Tag_30日調査対応被験薬区分(TagInfo.KEY_XPATH))
                delXmlTag(TagInfo.Tag_その後の対応状況(TagInfo.KEY_XPATH))
                delXmlTag("//CLINTRIALPLANNOTE/INFONOTE/INFONAMEADDRESSMANUFACTPLANT")
                delXmlTag("//CLINTRIALPLANNOTE/INFONOTE/INFOINGREDIENTQUANTITY")
                delXmlTag(TagInfo.Tag_製造方法(TagInfo.KEY_XPATH))
                delXmlTag("//CLINTRIALPLANNOTE/INFONOTE/INFOINTENDINDICATIONSEFFECTS")
                delXmlTag("//CLINTRIALPLANNOTE/INFONOTE/INFOINTENDDOSAGEADMIN")
                delXmlTag("//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL")

                delXmlTag(TagInfo.Tag_主たる被験薬_その他(TagInfo.KEY_XPATH))
                delXmlTag("//CLINTRIALPLANNOTE/INFONOTE/INFOFOREIGNMANUFACTURER")
                delXmlTag("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT")

                delXmlTag("//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PRIMARY")
                delXmlTag("//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PROTOCOL")

                delXmlTag("//CLINTRIALPLANNOTE/INFOCOMBINATION")
                delXmlTag("//CLINTRIALPLANNOTE/INFOREFCLINTRIALPLANNOTER")
                setXmlTextData(TagInfo.Tag_届出分類(TagInfo.KEY_XPATH), "開発中止届", 0)
            End If
        End If
        ' saveClinXML is reached for every option that passes the checks. PATH_SAVE_XML still
        ' points at the picked file unless a copy option ran.
        saveClinXML()

        Me.Hide()
        ' ShowDialog blocks until Fm04_WRITE_TOP closes, so Close only runs after editing there
        ' finishes.
        Dim writef = New Fm04_WRITE_TOP()
        writef.StartPosition = FormStartPosition.CenterScreen
        writef.ShowDialog()
        Me.Close()

    End Sub

    Private Sub tb_File_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tb_File.DragEnter
        ' Only file drops get a copy cursor; other data gets no drop effect.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub tb_File_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tb_File.DragDrop
        Dim fileNames As String() = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
        ' More than one file is refused rather than taking the first one.
        If fileNames.Count <> 1 Then
            MsgBox("ファイルは一つだけドロップしてください")
            Exit Sub
        End If
        Dim fileName As String = fileNames(0)
        ' The check is case-sensitive: only .xml or .XML pass, so a name such as data.Xml is
        ' rejected.
        If Strings.Right(fileName, 4) <> ".xml" And Strings.Right(fileName, 4) <> ".XML" Then
            MsgBox("XMLファイルをドロップしてください")
        Else
            Me.tb_File.Text = fileName
        End If
    End Sub

    ''' <summary>
    ''' This only fills the text box; nothing is read until btn_Save_Click.
    ''' </summary>
    Private Sub btn_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Open.Click
        Dim openFileDialog1 As New OpenFileDialog
        openFileDialog1.Filter = "治験届XMLファイル|*.xml"
        openFileDialog1.Title = "編集したいXMLファイルを選択してください"

        If (openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Me.tb_File.Text = openFileDialog1.FileName
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

End Class
