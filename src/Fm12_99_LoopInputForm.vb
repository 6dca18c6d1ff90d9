' A dialog that adds or edits one row of a repeating XML section by building one input field per
' child element of a template node. The path MY_XPATH is the key shared by every step: it selects
' the data node in XML_DATA, the matching template node, and the tag rules from TagInfo. In add
' mode the user's values go into a private copy of the template, and on save that copy is imported
' into the data node. In edit mode the dialog reads from and writes to the ROW_INDEX-th same-named
' element under the data node. The constructors must run createInputForm before filling fields or
' gathering the change-info buttons.
Option Explicit On
Imports System
Imports System.Collections.Generic
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Xml
Imports Microsoft.Office
Imports Excel = Microsoft.Office.Interop.Excel
Public Class Fm12_99_LoopInputForm
    ''' <summary>
    ''' XPath of the repeating section, set by both constructors before createInputForm, which needs
    ''' it.
    ''' </summary>
    Dim MY_XPATH As String = String.Empty
    ''' <summary>
    ''' True when the dialog adds a new row; it decides whether saves and change-info edits go to
    ''' the template copy or to XML_DATA.
    ''' </summary>
    Dim ADD_FLG As Boolean = False
    ''' <summary>
    ''' Node in XML_DATA picked by the caller's index among the MY_XPATH matches; saves and deletes
    ''' change it directly.
    ''' </summary>
    Dim xRoot As XmlElement
    ''' <summary>
    ''' Position of the edited row among same-named sibling elements; used only in edit mode.
    ''' </summary>
    Dim ROW_INDEX As Integer
    ''' <summary>
    ''' Holds a fresh template copy in add mode; stays empty in edit mode.
    ''' </summary>
    Dim xDocument As New XmlDocument
    ''' <summary>
    ''' In add mode, the template node whose children receive the typed values before they are
    ''' imported into xRoot.
    ''' </summary>
    Dim xElement As XmlElement
    Dim chgInfoButtonList As New List(Of Windows.Forms.Button)

#Region "12節 新規入力するめのコンストラクタ2種類："

    ''' <summary>
    ''' コンストラクタ(治験データ12節で前例追加ボタンを押した場合)
    ''' </summary>
    ''' <param name="iMedicalIndex">:何処目の30節か？</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal iMedicalIndex As Integer, ByVal myXpath As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ADD_FLG = True
        ' Delete stays disabled when adding, since there is no existing row for ROW_INDEX to point
        ' at.
        btn_Delete.Enabled = False
        MY_XPATH = myXpath

        '12節 自由記載入力要素取得
        xRoot = XML_DATA.SelectNodes(MY_XPATH)(iMedicalIndex)

        'テンプレートのXMLデーターを読み込む
        xDocument.LoadXml(My.Resources.XML_TEMPLATE)
        ' Same path as the data node, but resolved against this template document, so xElement has
        ' the full set of child elements even when the data is empty.
        xElement = xDocument.DocumentElement.SelectSingleNode(MY_XPATH)

        '動的に項目登録画面を生成
        createInputForm()

        '変更情報ボタン押下イベントを追加
        common.getChgInfoBtnList(chgInfoButtonList, Me)
        ' Runs after createInputForm so the generated buttons are on the form when the list is
        ' gathered from it.
        For Each カスタムイベント対象ボタン As Windows.Forms.Button In chgInfoButtonList
            AddHandler カスタムイベント対象ボタン.Click, AddressOf ChangeInfo_btn_Click
        Next
    End Sub
    ''' <summary>
    ''' コンストラクタ(治験データ一覧で変更ボタンを押した場合)
    ''' </summary>
    ''' <param name="dgvRow">:選択行のDataGridViewRow</param>
    ''' <param name="iRowIndex"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal dgvRow As DataGridViewRow, ByVal iRowIndex As Integer, ByVal iMedicalIndex As Integer, ByVal myXpath As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ADD_FLG = False
        ' Later saves, deletes and change-info lookups take element number iRowIndex among each
        ' tag's same-named siblings.
        ROW_INDEX = iRowIndex

        btn_Delete.Enabled = True
        MY_XPATH = myXpath

        '30節情報を取得する
        xRoot = XML_DATA.SelectNodes(MY_XPATH)(iMedicalIndex)

        '動的に項目登録画面を生成
        createInputForm()

        ' idx walks the grid cells in step with the order of TextBox and ComboBox controls in
        ' GroupBox1. The cell order must match that control order, or values land in the wrong
        ' fields.
        Dim idx As Integer = 0
        Dim ctrl As Object

        For Each ctrl In GroupBox1.Controls
            If TypeOf ctrl Is Windows.Forms.TextBox Then
                CType(ctrl, Windows.Forms.TextBox).Text = dgvRow.Cells(idx).Value
                idx = idx + 1
            ElseIf TypeOf ctrl Is Windows.Forms.ComboBox Then
                ' Both combo styles take the cell text the same way. Text on a DropDownList combo
                ' only takes effect when the text matches one of its items.
                If CType(ctrl, Windows.Forms.ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then
                    CType(ctrl, Windows.Forms.ComboBox).Text = dgvRow.Cells(idx).Value
                    idx = idx + 1
                Else
                    CType(ctrl, Windows.Forms.ComboBox).Text = dgvRow.Cells(idx).Value
                    idx = idx + 1
                End If
            End If
        Next
        '変更情報ボタン押下イベントを追加
        common.getChgInfoBtnList(chgInfoButtonList, Me)
        For Each カスタムイベント対象ボタン As Windows.Forms.Button In chgInfoButtonList
            AddHandler カスタムイベント対象ボタン.Click, AddressOf ChangeInfo_btn_Click
        Next
        ' Colors the change-info buttons from the edited row's elements as soon as the dialog
        ' opens.
        chgBtnColor()
    End Sub
#End Region

#Region "12節 入力画面の生成："

    ''' <summary>
    ''' 入力画面を動的に生成する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub createInputForm()
        ' These locals shadow the fields, so building the layout reads a fresh template and leaves
        ' the add-mode template copy untouched.
        Dim xDocument As New XmlDocument
        xDocument.LoadXml(My.Resources.XML_TEMPLATE)
        Dim xRoot As XmlElement = xDocument.DocumentElement

        ' Starts at 1 because row 0 is the designer's own Label1, tb_順序番号 and Button1 row. Each
        ' generated row sits rowIndex*32 pixels below it.
        Dim rowIndex As Integer = 1
        Dim varName As String = String.Empty
        Dim tagInfoList As List(Of String()) = TagInfo.Tag_LoopList(MY_XPATH)
        Dim singleTagData() As String

        Dim xElement As XmlElement
        Dim button As Windows.Forms.Button
        Dim label As Windows.Forms.Label
        For Each xNode As XmlNode In xRoot.SelectSingleNode(MY_XPATH).ChildNodes
            If TypeOf xNode Is XmlElement Then
                xElement = CType(xNode, XmlElement)
                Select Case xElement.Name
                    ' The section's VARIABLELABEL gives no field; its text becomes the window and
                    ' group box title.
                    Case "VARIABLELABEL" : varName = xElement.InnerText
                    Case "SERIALNO1", "SERIALNO2"
                        '項目No.2は配列のインデックス項目（デフォルト設定を行う）
                        With Me.tb_順序番号
                            ' The serial-number element reuses the designer text box instead of a
                            ' new row. Its Tag makes save and delete treat it like the other
                            ' fields.
                            .Tag = xElement.Name
                            .MaxLength = 3
                            AddHandler .KeyPress, AddressOf common.InputOnlyNumber
                        End With
                    Case Else
                        'ラベル、テキストボックス生成表示
                        Dim tPosi As Integer = rowIndex * 32

                        label = New Windows.Forms.Label
                        With label
                            .Text = xElement.SelectSingleNode("./VARIABLELABEL").InnerText
                            .AutoSize = True
                            .Location = New System.Drawing.Point(Me.Label1.Location.X, Me.Label1.Location.Y + tPosi)
                            .Anchor = Me.Label1.Anchor
                        End With
                        Me.GroupBox1.Controls.Add(label)

                        ' Widens the form by the overlap when a label runs into the input column.
                        ' For example, a label ending at X=180 with the text box at X=150 adds 30
                        ' pixels.
                        If label.Location.X + label.Width > tb_順序番号.Location.X Then
                            Me.Width += (label.Location.X + label.Width - tb_順序番号.Location.X)
                        End If
                        ' The last entry whose key tag matches the element name wins.
                        For Each tagElement As String() In tagInfoList
                            If tagElement(TagInfo.KEY_TAG) = xElement.Name Then
                                singleTagData = tagElement
                            End If
                        Next
                        ' "None" and "Num" give a text box, and "Num" also limits key presses to
                        ' digits. "Combo" gives a pick-only list and "ComboInput" gives an
                        ' editable one.
                        Select Case singleTagData(TagInfo.KEY_TYPE)
                            Case "None", "Num"
                                Dim textBox As New Windows.Forms.TextBox
                                With textBox
                                    .Name = "tb_" & xElement.SelectSingleNode("./VARIABLELABEL").InnerText
                                    .Tag = xElement.Name
                                    .Size = Me.tb_順序番号.Size
                                    .Anchor = Me.tb_順序番号.Anchor
                                    .BorderStyle = Me.tb_順序番号.BorderStyle
                                    .TextAlign = Me.tb_順序番号.TextAlign
                                    .Multiline = Me.tb_順序番号.Multiline
                                    .Location = New System.Drawing.Point(Me.tb_順序番号.Location.X, Me.tb_順序番号.Location.Y + tPosi)
                                    ' The KEY_LIMIT entry must convert to an Integer, or the
                                    ' conversion throws while the form is being built.
                                    .MaxLength = CType(singleTagData(TagInfo.KEY_LIMIT), Integer)
                                    If singleTagData(TagInfo.KEY_TYPE) = "Num" Then
                                        AddHandler .KeyPress, AddressOf common.InputOnlyNumber
                                    End If
                                End With
                                Me.GroupBox1.Controls.Add(textBox)
                            Case "Combo", "ComboInput"
                                Dim combBox As New Windows.Forms.ComboBox
                                With combBox
                                    .Name = "cb_" & xElement.SelectSingleNode("./VARIABLELABEL").InnerText
                                    .Tag = xElement.Name
                                    .Size = Me.tb_順序番号.Size
                                    .Anchor = Me.tb_順序番号.Anchor
                                    .Location = New System.Drawing.Point(Me.tb_順序番号.Location.X, Me.tb_順序番号.Location.Y + tPosi)
                                    .MaxLength = CType(singleTagData(TagInfo.KEY_LIMIT), Integer)
                                    If singleTagData(TagInfo.KEY_TYPE) = "Combo" Then
                                        .DropDownStyle = ComboBoxStyle.DropDownList
                                    ElseIf singleTagData(TagInfo.KEY_TYPE) = "ComboInput" Then
                                        .DropDownStyle = ComboBoxStyle.DropDown
                                    End If
                                    Dim data As String
                                    For Each data In TagInfo.Tag_ComboData(xElement.Name)
                                        .Items.Add(data)
                                    Next
                                End With
                                Me.GroupBox1.Controls.Add(combBox)
                        End Select
                        '変更情報ボタンを生成
                        button = New Windows.Forms.Button
                        With button
                            .Text = Me.Button1.Text
                            ' The button carries the element name so ChangeInfo_btn_Click can find
                            ' the element it belongs to.
                            .Tag = xElement.Name
                            .Anchor = Me.Button1.Anchor
                            .TabStop = Me.Button1.TabStop
                            .Size = Me.Button1.Size
                            .BackColor = Me.Button1.BackColor
                            .Location = New System.Drawing.Point(Me.Button1.Location.X, Me.Button1.Location.Y + tPosi)
                        End With
                        Me.GroupBox1.Controls.Add(button)

                        rowIndex += 1
                End Select
            End If
        Next

        'フォームの高さと幅を変換する
        Me.Height += 32 * (rowIndex - 1)
        Me.Text = varName

        'groupBoxの上段はすでに手動で作成済なので-1する
        Me.GroupBox1.Height += 32 * (rowIndex - 1)
        Me.GroupBox1.Text = varName
        ' Setting minimum and maximum to the final size keeps the user from resizing the generated
        ' layout.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
    End Sub
#End Region

    ''' <summary>
    ''' 保存ボタンを押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Save_Click(sender As Object, e As EventArgs) Handles btn_Save.Click
        Dim ctrl As Object
        Dim xmlElement As XmlElement
        ' Add mode fills the template copy first, then deep-imports each child except
        ' VARIABLELABEL into xRoot. The new elements are appended after the existing rows.
        If ADD_FLG Then
            For Each ctrl In Me.GroupBox1.Controls
                If TypeOf ctrl Is Windows.Forms.TextBox Then
                    With CType(ctrl, Windows.Forms.TextBox)
                        ' Each control's Tag names the template child that receives its text.
                        Me.xElement.SelectSingleNode("./" & .Tag).AppendChild(Me.xDocument.CreateTextNode(.Text))
                    End With
                ElseIf TypeOf ctrl Is Windows.Forms.ComboBox Then
                    With CType(ctrl, Windows.Forms.ComboBox)
                        Me.xElement.SelectSingleNode("./" & .Tag).AppendChild(Me.xDocument.CreateTextNode(.Text))
                    End With
                End If
            Next
            For Each xmlElement In Me.xElement.ChildNodes
                If xmlElement.Name <> "VARIABLELABEL" Then
                    Me.xRoot.AppendChild(XML_DATA.ImportNode(xmlElement, True))
                End If
            Next
        Else
            ' Edit mode overwrites the ROW_INDEX-th element of each field's tag in place.
            For Each ctrl In Me.GroupBox1.Controls
                If TypeOf ctrl Is Windows.Forms.TextBox Then
                    With CType(ctrl, Windows.Forms.TextBox)
                        ClinXml.setXmlTextData(CType(Me.xRoot.SelectNodes("./" & .Tag).ItemOf(ROW_INDEX), XmlElement), .Text)
                    End With
                ElseIf TypeOf ctrl Is Windows.Forms.ComboBox Then
                    With CType(ctrl, Windows.Forms.ComboBox)
                        ClinXml.setXmlTextData(CType(Me.xRoot.SelectNodes("./" & .Tag).ItemOf(ROW_INDEX), XmlElement), .Text)
                    End With
                End If
            Next
        End If
        ' Returning OK tells the caller that XML_DATA was changed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

#Region "変更履歴ボタン押下"
    ''' <summary>
    ''' Finds the element behind the clicked button and opens the change-info dialog on it, passing
    ''' the document that owns that element.
    ''' </summary>
    Private Sub ChangeInfo_btn_Click(sender As Object, e As EventArgs)
        Dim xTagName As String = CType(sender, Windows.Forms.Button).Tag
        Dim tagEle As XmlElement
        Dim xmlDoc As XmlDocument
        If Me.ADD_FLG Then
            tagEle = Me.xElement.SelectSingleNode("./" & xTagName)
            xmlDoc = Me.xDocument
        Else
            ' Edit mode targets the live row element, so changes from the dialog go straight into
            ' XML_DATA.
            tagEle = Me.xRoot.SelectNodes("./" & xTagName)(ROW_INDEX)
            xmlDoc = XML_DATA
        End If
        Dim f As New Fm92_ChangeInfo(tagEle, xmlDoc)
        f.StartPosition = FormStartPosition.CenterScreen
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Recolors only when the dialog returns OK.
            chgBtnColor()
        End If
    End Sub
#End Region

#Region "変更情報ボタン色変える"
    Private Sub chgBtnColor()
        If Me.ADD_FLG Then
            ' Add mode passes -1 in place of a row index because the template element is not part
            ' of a row list.
            common.setChangeInfoBtnColor(Me.xElement, Me.chgInfoButtonList, -1)
        Else
            common.setChangeInfoBtnColor(Me.xRoot, Me.chgInfoButtonList, Me.ROW_INDEX)
        End If
    End Sub
#End Region

    Private Sub btn_Delete_Click(sender As Object, e As EventArgs) Handles btn_Delete.Click
        Dim retDR As DialogResult

        retDR = MessageBox.Show("この項目を削除してよろしいでしょうか？" & vbCrLf &
                                "削除するともとには戻せません",
                                "質問",
                                MessageBoxButtons.YesNo,
                                MessageBoxIcon.Warning,
                                MessageBoxDefaultButton.Button2
                                )
        If retDR = Windows.Forms.DialogResult.Yes Then
            Dim ctrl As Object
            Dim tagElement As XmlElement
            Dim deleteFlg As Boolean = False
            Dim tagList As XmlNodeList
            Dim tagName As String
            For Each ctrl In Me.GroupBox1.Controls
                ' Only fields matter here; labels and buttons carry tags but are skipped.
                If TypeOf ctrl Is Windows.Forms.TextBox Or TypeOf ctrl Is Windows.Forms.ComboBox Then
                    tagName = String.Empty

                    If TypeOf ctrl Is Windows.Forms.TextBox Then
                        tagName = CType(ctrl, Windows.Forms.TextBox).Tag
                    ElseIf TypeOf ctrl Is Windows.Forms.ComboBox Then
                        tagName = CType(ctrl, Windows.Forms.ComboBox).Tag
                    End If

                    ' The decision is made per tag: a tag with just one element is kept and raises
                    ' the flag, while tags with more elements lose their ROW_INDEX-th one.
                    tagList = xRoot.SelectNodes("./" & tagName)
                    tagElement = tagList(ROW_INDEX)
                    If tagList.Count = 1 Then
                        deleteFlg = True
                    Else
                        xRoot.RemoveChild(tagElement)
                    End If
                End If
            Next

            ' If any tag reached its last element, the form stays open without a result. Otherwise
            ' setting DialogResult closes the modal form with OK.
            If deleteFlg Then
                MsgBox("最後の1件は削除できません。" & vbCrLf & _
                       "テキストを削除してください。")
            Else
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        End If
    End Sub

    ''' <summary>
    ''' Closing without setting DialogResult gives the caller Cancel from ShowDialog.
    ''' </summary>
    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
