' Builds a dialog for adding or editing one row of a repeating XML group found at MY_XPATH.
' createInputForm reads that group's children from the XML_TEMPLATE resource and lays out one
' caption, input control and change-info button per child, each row 32 pixels below the last. The
' add constructor keeps its own template copy in xDocument/xElement; that copy collects the typed
' values and any change information, and save deep-imports it under the group node in XML_DATA.
' The edit constructor instead fills the inputs from a grid row, and save writes them back through
' setXmlTextData at ROW_INDEX. Both constructors must call createInputForm before filling values
' or collecting buttons, because the controls do not exist until then.
Imports System.Xml

Public Class Fm06_99_LoopInputForm

    ' 追加用コンストラクタ  
    Public Sub New(ByVal myXpath As String)
        ' この呼び出しは、フォーム デザイナで必要です。  
        InitializeComponent()

        ' XMLコントロールの初期化  
        ADD_FLG = True
        ' Deletion needs an existing row, so it is disabled while adding.
        btn_Delete.Enabled = False

        MY_XPATH = myXpath

        ''テンプレート読込
        xDocument.LoadXml(My.Resources.XML_TEMPLATE)
        ' The add path fills this template copy and later imports it. The edit path leaves
        ' xElement as Nothing and works on XML_DATA directly.
        xElement = xDocument.DocumentElement

        ' XMLコントロールの作成  
        Call createInputForm()

        ' 「変更情報」ボタンのListを作成します
        common.getChgInfoBtnList(chgInfoButtonList, Me)
        ' The buttons are gathered after createInputForm because the per-item buttons are only
        ' created there.
        Dim btn As Button
        For Each btn In chgInfoButtonList
            ' イベントハンドラを追加する  
            AddHandler btn.Click, AddressOf ChangeInfo_btn_Click
        Next

    End Sub

    ' 更新用コンストラクタ  
    Public Sub New(ByVal dgvRow As DataGridViewRow, ByVal iRowIndex As Integer, ByVal myXpath As String)
        ' この呼び出しは、フォーム デザイナで必要です。  
        InitializeComponent()

        ' XMLコントロールの初期化  
        ADD_FLG = False
        ROW_INDEX = iRowIndex
        btn_Delete.Enabled = True

        MY_XPATH = myXpath

        ' XMLコントロールの作成  
        Call createInputForm()

        ' データグリッドビューのデータをXMLコントロールに設定
        Dim colIndex As Integer = 0
        ' Values are matched to grid cells purely by position. Each TextBox, and each ComboBox in
        ' DropDown style, takes the next cell in GroupBox1.Controls order, so the grid's column
        ' order must follow the control order. Combos in other styles use no cell.
        For Each chkCtrl As Object In GroupBox1.Controls
            If TypeOf chkCtrl Is TextBox Then
                CType(chkCtrl, TextBox).Text = dgvRow.Cells(colIndex).Value
                colIndex += 1
            ElseIf TypeOf chkCtrl Is ComboBox Then
                If CType(chkCtrl, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then
                    CType(chkCtrl, ComboBox).Text = dgvRow.Cells(colIndex).Value
                    colIndex += 1
                End If
            End If
        Next

        ' 「変更情報」ボタンのListを作成します
        Call common.getChgInfoBtnList(chgInfoButtonList, Me)
        Dim btn As Button
        For Each btn In chgInfoButtonList
            ' イベントハンドラを追加する  
            AddHandler btn.Click, AddressOf ChangeInfo_btn_Click
        Next

        ' 「変更情報」ボタンの色を変更
        Call chgBtnColor()

    End Sub

    ''' <summary>
    ''' 「変更情報」ボタンの色を変更する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub chgBtnColor()
        ' In add mode the state is read from the form's own template node, with -1 as the row
        ' argument because the row is not yet in XML_DATA. In edit mode it is read from XML_DATA,
        ' with ROW_INDEX selecting the occurrence.
        If ADD_FLG Then
            Call common.setChangeInfoBtnColor(Me.xElement.SelectSingleNode(MY_XPATH), Me.chgInfoButtonList, -1)
        Else
            Call common.setChangeInfoBtnColor(XML_DATA.SelectSingleNode(MY_XPATH), Me.chgInfoButtonList, Me.ROW_INDEX)
        End If
    End Sub

    ' XMLコントロールの表示を作成する  
    Private Sub createInputForm()
        Const C_VARIABLELABEL As String = "VARIABLELABEL"
        Const C_SERIALNO1 As String = "SERIALNO1"
        Const C_SERIALNO2 As String = "SERIALNO2"
        Const C_NAMEDOC As String = "NAMEDOC"
        ' Vertical step in pixels between generated rows, and also the unit by which the form and
        ' group box grow.
        Const C_LINE_WIDTH As Integer = 32

        ' XMLテンプレートの読込
        Dim xDocument As New XmlDocument
        ' This local template copy shadows the fields and is only used to read the layout.
        ' Building the form therefore never touches the document that save and change-info edit.
        Call xDocument.LoadXml(My.Resources.XML_TEMPLATE)
        Dim xElement As XmlElement = xDocument.DocumentElement
        Dim loopTagData() As String

        ' ループタグ毎のイメージリストから対象項目を特定
        Dim loopCount As Integer = 1            ' ループYXっていう可変名部分
        Dim GroupBoxTitle As String = String.Empty
        ' Tag definitions for this group, each read through TagInfo.KEY_TAG, KEY_TYPE and
        ' KEY_LIMIT.
        Dim loopTagList As List(Of String()) = TagInfo.Tag_LoopList(MY_XPATH)
        ' Only element children are handled; the TypeOf test skips text and comment nodes.
        For Each childObj As Object In xElement.SelectSingleNode(MY_XPATH).ChildNodes
            If TypeOf childObj Is XmlElement Then
                Dim child As XmlElement = CType(childObj, XmlElement)

                ' 入力項目の作成
                If child.Name = C_VARIABLELABEL Then
                    GroupBoxTitle = child.InnerText
                ElseIf (child.Name = C_SERIALNO1) OrElse (child.Name = C_SERIALNO2) Then
                    ' 開発中止届の場合はSERIALNO1, 2も固定項目
                    With tb_順序番号
                        ' SERIALNO elements reuse the designer text box instead of getting a row,
                        ' and they do not advance loopCount. The Tag records which element name
                        ' the box saves to.
                        .Tag = child.Name
                        .MaxLength = 3          ' 最大文字数
                        AddHandler .KeyPress, AddressOf common.InputOnlyNumber    ' 数値のみ入力可能
                    End With

                    ' 開発中止届は変更情報ボタンもいらない 
                    If DOC_TYPE = "開発中止届" Then
                        Button1.Visible = False
                    End If

                Else
                    ' 入力欄の行間隔
                    Dim tate As Integer = C_LINE_WIDTH * loopCount

                    ' XMLの値をラベルに設定
                    Dim newLabel As New Label
                    With newLabel
                        ' Each child must contain its own VARIABLELABEL element, which supplies
                        ' both the caption and the control name suffix.
                        .Text = child.SelectSingleNode("./VARIABLELABEL").InnerText
                        .AutoSize = True
                        .Location() = New Point(Label1.Location.X, Me.Label1.Location.Y + tate)
                        .Anchor = Label1.Anchor
                    End With
                    GroupBox1.Controls.Add(newLabel)

                    ' Formの長さ調整
                    If (newLabel.Location.X + newLabel.Width) > (tb_順序番号.Location.X) Then
                        Me.Width = Me.Width + (newLabel.Location.X + newLabel.Width - tb_順序番号.Location.X)
                    End If

                    ' TagInfoからタグ情報を取得する
                    For Each loopTagInfo As String() In loopTagList
                        If (loopTagInfo(TagInfo.KEY_TAG) = child.Name) Then
                            ' When several entries match, the last one wins. loopTagData is
                            ' declared outside the loop, so a child with no match reuses the
                            ' previous child's entry, or is Nothing for the first child.
                            loopTagData = loopTagInfo
                        End If
                    Next

                    ' XMLコントロールの作成
                    Select Case (loopTagData(TagInfo.KEY_TYPE))
                        Case ("None"), ("Num")
                            Dim newTextBox As New TextBox
                            With newTextBox
                                .Name = "tb_" & child.SelectSingleNode("./VARIABLELABEL").InnerText
                                .Tag = child.Name
                                ' Size, anchor and style are copied from tb_順序番号 so generated
                                ' boxes line up with it. MaxLength comes from the tag's limit
                                ' string, and CInt throws if that string is not numeric.
                                .Size = tb_順序番号.Size
                                .Anchor = tb_順序番号.Anchor
                                .BorderStyle = tb_順序番号.BorderStyle
                                .TextAlign = tb_順序番号.TextAlign
                                .Multiline = tb_順序番号.Multiline
                                .Location() = New Point(tb_順序番号.Location.X, tb_順序番号.Location.Y + tate)
                                .MaxLength = CInt(loopTagData(TagInfo.KEY_LIMIT))
                                If loopTagData(TagInfo.KEY_TYPE) = "Num" Then
                                    AddHandler .KeyPress, AddressOf common.InputOnlyNumber    ' 数値のみ入力可能
                                End If
                            End With
                            GroupBox1.Controls.Add(newTextBox)

                        ' Both combo types use DropDown style, which allows free text, so the edit
                        ' constructor and delete treat them like text boxes. Their choices come
                        ' from TagInfo.Tag_ComboData for the element name.
                        Case ("Combo"), ("ComboInput")
                            Dim newCombobox As New ComboBox
                            With newCombobox
                                .Name = "cb_" & child.SelectSingleNode("./VARIABLELABEL").InnerText
                                .Tag = child.Name
                                .Size = tb_順序番号.Size
                                .Anchor = tb_順序番号.Anchor
                                .Location() = New Point(tb_順序番号.Location.X, tb_順序番号.Location.Y + tate)
                                .MaxLength = CInt(loopTagData(TagInfo.KEY_LIMIT))
                                .DropDownStyle = ComboBoxStyle.DropDown
                                For Each value As String In TagInfo.Tag_ComboData(child.Name)
                                    .Items.Add(value)
                                Next
                            End With
                            GroupBox1.Controls.Add(newCombobox)
                    End Select

                    ' 開発中止届以外は「変更情報」ボタンを作成
                    If DOC_TYPE <> "開発中止届" Then
                        ' NAMEDOC gets no change-info button and hides the designer Button1. Every
                        ' other child gets a copy of Button1 whose Tag holds the element name that
                        ' ChangeInfo_btn_Click uses.
                        Select Case child.Name
                            Case (C_NAMEDOC)
                                Button1.Visible = False     ' 発行者と責任者は変更情報がいらない

                            Case Else
                                Dim newBtn As New Button
                                With newBtn
                                    .Text = Button1.Text            '「変更情報」ボタン
                                    .Tag = child.Name
                                    .Anchor = Button1.Anchor
                                    .TabStop = Button1.TabStop
                                    .Size = Button1.Size
                                    .BackColor = Button1.BackColor
                                    .Location() = New Point(Button1.Location.X, Me.Button1.Location.Y + tate)
                                End With
                                GroupBox1.Controls.Add(newBtn)
                        End Select
                    End If

                    ' Only generated rows are counted. After three rows loopCount is 4, so the
                    ' form and group box below each grow by 32 * 4 - 32 = 96 pixels.
                    loopCount += 1
                End If
            End If
        Next

        ' フォームサイズを調整
        Me.Height = Me.Height + (C_LINE_WIDTH * loopCount) - C_LINE_WIDTH
        ' タイトル設定
        Me.Text = GroupBoxTitle                ' フォームのタイトル
        ' グループボックスの高さ変更
        GroupBox1.Height = GroupBox1.Height + (C_LINE_WIDTH * loopCount) - C_LINE_WIDTH
        GroupBox1.Text = GroupBoxTitle             ' グループボックスのタイトル

        ' フォームの大きさを変更できないようにする
        Me.MinimumSize = Me.Size
        ' Setting equal minimum and maximum sizes freezes the size computed above, so the
        ' generated layout cannot be resized.
        Me.MaximumSize = Me.Size

    End Sub

    ' 登録ボタン  
    Private Sub btn_Save_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                           Handles btn_Save.Click
        Const C_VARIABLELABEL As String = "VARIABLELABEL"

        If ADD_FLG Then
            ' targetNode is the group node in the shared XML_DATA. Typed values go first into the
            ' form's template copy so that change information already attached there is kept.
            Dim targetNode As XmlElement = XML_DATA.SelectSingleNode(MY_XPATH)              ' データを登録するノードの先頭を取得
            Dim wsElement As XmlElement = xElement.SelectSingleNode(MY_XPATH)

            ' 入力されたデータをXmlElementに設定
            For Each chkCtrl As Object In GroupBox1.Controls
                If TypeOf chkCtrl Is TextBox Then
                    With CType(chkCtrl, TextBox)
                        ' Each control's Tag names the child element that receives its text. The
                        ' value is appended as a text node after any text the template element
                        ' already holds.
                        wsElement.SelectSingleNode("./" & .Tag).AppendChild(xDocument.CreateTextNode(.Text))
                    End With
                ElseIf TypeOf chkCtrl Is ComboBox Then
                    With CType(chkCtrl, ComboBox)
                        wsElement.SelectSingleNode("./" & .Tag).AppendChild(xDocument.CreateTextNode(.Text))
                    End With
                End If
            Next

            ' Form->XMLへデータ移送
            For Each child As XmlElement In wsElement.ChildNodes
                ' VARIABLELABELはコピーしない
                If child.Name <> C_VARIABLELABEL Then
                    ' Appending them adds one more occurrence of each element, which becomes the
                    ' next row. Deep import carries along any change information edited in add
                    ' mode.
                    targetNode.AppendChild(XML_DATA.ImportNode(child, True))
                End If
            Next

        Else
            ' 入力されたデータを展開
            For Each chkCtrl As Object In GroupBox1.Controls
                If TypeOf chkCtrl Is TextBox Then
                    With CType(chkCtrl, TextBox)
                        ' In edit mode each value is written to the ROW_INDEX occurrence of the
                        ' element named by the control's Tag.
                        setXmlTextData(MY_XPATH & "/" & .Tag, .Text, ROW_INDEX)
                    End With
                ElseIf TypeOf chkCtrl Is ComboBox Then
                    With CType(chkCtrl, ComboBox)
                        setXmlTextData(MY_XPATH & "/" & .Tag, .Text, ROW_INDEX)
                    End With
                End If
            Next

        End If

        ' Form 戻り値をOKに設定
        Me.DialogResult = DialogResult.OK
        ' Setting DialogResult before Close makes the caller's ShowDialog return OK.
        Me.Close()

    End Sub

    ' 「変更情報」ボタンイベントハンドラ  
    Private Sub ChangeInfo_btn_Click(ByVal sender As Object, _
                                     ByVal e As System.EventArgs)

        Dim btn As Button = CType(sender, Button)
        ' The Tag is the element name that createInputForm stored on the button.
        Dim xPath As String = btn.Tag
        Dim targetElement As XmlElement
        Dim xmlDoc As XmlDocument

        ' While adding, change information is edited on the form's unsaved template element and
        ' its document, and save imports it. While editing, the ROW_INDEX occurrence in XML_DATA
        ' is edited.
        If ADD_FLG Then
            targetElement = xElement.SelectSingleNode(MY_XPATH & "/" & xPath)
            xmlDoc = xDocument

        Else
            targetElement = XML_DATA.SelectNodes(MY_XPATH & "/" & xPath)(ROW_INDEX)
            xmlDoc = XML_DATA
        End If

        Dim ChangeInfoForm As New Fm92_ChangeInfo(targetElement, xmlDoc)
        ChangeInfoForm.StartPosition = FormStartPosition.CenterScreen

        ' The buttons are recolored only after a confirmed change.
        If ChangeInfoForm.ShowDialog() = DialogResult.OK Then
            Call chgBtnColor()
        End If
    End Sub

    ' 「この項目を削除する」ボタンイベントハンドラ  
    Private Sub btn_Delete_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                             Handles btn_Delete.Click

        ' 質問ダイヤログ  
        Dim dr As DialogResult
        ' The default button is No, so pressing Enter does not delete.
        dr = MessageBox.Show("この項目を削除してよろしいでしょうか？" & vbCrLf & "削除するともとには戻せません", _
                "質問", _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Exclamation, _
                MessageBoxDefaultButton.Button2)

        If dr = DialogResult.Yes Then

            ' delFlg is reassigned on every call, so after the loop it holds the value returned
            ' for the last TextBox or DropDown ComboBox in the collection.
            Dim delFlg As Boolean = False

            ' ループ項目をXMLから削除
            For Each chkCtrl As Object In GroupBox1.Controls
                If TypeOf chkCtrl Is TextBox Then
                    ' The same ROW_INDEX is passed for every element of the group, removing that
                    ' row's occurrence of each.
                    delFlg = delXmlTextLoop(MY_XPATH & "/" & CType(chkCtrl, TextBox).Tag, ROW_INDEX)
                ElseIf TypeOf chkCtrl Is ComboBox Then
                    If CType(chkCtrl, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then
                        delFlg = delXmlTextLoop(MY_XPATH & "/" & CType(chkCtrl, ComboBox).Tag, ROW_INDEX)
                    End If
                End If
            Next

            ' When the last entry is refused, the form stays open.
            If delFlg Then
                ' 最後の1データの場合
                MsgBox("最後の1件は削除できません。" & vbCrLf & _
                       "テキストを削除してください。")

            Else
                ' 戻り値をOKに設定
                Me.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    ' ｷｬﾝｾﾙﾎﾞﾀﾝ  
    Private Sub btn_Close_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                            Handles btn_Close.Click
        ' Closing without setting DialogResult makes a modal ShowDialog return Cancel.
        Me.Close()
    End Sub

    ''' <summary>
    ''' XPath of the repeating group node, evaluated against both the template root and XML_DATA.
    ''' </summary>
    Dim MY_XPATH As String = String.Empty
    ''' <summary>
    ''' True only for the add constructor. Each handler uses it to choose between the template copy
    ''' and XML_DATA.
    ''' </summary>
    Dim ADD_FLG As Boolean = False
    ''' <summary>
    ''' Zero-based occurrence of the row's elements in XML_DATA, set only in edit mode.
    ''' </summary>
    Dim ROW_INDEX As Integer
    ''' <summary>
    ''' Template copy that only the add constructor loads. It holds the new row until save imports
    ''' it.
    ''' </summary>
    Dim xDocument As New XmlDocument
    Dim xElement As XmlElement
    ''' <summary>
    ''' Change-info buttons from getChgInfoBtnList, used both to attach click handlers and by
    ''' chgBtnColor.
    ''' </summary>
    Dim chgInfoButtonList As New List(Of Button)

End Class
