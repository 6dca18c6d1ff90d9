' Builds the notification-information form for a clinical trial plan by reading each field of the
' shared XML document and loading it into the matching text box, combo box or grid. The
' constructor first collects the form's change-flag buttons, wires them to one click handler and
' colours them from the node under MY_XPATH, then sizes the form to the primary screen. Each
' field's XPath and length limit come from the same TagInfo entry, so the text shown and the input
' limit for a control stay tied to one schema definition. Coded combo values are mapped to list
' positions, and the leading blank entry stands for an empty or unrecognised value. Repeating
' sections are restored last into grids through loadLoopInfo, each paired with its add button.
Partial Public Class Fm06_00_InfoNote
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------------------------------------------------------------------------------------------------
    '治験計画届のノード位置
    '-----------------------------------------------------------------------------------------------------------------------------------------------------------
    Dim MY_XPATH As String = "//CLINTRIALPLANNOTE/INFONOTE"
    '-----------------------------------------------------------------------------------------------------------------------------------------------------------

    '-----------------------------------------------------------------------------------------------------------------------------------------------------------
    '変更有無ボタンのリスト
    '-----------------------------------------------------------------------------------------------------------------------------------------------------------
    Private chgInfoButtonList As New List(Of Button)
    '-----------------------------------------------------------------------------------------------------------------------------------------------------------

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------
        '変更有無ボタンのリスト作成
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------
        common.getChgInfoBtnList(chgInfoButtonList, Me)

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------
        '変更有無ボタンイベント追加
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------
        Dim btn As Button
        ' The list is filled by common.getChgInfoBtnList just above, so it must be built before
        ' this loop runs; a button it does not return gets no click handler here.
        For Each btn In chgInfoButtonList
            ' Every change-flag button shares one handler, so the clicked button is known only
            ' through the sender argument of chgInfoButton_Click.
            AddHandler btn.Click, AddressOf Me.chgInfoButton_Click
        Next

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------
        '変更有無ボタン色設定(スキーマに定義がある場合のみ)
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------
        common.setChangeInfoBtnColor(Globals.XML_DATA.SelectSingleNode(MY_XPATH), chgInfoButtonList, -1) '引数：(XPATH, 変更有無ボタンリスト)

        'パネルサイズ変更（フォームサイズに追従）
        Dim screenHeight As Integer
        ' The height comes from the primary screen, not from the screen the form opens on, so with
        ' several monitors the form follows the primary display's height.
        screenHeight = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        ' Worked example: a 1080-pixel primary screen gives a form 1020 pixels tall, leaving 60
        ' pixels of the screen uncovered.
        Me.Height = screenHeight - 60
        ' The panel stays 80 pixels shorter than the form, 940 pixels in the example above, which
        ' leaves room below it inside the form's own height.
        Panel1.Height = Me.Height - 80

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------
        '各コントロールの属性設定
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------
        With tb_届出年月日
            ' Text is loaded before MaxLength is set; a TextBox limit restricts only what the user
            ' types, so a stored value longer than the limit is still shown in full.
            .Text = getXmlTextData(TagInfo.Tag_届出年月日(TagInfo.KEY_XPATH))
            ' CInt needs the schema's limit entry to be a whole number written as text; a
            ' non-numeric entry throws here and the form is not constructed.
            .MaxLength = CInt(TagInfo.Tag_届出年月日(TagInfo.KEY_LIMIT))
            ' The keypress filter acts only on typed characters, so the value just loaded from the
            ' XML is not re-checked by it.
            AddHandler .KeyPress, AddressOf common.InputOnlyNumber
            ' Date checking is hooked to LostFocus, so it runs when the user leaves the box, not
            ' when the stored value is loaded.
            AddHandler .LostFocus, AddressOf common.checkDate
        End With
        ' Unlike the coded combos further down, this one is filled through Text and also given a
        ' MaxLength, so the stored value is the label itself rather than a code.
        With cb_届出分類
            .Items.Add("")
            .Items.Add("治験計画届")
            .Items.Add("治験計画変更届")
            .Items.Add("治験終了届")
            .Items.Add("治験中止届")
            .Text = getXmlTextData(TagInfo.Tag_届出分類(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_届出分類(TagInfo.KEY_LIMIT))
        End With
        With tb_変更回数
            .Text = getXmlTextData(TagInfo.Tag_変更回数(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_変更回数(TagInfo.KEY_LIMIT))
            AddHandler .KeyPress, AddressOf common.InputOnlyNumber
        End With
        ' The notification category is stored as the codes 1 to 3, which land on the same indices
        ' because index 0 holds the blank entry.
        With cb_届出区分
            .Items.Add("")
            .Items.Add("1")
            .Items.Add("2")
            .Items.Add("3")
            ' Each With block declares its own myString1; the blocks are separate scopes, so the
            ' repeated name does not clash.
            Dim myString1 As String
            myString1 = getXmlTextData(TagInfo.Tag_届出区分(TagInfo.KEY_XPATH))
            If myString1 = "1" Then
                cb_届出区分.SelectedIndex = 1
            ElseIf myString1 = "2" Then
                cb_届出区分.SelectedIndex = 2
            ElseIf myString1 = "3" Then
                cb_届出区分.SelectedIndex = 3
            Else
                ' Any value other than 1, 2 or 3, including a missing field, falls through to
                ' index 0, the blank entry, rather than raising an error.
                cb_届出区分.SelectedIndex = 0
            End If
        End With
        ' Filled through Text like the notification type, so the stored value is matched as a
        ' label, not as a code.
        With cb_30日調査対応被験薬区分
            .Items.Add("")
            .Items.Add("新有効成分")
            .Items.Add("新投与経路")
            .Items.Add("新医療用配合剤")
            .Text = getXmlTextData(TagInfo.Tag_30日調査対応被験薬区分(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_30日調査対応被験薬区分(TagInfo.KEY_LIMIT))
        End With
        With tb_中止日年月日
            .Text = getXmlTextData(TagInfo.Tag_中止日年月日(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_中止日年月日(TagInfo.KEY_LIMIT))
            AddHandler .KeyPress, AddressOf common.InputOnlyNumber
            AddHandler .LostFocus, AddressOf common.checkDate
        End With
        ' Free-text fields such as this one get only a length limit; no key filter or date check
        ' is attached.
        With tb_中止理由
            .Text = getXmlTextData(TagInfo.Tag_中止理由(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_中止理由(TagInfo.KEY_LIMIT))
        End With
        With tb_その後の対応状況
            .Text = getXmlTextData(TagInfo.Tag_その後の対応状況(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_その後の対応状況(TagInfo.KEY_LIMIT))
        End With
        With tb_成分及び分量
            .Text = getXmlTextData(TagInfo.Tag_成分及び分量(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_成分及び分量(TagInfo.KEY_LIMIT))
        End With
        With tb_製造方法
            .Text = getXmlTextData(TagInfo.Tag_製造方法(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_製造方法(TagInfo.KEY_LIMIT))
        End With
        With tb_予定される効能又は効果
            .Text = getXmlTextData(TagInfo.Tag_予定される効能又は効果(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_予定される効能又は効果(TagInfo.KEY_LIMIT))
        End With
        ' The classification number takes digits only on input, though it is loaded and stored as
        ' text.
        With tb_薬効分類番号
            .Text = getXmlTextData(TagInfo.Tag_薬効分類番号(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_薬効分類番号(TagInfo.KEY_LIMIT))
            AddHandler .KeyPress, AddressOf common.InputOnlyNumber
        End With
        With tb_予定される用法及び用量
            .Text = getXmlTextData(TagInfo.Tag_予定される用法及び用量(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_予定される用法及び用量(TagInfo.KEY_LIMIT))
        End With
        With tb_備考
            .Text = getXmlTextData(TagInfo.Tag_届出書添付資料_備考(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_届出書添付資料_備考(TagInfo.KEY_LIMIT))
        End With
        With tb_実施計画書識別記号
            .Text = getXmlTextData(TagInfo.Tag_実施計画書識別記号(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_実施計画書識別記号(TagInfo.KEY_LIMIT))
        End With
        ' Phase codes 0 to 6 are shown one position down because index 0 is the blank entry, so
        ' the list index is the code plus one.
        With cb_開発の相
            .Items.Add("")
            .Items.Add("0：早期探索的臨床試験")
            .Items.Add("1：第Ⅰ相")
            .Items.Add("2：第Ⅱ相")
            .Items.Add("3：第Ⅲ相")
            .Items.Add("4：第Ⅰ/Ⅱ相")
            .Items.Add("5：第Ⅱ/Ⅲ相")
            .Items.Add("6：第Ⅰ/Ⅲ相")
            Dim myString1 As String
            myString1 = getXmlTextData(TagInfo.Tag_開発の相(TagInfo.KEY_XPATH))
            ' Worked example: a stored phase of "4" selects index 5, the entry 4：第Ⅰ/Ⅱ相, while a
            ' stored "0" selects index 1, 0：早期探索的臨床試験.
            If myString1 = "0" Then
                cb_開発の相.SelectedIndex = 1
            ElseIf myString1 = "1" Then
                cb_開発の相.SelectedIndex = 2
            ElseIf myString1 = "2" Then
                cb_開発の相.SelectedIndex = 3
            ElseIf myString1 = "3" Then
                cb_開発の相.SelectedIndex = 4
            ElseIf myString1 = "4" Then
                cb_開発の相.SelectedIndex = 5
            ElseIf myString1 = "5" Then
                cb_開発の相.SelectedIndex = 6
            ElseIf myString1 = "6" Then
                cb_開発の相.SelectedIndex = 7
            Else
                ' A value outside 0 to 6, such as "7", or a missing field leaves the blank entry
                ' selected.
                cb_開発の相.SelectedIndex = 0
            End If
        End With
        ' Trial type goes back to the Text-and-MaxLength pattern, so its stored value must be one
        ' of these labels as written.
        With cb_試験の種類
            .Items.Add("")
            .Items.Add("臨床薬理試験")
            .Items.Add("探索的試験")
            .Items.Add("検証的試験")
            .Items.Add("治療的使用")
            .Text = getXmlTextData(TagInfo.Tag_試験の種類(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_試験の種類(TagInfo.KEY_LIMIT))
        End With
        With tb_目的
            .Text = getXmlTextData(TagInfo.Tag_目的(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_目的(TagInfo.KEY_LIMIT))
        End With
        With tb_予定被験者数_被験薬
            .Text = getXmlTextData(TagInfo.Tag_予定被験者数_被験薬(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_予定被験者数_被験薬(TagInfo.KEY_LIMIT))
            AddHandler .KeyPress, AddressOf common.InputOnlyNumber
        End With
        With tb_予定被験者数_合計
            .Text = getXmlTextData(TagInfo.Tag_予定被験者数_合計(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_予定被験者数_合計(TagInfo.KEY_LIMIT))
            AddHandler .KeyPress, AddressOf common.InputOnlyNumber
        End With
        With tb_対象疾患
            .Text = getXmlTextData(TagInfo.Tag_対象疾患(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_対象疾患(TagInfo.KEY_LIMIT))
        End With
        With tb_用法及び用量
            .Text = getXmlTextData(TagInfo.Tag_用法及び用量(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_用法及び用量(TagInfo.KEY_LIMIT))
        End With
        ' Start and end dates get the same digit filter and LostFocus date check as the
        ' notification date.
        With tb_開始日年月日
            .Text = getXmlTextData(TagInfo.Tag_開始日年月日(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_開始日年月日(TagInfo.KEY_LIMIT))
            AddHandler .KeyPress, AddressOf common.InputOnlyNumber
            AddHandler .LostFocus, AddressOf common.checkDate
        End With
        With tb_終了日年月日
            .Text = getXmlTextData(TagInfo.Tag_終了日年月日(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_終了日年月日(TagInfo.KEY_LIMIT))
            AddHandler .KeyPress, AddressOf common.InputOnlyNumber
            AddHandler .LostFocus, AddressOf common.checkDate
        End With
        With tb_有償の理由等
            .Text = getXmlTextData(TagInfo.Tag_有償の理由等(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_有償の理由等(TagInfo.KEY_LIMIT))
        End With
        ' Cartagena applicability is stored as the full label, so each comparison uses the same
        ' Japanese text as the list items; a stored value that differs in any character selects
        ' the blank entry.
        With cb_カルタヘナ_該当
            .Items.Add("")
            .Items.Add("該当なし")
            .Items.Add("第一種")
            .Items.Add("第二種")
            .Items.Add("第一種及び第二種")
            Dim myString1 As String
            myString1 = getXmlTextData(TagInfo.Tag_カルタヘナ_該当(TagInfo.KEY_XPATH))
            If myString1 = "該当なし" Then
                cb_カルタヘナ_該当.SelectedIndex = 1
            ElseIf myString1 = "第一種" Then
                cb_カルタヘナ_該当.SelectedIndex = 2
            ElseIf myString1 = "第二種" Then
                cb_カルタヘナ_該当.SelectedIndex = 3
            ElseIf myString1 = "第一種及び第二種" Then
                cb_カルタヘナ_該当.SelectedIndex = 4
            Else
                cb_カルタヘナ_該当.SelectedIndex = 0
            End If
        End With
        With tb_カルタヘナ_詳述
            .Text = getXmlTextData(TagInfo.Tag_カルタヘナ_詳述(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_カルタヘナ_詳述(TagInfo.KEY_LIMIT))
        End With
        ' Five biological-origin labels map to indices 1 to 5 by exact string match, in the order
        ' they are added to the list.
        With cb_生物由来_該当
            .Items.Add("")
            .Items.Add("該当なし")
            .Items.Add("生物由来製品（見込み）")
            .Items.Add("生物由来製品（指定済み）")
            .Items.Add("特定生物由来製品（見込み）")
            .Items.Add("特定生物由来製品（指定済み）")
            Dim myString1 As String
            myString1 = getXmlTextData(TagInfo.Tag_生物由来_該当(TagInfo.KEY_XPATH))
            If myString1 = "該当なし" Then
                cb_生物由来_該当.SelectedIndex = 1
            ElseIf myString1 = "生物由来製品（見込み）" Then
                cb_生物由来_該当.SelectedIndex = 2
            ElseIf myString1 = "生物由来製品（指定済み）" Then
                cb_生物由来_該当.SelectedIndex = 3
            ElseIf myString1 = "特定生物由来製品（見込み）" Then
                cb_生物由来_該当.SelectedIndex = 4
            ElseIf myString1 = "特定生物由来製品（指定済み）" Then
                cb_生物由来_該当.SelectedIndex = 5
            Else
                cb_生物由来_該当.SelectedIndex = 0
            End If
        End With
        ' The companion, combination, international joint trial, genome, micro and combined-device
        ' combos share one pattern: 該当なし selects index 1, 該当あり index 2, anything else index 0.
        With cb_コンパニオン_該当
            .Items.Add("")
            .Items.Add("該当なし")
            .Items.Add("該当あり")
            Dim myString1 As String
            myString1 = getXmlTextData(TagInfo.Tag_コンパニオン_該当(TagInfo.KEY_XPATH))
            If myString1 = "該当なし" Then
                cb_コンパニオン_該当.SelectedIndex = 1
            ElseIf myString1 = "該当あり" Then
                cb_コンパニオン_該当.SelectedIndex = 2
            Else
                cb_コンパニオン_該当.SelectedIndex = 0
            End If
        End With
        With cb_コンビ_該当
            .Items.Add("")
            .Items.Add("該当なし")
            .Items.Add("該当あり")
            Dim myString1 As String
            myString1 = getXmlTextData(TagInfo.Tag_コンビ_該当(TagInfo.KEY_XPATH))
            If myString1 = "該当なし" Then
                cb_コンビ_該当.SelectedIndex = 1
            ElseIf myString1 = "該当あり" Then
                cb_コンビ_該当.SelectedIndex = 2
            Else
                cb_コンビ_該当.SelectedIndex = 0
            End If
        End With
        With tb_主たる被験薬_その他
            .Text = getXmlTextData(TagInfo.Tag_主たる被験薬_その他(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_主たる被験薬_その他(TagInfo.KEY_LIMIT))
        End With
        ' This combo has three labelled choices after the blank, so 主たる治験 maps to index 3 instead
        ' of following the two-choice pattern.
        With cb_臨床試験_該当
            .Items.Add("")
            .Items.Add("該当なし")
            .Items.Add("拡大治験")
            .Items.Add("主たる治験")
            Dim myString1 As String
            myString1 = getXmlTextData(TagInfo.Tag_臨床試験_該当(TagInfo.KEY_XPATH))
            If myString1 = "該当なし" Then
                cb_臨床試験_該当.SelectedIndex = 1
            ElseIf myString1 = "拡大治験" Then
                cb_臨床試験_該当.SelectedIndex = 2
            ElseIf myString1 = "主たる治験" Then
                cb_臨床試験_該当.SelectedIndex = 3
            Else
                cb_臨床試験_該当.SelectedIndex = 0
            End If
        End With
        With cb_国際共同治験_該当
            .Items.Add("")
            .Items.Add("該当なし")
            .Items.Add("該当あり")
            Dim myString1 As String
            myString1 = getXmlTextData(TagInfo.Tag_国際共同治験_該当(TagInfo.KEY_XPATH))
            If myString1 = "該当なし" Then
                cb_国際共同治験_該当.SelectedIndex = 1
            ElseIf myString1 = "該当あり" Then
                cb_国際共同治験_該当.SelectedIndex = 2
            Else
                cb_国際共同治験_該当.SelectedIndex = 0
            End If
        End With
        ' The international joint trial details are a separate free-text box; their content is
        ' loaded independently of the choice made in the combo above.
        With tb_国際共同治験_内容
            .Text = getXmlTextData(TagInfo.Tag_国際共同治験_内容(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_国際共同治験_内容(TagInfo.KEY_LIMIT))
        End With
        With cb_ゲノム_該当
            .Items.Add("")
            .Items.Add("該当なし")
            .Items.Add("該当あり")
            Dim myString1 As String
            myString1 = getXmlTextData(TagInfo.Tag_ゲノム_該当(TagInfo.KEY_XPATH))
            If myString1 = "該当なし" Then
                cb_ゲノム_該当.SelectedIndex = 1
            ElseIf myString1 = "該当あり" Then
                cb_ゲノム_該当.SelectedIndex = 2
            Else
                cb_ゲノム_該当.SelectedIndex = 0
            End If
        End With
        With cb_マイクロ_該当
            .Items.Add("")
            .Items.Add("該当なし")
            .Items.Add("該当あり")
            Dim myString1 As String
            myString1 = getXmlTextData(TagInfo.Tag_マイクロ_該当(TagInfo.KEY_XPATH))
            If myString1 = "該当なし" Then
                cb_マイクロ_該当.SelectedIndex = 1
            ElseIf myString1 = "該当あり" Then
                cb_マイクロ_該当.SelectedIndex = 2
            Else
                cb_マイクロ_該当.SelectedIndex = 0
            End If
        End With
        With cb_併用機械器具_該当
            .Items.Add("")
            .Items.Add("該当なし")
            .Items.Add("該当あり")
            Dim myString1 As String
            myString1 = getXmlTextData(TagInfo.Tag_併用機械器具_該当(TagInfo.KEY_XPATH))
            If myString1 = "該当なし" Then
                cb_併用機械器具_該当.SelectedIndex = 1
            ElseIf myString1 = "該当あり" Then
                cb_併用機械器具_該当.SelectedIndex = 2
            Else
                cb_併用機械器具_該当.SelectedIndex = 0
            End If
        End With
        ' Last single-value field; from here on only repeating sections remain to be restored.
        With tb_当該届出_その他
            .Text = getXmlTextData(TagInfo.Tag_当該届出_その他(TagInfo.KEY_XPATH))
            .MaxLength = CInt(TagInfo.Tag_当該届出_その他(TagInfo.KEY_LIMIT))
        End With

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------
        '各ループ情報の復元
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------
        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/INFONAMEADDRESSMANUFACTPLANT", dgv_製造所又は営業所の名称及び所在地, btn_Add_InfoNameAddressManufactPlant)
        ' Each loadLoopInfo call pairs the XPath of a repeating section with the grid that shows
        ' its rows and the button that adds rows; nested paths such as this one reach rows inside
        ' a child element of the notification node.
        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/INFOINGREDIENTQUANTITY/INFODOSAGEFORMCODE", dgv_剤形コード情報, btn_Add_InfoDosageFormCode)
        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/INFOINTENDDOSAGEADMIN/INFOADMINROUTECODE", dgv_投与経路コード情報1, btn_Add_InfoAdminRouteCode)
        ' The element INFOADMINROUTECODE is read from two different parents here and in the
        ' previous call, so each parent path keeps its own grid and its own add button.
        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/INFODOSAGEADMIN/INFOADMINROUTECODE", dgv_投与経路コード情報2, btn_Add_InfoDosageAdmin_InfoAdminRouteCode)
        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/CHARGEOUTPERSONCLINTRIAL", dgv_治験の費用負担者, btn_Add_ChargeOutPersonClinTrial)
        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/INFOCOORDINVESTIGATOR", dgv_治験調整医師又は治験調整委員会構成医師に関する情報, btn_Add_InfoCoordInvestigator)
        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/INFOCRO", dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲, btn_Add_InfoCro)
        ' Remarks rows go into dgv_備考, separate from the single tb_備考 text box, which was loaded
        ' earlier from a different tag.
        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/REMARKS", dgv_備考, btn_Add_Remarks)
        ' Document-name rows sit under DOCATTACHEDNOTE, one level below the notification node, so
        ' the path carries that extra step.
        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/DOCATTACHEDNOTE/INFONAMEDOCUMENTS", dgv_資料名情報, btn_Add_InfoNameDocuments)
        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE", dgv_治験届出者に関する情報, btn_Add_InfoPersonFillNote)
        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/INFOFOREIGNMANUFACTURER", dgv_外国製造業者に関する情報, btn_Add_InfoForeignManufacturer)
        ' These paths begin with the same text as MY_XPATH but are written out in full, so moving
        ' the notification node means changing every string here as well as MY_XPATH.
        loadLoopInfo("//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PROTOCOL/INFOCOMBEQUIPMENT", dgv_機械器具, btn_Add_APPLICABLEORNOT)

    End Sub

End Class
