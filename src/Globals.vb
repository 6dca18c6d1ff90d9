Imports System.Xml
Imports System.IO
Public Class Globals
    ''' <summary>
    ''' Relative paths of the data files; SettingOperation combines PATH_SETTING with PATH_APP to
    ''' load and save the settings document.
    ''' </summary>
    Public Const PATH_SETTING As String = "data/Setting.tortedor"
    Public Const PATH_NUMMEDICALSCHOOL As String = "data/NumMedicalSchool.tortedor"
    Public Const PATH_DRUGNUMBER As String = "data/DrugNumber.tortedor"
    Public Const MEDICALINSTITUT_FLAG As Boolean = False
    Public Const QUANTITIESINVESTPRODUCT_FLAG As Boolean = False
    Public Const TRIAL_MODE As Boolean = True

    Public Shared PATH_SAVE_XML As String
    Public Const TRIAL_KEY = "YOUR_TRIAL_KEY"
    Public Const SECRET_KEY = "YOUR_KEY"
    Public Const PATH_KEY = "\data\key.tortedor"

    Public Shared XML_DATA As XmlDocument = New XmlDocument
    ''' <summary>
    ''' Colour that common.setChangeInfoBtnColor gives a change-info button whose element has a
    ''' STATUS other than NONE; COLOR_BTN_DEFAULT restores the normal look.
    ''' </summary>
    Public Shared COLOR_BTN_CHANGEINFO As Color = Color.Orange
    Public Shared COLOR_BTN_DEFAULT As Color = SystemColors.Control
    Public Shared DOC_TYPE As String = String.Empty
    Public Shared tagInfo As TagInfo = New TagInfo()
    Public Shared xmlVersionUp As XmlVersionUp = New XmlVersionUp()
    ''' <summary>
    ''' Base folder under the current user's ApplicationData directory, against which the relative
    ''' data-file paths are combined.
    ''' </summary>
    Public Shared PATH_APP As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "ALLEREN\治験届XMLCreator3 Vector版")


End Class
