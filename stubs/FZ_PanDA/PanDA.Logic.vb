' Stand-in for the layout host's porting API (PanDA.Logic, PanDA.View, PortingInfo) that the tiles ported to it call: words, message box, folders and porting info of the host.
Imports System.IO

Namespace Global.PanDA.Logic

    Public Class Define
        ''' <summary>Unit number of a message that belongs to no unit.</summary>
        Public Const UNITNO_COMMON As Integer = -1
    End Class

    ''' <summary>The host's words: its text data "FZ_PanDA".</summary>
    Public Class Dictionary
        Public Shared Function GetWord(ByVal ident As String) As String
            Dim handle As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("FZ_PanDA", 0)
            Dim word As String = FZ_FormBase.FZ_FormBase.GetText(handle, ident)
            FZ_FormBase.FZ_FormBase.CloseTextData(handle)
            Return word
        End Function
    End Class

    Public Class FileSystem
        ''' <summary>A properties (INI) file of the host: in its CONF folder.</summary>
        Public Shared Function GetPropertiesIniPath(ByVal fileName As String) As String
            Return Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CONF), fileName)
        End Function
    End Class

    ''' <summary>The host's message box: a text with its buttons, shown by the SDK's MessageDialog.</summary>
    Public Class MsgBox
        Public Enum MsgBoxStyle
            MsgBoxOK
        End Enum

        Public Class DialogAreaInfo
            Public Text As String
            Public Size As Size
            Public Area As Rectangle
            Public UnitNo As Integer
            Public IsTouchPanel As Boolean
        End Class

        ''' <summary>The screen area a message box keeps clear of the keypad: the host's whole screen here.</summary>
        Public Shared ReadOnly Property KEYPAD_AREA_INFO() As Rectangle
            Get
                Return Screen.PrimaryScreen.Bounds
            End Get
        End Property

        Public Shared Function CreateTextOnButton(ByVal text As String, ByVal width As Integer, ByVal height As Integer, ByVal area As Rectangle) As DialogAreaInfo
            Return New DialogAreaInfo With {.Text = text, .Size = New Size(width, height), .Area = area}
        End Function

        Public Shared Function Show(ByVal style As MsgBoxStyle, ByVal info As DialogAreaInfo) As DialogResult
            Return FZ_CustomControl.MessageDialog.Show(info.Text)
        End Function
    End Class
End Namespace

Namespace Global.PanDA.View
    Public Class Form
        ''' <summary>True when the message is shown on a touch panel; this host has none.</summary>
        Public Shared Function CheckTouchPanel(ByVal info As Logic.MsgBox.DialogAreaInfo) As Boolean
            Return False
        End Function
    End Class
End Namespace

''' <summary>Porting information of the host: system data "PanDA/&lt;key&gt;", else the default.</summary>
Public Class PortingInfo
    Public Class KEY
        ''' <summary>Version of the tiles' INI files that this host reads.</summary>
        Public Const INIFILEVERSION As String = "IniFileVersion"
        Public Const INIFILEVERSION_DEFAULT As String = "1.00"
    End Class

    Public Shared Function ReadInfo(ByVal key As String, ByVal defaultValue As String) As String
        Dim value As String = ""
        If FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", key, value) <> 0 OrElse value = "" Then Return defaultValue
        Return value
    End Function
End Class
