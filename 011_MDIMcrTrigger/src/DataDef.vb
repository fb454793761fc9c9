' Checks that the module's settings INI file matches the expected format version, and supplies the
' message file name. VersionCheck reads VersionNo from the Main section of MDI_McrTrigger.INI,
' which it locates through GetPropertiesIniPath. It reads the value with Get_INI, which wraps the
' ANSI GetPrivateProfileString API, and compares it with the INI file version that PortingInfo
' holds. On a mismatch it shows a localized OK dialog and returns False. GetMessageFileName
' returns the simple name of the running assembly.
Imports System.Runtime.InteropServices

Partial Public Class McrTrigger
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

    Private Declare Function GetPrivateProfileString Lib "KERNEL32.DLL" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Private Const INI_FILENAME As String = "MDI_McrTrigger.INI"

    ''' <summary>The value of key in section of the INI file, or defaultValue when there is none.</summary>
    Private Shared Function Get_INI(ByVal section As String, ByVal key As String, ByVal defaultValue As String, ByVal fileName As String) As String
        Dim buffer As String = Space(256)
        ' GetPrivateProfileString copies at most 255 characters and a terminating null into the
        ' 256-space buffer, and returns the number of characters copied. Substring therefore keeps
        ' just the value and drops the padding, and any longer value comes back cut.
        Dim length As Integer = GetPrivateProfileString(section, key, defaultValue, buffer, buffer.Length, fileName)
        Return buffer.Substring(0, length)
    End Function

    Private Class SECTION
        Public Const MAIN As String = "Main"
    End Class

    Private Class KEY
        Public Const VERSION_NO As String = "VersionNo"
    End Class

    Private Const CHECK_VERSION_NO As String = "1.00"

#Region "データ構造定義"
    ' DataDef, ObjToString and StringToObj are declared in McrTrigger.vb.
#End Region

#Region "設定画面オープン"

    ''' <summary>
    ''' 設定ファイルのバージョンチェック
    ''' </summary>
    Protected Overrides Function VersionCheck() As Boolean
        Dim ErrorMessage As String = PanDA.Logic.Dictionary.GetWord("VermismatchErrorMessage")
        Dim ErrorMsg As PanDA.Logic.MsgBox.DialogAreaInfo = PanDA.Logic.MsgBox.CreateTextOnButton(ErrorMessage, 350, 70, PanDA.Logic.MsgBox.KEYPAD_AREA_INFO)
        Dim PropertiesIniPath As String = PanDA.Logic.FileSystem.GetPropertiesIniPath(INI_FILENAME)
        ' A missing file or key yields "1.00", so that case passes only when PortingInfo also
        ' expects "1.00".
        Dim NowVersion As String = Get_INI(SECTION.MAIN, KEY.VERSION_NO, CHECK_VERSION_NO, PropertiesIniPath)
        Dim MatchVersion As String = PortingInfo.ReadInfo(PortingInfo.KEY.INIFILEVERSION, PortingInfo.KEY.INIFILEVERSION_DEFAULT)

        ' The comparison is exact text, so "1.0" and "1.00" do not match.
        If NowVersion = MatchVersion Then
            Return True
        End If

        ' The dialog is shown on the common unit, in touch-panel form when CheckTouchPanel reports
        ' one.
        ErrorMsg.UnitNo = PanDA.Logic.Define.UNITNO_COMMON
        ErrorMsg.IsTouchPanel = PanDA.View.Form.CheckTouchPanel(ErrorMsg)

        PanDA.Logic.MsgBox.Show(PanDA.Logic.MsgBox.MsgBoxStyle.MsgBoxOK, ErrorMsg)

        Return False
    End Function

#End Region

#Region "メッセージファイル読込"

    ''' <summary>
    ''' メッセージファイル名の取得
    ''' </summary>
    ''' <returns>メッセージファイル名</returns>
    Protected Overrides Function GetMessageFileName() As String
        ' メッセージファイル読込
        Dim MsgFileName As String = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name
        Return MsgFileName
    End Function

#End Region

    '固有情報
    Private Const ID_MACRO_TYPE As Integer = 0
    Private Const ID_SAVE_PATH As Integer = 1

End Class
