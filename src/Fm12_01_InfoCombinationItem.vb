' Edits one row of the repeated INFOCOMBINATION records in the shared XML_DATA document. The row
' is chosen by the index passed to the constructor and kept in the form's Tag. The constructor
' reads each field's text from the nth node matched by that field's XPath, sets input limits, maps
' coded values onto fixed combo lists and hands five repeating sub-lists to loadLoopInfo. Saving
' writes the same fields back at that index and then calls saveClinXML, while deleting removes
' that row's nodes under six paths. The save button's Enabled state doubles as the unsaved-changes
' flag that FormClosing checks, so save and delete both clear it before the form closes.
Imports System.Xml

Public Class Fm12_01_InfoCombinationItem

    ''' <summary>
    ''' Base path of the repeated records. The row index picks among its matches in change-info
    ''' lookups, button colouring and deletion.
    ''' </summary>
    Dim MY_XPATH As String = "//CLINTRIALPLANNOTE/INFOCOMBINATION"
    ' 変更情報ボタンリスト
    Dim chgInfoButtonList As New List(Of Button)


    ''' <summary>
    ''' iRowIndex is a zero-based position in each XPath's match list. Every field read uses
    ''' SelectNodes(path)(iRowIndex), so the index lines up with this record only while each
    ''' INFOCOMBINATION carries exactly one node for each path.
    ''' </summary>
    Public Sub New(ByVal iRowIndex As Integer)

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ' タグに行インデックスを入れておく
        Me.Tag = iRowIndex

        ' 変更情報ボタンリストを作成
        common.getChgInfoBtnList(chgInfoButtonList, Me)

        ' 変更情報ボタンにイベントハンドラを設定
        For Each btn As Button In chgInfoButtonList
            ' All buttons found share one handler, and each button's own Tag tells
            ' chgInfoButton_Click which child element to open.
            AddHandler btn.Click, AddressOf chgInfoButton_Click
        Next

        ' Colours are set here once for this row and are refreshed only after a change-info dialog
        ' returns OK.
        common.setChangeInfoBtnColor(XML_DATA.SelectSingleNode(MY_XPATH), chgInfoButtonList, iRowIndex)

        ' 画面サイズをスクリーンサイズに合わせる
        Dim screenHeight As Integer = Screen.PrimaryScreen.Bounds.Height
        ' Sizes follow the primary screen. For example, a 1080-pixel-high screen gives a
        ' 1020-pixel form and a 940-pixel Panel1.
        Me.Height = screenHeight - 60
        Me.Panel1.Height = Me.Height - 80


        With tb_順序番号
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の情報_順序番号(KEY_XPATH))(iRowIndex))
            ' MaxLength comes from the KEY_LIMIT slot of the same tag entry that supplied the
            ' XPath, so each box's limit tracks the definition of its XML field.
            .MaxLength = Tag_主たる被験薬以外の情報_順序番号(KEY_LIMIT)
            AddHandler .KeyPress, AddressOf common.InputOnlyNumber   ' 数値チェック
        End With
        With cb_製品の別
            ' The blank first item is the fallback. A stored value that does not exactly match one
            ' of the listed strings, including an empty one, selects index 0. For example, "医療機器"
            ' selects index 2, but "医療機器 " with a trailing space selects the blank.
            .Items.Add("")
            .Items.Add("医薬品")
            .Items.Add("医療機器")
            .Items.Add("体外診断用医薬品")
            .Items.Add("再生医療等製品")
            Dim productKind As String = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の情報_製品の別(KEY_XPATH))(iRowIndex))
            If productKind = "医薬品" Then
                .SelectedIndex = 1
            ElseIf productKind = "医療機器" Then
                .SelectedIndex = 2
            ElseIf productKind = "体外診断用医薬品" Then
                .SelectedIndex = 3
            ElseIf productKind = "再生医療等製品" Then
                .SelectedIndex = 4
            Else
                .SelectedIndex = 0
            End If
        End With
        With tb_記号
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の情報_記号(KEY_XPATH))(iRowIndex))
            .MaxLength = Tag_主たる被験薬以外の情報_記号(KEY_LIMIT)
        End With
        With cb_記号の種類
            .Items.Add("")
            .Items.Add("治験成分記号")
            .Items.Add("治験識別記号")
            .Items.Add("一般的名称")
            .Items.Add("その他")
            Dim k As String = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の情報_記号の種類(KEY_XPATH))(iRowIndex))
            If k = "治験成分記号" Then
                .SelectedIndex = 1
            ElseIf k = "治験識別記号" Then
                .SelectedIndex = 2
            ElseIf k = "一般的名称" Then
                .SelectedIndex = 3
            ElseIf k = "その他" Then
                .SelectedIndex = 4
            Else
                .SelectedIndex = 0
            End If
        End With
        With tb_記号の詳述
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の情報_詳述(KEY_XPATH))(iRowIndex))
            .MaxLength = Tag_主たる被験薬以外の情報_詳述(KEY_LIMIT)
        End With
        With cb_薬などの区別
            .Items.Add("")
            .Items.Add("被験薬")
            .Items.Add("対照薬")
            .Items.Add("併用薬")
            .Items.Add("レスキュー薬")
            .Items.Add("その他")
            ' This list has five real choices, so "その他" maps to index 5 here, not 4 as in the
            ' symbol-type list.
            Dim k As String = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の情報_薬などの区別(KEY_XPATH))(iRowIndex))
            If k = "被験薬" Then
                .SelectedIndex = 1
            ElseIf k = "対照薬" Then
                .SelectedIndex = 2
            ElseIf k = "併用薬" Then
                .SelectedIndex = 3
            ElseIf k = "レスキュー薬" Then
                .SelectedIndex = 4
            ElseIf k = "その他" Then
                .SelectedIndex = 5
            Else
                .SelectedIndex = 0
            End If
        End With
        With tb_相当の別
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の情報_相当の別(KEY_XPATH))(iRowIndex))
            .MaxLength = Tag_主たる被験薬以外の情報_相当の別(KEY_LIMIT)
        End With
        With cb_承認
            .Items.Add("")
            .Items.Add("未承認")
            .Items.Add("適応外")
            .Items.Add("既承認")
            Dim k As String = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の情報_承認(KEY_XPATH))(iRowIndex))
            If k = "未承認" Then
                .SelectedIndex = 1
            ElseIf k = "適応外" Then
                .SelectedIndex = 2
            ElseIf k = "既承認" Then
                .SelectedIndex = 3
            Else
                .SelectedIndex = 0
            End If
        End With
        With cb_30日調査対応被験薬区分
            .Items.Add("")
            .Items.Add("新有効成分")
            .Items.Add("新投与経路")
            .Items.Add("新医療用配合剤")
            ' Unlike the other combo boxes, this one gets the stored text assigned directly and is
            ' given a MaxLength, so the value is not mapped onto a list index.
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_30日(KEY_XPATH))(iRowIndex))
            .MaxLength = Tag_主たる被験薬以外の届出事項_30日(KEY_LIMIT)
        End With
        With tb_成分及び分量
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_成分及び分量(KEY_XPATH))(iRowIndex))
            .MaxLength = Tag_主たる被験薬以外の届出事項_成分及び分量(KEY_LIMIT)
        End With
        With tb_製造方法
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_製造方法(KEY_XPATH))(iRowIndex))
            .MaxLength = Tag_主たる被験薬以外の届出事項_製造方法(KEY_LIMIT)
        End With
        With tb_予定される効能又は効果
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_予定される効能又は効果(KEY_XPATH))(iRowIndex))
            .MaxLength = Tag_主たる被験薬以外の届出事項_予定される効能又は効果(KEY_LIMIT)
        End With
        With tb_薬効分類番号
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_薬効分類番号(KEY_XPATH))(iRowIndex))
            .MaxLength = Tag_主たる被験薬以外の届出事項_薬効分類番号(KEY_LIMIT)
            AddHandler .KeyPress, AddressOf common.InputOnlyNumber   ' 数値チェック
        End With
        With tb_予定される用法及び用量
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_予定される用法及び用量(KEY_XPATH))(iRowIndex))
            .MaxLength = Tag_主たる被験薬以外の届出事項_予定される用法及び用量(KEY_LIMIT)
        End With
        With tb_対象疾患
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_対象疾患(KEY_XPATH))(iRowIndex))
            .MaxLength = Tag_主たる被験薬以外の届出事項_対象疾患(KEY_LIMIT)
        End With
        With tb_用法および容量
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_用法及び用量(KEY_XPATH))(iRowIndex))
            .MaxLength = Tag_主たる被験薬以外の届出事項_用法及び用量(KEY_LIMIT)
        End With
        With cb_カルタヘナ_該当
            .Items.Add("")
            .Items.Add("該当なし")
            .Items.Add("第一種")
            .Items.Add("第二種")
            .Items.Add("第一種及び第二種")
            Dim k As String = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_カルタヘナ_該当(KEY_XPATH))(iRowIndex))
            If k = "該当なし" Then
                .SelectedIndex = 1
            ElseIf k = "第一種" Then
                .SelectedIndex = 2
            ElseIf k = "第二種" Then
                .SelectedIndex = 3
            ElseIf k = "第一種及び第二種" Then
                .SelectedIndex = 4
            Else
                .SelectedIndex = 0
            End If
        End With
        With tb_カルタヘナ_詳述
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_カルタヘナ_詳述(KEY_XPATH))(iRowIndex))
            .MaxLength = Tag_主たる被験薬以外の届出事項_カルタヘナ_詳述(KEY_LIMIT)
        End With
        With cb_生物由来_該当
            .Items.Add("")
            .Items.Add("該当なし")
            .Items.Add("生物由来製品（見込み）")
            .Items.Add("生物由来製品（指定済み）")
            .Items.Add("特定生物由来製品（見込み）")
            .Items.Add("特定生物由来製品（指定済み）")
            Dim k As String = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_生物由来_該当(KEY_XPATH))(iRowIndex))
            If k = "該当なし" Then
                .SelectedIndex = 1
            ElseIf k = "生物由来製品（見込み）" Then
                .SelectedIndex = 2
            ElseIf k = "生物由来製品（指定済み）" Then
                .SelectedIndex = 3
            ElseIf k = "特定生物由来製品（見込み）" Then
                .SelectedIndex = 4
            ElseIf k = "特定生物由来製品（指定済み）" Then
                .SelectedIndex = 5
            Else
                .SelectedIndex = 0
            End If
        End With
        With cb_コンパニオン_該当
            .Items.Add("")
            .Items.Add("該当なし")
            .Items.Add("該当あり")
            Dim k As String = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_コンパニオン_該当(KEY_XPATH))(iRowIndex))
            If k = "該当なし" Then
                .SelectedIndex = 1
            ElseIf k = "該当あり" Then
                .SelectedIndex = 2
            Else
                .SelectedIndex = 0
            End If
        End With
        With cb_コンビ_該当
            .Items.Add("")
            .Items.Add("該当なし")
            .Items.Add("該当あり")
            Dim k As String = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_コンビ_該当(KEY_XPATH))(iRowIndex))
            If k = "該当なし" Then
                .SelectedIndex = 1
            ElseIf k = "該当あり" Then
                .SelectedIndex = 2
            Else
                .SelectedIndex = 0
            End If
        End With
        With tb_その他
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_その他(KEY_XPATH))(iRowIndex))
            .MaxLength = Tag_主たる被験薬以外の届出事項_その他(KEY_LIMIT)
        End With
        With tb_その他備考
            .Text = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_その他備考(KEY_XPATH))(iRowIndex))
            .MaxLength = Tag_主たる被験薬以外の届出事項_その他備考(KEY_LIMIT)
        End With
        With cb_副作用
            .Items.Add("")
            .Items.Add("有")
            Dim k As String = getXmlTextData(XML_DATA.SelectNodes(Tag_主たる被験薬以外の届出事項_副作用の有無(KEY_XPATH))(iRowIndex))
            ' Only "有" is recognised. Any other stored value loads as the blank item and is
            ' written back as an empty string if the user leaves it unchanged.
            If k = "有" Then
                .SelectedIndex = 1
            Else
                .SelectedIndex = 0
            End If
        End With


        ' 追加データ
        ' XPATH, データグリッドビュー、追加ボタン

        ' 製造所又は営業所の名称及び所在地
        loadLoopInfo("//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_INFONAMEADDRESSMANUFACTPLANT", _
                            dgv_主以外_製造所又は営業所の名称及び所在地, _
                            btn_Add_comb_InfoNameAddressManufactPlant)

        ' 剤形コード情報
        loadLoopInfo("//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_INFOINGREDIENTQUANTITY/COMB_INFODOSAGEFORMCODE", _
                            dgv_主以外_剤形コード情報, _
                            btn_Add_comb_InfoDosageFormCode)

        ' 投与経路コード情報1
        loadLoopInfo("//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_INFOINTENDDOSAGEADMIN/COMB_INFOADMINROUTECODE", _
                            dgv_主以外_投与経路コード情報1, _
                            btn_Add_comb_InfoAdminRouteCode)

        ' Route codes again, this time from the summary-protocol dosage path, feeding a separate
        ' grid and add button from the intended-dosage route codes above.
        loadLoopInfo("//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_SUMMARYPROTOCOL/COMB_INFODOSAGEADMIN/COMB_INFOADMINROUTECODE", _
                            dgv_主以外_投与経路コード情報2, _
                            btn_Add_comb_InfoDosageAdmin_InfoAdminRouteCode)

        ' Foreign-manufacturer entries, with their own grid and add button.
        loadLoopInfo("//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_INFOFOREIGNMANUFACTURER", _
                            dgv_主以外_外国製造業者に関する情報, _
                            btn_Add_comb_InfoForeignManufacturer)

    End Sub

    Private Sub chgInfoButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim btn As Button = CType(sender, Button)
        ' The button's Tag names a child element under MY_XPATH. The Object is converted to String
        ' implicitly.
        Dim key As String = btn.Tag
        Dim tagNo As Integer = Me.Tag
        ' The nth match of MY_XPATH/key across the whole document is taken as this row's element.
        ' That holds only while every record has that child exactly once.
        Dim e1 As XmlElement = XML_DATA.SelectNodes(MY_XPATH & "/" & key)(tagNo)
        Dim f92 As New Fm92_ChangeInfo(e1, XML_DATA)
        f92.StartPosition = FormStartPosition.CenterScreen
        ' Colours are refreshed only on OK, so a cancelled dialog leaves them unchanged.
        If f92.ShowDialog() = DialogResult.OK Then
            common.setChangeInfoBtnColor(XML_DATA.SelectSingleNode(MY_XPATH), chgInfoButtonList, tagNo)
        End If

    End Sub


    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Dim tagNo As Integer = Me.Tag
        ' Writes go to the same row index the constructor read from. Combo boxes contribute their
        ' displayed Text, so the blank item stores an empty string.
        setXmlTextData(Tag_主たる被験薬以外の情報_順序番号(KEY_XPATH), tb_順序番号.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の情報_製品の別(KEY_XPATH), cb_製品の別.Text, tagNo)

        setXmlTextData(Tag_主たる被験薬以外の情報_記号(KEY_XPATH), tb_記号.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の情報_記号の種類(KEY_XPATH), cb_記号の種類.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の情報_詳述(KEY_XPATH), tb_記号の詳述.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の情報_薬などの区別(KEY_XPATH), cb_薬などの区別.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の情報_相当の別(KEY_XPATH), tb_相当の別.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の情報_承認(KEY_XPATH), cb_承認.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の届出事項_30日(KEY_XPATH), cb_30日調査対応被験薬区分.Text, tagNo)
        ' Besides the empty text, a blank 30-day category passes True to setNoValue and any chosen
        ' value passes False, so the flag is reset once a value returns.
        If cb_30日調査対応被験薬区分.Text = "" Then
            setNoValue(Tag_主たる被験薬以外の届出事項_30日(KEY_XPATH), True, tagNo)
        Else
            setNoValue(Tag_主たる被験薬以外の届出事項_30日(KEY_XPATH), False, tagNo)
        End If
        setXmlTextData(Tag_主たる被験薬以外の届出事項_成分及び分量(KEY_XPATH), tb_成分及び分量.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の届出事項_製造方法(KEY_XPATH), tb_製造方法.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の届出事項_予定される効能又は効果(KEY_XPATH), tb_予定される効能又は効果.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の届出事項_薬効分類番号(KEY_XPATH), tb_薬効分類番号.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の届出事項_予定される用法及び用量(KEY_XPATH), tb_予定される用法及び用量.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の届出事項_対象疾患(KEY_XPATH), tb_対象疾患.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の届出事項_用法及び用量(KEY_XPATH), tb_用法および容量.Text, tagNo)

        setXmlTextData(Tag_主たる被験薬以外の届出事項_カルタヘナ_該当(KEY_XPATH), cb_カルタヘナ_該当.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の届出事項_カルタヘナ_詳述(KEY_XPATH), tb_カルタヘナ_詳述.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の届出事項_生物由来_該当(KEY_XPATH), cb_生物由来_該当.Text, tagNo)

        setXmlTextData(Tag_主たる被験薬以外の届出事項_コンパニオン_該当(KEY_XPATH), cb_コンパニオン_該当.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の届出事項_コンビ_該当(KEY_XPATH), cb_コンビ_該当.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の届出事項_その他(KEY_XPATH), tb_その他.Text, tagNo)
        setXmlTextData(Tag_主たる被験薬以外の届出事項_その他備考(KEY_XPATH), tb_その他備考.Text, tagNo)

        setXmlTextData(Tag_主たる被験薬以外の届出事項_副作用の有無(KEY_XPATH), cb_副作用.Text, tagNo)

        ' The document is persisted only after every field has been written into XML_DATA, so the
        ' file receives all of this row's new values in one save.
        saveClinXML()

        ' Clearing Enabled before Close lets FormClosing skip the discard prompt. The OK result
        ' tells the caller that a save happened.
        btn_Save.Enabled = False
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Form12_01_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing asks for confirmation only while the save button is still enabled. The default
        ' button is No, so pressing Enter keeps the form open.
        If btn_Save.Enabled = True Then
            Dim dgr As DialogResult = MessageBox.Show("変更を保存せず、画面を閉じてもよろしいでしょうか？", "質問", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            Select Case dgr
                Case Windows.Forms.DialogResult.Yes
                    ' Yes only writes a console line and lets the close continue. The values in
                    ' the controls are not written to XML_DATA.
                    Console.WriteLine("はい")
                Case Windows.Forms.DialogResult.No
                    ' Cancelling the event keeps the form open with its edits intact.
                    e.Cancel = True
                    Return
            End Select
        End If

    End Sub


    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        ' This goes through FormClosing, so unsaved edits still trigger the prompt.
        Me.Close()
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        ' The default button is No, so an accidental Enter deletes nothing.
        Dim dgr As DialogResult = MessageBox.Show( _
            "この項目を削除してよろしいでしょうか？" & vbCrLf & _
            "削除するともとには戻せません", _
            "質問", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

        If dgr = DialogResult.Yes Then
            Dim tagNo As Integer = Me.Tag
            ' Each path is cleared at the same row index, so this record's position must line up
            ' in all six match lists.
            delXmlTextLoop(Tag_主たる被験薬以外の情報_順序番号(KEY_XPATH), tagNo)
            delXmlTextLoop(Tag_主たる被験薬以外の情報_製品の別(KEY_XPATH), tagNo)
            delXmlTextLoop(MY_XPATH & "/INFOCOMBINATIONID", tagNo)
            delXmlTextLoop(MY_XPATH & "/INFOCOMBINATIONCATEGORY", tagNo)
            delXmlTextLoop(Tag_主たる被験薬以外の情報_承認(KEY_XPATH), tagNo)
            delXmlTextLoop(MY_XPATH & "/COMB_INFONOTE", tagNo)
            ' Same signal as after saving: with the save button disabled, closing skips the
            ' unsaved-changes prompt.
            btn_Save.Enabled = False
            ' For a form shown with ShowDialog, assigning DialogResult ends the dialog, so the
            ' form closes without calling Close.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btn_薬効分類番号検索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_薬効分類番号検索.Click
        ' The search form receives the textbox itself. The ShowDialog result is discarded, so any
        ' chosen number can only arrive through that control.
        Dim fm As New Fm95_FindDrugNumber(tb_薬効分類番号)
        fm.StartPosition = FormStartPosition.CenterScreen
        fm.ShowDialog()
    End Sub
End Class
