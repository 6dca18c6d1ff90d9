Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, et cetera.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("治験計画届作成ツール.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized string similar to <?xml version="1.0" encoding="Shift_JIS"?>
        '''<!DOCTYPE CLINTRIAL SYSTEM "01.dtd">
        '''<CLINTRIAL>
        '''  <BLOCK>
        '''    <VARIABLELABEL>内容の一部変更申請に関する事項</VARIABLELABEL>
        '''    <FILLINCOLUMN>変更する届出事項の区分</FILLINCOLUMN>
        '''    <FILLINCOLUMN>変更理由</FILLINCOLUMN>
        '''  </BLOCK>
        '''  <BLOCK>
        '''    <VARIABLELABEL>治験の進捗状況等に関する定期報告</VARIABLELABEL>
        '''    <VARIABLELABEL>前回の報告日</VARIABLELABEL>
        '''    <VARIABLELABEL>組み入れられた被験者数</VARIABLELABEL>
        '''    <VARIABLELABEL>被験者の組み入れ状況</VARIABLELABEL>
        '''    <VARIABLELABEL>治験の進捗状況</VARIABLELABEL>
        '''    <VARIABLELABEL>重篤な副作用、感染症、新たに得ら [残りの文字列は切り捨てられました]";.
        '''</summary>
        Friend ReadOnly Property XML_END_TEMPLATE() As String
            Get
                Return ResourceManager.GetString("XML_END_TEMPLATE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to <?xml version="1.0" encoding="Shift_JIS"?>
        '''<!DOCTYPE CLINTRIALPLANNOTE SYSTEM "01.dtd">
        '''<CLINTRIALPLANNOTE>
        '''  <APPLICANT>
        '''    <FILLBASECOLUMN>
        '''      <VARIABLELABEL>届出者の所属機関名（提出者の部）</VARIABLELABEL>
        '''      <VARIABLELABEL>届出者の所属機関住所（提出者の部）</VARIABLELABEL>
        '''      <VARIABLELABEL>届出者の所属機関電話番号（提出者の部）</VARIABLELABEL>
        '''      <VARIABLELABEL>氏名（提出者の部）</VARIABLELABEL>
        '''      <VARIABLELABEL>所属（提出者の部）</VARIABLELABEL>
        '''      <VARIABLELABEL>職（提出者の部）</VARIABLELABEL>
        '''      <VARIABLELABEL>電話番号（提出者の部）</VARIABLELABEL>
        '''      <VARIABLELABEL>内線番号（提出者の部）</VARIABLELABEL>
        '''      <VARIABLELABEL>FAX番号（提出者の部）</VARIABLELABEL> [残りの文字列は切り捨てられました]";.
        '''</summary>
        Friend ReadOnly Property XML_TEMPLATE() As String
            Get
                Return ResourceManager.GetString("XML_TEMPLATE", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
