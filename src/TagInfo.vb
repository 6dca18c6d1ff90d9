''' <summary>
''' Holds the field catalogue for a clinical-trial notification XML document: XPath constants for
''' each section, five-slot string arrays that describe single fields, and two shared dictionaries
''' for repeating groups and drop-down choices. Each field descriptor is an array read through the
''' KEY_ constants: display label, full XPath, element tag name, input type kind and maximum input
''' size as text. The shared constructor fills the single-field arrays once, before any shared
''' member is first used. The instance constructor fills Tag_LoopList, keyed by the XPath of a
''' repeating group, and Tag_ComboData, keyed by element tag name. Both dictionaries are shared and
''' groups are added with Dictionary.Add, so an instance must be created only once per process,
''' because a second construction throws on the first duplicate key.
''' </summary>
Public Class TagInfo
    'タブ（ツリー）のノード項目順（ラベル/XPAth/タグ名/型区分/入力サイズ）の配列インデックス
    Public Const KEY_LABEL As Integer = 0
    ''' <summary>
    ''' Slot indexes into every five-element descriptor, both the shared Tag_ fields and the arrays
    ''' stored in Tag_LoopList; for example Tag_届出回数(KEY_TAG) is "SERIALNOTENUM" and
    ''' Tag_届出回数(KEY_LIMIT) is "3". The slots run 0 to 4 in this order, so inserting a slot means
    ''' renumbering these constants and every initializer below.
    ''' </summary>
    Public Const KEY_XPATH As Integer = 1
    Public Const KEY_TAG As Integer = 2
    ''' <summary>
    ''' The type slot holds one of the kind strings used below: "None", "Combo", "ComboInput",
    ''' "Date", "Num" or "String".
    ''' </summary>
    Public Const KEY_TYPE As Integer = 3
    ''' <summary>
    ''' The size slot is stored as text, not a number, so any reader must parse it; 順序番号 entries
    ''' take it from SerialNoInputLimit(1), which is "3", except the five COMB_ loop groups, which
    ''' write "10".
    ''' </summary>
    Public Const KEY_LIMIT As Integer = 4

    ''XMLデータ読込時に「数値型」とみなすノードタイプ
    Public Shared SerialNoInputLimit() As String = {"Num", "3"}

    'ループ項目などの登録用ディクショナリー　既存xpath分（↓でさらに定義追加！）
    Public Shared Tag_LoopList As New Dictionary(Of String, List(Of String()))

    ''プルダウン登録用ディクショナリ　
    Public Shared Tag_ComboData As New Dictionary(Of String, List(Of String))

    'XMLデータのXPath情報（各タブ毎に定義している）

    Public Const Path_様式等のバージョン情報 As String = "//CLINTRIALPLANNOTE/INFOFORMVERSION"

    ''' <summary>
    ''' Schema file names kept beside the XPath constants; nothing in this class reads them.
    ''' </summary>
    Public Const XSD_NOW As String = "iykckn_all_v3_0_0.xsd"
    Public Const XSD_OLD As String = "xml_schema.xsd"


    ''' <summary>
    ''' Every path starts with "//", so in XPath it matches a CLINTRIALPLANNOTE element anywhere in
    ''' the document, not only at the root; later constants append child element names to these
    ''' section roots.
    ''' </summary>
    Public Const Path_治験届出共通事項 As String = "//CLINTRIALPLANNOTE/COMMONINFOCLINTRIALPLANNOTE"
    ''' <summary>
    ''' Path_届出事項 is the base that most constants below are concatenated onto, so renaming it moves
    ''' all of them together.
    ''' </summary>
    Public Const Path_届出事項 As String = "//CLINTRIALPLANNOTE/INFONOTE"
    ''' <summary>
    ''' Constant concatenation is folded at compile time, so this resolves to
    ''' "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL"; every SUMMARYPROTOCOL path and loop key
    ''' below depends on it.
    ''' </summary>
    Public Const Path_治験計画の概要 As String = Path_届出事項 & "/SUMMARYPROTOCOL"
    Public Const Path_実施医療機関情報 As String = "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT"
    ''' <summary>
    ''' Written out in full instead of being built from Path_実施医療機関情報, so a change to that constant
    ''' does not carry over here.
    ''' </summary>
    Public Const Path_実施医療機関ごとの事項 As String = "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT"
    Public Const Path_主たる被験薬以外の情報 As String = "//CLINTRIALPLANNOTE/INFOCOMBINATION"
    ''' <summary>
    ''' Resolves to "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE", the parent of the
    ''' COMB_-prefixed single fields and loop groups.
    ''' </summary>
    Public Const Path_主たる被験薬以外の届出事項 As String = Path_主たる被験薬以外の情報 & "/COMB_INFONOTE"
    ''' <summary>
    ''' Optional reference section; the instance constructor uses this exact string as the key of
    ''' its loop group.
    ''' </summary>
    Public Const Path_参照する治験届出情報 As String = "//CLINTRIALPLANNOTE/INFOREFCLINTRIALPLANNOTER"

    'ループ項目は、頭出しが下記になります。
    Public Const Path_製造所又は営業所の名称及び所在地 As String = Path_届出事項 & "/INFONAMEADDRESSMANUFACTPLANT"
    ''' <summary>
    ''' Repeating-group roots: each constant that the instance constructor assigns to xpath becomes
    ''' a Tag_LoopList key, and the group's entry XPaths are built by appending a child name to it.
    ''' </summary>
    Public Const Path_成分及び分量情報 As String = Path_届出事項 & "/INFOINGREDIENTQUANTITY"
    ''' <summary>
    ''' Nested one level deeper, resolving to
    ''' "//CLINTRIALPLANNOTE/INFONOTE/INFOINGREDIENTQUANTITY/INFODOSAGEFORMCODE".
    ''' </summary>
    Public Const Path_成分及び分量情報_剤形コード情報 As String = Path_成分及び分量情報 & "/INFODOSAGEFORMCODE"
    ''予定される用法及び用量の下の　投与経路コード情報
    Public Const Path_予定される用法及び用量情報 As String = Path_届出事項 & "/INFOINTENDDOSAGEADMIN"
    ''' <summary>
    ''' Two route-code groups share the child tag ADMINROUTECODE: this one under
    ''' INFOINTENDDOSAGEADMIN and the next under SUMMARYPROTOCOL/INFODOSAGEADMIN; only their full
    ''' XPaths keep them apart as dictionary keys.
    ''' </summary>
    Public Const Path_予定される用法及び用量情報_投与経路コード情報 As String = Path_予定される用法及び用量情報 & "/INFOADMINROUTECODE"
    '予定される効能又は効果情報
    Public Const Path_予定される効能又は効果情報 As String = Path_届出事項 & "/INFOINTENDINDICATIONSEFFECTS"
    ''' <summary>
    ''' Built from Path_治験計画の概要, giving
    ''' "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/INFODOSAGEADMIN/INFOADMINROUTECODE".
    ''' </summary>
    Public Const Path_用法及び用量情報_投与経路コード情報 As String = Path_治験計画の概要 & "/INFODOSAGEADMIN/INFOADMINROUTECODE"
    'ループ項目
    Public Const Path_治験の費用負担者 As String = Path_治験計画の概要 & "/CHARGEOUTPERSONCLINTRIAL"
    ''' <summary>
    ''' Each of these three summary-protocol groups is registered as a repeating group in the
    ''' instance constructor, numbered by SERIALNO1.
    ''' </summary>
    Public Const Path_治験調整医師又は治験調整委員会構成医師に関する情報 As String = Path_治験計画の概要 & "/INFOCOORDINVESTIGATOR"
    Public Const Path_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲 As String = Path_治験計画の概要 & "/INFOCRO"

    ''addEnd
    Public Const Path_備考 As String = Path_届出事項 & "/REMARKS"
    ''備考欄の入力補助コンボ
    Public Const Path_届出書添付資料_資料名情報 As String = Path_届出事項 & "/DOCATTACHEDNOTE/INFONAMEDOCUMENTS"
    '治験届出者情報/ループ数３
    Public Const Path_治験届出者に関する情報 As String = Path_届出事項 & "/INFOPERSONFILLNOTE"
    ''' <summary>
    ''' Points at the nested contact block; the 治験届出者 loop entries reach its children by appending
    ''' "/INFOPERSONASSIGNNOTE/..." to the parent path rather than through this constant.
    ''' </summary>
    Public Const Path_治験届出者に関する情報_届出担当者の情報 As String = Path_治験届出者に関する情報 & "/INFOPERSONASSIGNNOTE"
    '外国製造業者情報/それぞれループ数３
    Public Const Path_外国製造業者に関する情報 As String = Path_届出事項 & "/INFOFOREIGNMANUFACTURER"
    '実施医療機関ごと/ループ数３
    Public Const Path_実施医療機関ごとの事項_責任医師に関する情報 As String = Path_実施医療機関ごとの事項 & "/INFOINVESTIGATOR"
    ''' <summary>
    ''' Children of INFOEACHMEDICALINSTITUT, which repeats with its own SERIALNO1; the loop groups
    ''' built from these paths number their rows with SERIALNO2.
    ''' </summary>
    Public Const Path_実施医療機関ごとの事項_分担医師に関する情報 As String = Path_実施医療機関ごとの事項 & "/INFOSUBINVESTIGATOR"
    Public Const Path_実施医療機関ごとの事項_治験薬数量情報 As String = Path_実施医療機関ごとの事項 & "/INFOQUANTITIESINVESTPRODUCT"
    Public Const Path_実施医療機関ごとの事項_SMOの氏名住所及び委託する業務の範囲 As String = Path_実施医療機関ごとの事項 & "/INFOSMOINMEDINST"
    Public Const Path_実施医療機関ごとの事項_治験審査委員会に関する情報 As String = Path_実施医療機関ごとの事項 & "/INFOIRB"
    '主たる被験薬のその他の情報
    Public Const Path_主たる被験薬のその他の情報 As String = Path_届出事項 & "/INFOOTHERS_PRIMARY"
    '当該届出に関するその他の情報
    Public Const Path_当該届出に関するその他の情報 As String = Path_届出事項 & "/INFOOTHERS_PROTOCOL"
    ''上記XPAth/ループ
    Public Const Path_当該届出に関する治験に併用する機械器具等の記載 As String = Path_当該届出に関するその他の情報 & "/INFOCOMBEQUIPMENT"
    '主たる被験薬以外の情報/ループ数10 ?
    Public Const Path_主たる被験薬以外の情報_相当の記号 As String = Path_主たる被験薬以外の情報 & "/INFOCOMBINATIONID"
    Public Const Path_主たる被験薬以外の情報_相当区分情報 As String = Path_主たる被験薬以外の情報 & "/INFOCOMBINATIONCATEGORY"
    ''' <summary>
    ''' The five COMB_ paths from here on are the keys of the last five Tag_LoopList groups, all
    ''' nested inside the repeating INFOCOMBINATION element.
    ''' </summary>
    Public Const Path_主たる被験薬以外の届出事項_名称及び所在地 As String = Path_主たる被験薬以外の届出事項 & "/COMB_INFONAMEADDRESSMANUFACTPLANT"
    ''' <summary>
    ''' Two levels below COMB_INFONOTE:
    ''' ".../COMB_INFONOTE/COMB_INFOINGREDIENTQUANTITY/COMB_INFODOSAGEFORMCODE".
    ''' </summary>
    Public Const Path_主たる被験薬以外の届出事項_剤形コード情報 As String = Path_主たる被験薬以外の届出事項 & "/COMB_INFOINGREDIENTQUANTITY/COMB_INFODOSAGEFORMCODE"
    Public Const Path_主たる被験薬以外の届出事項_予定される用法及び用量_投与経路コード情報 As String = Path_主たる被験薬以外の届出事項 & "/COMB_INFOINTENDDOSAGEADMIN/COMB_INFOADMINROUTECODE"
    ''' <summary>
    ''' Differs from the path above only in its COMB_SUMMARYPROTOCOL/COMB_INFODOSAGEADMIN parent;
    ''' both groups use COMB_ADMINROUTECODE as the child tag, matching the primary-drug pair.
    ''' </summary>
    Public Const Path_主たる被験薬以外の届出事項_用法及び用量_投与経路コード情報 As String = Path_主たる被験薬以外の届出事項 & "/COMB_SUMMARYPROTOCOL/COMB_INFODOSAGEADMIN/COMB_INFOADMINROUTECODE"
    Public Const Path_主たる被験薬以外の届出事項_海外 As String = Path_主たる被験薬以外の届出事項 & "/COMB_INFOFOREIGNMANUFACTURER"
    '追加項目(追記13-1)　治験調整医師の職名、責任医師の職名、その他
    Public Const Path_治験調整医師の職名 As String = Path_治験計画の概要 & "/INFOCOORDINVESTIGATOR/KEYINVEST_TITLE"
    Public Const Path_責任医師の職名 As String = Path_実施医療機関ごとの事項 & "/INFOINVESTIGATOR/CHIEFINVEST_TITLE"
    ''' <summary>
    ''' OTHERCOMMENTS directly under INFONOTE; the same tag name also appears under
    ''' COMB_OTHERCOMMENTS in Tag_主たる被験薬以外の届出事項_その他, so only the full path tells them apart.
    ''' </summary>
    Public Const Path_その他 As String = Path_届出事項 & "/OTHERCOMMENTS"

    '単項目用のタグ名配列
    '各配列サイズは5個になります。[0]～[4]の順でプロパティに登録します。
    'タブ（ツリー）のラベル名, XPath, DBFieldマッピング, 型区分, 最大入力サイズ

    Public Shared Tag_治験成分記号 As String()
    ''' <summary>
    ''' Single-field descriptors stay Nothing until the shared constructor assigns them; that
    ''' constructor runs before the first access to any shared member of TagInfo, so code outside
    ''' the class sees them filled.
    ''' </summary>
    Public Shared Tag_治験の種類 As String()
    Public Shared Tag_初回届出受付番号 As String()
    Public Shared Tag_初回届出年月日 As String()
    Public Shared Tag_届出回数 As String()
    Public Shared Tag_当該治験計画届出受付番号 As String()
    Public Shared Tag_当該治験計画届出年月日 As String()
    Public Shared Tag_届出年月日 As String()
    Public Shared Tag_届出分類 As String()
    Public Shared Tag_変更回数 As String()
    Public Shared Tag_届出区分 As String()
    Public Shared Tag_30日調査対応被験薬区分 As String()
    Public Shared Tag_中止日年月日 As String()
    Public Shared Tag_中止理由 As String()
    Public Shared Tag_その後の対応状況 As String()
    Public Shared Tag_成分及び分量 As String()
    Public Shared Tag_製造方法 As String()
    Public Shared Tag_予定される効能又は効果 As String()
    Public Shared Tag_薬効分類番号 As String()
    Public Shared Tag_予定される用法及び用量 As String()
    Public Shared Tag_届出書添付資料_備考 As String()
    Public Shared Tag_カルタヘナ_該当 As String()
    Public Shared Tag_カルタヘナ_詳述 As String()
    Public Shared Tag_生物由来_該当 As String()
    Public Shared Tag_コンパニオン_該当 As String()
    Public Shared Tag_コンビ_該当 As String()
    Public Shared Tag_主たる被験薬_その他 As String()
    Public Shared Tag_臨床試験_該当 As String()
    Public Shared Tag_国際共同治験_該当 As String()
    Public Shared Tag_国際共同治験_内容 As String()
    Public Shared Tag_ゲノム_該当 As String()
    Public Shared Tag_マイクロ_該当 As String()
    Public Shared Tag_併用機械器具_該当 As String()
    Public Shared Tag_当該届出_その他 As String()
    Public Shared Tag_実施計画書識別記号 As String()
    Public Shared Tag_開発の相 As String()
    Public Shared Tag_試験の種類 As String()
    Public Shared Tag_目的 As String()
    Public Shared Tag_予定被験者数_被験薬 As String()
    Public Shared Tag_予定被験者数_合計 As String()
    Public Shared Tag_対象疾患 As String()
    Public Shared Tag_用法及び用量 As String()
    Public Shared Tag_開始日年月日 As String()
    Public Shared Tag_終了日年月日 As String()
    Public Shared Tag_有償の理由等 As String()
    'ループ項目用(「治験届出者に関する情報」　別途指定された最大件数)
    Public Shared Tag_治験届出者に関する情報_順序番号 As String()
    ''' <summary>
    ''' These shared arrays describe the same XPaths, tag names, types and sizes as the 治験届出者 group
    ''' the instance constructor puts in Tag_LoopList; a size or type change has to be made in both
    ''' places.
    ''' </summary>
    Public Shared Tag_治験届出者に関する情報_治験届出者の種別 As String()      'リスト設定
    Public Shared Tag_治験届出者に関する情報_届出者の名称 As String()
    Public Shared Tag_治験届出者に関する情報_届出者の代表者の氏名 As String()
    Public Shared Tag_治験届出者に関する情報_所在地１ As String()
    Public Shared Tag_治験届出者に関する情報_所在地２ As String()
    Public Shared Tag_治験届出者に関する情報_業者コード As String()
    Public Shared Tag_治験届出者に関する情報_担当者の氏名 As String()     'ユースケース　弐
    Public Shared Tag_治験届出者に関する情報_担当者の所属 As String()
    Public Shared Tag_治験届出者に関する情報_電話番号 As String()
    Public Shared Tag_治験届出者に関する情報_ＦＡＸ番号 As String()
    '届出書に添付する資料
    Public Shared Tag_脚注 As String()
    '実施医療機関
    '実施医療機関ごとの事項/ループ数10
    Public Shared Tag_実施医療機関ごとの事項_順序番号 As String()
    ''' <summary>
    ''' Fields of the repeating INFOEACHMEDICALINSTITUT element; its child groups live in
    ''' Tag_LoopList, while these are held as individual shared arrays.
    ''' </summary>
    Public Shared Tag_実施医療機関ごとの事項_実施医療機関の名称 As String()
    Public Shared Tag_実施医療機関ごとの事項_実施診療科 As String()
    Public Shared Tag_実施医療機関ごとの事項_所在地１ As String()
    Public Shared Tag_実施医療機関ごとの事項_所在地２ As String()
    Public Shared Tag_実施医療機関ごとの事項_電話番号 As String()
    Public Shared Tag_実施医療機関ごとの事項_実施医療機関予定被験者数 As String()
    Public Shared Tag_実施医療機関ごとの事項_実施医療機関被験者数 As String()
    Public Shared Tag_実施医療機関ごとの事項_その他 As String()
    '主たる被験薬以外の情報
    Public Shared Tag_主たる被験薬以外の情報_順序番号 As String()
    ''' <summary>
    ''' Fields directly under INFOCOMBINATION and its INFOCOMBINATIONID and INFOCOMBINATIONCATEGORY
    ''' children, numbered at the INFOCOMBINATION level by SERIALNO1.
    ''' </summary>
    Public Shared Tag_主たる被験薬以外の情報_製品の別 As String()
    Public Shared Tag_主たる被験薬以外の情報_記号 As String()
    Public Shared Tag_主たる被験薬以外の情報_記号の種類 As String()
    Public Shared Tag_主たる被験薬以外の情報_詳述 As String()
    Public Shared Tag_主たる被験薬以外の情報_薬などの区別 As String()
    Public Shared Tag_主たる被験薬以外の情報_相当の別 As String()
    Public Shared Tag_主たる被験薬以外の情報_承認 As String()
    '主たる被験薬以外の届出事項下記
    Public Shared Tag_主たる被験薬以外の届出事項_30日 As String()
    ''' <summary>
    ''' Single fields under COMB_INFONOTE; their tag names carry the COMB_ prefix, which keeps them
    ''' distinct from the primary-drug fields with the same label.
    ''' </summary>
    Public Shared Tag_主たる被験薬以外の届出事項_成分及び分量 As String()
    Public Shared Tag_主たる被験薬以外の届出事項_製造方法 As String()
    Public Shared Tag_主たる被験薬以外の届出事項_予定される効能又は効果 As String()
    Public Shared Tag_主たる被験薬以外の届出事項_薬効分類番号 As String()
    Public Shared Tag_主たる被験薬以外の届出事項_予定される用法及び用量 As String()
    Public Shared Tag_主たる被験薬以外の届出事項_対象疾患 As String()
    Public Shared Tag_主たる被験薬以外の届出事項_用法及び用量 As String()
    '主たる被験薬以外の情報その他、該当の有無
    Public Shared Tag_主たる被験薬以外の届出事項_カルタヘナ_該当 As String()
    ''' <summary>
    ''' Unlike the fields above, several tag names in this block (TYPECLINTRIALWITHDRUGCARTAGENA,
    ''' DETAIL, TYPEBIOLOGICALPROD, APPLICABLEORNOT, OTHERCOMMENTS) equal the primary-drug ones;
    ''' only the XPath under COMB_OTHERCOMMENTS differs.
    ''' </summary>
    Public Shared Tag_主たる被験薬以外の届出事項_カルタヘナ_詳述 As String()
    Public Shared Tag_主たる被験薬以外の届出事項_生物由来_該当 As String()
    Public Shared Tag_主たる被験薬以外の届出事項_コンパニオン_該当 As String()
    Public Shared Tag_主たる被験薬以外の届出事項_コンビ_該当 As String()
    Public Shared Tag_主たる被験薬以外の届出事項_その他 As String()
    Public Shared Tag_主たる被験薬以外の届出事項_その他備考 As String()
    Public Shared Tag_主たる被験薬以外の届出事項_副作用の有無 As String()


    ''' <summary>
    ''' Runs once, before the first shared member access or instance creation, and only assigns the
    ''' descriptor arrays; Tag_LoopList and Tag_ComboData stay empty until an instance is
    ''' constructed.
    ''' </summary>
    Shared Sub New()
        '単項目　初期化値
        Tag_治験成分記号 = {"治験成分記号", "//CLINTRIALPLANNOTE/COMMONINFOCLINTRIALPLANNOTE/TESTSUBSTANCEIDCODE", "TESTSUBSTANCEIDCODE", "None", "20"}
        ' A Combo field with size "1", so its stored value is at most one character.
        Tag_治験の種類 = {"治験の種類", "//CLINTRIALPLANNOTE/COMMONINFOCLINTRIALPLANNOTE/TYPECLINTRIALS", "TYPECLINTRIALS", "Combo", "1"}
        Tag_初回届出受付番号 = {"初回届出受付番号", "//CLINTRIALPLANNOTE/COMMONINFOCLINTRIALPLANNOTE/RECEPTNUMINITNOTE", "RECEPTNUMINITNOTE", "None", "20"}
        ' Date fields all carry a size of "8".
        Tag_初回届出年月日 = {"初回届出年月日", "//CLINTRIALPLANNOTE/COMMONINFOCLINTRIALPLANNOTE/INITNOTEDATE", "INITNOTEDATE", "Date", "8"}
        ' Same type and size pair ("Num", "3") as SerialNoInputLimit, which the 順序番号 entries use.
        Tag_届出回数 = {"届出回数", "//CLINTRIALPLANNOTE/COMMONINFOCLINTRIALPLANNOTE/SERIALNOTENUM", "SERIALNOTENUM", "Num", "3"}
        Tag_当該治験計画届出受付番号 = {"当該治験計画届出受付番号", "//CLINTRIALPLANNOTE/COMMONINFOCLINTRIALPLANNOTE/RECEPTNUMCLINTRIALPLANNOTE", "RECEPTNUMCLINTRIALPLANNOTE", "None", "20"}
        Tag_当該治験計画届出年月日 = {"当該治験計画届出年月日", "//CLINTRIALPLANNOTE/COMMONINFOCLINTRIALPLANNOTE/CLINTRIALPLANNOTEDATE", "CLINTRIALPLANNOTEDATE", "Date", "8"}
        Tag_届出年月日 = {"届出年月日", "//CLINTRIALPLANNOTE/INFONOTE/NOTEDATE", "NOTEDATE", "Date", "8"}
        Tag_届出分類 = {"届出分類", "//CLINTRIALPLANNOTE/INFONOTE/CLASSNOTE", "CLASSNOTE", "ComboInput", "14"}
        Tag_変更回数 = {"変更回数", "//CLINTRIALPLANNOTE/INFONOTE/TIMESCHANGE", "TIMESCHANGE", "Num", "3"}
        Tag_届出区分 = {"届出区分", "//CLINTRIALPLANNOTE/INFONOTE/CATEGORYNOTE", "CATEGORYNOTE", "Combo", "1"}
        Tag_30日調査対応被験薬区分 = {"30日調査対応被験薬区分", "//CLINTRIALPLANNOTE/INFONOTE/CATEGTESTPRODUCTSUBJ30DAYREVIEW", "CATEGTESTPRODUCTSUBJ30DAYREVIEW", "ComboInput", "50"}
        ' The termination fields sit one level down under INFOPREMATURETERMINATION, so their
        ' XPaths include that parent while their tag names do not.
        Tag_中止日年月日 = {"中止日年月日", "//CLINTRIALPLANNOTE/INFONOTE/INFOPREMATURETERMINATION/TERMINATIONDATE", "TERMINATIONDATE", "Date", "8"}
        Tag_中止理由 = {"中止理由", "//CLINTRIALPLANNOTE/INFONOTE/INFOPREMATURETERMINATION/REASONTERMINATION", "REASONTERMINATION", "None", "1000"}
        Tag_その後の対応状況 = {"その後の対応状況", "//CLINTRIALPLANNOTE/INFONOTE/INFOPREMATURETERMINATION/POSTTERMINATIONMEASURE", "POSTTERMINATIONMEASURE", "None", "1000"}
        Tag_成分及び分量 = {"成分及び分量", "//CLINTRIALPLANNOTE/INFONOTE/INFOINGREDIENTQUANTITY/INGREDIENTSQUANTITIES", "INGREDIENTSQUANTITIES", "None", "2000"}
        Tag_製造方法 = {"製造方法", "//CLINTRIALPLANNOTE/INFONOTE/MANUFACTMETHOD", "MANUFACTMETHOD", "None", "2000"}
        Tag_予定される効能又は効果 = {"予定される効能又は効果", "//CLINTRIALPLANNOTE/INFONOTE/INFOINTENDINDICATIONSEFFECTS/INTENDINDICATIONSEFFECTS", "INTENDINDICATIONSEFFECTS", "None", "1024"}
        Tag_薬効分類番号 = {"薬効分類番号", "//CLINTRIALPLANNOTE/INFONOTE/INFOINTENDINDICATIONSEFFECTS/EFFICACYCLASSCODENUMBER", "EFFICACYCLASSCODENUMBER", "Num", "3"}
        Tag_予定される用法及び用量 = {"予定される用法及び用量", "//CLINTRIALPLANNOTE/INFONOTE/INFOINTENDDOSAGEADMIN/INTENDDOSAGEADMIN", "INTENDDOSAGEADMIN", "None", "1024"}
        ' The path ends in REMARK under DOCATTACHEDNOTE, a different element from the REMARKS loop
        ' group at Path_備考.
        Tag_届出書添付資料_備考 = {"備考", "//CLINTRIALPLANNOTE/INFONOTE/DOCATTACHEDNOTE/REMARK", "REMARK", "None", "1024"}
        Tag_カルタヘナ_該当 = {"該当の有無等", "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PRIMARY/INFOCLINTRIALWITHDRUGCARTAGENA/TYPECLINTRIALWITHDRUGCARTAGENA", "TYPECLINTRIALWITHDRUGCARTAGENA", "Combo", "20"} '※該当の有無VSタイプがない？
        Tag_カルタヘナ_詳述 = {"該当する場合の詳述", "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PRIMARY/INFOCLINTRIALWITHDRUGCARTAGENA/DETAIL", "DETAIL", "None", "2000"}
        Tag_生物由来_該当 = {"該当の有無等", "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PRIMARY/INFOCLINTRIALWITHBIOLOGICALPROD/TYPEBIOLOGICALPROD", "TYPEBIOLOGICALPROD", "Combo", "20"}
        ' APPLICABLEORNOT is the tag name of this and several later fields, so the tag-name slot
        ' alone does not identify a field; the XPath does.
        Tag_コンパニオン_該当 = {"該当の有無", "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PRIMARY/INFORESEARCHFORCODX/APPLICABLEORNOT", "APPLICABLEORNOT", "Combo", "20"}
        Tag_コンビ_該当 = {"該当の有無", "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PRIMARY/INFOCLINTRIALFORCOMBINATIONPROD/APPLICABLEORNOT", "APPLICABLEORNOT", "Combo", "20"}

        Tag_主たる被験薬_その他 = {"その他", "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PRIMARY/OTHERCOMMENTS_PRIMARY", "OTHERCOMMENTS_PRIMARY", "None", "1024"}
        Tag_臨床試験_該当 = {"該当の有無等", "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PROTOCOL/INFOEXPANDEDACCESSPROG/TYPEEXPANDEDACCESSPROG", "TYPEEXPANDEDACCESSPROG", "Combo", "20"}
        Tag_国際共同治験_該当 = {"該当の有無等", "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PROTOCOL/INFOGLOBALCLINTRIAL/APPLICABLEORNOT", "APPLICABLEORNOT", "Combo", "20"}
        Tag_国際共同治験_内容 = {"内容", "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PROTOCOL/INFOGLOBALCLINTRIAL/CONTENTS", "CONTENTS", "None", "1024"}
        Tag_ゲノム_該当 = {"該当の有無等", "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PROTOCOL/INFOCLINTRIALINCLUDINGGENETEST/APPLICABLEORNOT", "APPLICABLEORNOT", "Combo", "20"} '20110921内容はなし
        Tag_マイクロ_該当 = {"該当の有無等", "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PROTOCOL/INFOPRODUSINGMDCLINTRIAL/APPLICABLEORNOT", "APPLICABLEORNOT", "Combo", "20"}
        Tag_併用機械器具_該当 = {"該当の有無", "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PROTOCOL/INFOCOMBEQUIPMENT/APPLICABLEORNOT", "APPLICABLEORNOT", "Combo", "20"}
        Tag_当該届出_その他 = {"その他", "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PROTOCOL/OTHERCOMMENTS_PROTOCOL", "OTHERCOMMENTS_PROTOCOL", "None", "1024"}
        Tag_実施計画書識別記号 = {"実施計画書識別記号", "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/PROTOCOLNUM", "PROTOCOLNUM", "None", "20"}
        Tag_開発の相 = {"開発の相", "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/PHASECLINTRIAL", "PHASECLINTRIAL", "Combo", "1"}
        Tag_試験の種類 = {"試験の種類", "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/TYPECLINTRIAL", "TYPECLINTRIAL", "ComboInput", "20"} '20110921要連携
        Tag_目的 = {"目的", "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/TRIALOBJECTIVES", "TRIALOBJECTIVES", "None", "1024"}
        ' Both planned-subject counts here are "Num" with size "4", up to four characters.
        Tag_予定被験者数_被験薬 = {"予定被験者数（被験薬）", "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/INFOPLANNUMSUBJ/PLANNUMSUBJTESTPRODUCT", "PLANNUMSUBJTESTPRODUCT", "Num", "4"}
        Tag_予定被験者数_合計 = {"予定被験者数（合計）", "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/INFOPLANNUMSUBJ/PLANNUMSUBJECTSTOTAL", "PLANNUMSUBJECTSTOTAL", "Num", "4"}
        Tag_対象疾患 = {"対象疾患", "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/TARGETDISEASE", "TARGETDISEASE", "None", "2000"}
        Tag_用法及び用量 = {"用法及び用量", "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/INFODOSAGEADMIN/DOSAGEADMIN", "DOSAGEADMIN", "None", "1024"}
        Tag_開始日年月日 = {"開始日年月日", "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/WHOLEDURATIONCLINTRIAL/STARTDATECLINTRIAL", "STARTDATECLINTRIAL", "Date", "8"}
        Tag_終了日年月日 = {"終了日年月日", "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/WHOLEDURATIONCLINTRIAL/ENDDATECLINTRIAL", "ENDDATECLINTRIAL", "Date", "8"}
        Tag_有償の理由等 = {"有償の理由等", "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/REASONONEROUS", "REASONONEROUS", "None", "1024"}

        'ループ項目 ※ 頭出しは下記のように行う。
        Tag_治験届出者に関する情報_順序番号 = {"順序番号", "//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)}
        ' Repeating-group fields from here on; the 順序番号 descriptor just above takes its type and
        ' size from SerialNoInputLimit, giving "Num" and "3".
        Tag_治験届出者に関する情報_治験届出者の種別 = {"治験届出者の種別", "//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE/CLASSPERSONFILLNOTE", "CLASSPERSONFILLNOTE", "Combo", "50"}   '1～4 Combo
        Tag_治験届出者に関する情報_届出者の名称 = {"届出者の名称", "//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE/APPLICAT_NAME", "APPLICAT_NAME", "None", "60"}
        Tag_治験届出者に関する情報_届出者の代表者の氏名 = {"届出者の(代表者の)氏名", "//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE/APPLICAT_REP_NAME", "APPLICAT_REP_NAME", "None", "100"}
        Tag_治験届出者に関する情報_所在地１ = {"所在地１", "//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE/APPLICAT_ADDRESS1", "APPLICAT_ADDRESS1", "None", "120"}
        Tag_治験届出者に関する情報_所在地２ = {"所在地２", "//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE/APPLICAT_ADDRESS2", "APPLICAT_ADDRESS2", "None", "120"}
        Tag_治験届出者に関する情報_業者コード = {"業者コード", "//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE/MANUFACTURERIMPORTERCODE", "MANUFACTURERIMPORTERCODE", "Num", "9"}
        ' The contact fields go one element deeper, through INFOPERSONASSIGNNOTE, while still
        ' belonging to the same INFOPERSONFILLNOTE row.
        Tag_治験届出者に関する情報_担当者の氏名 = {"担当者の氏名", "//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE/INFOPERSONASSIGNNOTE/APPLICAT_PERSON_NAME", "APPLICAT_PERSON_NAME", "None", "200"}     'ユースケース　弐
        Tag_治験届出者に関する情報_担当者の所属 = {"担当者の所属", "//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE/INFOPERSONASSIGNNOTE/APPLICAT_PERSON_TITLE", "APPLICAT_PERSON_TITLE", "None", "200"}
        Tag_治験届出者に関する情報_電話番号 = {"電話番号", "//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE/INFOPERSONASSIGNNOTE/APPLICAT_TELNUM", "APPLICAT_TELNUM", "None", "50"}
        Tag_治験届出者に関する情報_ＦＡＸ番号 = {"ＦＡＸ番号又はメールアドレス", "//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE/INFOPERSONASSIGNNOTE/FAXNUMBER", "FAXNUMBER", "None", "50"}
        ' FOOTNOTE hangs directly off INFOMEDICALINSTITUT, outside the repeating
        ' INFOEACHMEDICALINSTITUT, so it is a single field without a serial number.
        Tag_脚注 = {"脚注", "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/FOOTNOTE", "FOOTNOTE", "None", "1024"}
        '実施医療機関ごとの事項/ループ数10
        Tag_実施医療機関ごとの事項_順序番号 = {"順序番号", "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)}
        Tag_実施医療機関ごとの事項_実施医療機関の名称 = {"実施医療機関の名称", "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INSTITUTE_NAME", "INSTITUTE_NAME", "None", "120"}
        Tag_実施医療機関ごとの事項_実施診療科 = {"実施診療科", "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/DEPARTMENT", "DEPARTMENT", "None", "240"}
        Tag_実施医療機関ごとの事項_所在地１ = {"所在地１", "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INSTITUTE_ADDRESS1", "INSTITUTE_ADDRESS1", "None", "120"}
        Tag_実施医療機関ごとの事項_所在地２ = {"所在地２", "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INSTITUTE_ADDRESS2", "INSTITUTE_ADDRESS2", "None", "120"}
        ' Telephone size here is "15", smaller than the "50" used for the applicant contact
        ' telephone.
        Tag_実施医療機関ごとの事項_電話番号 = {"電話番号", "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INSTITUTE_TELNUM", "INSTITUTE_TELNUM", "None", "15"}
        ' These two counts are typed "String" with size "4", not "Num" like the protocol-level
        ' 予定被験者数 fields, so handling keyed on the type slot treats them as text.
        Tag_実施医療機関ごとの事項_実施医療機関予定被験者数 = {"実施医療機関予定被験者数", "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/PLANNUMSUBJMEDICALINSTUTUT", "PLANNUMSUBJMEDICALINSTUTUT", "String", "4"}
        Tag_実施医療機関ごとの事項_実施医療機関被験者数 = {"実施医療機関被験者数", "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/NUMSUBJENROLLINSTITUTION", "NUMSUBJENROLLINSTITUTION", "String", "4"}
        Tag_実施医療機関ごとの事項_その他 = {"その他", "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/OTHERS", "OTHERS", "None", "1024"}
        '主たる被験薬以外の情報
        Tag_主たる被験薬以外の情報_順序番号 = {"順序番号", "//CLINTRIALPLANNOTE/INFOCOMBINATION/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)}
        Tag_主たる被験薬以外の情報_製品の別 = {"医薬品／医療機器／再生医療等製品の別", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_PRODUCTCATEGORY", "COMB_PRODUCTCATEGORY", "Combo", "20"}
        Tag_主たる被験薬以外の情報_記号 = {"記号・名称等", "//CLINTRIALPLANNOTE/INFOCOMBINATION/INFOCOMBINATIONID/COMBINATION_ID", "COMBINATION_ID", "None", "240"} 'addEnd
        Tag_主たる被験薬以外の情報_記号の種類 = {"記号・名称等の種類", "//CLINTRIALPLANNOTE/INFOCOMBINATION/INFOCOMBINATIONID/TYPECOMBINATION_ID", "TYPECOMBINATION_ID", "Combo", "20"}
        ' DETAIL is also the tag name of the カルタヘナ detail fields and the Tag_ComboData key filled
        ' with remark phrases; these are told apart only by XPath, not by tag name.
        Tag_主たる被験薬以外の情報_詳述 = {"その他の場合の詳述", "//CLINTRIALPLANNOTE/INFOCOMBINATION/INFOCOMBINATIONID/DETAIL", "DETAIL", "None", "2000"}
        Tag_主たる被験薬以外の情報_薬などの区別 = {"被験薬／対照薬／併用薬／レスキュー薬などの区別", "//CLINTRIALPLANNOTE/INFOCOMBINATION/INFOCOMBINATIONCATEGORY/COMBINATIONCATEGORY", "COMBINATIONCATEGORY", "Combo", "20"}
        Tag_主たる被験薬以外の情報_相当の別 = {"その他の場合の治験使用薬、治験使用機器相当、治験使用製品相当の別", "//CLINTRIALPLANNOTE/INFOCOMBINATION/INFOCOMBINATIONCATEGORY/OTHERCOMBINATIONCATEGORY", "OTHERCOMBINATIONCATEGORY", "None", "2000"}
        Tag_主たる被験薬以外の情報_承認 = {"国内における承認状況", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_APPLICATIONSTATUS", "COMB_APPLICATIONSTATUS", "Combo", "20"}
        '主たる被験薬以外の届出事項
        Tag_主たる被験薬以外の届出事項_30日 = {"30日調査対応被験薬区分", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_CATEGTESTPRODUCTSUBJ30DAYREVIEW", "COMB_CATEGTESTPRODUCTSUBJ30DAYREVIEW", "ComboInput", "50"}
        Tag_主たる被験薬以外の届出事項_成分及び分量 = {"成分及び分量", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_INFOINGREDIENTQUANTITY/COMB_INGREDIENTSQUANTITIES", "COMB_INGREDIENTSQUANTITIES", "None", "2000"}
        Tag_主たる被験薬以外の届出事項_製造方法 = {"製造方法", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_MANUFACTMETHOD", "COMB_MANUFACTMETHOD", "None", "2000"}
        Tag_主たる被験薬以外の届出事項_予定される効能又は効果 = {"予定される効能又は効果", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_INFOINTENDINDICATIONSEFFECTS/COMB_INTENDINDICATIONSEFFECTS", "COMB_INTENDINDICATIONSEFFECTS", "None", "1024"}
        ' Mirrors Tag_薬効分類番号: "Num" with size "3".
        Tag_主たる被験薬以外の届出事項_薬効分類番号 = {"薬効分類番号", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_INFOINTENDINDICATIONSEFFECTS/COMB_EFFICACYCLASSCODENUMBER", "COMB_EFFICACYCLASSCODENUMBER", "Num", "3"}
        Tag_主たる被験薬以外の届出事項_予定される用法及び用量 = {"予定される用法及び用量", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_INFOINTENDDOSAGEADMIN/COMB_INTENDDOSAGEADMIN", "COMB_INTENDDOSAGEADMIN", "None", "1024"}
        Tag_主たる被験薬以外の届出事項_対象疾患 = {"対象疾患", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_SUMMARYPROTOCOL/COMB_TARGETDISEASE", "COMB_TARGETDISEASE", "None", "2000"}
        Tag_主たる被験薬以外の届出事項_用法及び用量 = {"用法及び用量", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_SUMMARYPROTOCOL/COMB_INFODOSAGEADMIN/COMB_DOSAGEADMIN", "COMB_DOSAGEADMIN", "None", "1024"}
        'その他の該当の有無
        Tag_主たる被験薬以外の届出事項_カルタヘナ_該当 = {"該当の有無等", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_OTHERCOMMENTS/COMB_INFOCLINTRIALWITHDRUGCARTAGENA/TYPECLINTRIALWITHDRUGCARTAGENA", "TYPECLINTRIALWITHDRUGCARTAGENA", "Combo", "20"}
        Tag_主たる被験薬以外の届出事項_カルタヘナ_詳述 = {"該当する場合の詳述", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_OTHERCOMMENTS/COMB_INFOCLINTRIALWITHDRUGCARTAGENA/DETAIL", "DETAIL", "None", "2000"}
        Tag_主たる被験薬以外の届出事項_生物由来_該当 = {"該当の有無等", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_OTHERCOMMENTS/COMB_INFOCLINTRIALWITHBIOLOGICALPROD/TYPEBIOLOGICALPROD", "TYPEBIOLOGICALPROD", "Combo", "20"}
        Tag_主たる被験薬以外の届出事項_コンパニオン_該当 = {"該当の有無", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_OTHERCOMMENTS/COMB_INFORESEARCHFORCODX/APPLICABLEORNOT", "APPLICABLEORNOT", "Combo", "20"}
        Tag_主たる被験薬以外の届出事項_コンビ_該当 = {"該当の有無", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_OTHERCOMMENTS/COMB_INFOCLINTRIALFORCOMBINATIONPROD/APPLICABLEORNOT", "APPLICABLEORNOT", "Combo", "20"}
        Tag_主たる被験薬以外の届出事項_その他 = {"その他", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_OTHERCOMMENTS/OTHERCOMMENTS", "OTHERCOMMENTS", "None", "2000"}
        ' The largest size in the class, "4000".
        Tag_主たる被験薬以外の届出事項_その他備考 = {"その他備考", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_REMARKS", "COMB_REMARKS", "None", "4000"}
        ' Last assignment; a new shared Tag_ field needs both a declaration above and an
        ' assignment in this constructor, or it stays Nothing.
        Tag_主たる被験薬以外の届出事項_副作用の有無 = {"副作用報告の有無", "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_PRESENCEADRREPORT", "COMB_PRESENCEADRREPORT", "Combo", "20"}

    End Sub

    'ループ項目/リスト項目
    Public Sub New()
        ' Fills the shared Tag_LoopList and Tag_ComboData, not instance state. Every group is
        ' added with Tag_LoopList.Add, which throws ArgumentException on an existing key, so a
        ' second TagInfo construction fails at the first group; the combo lists use the indexer
        ' and would simply be replaced.
        Dim listdata As New List(Of String())
        ' One list of choice strings, replaced by a new List before each further combo key is
        ' filled.
        Dim lst As New List(Of String)

        '製造所又は営業所の名称及び所在地
        Dim xpath As String = Path_製造所又は営業所の名称及び所在地
        ' A new list for every group is required: the dictionary keeps a reference to the list
        ' object, so appending to the previous one would change the group already stored under its
        ' key.
        listdata = New List(Of String())
        ' Each loop group starts with its 順序番号 row, whose XPath is the group path plus
        ' "/SERIALNO1", here
        ' "//CLINTRIALPLANNOTE/INFONOTE/INFONAMEADDRESSMANUFACTPLANT/SERIALNO1".
        listdata.Add({"順序番号", xpath & "/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        listdata.Add({"名称", xpath & "/SPONSOR_NAME", "SPONSOR_NAME", "None", "100"})
        listdata.Add({"所在地１", xpath & "/SPONSOR_ADDRESS1", "SPONSOR_ADDRESS1", "None", "120"})
        listdata.Add({"所在地２", xpath & "/SPONSOR_ADDRESS2", "SPONSOR_ADDRESS2", "None", "120"})
        ' Same "Num"/"9" pair as the applicant 業者コード field.
        listdata.Add({"業者コード", xpath & "/MANUFACTURERIMPORTERCODE", "MANUFACTURERIMPORTERCODE", "Num", "9"})
        ' The key is the group's XPath, not a tag name, so every group needs a distinct path
        ' constant.
        Tag_LoopList.Add(xpath, listdata)

        '展開のみ
        xpath = Path_成分及び分量情報_剤形コード情報
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        ' The dosage-form code is typed "None" with size "2", while the route codes below use
        ' "Num" with size "2".
        listdata.Add({"剤形コード", xpath & "/DOSAGEFORMCODE", "DOSAGEFORMCODE", "None", "2"})
        Tag_LoopList.Add(xpath, listdata)

        '予定される用法及び用量情報_投与経路コード情報/ループ数２(必須)
        xpath = Path_予定される用法及び用量情報_投与経路コード情報
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        listdata.Add({"投与経路コード", xpath & "/ADMINROUTECODE", "ADMINROUTECODE", "Num", "2"})
        Tag_LoopList.Add(xpath, listdata)

        ' Same two entries as the group above but under SUMMARYPROTOCOL/INFODOSAGEADMIN; with a
        ' different key, both groups coexist in the dictionary.
        xpath = Path_用法及び用量情報_投与経路コード情報
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        listdata.Add({"投与経路コード", xpath & "/ADMINROUTECODE", "ADMINROUTECODE", "Num", "2"})
        Tag_LoopList.Add(xpath, listdata)

        xpath = Path_治験の費用負担者
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        listdata.Add({"費用負担者氏名", xpath & "/CHARGEOUTPERSONNAME", "CHARGEOUTPERSONNAME", "None", "120"})
        listdata.Add({"妥当性", xpath & "/VALIDITYREASONS", "VALIDITYREASONS", "None", "2000"})
        Tag_LoopList.Add(xpath, listdata)

        '治験調整医師又は治験調整委員会構成医師に関する情報
        xpath = Path_治験調整医師又は治験調整委員会構成医師に関する情報
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        listdata.Add({"治験調整医師の氏名", xpath & "/KEYINVEST_NAME", "KEYINVEST_NAME", "None", "50"})
        listdata.Add({"治験調整医師の所属機関", xpath & "/NAMEMEDICALINSTITUT", "NAMEMEDICALINSTITUT", "None", "120"})
        listdata.Add({"治験調整医師の所属", xpath & "/KEYINVEST_AFFILIATION", "KEYINVEST_AFFILIATION", "None", "60"})
        Tag_LoopList.Add(xpath, listdata)

        '治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲
        xpath = Path_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        ' Name, two address lines and scope of work, the same field pattern the SMO group uses
        ' further down with SMO_ tag names.
        listdata.Add({"氏名", xpath & "/CRO_NAME", "CRO_NAME", "None", "60"})
        listdata.Add({"住所１", xpath & "/CRO_ADDRESS1", "CRO_ADDRESS1", "None", "120"})
        listdata.Add({"住所２", xpath & "/CRO_ADDRESS2", "CRO_ADDRESS2", "None", "120"})
        listdata.Add({"委託する業務の範囲", xpath & "/CRO_SERVICE", "CRO_SERVICE", "None", "1024"})
        Tag_LoopList.Add(xpath, listdata)

        '当該届出に関する治験に併用する機械器具等の記載
        xpath = Path_当該届出に関する治験に併用する機械器具等の記載
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        ' A single content field of up to 2000 characters per row.
        listdata.Add({"内容", xpath & "/CONTENTS", "CONTENTS", "None", "2000"})
        Tag_LoopList.Add(xpath, listdata)

        '備考
        xpath = Path_備考
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        ' The remarks content is the only loop entry typed "ComboInput"; its tag name DETAIL is
        ' the key under which the phrase list below is stored in Tag_ComboData.
        listdata.Add({"内容", xpath & "/DETAIL", "DETAIL", "ComboInput", "1024"})
        Tag_LoopList.Add(xpath, listdata)

        '備考欄の入力補助コンボ
        lst.Add("")
        ' The empty string added just above makes the first choice blank; the fixed phrases follow
        ' in the order added.
        lst.Add("国際共同治験：(1)国名 (2)予定被験者数")
        lst.Add("ゲノム検査等を含む治験である")
        lst.Add("カルタヘナ法第一種使用規定の承認取得状況：xxx")
        lst.Add("カルタヘナ法第二種使用等拡散防止措置確認：xxx、予定される作業レベル：xxx")
        lst.Add("生物由来製品に指定が見込まれる")
        lst.Add("特定生物由来製品に指定が見込まれる")
        lst.Add("マイクロドーズ臨床試験")
        lst.Add("以前にマイクロドーズ臨床試験実施済み")
        ' Indexer assignment creates or replaces the DETAIL entry and stores a reference to lst,
        ' which is why lst is replaced before the next combo list is built.
        Tag_ComboData("DETAIL") = lst

        '届出事項の届出書に添付する資料
        xpath = Path_届出書添付資料_資料名情報
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        listdata.Add({"資料名", xpath & "/NAMEDOC", "NAMEDOC", "None", "120"})
        Tag_LoopList.Add(xpath, listdata)

        '治験届出者に関する情報
        xpath = Path_治験届出者に関する情報
        ' Mirrors the shared Tag_治験届出者に関する情報_ arrays in XPath, tag, type and size, so the two sets
        ' must be changed together.
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        listdata.Add({"治験届出者の種別", xpath & "/CLASSPERSONFILLNOTE", "CLASSPERSONFILLNOTE", "Combo", "50"})
        listdata.Add({"届出者の名称", xpath & "/APPLICAT_NAME", "APPLICAT_NAME", "None", "60"})
        listdata.Add({"届出者の(代表者の)氏名", xpath & "/APPLICAT_REP_NAME", "APPLICAT_REP_NAME", "None", "100"})
        listdata.Add({"所在地１", xpath & "/APPLICAT_ADDRESS1", "APPLICAT_ADDRESS1", "None", "120"})
        listdata.Add({"所在地２", xpath & "/APPLICAT_ADDRESS2", "APPLICAT_ADDRESS2", "None", "120"})
        listdata.Add({"業者コード", xpath & "/MANUFACTURERIMPORTERCODE", "MANUFACTURERIMPORTERCODE", "Num", "9"})
        ' The four contact entries reach through INFOPERSONASSIGNNOTE yet stay in this group's
        ' rows, so one row covers the applicant and its contact person.
        listdata.Add({"担当者の氏名", xpath & "/INFOPERSONASSIGNNOTE/APPLICAT_PERSON_NAME", "APPLICAT_PERSON_NAME", "None", "200"})
        listdata.Add({"担当者の所属", xpath & "/INFOPERSONASSIGNNOTE/APPLICAT_PERSON_TITLE", "APPLICAT_PERSON_TITLE", "None", "200"})
        listdata.Add({"電話番号", xpath & "/INFOPERSONASSIGNNOTE/APPLICAT_TELNUM", "APPLICAT_TELNUM", "None", "50"})
        listdata.Add({"ＦＡＸ番号", xpath & "/INFOPERSONASSIGNNOTE/FAXNUMBER", "FAXNUMBER", "None", "50"})
        Tag_LoopList.Add(xpath, listdata)

        '外国製造業者に関する情報
        xpath = Path_外国製造業者に関する情報
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        ' Each field appears twice, once in Japanese (邦文) and once in the foreign language (外国文),
        ' with matching sizes.
        listdata.Add({"外国製造業者の名称（邦文）", xpath & "/FOREIGN_SPONSOR_NAME", "FOREIGN_SPONSOR_NAME", "None", "120"})
        listdata.Add({"外国製造業者の(代表者の)氏名（邦文）", xpath & "/FOREIGN_SPONSOR_REP_NAME", "FOREIGN_SPONSOR_REP_NAME", "None", "100"})
        listdata.Add({"所在地１（邦文）", xpath & "/FOREIGN_SPONSOR_ADDRESS1", "FOREIGN_SPONSOR_ADDRESS1", "None", "120"})
        listdata.Add({"所在地２（邦文）", xpath & "/FOREIGN_SPONSOR_ADDRESS2", "FOREIGN_SPONSOR_ADDRESS2", "None", "120"})
        listdata.Add({"外国製造業者の名称（外国文）", xpath & "/FOREIGN_NAME_FRGNLNG", "FOREIGN_NAME_FRGNLNG", "None", "120"})
        listdata.Add({"外国製造業者の(代表者の)氏名（外国文）", xpath & "/FOREIGN_SPOMSPR_REP_NAME_FRGNLNG", "FOREIGN_SPOMSPR_REP_NAME_FRGNLNG", "None", "100"})
        listdata.Add({"所在地１（外国文）", xpath & "/FOREIGN_ADDRESS1_FRGNLNG", "FOREIGN_ADDRESS1_FRGNLNG", "None", "120"})
        listdata.Add({"所在地２（外国文）", xpath & "/FOREIGN_ADDRESS2_FRGNLNG", "FOREIGN_ADDRESS2_FRGNLNG", "None", "120"})
        Tag_LoopList.Add(xpath, listdata)

        '実施医療機関ごと,の責任医師に関する情報/ループ数99
        xpath = Path_実施医療機関ごとの事項_責任医師に関する情報
        ' Per-institution groups number their rows with SERIALNO2 because the enclosing
        ' INFOEACHMEDICALINSTITUT row already holds SERIALNO1.
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO2", "SERIALNO2", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        listdata.Add({"責任医師の氏名", xpath & "/CHIEFINVEST_NAME", "CHIEFINVEST_NAME", "None", "50"})
        ' Besides the serial number, the medical-school number ("Num", "3") and graduation year
        ' ("Num", "4") are the only numeric fields in this group.
        listdata.Add({"大学番号", xpath & "/NUMMEDICALSCHOOL", "NUMMEDICALSCHOOL", "Num", "3"})
        listdata.Add({"卒業年", xpath & "/GRADUATYEARMEDICALSCHOOL", "GRADUATYEARMEDICALSCHOOL", "Num", "4"})
        listdata.Add({"氏名よみかな", xpath & "/CHIEFINVEST_PRONOUNCE", "CHIEFINVEST_PRONOUNCE", "None", "120"})
        Tag_LoopList.Add(xpath, listdata)

        '実施医療機関ごとの事項_分担医師に関する情報/ループ数99
        xpath = Path_実施医療機関ごとの事項_分担医師に関する情報
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO2", "SERIALNO2", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        listdata.Add({"分担医師の氏名", xpath & "/INVESTIGATER_NAME", "INVESTIGATER_NAME", "None", "50"})
        listdata.Add({"氏名よみかな", xpath & "/INVEST_PRONOUNCE", "INVEST_PRONOUNCE", "None", "120"})
        Tag_LoopList.Add(xpath, listdata)

        '実施医療機関ごとの事項_治験薬数量情報/ループ数9
        xpath = Path_実施医療機関ごとの事項_治験薬数量情報
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO2", "SERIALNO2", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        ' Quantities are typed "None" with size "120" rather than "Num".
        listdata.Add({"治験薬名称", xpath & "/NAMEINVESTPRODUCT", "NAMEINVESTPRODUCT", "None", "240"})
        listdata.Add({"予定交付（入手）数量", xpath & "/QUANTITIESPLANNED", "QUANTITIESPLANNED", "None", "120"})
        listdata.Add({"交付数量", xpath & "/QUANTITIESSUPPLIED", "QUANTITIESSUPPLIED", "None", "120"})
        listdata.Add({"使用数量", xpath & "/QUANTITIESUSED", "QUANTITIESUSED", "None", "120"})
        listdata.Add({"回収数量", xpath & "/QUANTITIESWITHDRAWN", "QUANTITIESWITHDRAWN", "None", "120"})
        listdata.Add({"廃棄数量", xpath & "/QUANTITIESABROGATED", "QUANTITIESABROGATED", "None", "120"})
        Tag_LoopList.Add(xpath, listdata)


        'SMOの氏名住所及び委託する業務の範囲/ループ数2
        xpath = Path_実施医療機関ごとの事項_SMOの氏名住所及び委託する業務の範囲
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO2", "SERIALNO2", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        listdata.Add({"氏名", xpath & "/SMO_NAME", "SMO_NAME", "None", "60"})
        listdata.Add({"住所１", xpath & "/SMO_ADDRESS1", "SMO_ADDRESS1", "None", "120"})
        listdata.Add({"住所２", xpath & "/SMO_ADDRESS2", "SMO_ADDRESS2", "None", "120"})
        listdata.Add({"委託する業務の範囲", xpath & "/SMO_SERVICE", "SMO_SERVICE", "None", "1024"})
        Tag_LoopList.Add(xpath, listdata)

        '実施医療機関ごとの事項_治験審査委員会に関する情報/ループ数99
        xpath = Path_実施医療機関ごとの事項_治験審査委員会に関する情報
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO2", "SERIALNO2", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        ' TYPEIRB is a Combo with size "10"; its choices are registered under the same tag name
        ' just below.
        listdata.Add({"院内・外部の区分", xpath & "/TYPEIRB", "TYPEIRB", "Combo", "10"})
        listdata.Add({"治験審査委員会の設置者の名称", xpath & "/IRB_OWNER_NAME", "IRB_OWNER_NAME", "None", "120"})
        listdata.Add({"所在地１", xpath & "/IRB_ADDRESS1", "IRB_ADDRESS1", "None", "120"})
        listdata.Add({"所在地２", xpath & "/IRB_ADDRESS2", "IRB_ADDRESS2", "None", "120"})
        Tag_LoopList.Add(xpath, listdata)

        ' A fresh list again, so the DETAIL phrases stored above are not extended with IRB
        ' choices.
        lst = New List(Of String)
        ' No blank entry is added here, unlike the DETAIL, REF_PRODUCTCATEGORY and TYPEREFFERENCE
        ' lists.
        lst.Add("院内ＩＲＢ")    'デフォルト値
        lst.Add("共同ＩＲＢ")    'addEnd
        lst.Add("外部ＩＲＢ")
        lst.Add("専門ＩＲＢ")    '20110921
        Tag_ComboData("TYPEIRB") = lst


        '(省略可能)参照する治験届出情報
        xpath = Path_参照する治験届出情報
        listdata = New List(Of String())
        ' The reference group is numbered with SERIALNO1 directly under its top-level section.
        listdata.Add({"順序番号", xpath & "/SERIALNO1", "SERIALNO1", SerialNoInputLimit(0), SerialNoInputLimit(1)})
        listdata.Add({"医薬品／医療機器／再生医療等製品の別", xpath & "/REF_PRODUCTCATEGORY", "REF_PRODUCTCATEGORY", "Combo", "20"})
        listdata.Add({"治験成分記号又は治験識別記号", xpath & "/REF_INFOTESTSUBSTANCEIDCODE", "REF_INFOTESTSUBSTANCEIDCODE", "None", "20"})
        listdata.Add({"届出回数", xpath & "/REF_SERIALNOTENUM", "REF_SERIALNOTENUM", "Num", "3"})
        ' Combo with size "1"; its choices registered below are "", "1" and "2", each within that
        ' one-character size.
        listdata.Add({"参照の区分", xpath & "/TYPEREFFERENCE", "TYPEREFFERENCE", "Combo", "1"})
        ' CONTENTS is also the tag name of the combined-equipment content entry, with size "2000"
        ' there and "100" here; the group XPath keeps them apart.
        listdata.Add({"参照の詳細", xpath & "/CONTENTS", "CONTENTS", "None", "100"})
        Tag_LoopList.Add(xpath, listdata)

        ' New list for the REF_PRODUCTCATEGORY key: five items with the blank first.
        lst = New List(Of String)
        lst.Add("")
        lst.Add("医薬品")
        lst.Add("医療機器")
        lst.Add("体外診断用医薬品")
        lst.Add("再生医療等製品")
        Tag_ComboData("REF_PRODUCTCATEGORY") = lst


        ' New list for TYPEREFFERENCE, for the same reason as the lists above.
        lst = New List(Of String)
        lst.Add("")
        lst.Add("1")
        lst.Add("2")
        Tag_ComboData("TYPEREFFERENCE") = lst

        'addEnd
        '以下、主たる被験薬以外の情報　配下のループ数項目群
        '主たる被験薬代不の情報/ループ数10
        xpath = Path_主たる被験薬以外の届出事項_名称及び所在地
        ' These COMB_ groups sit under the repeating INFOCOMBINATION element, so rows use
        ' SERIALNO2, and the size slot is the literal "10" instead of SerialNoInputLimit(1) ("3");
        ' the type still comes from SerialNoInputLimit(0).
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO2", "SERIALNO2", SerialNoInputLimit(0), "10"})    '追記27,26と同様対処
        listdata.Add({"名称", xpath & "/COMB_SPONSOR_NAME", "COMB_SPONSOR_NAME", "None", "100"})
        listdata.Add({"所在地１", xpath & "/COMB_SPONSOR_ADDRESS1", "COMB_SPONSOR_ADDRESS1", "None", "120"})
        listdata.Add({"所在地２", xpath & "/COMB_SPONSOR_ADDRESS2", "COMB_SPONSOR_ADDRESS2", "None", "120"})
        listdata.Add({"業者コード", xpath & "/COMB_MANUFACTURERIMPORTERCODE", "COMB_MANUFACTURERIMPORTERCODE", "Num", "9"})
        Tag_LoopList.Add(xpath, listdata)

        ' Dosage-form code repeats the primary-drug pattern ("None", "2") with the COMB_ tag.
        xpath = Path_主たる被験薬以外の届出事項_剤形コード情報
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO2", "SERIALNO2", SerialNoInputLimit(0), "10"})    '追記27,26と同様対処
        listdata.Add({"剤形コード", xpath & "/COMB_DOSAGEFORMCODE", "COMB_DOSAGEFORMCODE", "None", "2"})
        Tag_LoopList.Add(xpath, listdata)

        ''予定される用法及び用量 の投与経路コード情報
        xpath = Path_主たる被験薬以外の届出事項_予定される用法及び用量_投与経路コード情報
        ' The two COMB_ route-code groups share the child tag COMB_ADMINROUTECODE and differ only
        ' in parent path, as the primary-drug pair does.
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO2", "SERIALNO2", SerialNoInputLimit(0), "10"})    '追記27,26と同様対処
        listdata.Add({"投与経路コード", xpath & "/COMB_ADMINROUTECODE", "COMB_ADMINROUTECODE", "Num", "2"})
        Tag_LoopList.Add(xpath, listdata)

        ''用法及び用量 の投与経路コード情報
        xpath = Path_主たる被験薬以外の届出事項_用法及び用量_投与経路コード情報
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO2", "SERIALNO2", SerialNoInputLimit(0), "10"})    '追記27,26と同様対処
        listdata.Add({"投与経路コード", xpath & "/COMB_ADMINROUTECODE", "COMB_ADMINROUTECODE", "Num", "2"})
        Tag_LoopList.Add(xpath, listdata)

        ''外国製造業者に関する情報(ループ数 10)
        xpath = Path_主たる被験薬以外の届出事項_海外
        ' Foreign-manufacturer fields mirror the primary group above with COMB_-prefixed tags and
        ' identical sizes.
        listdata = New List(Of String())
        listdata.Add({"順序番号", xpath & "/SERIALNO2", "SERIALNO2", SerialNoInputLimit(0), "10"})    '追記27,26と同様対処
        listdata.Add({"外国製造業者の名称（邦文）", xpath & "/COMB_FOREIGN_SPONSOR_NAME", "COMB_FOREIGN_SPONSOR_NAME", "None", "120"})
        listdata.Add({"外国製造業者の(代表者の)氏名（邦文）", xpath & "/COMB_FOREIGN_SPONSOR_REP_NAME", "COMB_FOREIGN_SPONSOR_REP_NAME", "None", "100"})
        listdata.Add({"所在地１（邦文）", xpath & "/COMB_FOREIGN_SPONSOR_ADDRESS1", "COMB_FOREIGN_SPONSOR_ADDRESS1", "None", "120"})
        listdata.Add({"所在地２（邦文）", xpath & "/COMB_FOREIGN_SPONSOR_ADDRESS2", "COMB_FOREIGN_SPONSOR_ADDRESS2", "None", "120"})
        listdata.Add({"外国製造業者の名称（外国文）", xpath & "/COMB_FOREIGN_NAME_FRGNLNG", "COMB_FOREIGN_NAME_FRGNLNG", "None", "120"})
        listdata.Add({"外国製造業者の(代表者の)氏名（外国文）", xpath & "/COMB_FOREIGN_SPOMSPR_REP_NAME_FRGNLNG", "COMB_FOREIGN_SPOMSPR_REP_NAME_FRGNLNG", "None", "100"})
        listdata.Add({"所在地１（外国文）", xpath & "/COMB_FOREIGN_ADDRESS1_FRGNLNG", "COMB_FOREIGN_ADDRESS1_FRGNLNG", "None", "120"})
        listdata.Add({"所在地２（外国文）", xpath & "/COMB_FOREIGN_ADDRESS2_FRGNLNG", "COMB_FOREIGN_ADDRESS2_FRGNLNG", "None", "120"})
        ' Last registration; Tag_LoopList now holds 23 groups and Tag_ComboData four lists, and a
        ' new group needs its own path constant, a new list and an Add here.
        Tag_LoopList.Add(xpath, listdata)

    End Sub
End Class
