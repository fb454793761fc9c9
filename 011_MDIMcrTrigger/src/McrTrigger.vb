' McrTrigger is an MDI window that runs a user-chosen macro subroutine when measurement
' initializes and when the scene changes, but only while the window is visible. Its settings
' travel as a JSON string. SettingDataChange parses that string through StringToObj into the
' public fields Macro, MeasureInitFunc and ChangeSceneFunc, and CallMacro later reads those
' fields. ObjToString serializes a DataDef back to JSON and refuses any result that, with the
' overhead counted by chkSettingLen, is too long to store.
Imports System.Runtime.Serialization.Json
Imports System.IO
Imports System.Reflection
Imports System.Text

Partial Public Class McrTrigger
    Inherits FZ_PanDA.FZ_PanDA_MDIBase
    '---------------------------------------------------------------------------
    ' Shared Functions
    '---------------------------------------------------------------------------
    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            ' A new object is built on every read, so callers never share one. The empty names
            ' mean CallMacro would pass an empty string to the gosub call.
            Dim DefaultData As New DataDef
            DefaultData.Macro = MacroType.SceneMacro
            DefaultData.MeasureInitFunc = ""
            DefaultData.ChangeSceneFunc = ""
            Return ObjToString(DefaultData)
        End Get
    End Property

    ''' <summary>
    ''' The JSON serializer writes these numeric values, so renumbering them changes how saved
    ''' settings load back into Macro.
    ''' </summary>
    Public Enum MacroType As Integer
        SceneMacro = 0
        CommMacro = 1
    End Enum
    <System.Runtime.Serialization.DataContract()> _
     Public Class DataDef
        ''' <summary>
        ''' Member names become the JSON keys, so renaming a member stops saved settings from
        ''' loading into it. Macro holds the combo box index cast to MacroType, so the enum values
        ''' must follow the order in which the dialog adds its items: scene first, then system.
        ''' </summary>
        <System.Runtime.Serialization.DataMember()> Public Macro As MacroType
        <System.Runtime.Serialization.DataMember()> Public MeasureInitFunc As String
        <System.Runtime.Serialization.DataMember()> Public ChangeSceneFunc As String
    End Class
    '---------------------------------------------------------------------------
    ' 設定データが変更された時の処理
    '---------------------------------------------------------------------------
    Protected Overrides Sub SettingDataChange()
        MyBase.SettingDataChange()
        ' StringToObj returns Nothing for empty or unparsable text, and in that case the fields
        ' below keep their previous values.
        Dim ObjSettingData As DataDef = StringToObj(SettingData)
        If ObjSettingData Is Nothing Then Return
        Macro = ObjSettingData.Macro
        MeasureInitFunc = ObjSettingData.MeasureInitFunc
        ChangeSceneFunc = ObjSettingData.ChangeSceneFunc
    End Sub
    ''' <summary>
    ''' CallMacro reads these fields, and in this class only SettingDataChange writes them.
    ''' </summary>
    Public Macro As MacroType
    Public MeasureInitFunc As String
    Public ChangeSceneFunc As String
    '---------------------------------------------------------------------------
    ' 設定データの作成処理
    '---------------------------------------------------------------------------
    Protected Overrides Sub MakeSettingData()
        MyBase.MakeSettingData()

    End Sub
    '---------------------------------------------------------------------------
    ' メッセージテキストの設定処理
    '---------------------------------------------------------------------------
    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
    End Sub
    '---------------------------------------------------------------------------
    ' オプションイベントの処理
    '---------------------------------------------------------------------------
    Public Overrides Sub OptionEventProc(ByVal eventNo As Int32, ByVal parameter As Int32)
        MyBase.OptionEventProc(eventNo, parameter)
    End Sub
    '---------------------------------------------------------------------------
    ' 測定初期化時の処理
    '---------------------------------------------------------------------------
    Public Overrides Sub MeasureInitProc()
        MyBase.MeasureInitProc()

        ' A hidden window skips the macro entirely, so a trigger on a layout that is not shown
        ' does nothing.
        If Me.Visible = True Then
            CallMacro(MeasureInitFunc)
        End If

    End Sub
    '---------------------------------------------------------------------------
    ' シーン変更時の処理
    '---------------------------------------------------------------------------
    Public Overrides Sub SceneChangeProc(ByVal initial As Boolean)
        MyBase.SceneChangeProc(initial)

        If Me.Visible = True Then
            CallMacro(ChangeSceneFunc)
        End If

    End Sub
    '--------------------------------------------------------------------
    ' オブジェクト全体を文字列に変換する
    '--------------------------------------------------------------------
    Public Shared Function ObjToString(ByVal obj As DataDef) As String
        ' --- Json Obj > Byte ---
        Dim sData As String

        ' Returns Nothing for a null object or an oversized result. Only the oversized case shows
        ' a message.
        Dim serializer As New DataContractJsonSerializer(GetType(DataDef))
        Dim ms As New MemoryStream
        If obj IsNot Nothing Then
            serializer.WriteObject(ms, obj)
            ' --- Byte > String ---
            sData = Encoding.UTF8.GetString(ms.ToArray)
            If chkSettingLen(sData) Then
                Return sData
            Else
                FZ_CustomControl.MessageDialog.Show("Failed to save setting data." + vbCrLf + "Setting data is too long.")
                Return Nothing
            End If
        Else
            Return Nothing
        End If

    End Function
    '--------------------------------------------------------------------
    ' 文字列をオブジェクトに変換する
    '--------------------------------------------------------------------
    Public Shared Function StringToObj(ByVal strData As String) As DataDef
        If String.IsNullOrEmpty(strData) Then Return Nothing

        Try
            ' --- String > Byte ---
            Dim arrBuff As Byte() = System.Text.Encoding.UTF8.GetBytes(strData)
            Dim ms As New System.IO.MemoryStream(arrBuff)
            ' --- Byte > Json Obj ---
            Dim serializer As New DataContractJsonSerializer(GetType(DataDef))
            ' The cast matches because the serializer is built for DataDef. Any parse failure is
            ' caught, reported and turned into Nothing.
            Return DirectCast(serializer.ReadObject(ms), DataDef)
        Catch
            FZ_CustomControl.MessageDialog.Show("Failed to load setting data.")
            Return Nothing
        End Try

    End Function
    Public Shared Function chkSettingLen(ByVal str As String) As Boolean
        Dim exe_name As String = Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        Dim t As Type = GetType(McrTrigger)
        ' The overhead counts a key prefix, the assembly file name, the namespace and the type
        ' name, each with a separator, plus 20 spare characters. For example, with "A.exe" and
        ' namespace "N" it is 17+5+1+1+1+10+1+20 = 56.
        Dim const_len As Integer = "LayoutSettingX_X=".Length + exe_name.Length + 1 + t.Namespace.Length + 1 + t.Name.Length + 1 + 20

        ' The limit is inclusive: a string whose total with the overhead is exactly 1,000,000 is
        ' rejected.
        If str.Length + const_len >= 1000000 Then
            Return False
        Else
            Return True
        End If
    End Function
    '---------------------------------------------------------------------------
    ' Function 呼び出し関数
    '---------------------------------------------------------------------------
    Sub CallMacro(ByVal str As String)
        ' Every exception from the macro call is discarded, so a failed call never interrupts
        ' measurement initialization or a scene change and leaves no trace.
        Try
            ' Scene macros go through SetSceneData with "gosub", and comm macros go through
            ' SetSystemData on "Macro_IO". Any other Macro value makes no call.
            Select Case Macro
                Case MacroType.SceneMacro
                    FZ_FormBase.FZ_FormBase.SetSceneData("gosub", str)
                Case MacroType.CommMacro
                    FZ_FormBase.FZ_FormBase.SetSystemData("Macro_IO", "gosub", str)
            End Select
        Catch ex As Exception
            '処理なし
        End Try
    End Sub
End Class
