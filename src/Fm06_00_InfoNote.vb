<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Fm06_00_InfoNote
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The four combo boxes are Friend WithEvents, so methods in this class that use Handles on
    ''' them stay attached when the field is reassigned, and other code in the same assembly can
    ''' reach them.
    ''' </summary>
    Friend WithEvents cb_国際共同治験_該当 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_ゲノム_該当 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_マイクロ_該当 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_併用機械器具_該当 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Each field holds one grid text column object; WithEvents lets column events be handled with
    ''' Handles.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These columns use the short type name, so they resolve only through an import of
    ''' System.Windows.Forms at file or project level.
    ''' </summary>
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn

#Region "グローバル変数"

#End Region
End Class
