' A numeric input control bound to one value in an external store, chosen by a data type plus one
' or two identifiers taken from a JSON setting string. SettingDataChange parses the settings into
' DataDef, copies the target into fields, and sets the box's range, digits, value and z-order.
' GetValue and UpdateValue read the bound value on measure start, on each measure display and on
' an Update option event. When the user edits the box, the ValueChanged handler writes the new
' value back to the same store and can then trigger the EditFunc routine as a "gosub".
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Json
Imports System.IO
Imports System.Text
Imports System.Reflection

Imports FZ_FormBase
Imports VariableManager
Imports FZ_CustomControl

Public Class NumBox

    '以降プロシジャコード
#Region "データ定義"
    ''' <summary>
    ''' Stored as an Integer in DataDef.DataType, and selects which store GetValue reads from and
    ''' the ValueChanged handler writes to.
    ''' </summary>
    Public Enum MyDataType
        UnitData = 0
        SceneVariable
        GlobalData
        SystemData
        SystemVariable
    End Enum

    Private DataType As MyDataType
    ''' <summary>
    ''' For UnitData this names the unit, by number or by label; for SystemData it names the group;
    ''' the other types ignore it.
    ''' </summary>
    Private DataIdent0 As String
    Private DataIdent As String
    ''' <summary>
    ''' Compared with parameter Mod 1000 in OptionEventProc, so only its low three digits can ever
    ''' match.
    ''' </summary>
    Private ControlId As Integer     'オプションイベント用
    ''' <summary>
    ''' When not empty, this is sent as "gosub" after each write so the routine runs against the new
    ''' value.
    ''' </summary>
    Private EditFunc As String  'イベント発生時のブランチ先

#End Region

#Region "オプションイベント"
    'オプションイベントメッセージパラメータ
    Private Enum OptionEventParam
        ''' <summary>
        ''' Multiples of 1000, so the low three digits of a parameter can carry the target
        ''' ControlId; for example 3007 means Hide for control 7.
        ''' </summary>
        Display = 1000 * 2
        Hide = 1000 * 3
        Update = 1000 * 10
    End Enum


    'イベント種類
    Private Enum OptionEvent
        ''' <summary>
        ''' OptionEventProc acts only on these event numbers and ignores all others.
        ''' </summary>
        All = 224
        Local = 480
        Remote = 736
    End Enum
#End Region


#Region "設定データ"
    'シリアライズ用コンテナ
    <DataContract()> _
    Public Class DataDef
        <DataMember()> _
        Public DataType As Integer
        <DataMember()> _
        Public DataIdent0 As String
        <DataMember()> _
        Public DataIdent As String
        ''' <summary>
        ''' Either a literal number or an identifier that GetValue reads from the store named by
        ''' DataType.
        ''' </summary>
        <DataMember()> _
        Public MaxValue As String
        <DataMember()> _
        Public MinValue As String
        <DataMember()> _
        Public numDigits As Integer
        <DataMember()> _
        Public EditFunc As String
        <DataMember()> _
        Public controlID As Integer
        ''' <summary>
        ''' Identifier read through Variable.GetValue: a value above 0 brings the control to the
        ''' front, below 0 sends it back, and 0 leaves it unchanged.
        ''' </summary>
        <DataMember()> _
        Public stateZOrder As String
        ''' <summary>
        ''' DefaultSetting serializes an instance built here, so every field keeps its default of 0
        ''' or Nothing.
        ''' </summary>
        Public Sub New()
        End Sub
    End Class

    '初期設定データ取得
    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            Dim obj As New DataDef
            Return ObjtoString(obj)
        End Get
    End Property

    '設定データ変更時処理
    Protected Overrides Sub SettingDataChange()
        MyBase.SettingDataChange()
        ' Returns Nothing when SettingData is empty or is not valid JSON, and then all fields keep
        ' their previous values.
        Dim obj As DataDef = StringToObj(SettingData)
        If obj Is Nothing Then Exit Sub

        ' These must be set before the bounds below, because GetValue uses DataType and DataIdent0
        ' when it resolves a bound that is not a number.
        DataType = obj.DataType
        DataIdent0 = obj.DataIdent0
        DataIdent = obj.DataIdent

        ' A numeric bound is used as it is; otherwise it is read as an identifier, for example a
        ' MaxValue of "Limit" with GlobalData reads the global "Limit". If that cannot be read,
        ' the maximum falls back to 9999999.999.
        If (Not String.IsNullOrEmpty(obj.MaxValue)) And IsNumeric(obj.MaxValue) Then
            NumericBox.MaxValue = obj.MaxValue
        Else
            Dim v As Double = GetValue(obj.MaxValue)
            If Double.IsNaN(v) Then
                NumericBox.MaxValue = 9999999.999R
            Else
                NumericBox.MaxValue = v
            End If
        End If
        ' Same resolution as the maximum, with -9999999.999 as the fallback.
        If (Not String.IsNullOrEmpty(obj.MinValue)) And IsNumeric(obj.MinValue) Then
            NumericBox.MinValue = obj.MinValue
        Else
            Dim v As Double = GetValue(obj.MinValue)
            If Double.IsNaN(v) Then
                NumericBox.MinValue = -9999999.999R
            Else
                NumericBox.MinValue = v
            End If
        End If
        NumericBox.DecimalDigits = obj.numDigits
        EditFunc = obj.EditFunc
        ControlId = obj.controlID

        ' The target may have changed, so the displayed value and z-order are refreshed straight
        ' away.
        UpdateValue()
        UpdateControlState()

    End Sub

    '設定データ作成処理
    Protected Overrides Sub MakeSettingData()
        MyBase.MakeSettingData()
        Dim obj As New DataDef
    End Sub

    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()

    End Sub
#End Region

#Region "イベント"

    'オプションイベント発生時処理
    Public Overrides Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer)
        MyBase.OptionEventProc(eventNo, parameter)

        ' Worked example: a parameter of 10003 gives unitNo 3 and _eventParam 10000, which is
        ' Update, but only when ControlId is 3.
        Dim unitNo = parameter Mod 1000
        If unitNo <> ControlId Then
            Exit Sub
        End If
        If Not [Enum].IsDefined(GetType(OptionEvent), eventNo) Then
            Exit Sub
        End If

        Dim _eventParam = parameter - unitNo
        ' Any other remainder is ignored.
        Select Case _eventParam
            Case OptionEventParam.Display
                Me.BringToFront()
            Case OptionEventParam.Hide
                Me.SendToBack()
            Case OptionEventParam.Update
                UpdateValue()
        End Select
    End Sub

    '測定画面初期処理
    Public Overrides Sub MeasureInitProc()
        ' Loads the value and z-order once when the measure screen starts.
        MyBase.MeasureInitProc()
        UpdateValue()
        UpdateControlState()
    End Sub

    '測定画面処理
    Public Overrides Sub MeasureDispProc()
        ' Runs again on each display pass, so changes made elsewhere to the bound value show up
        ' here.
        MyBase.MeasureDispProc()
        UpdateValue()
        UpdateControlState()
    End Sub

    'シーン変更時イベント
    Public Overrides Sub SceneChangeProc(ByVal initial As Boolean)
        MyBase.SceneChangeProc(initial)

    End Sub
#End Region

#Region "設定データシリアライズ"

    ''' <summary>
    ''' Serializes to UTF-8 JSON. A Nothing object returns Nothing with no dialog, while a result
    ''' that is too long returns Nothing after showing a dialog.
    ''' </summary>
    Public Shared Function ObjToString(ByVal obj As DataDef) As String
        Dim serial As New DataContractJsonSerializer(GetType(DataDef))
        Dim ms As New System.IO.MemoryStream()

        If (Not obj Is Nothing) Then
            serial.WriteObject(ms, obj)
            Dim d As String = System.Text.Encoding.UTF8.GetString(ms.ToArray())
            If chkSettingLen(d) Then
                Return d
            Else
                MessageDialog.Show("Failed to save setting data." + ControlChars.CrLf + _
                                   "Setting data is too long.")
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' An empty string returns Nothing silently, while JSON that cannot be read shows a dialog and
    ''' then returns Nothing.
    ''' </summary>
    Public Shared Function StringToObj(ByVal strData As String) As DataDef
        If String.IsNullOrEmpty(strData) Then
            Return Nothing
        End If

        Dim obj As DataDef
        Try
            Dim ms As New System.IO.MemoryStream( _
                System.Text.Encoding.UTF8.GetBytes(strData))
            Dim serializer As New DataContractJsonSerializer(GetType(DataDef))
            obj = CType(serializer.ReadObject(ms), DataDef)

        Catch
            MessageDialog.Show("Failed to load setting data.")
            Return Nothing
        End Try
        Return obj
    End Function

    'メインフォームのレイアウト設定データに設定できる文字列長かどうか
    Public Shared Function chkSettingLen(ByVal str As String) As Boolean

        '設定ファイル名
        Dim FileName As String = IO.Path.GetFileName( _
                System.Reflection.Assembly.GetExecutingAssembly().Location)

        ' The total counts the 17-character "LayoutSettingX_X=" prefix, the assembly file name,
        ' the namespace and the class name with three separators, plus 20 more characters. The
        ' type used is always NumBox, even for the derived classes.
        Dim settingSize As Integer
        Dim ctlType As Type = GetType(NumBox)
        settingSize = "LayoutSettingX_X=".Length + _
            FileName.Length + 1 + _
            ctlType.Namespace.Length + 1 + _
            ctlType.Name.Length + 1 + 20

        ' The settings string plus this overhead must stay under 1,000,000 characters.
        If settingSize + str.Length < 1000000 Then
            Return True
        End If

        Return False
    End Function

#End Region

#Region "汎用関数"

    ''' <summary>
    ''' Fractional text is rounded by CInt, so "2.5" becomes 2. Text that cannot be converted, or is
    ''' out of Integer range, sets value to 0 and returns False.
    ''' </summary>
    Private Function ParseIntValue(ByVal valueString As String, ByRef value As Integer) As Boolean
        Try
            value = CInt(valueString)
        Catch ex As Exception
            value = 0
            Return False
        End Try
        Return True
    End Function
#End Region

#Region "状態制御"

    Private Sub UpdateControlState()
        ' SettingData is parsed again on every call instead of reusing the fields set in
        ' SettingDataChange.
        Dim obj As DataDef = StringToObj(SettingData)
        If obj Is Nothing Then Exit Sub

        'ZOrderの更新
        If obj.stateZOrder <> "" Then
            Dim result As Integer
            Dim resValue As String = "0"
            ' Only a result of 0 counts as a successful read here.
            result = Variable.GetValue(obj.stateZOrder, resValue)
            If result = 0 AndAlso IsNumeric(resValue) Then
                Dim iValue As Integer = 0
                If ParseIntValue(resValue, iValue) Then
                    If (iValue > 0) Then
                        Me.BringToFront()
                    ElseIf (iValue < 0) Then
                        Me.SendToBack()
                    End If
                End If
            End If
        End If

    End Sub
#End Region

#Region "データ操作"

    '入力値変更時の処理
    Private Sub NumericBox1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericBox.ValueChanged
        ' Any exception during a write is swallowed, so a failed write leaves the box showing the
        ' new value with no error.
        Dim value As Double = NumericBox.Value
        Try
            Select Case DataType
                Case MyDataType.UnitData
                    ' A negative result means the unit could not be resolved, and then nothing is
                    ' written.
                    Dim unitNo As Integer = GetUnitNo(DataIdent0)
                    If unitNo >= 0 Then
                        ' A numeric DataIdent is used as an item index; any other text is used as
                        ' an item name.
                        If IsNumeric(DataIdent) Then
                            SetUnitData(unitNo, CInt(DataIdent), value)
                        Else
                            SetUnitData(unitNo, DataIdent, value)
                        End If
                        If Not String.IsNullOrEmpty(EditFunc) Then
                            SetUnitData(unitNo, "gosub", EditFunc)
                        End If
                    End If
                Case MyDataType.SceneVariable
                    ' If DataIdent parses as a Variable it is written with the "SC." prefix;
                    ' otherwise, or if parsing throws, it is written directly through the scene
                    ' variable API.
                    Dim svapi As New VariableManager.SceneVariableAPI
                    Try
                        Dim v As Variable = Variable.Parse(svapi, DataIdent)
                        If v Is Nothing Then
                            svapi.SetValue(DataIdent, value)
                        Else
                            Variable.SetValue("SC." & DataIdent, value)
                        End If
                    Catch ex As Exception
                        svapi.SetValue(DataIdent, value)
                    End Try
                    If Not String.IsNullOrEmpty(EditFunc) Then
                        SetSceneData("gosub", EditFunc)
                    End If
                Case MyDataType.GlobalData
                    ' Unlike the other types, GlobalData never triggers EditFunc.
                    SetGlobalData(DataIdent, value)
                Case MyDataType.SystemData
                    SetSystemData(DataIdent0, DataIdent, value)
                    If Not String.IsNullOrEmpty(EditFunc) Then
                        ' SystemData and SystemVariable both send their gosub through the
                        ' "Macro_IO" group.
                        SetSystemData("Macro_IO", "gosub", EditFunc)
                    End If
                Case MyDataType.SystemVariable
                    Variable.SetValue("SY." & DataIdent, value)
                    If Not String.IsNullOrEmpty(EditFunc) Then
                        SetSystemData("Macro_IO", "gosub", EditFunc)
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resolves a unit in three steps: numeric text is used directly, then the scene data
    ''' "unitLabel:&lt;name&gt;" is checked, then unit titles are compared exactly and
    ''' case-sensitively. For example "2" gives 2, and a name found nowhere gives -1.
    ''' </summary>
    Private Function GetUnitNo(ByVal unitName As String) As Integer
        If IsNumeric(unitName) Then
            Return CInt(unitName)
        End If

        Dim unitNo As String = ""
        GetSceneData("unitLabel:" & unitName, unitNo)
        If IsNumeric(unitNo) Then
            Return CInt(unitNo)
        End If

        Dim retVal As Integer = -1
        For index As Integer = 0 To GetUnitCount() - 1
            If String.Compare(unitName, GetUnitTitle(index)) = 0 Then
                retVal = index
                Exit For
            End If
        Next
        Return retVal
    End Function

    ''' <summary>
    ''' Reads ident from the store chosen by DataType, using the same routing as the write handler.
    ''' It returns NaN for an empty ident, an unresolved unit, a -1 status, non-numeric text or any
    ''' exception.
    ''' </summary>
    Public Function GetValue(ByVal ident As String) As Double
        Dim strValue As String = ""
        If String.IsNullOrEmpty(ident) Then
            Return Double.NaN
        End If
        Try
            Select Case DataType
                Case MyDataType.UnitData
                    ' When DataIdent0 is empty, strValue stays "" and the IsNumeric check below
                    ' turns it into NaN.
                    If Not String.IsNullOrEmpty(DataIdent0) Then
                        Dim unitNo As Integer = GetUnitNo(DataIdent0)
                        If unitNo < 0 Then
                            Return Double.NaN
                        End If
                        If IsNumeric(ident) Then
                            If GetUnitData(unitNo, CInt(ident), strValue) = -1 Then
                                Return Double.NaN
                            End If
                        Else
                            If GetUnitData(unitNo, ident, strValue) = -1 Then
                                Return Double.NaN
                            End If
                        End If
                    End If
                Case MyDataType.SceneVariable
                    Dim svapi As New VariableManager.SceneVariableAPI
                    Try
                        Dim v As Variable = Variable.Parse(svapi, ident)
                        If v Is Nothing Then
                            svapi.GetValue(ident, strValue)
                        Else
                            Variable.GetValue("SC." & ident, strValue)
                        End If
                    Catch ex As Exception
                        svapi.GetValue(ident, strValue)
                    End Try
                Case MyDataType.SystemData
                    If GetSystemData(DataIdent0, ident, strValue) = -1 Then
                        Return Double.NaN
                    End If
                Case MyDataType.GlobalData
                    If GetGlobalData(ident, strValue) = -1 Then
                        Return Double.NaN
                    End If
                Case MyDataType.SystemVariable
                    Variable.GetValue("SY." & ident, strValue)
            End Select
            If Not IsNumeric(strValue) Then
                Return Double.NaN
            End If
            Return CDbl(strValue)
        Catch
            Return Double.NaN
        End Try
    End Function

    '値更新処理
    Private Sub UpdateValue()
        ' An unreadable value is shown as 0, not left at its previous value.
        Dim value As Double = GetValue(DataIdent)

        If Double.IsNaN(value) Then
            NumericBox.Value = 0
        Else
            NumericBox.Value = value
        End If
    End Sub

#End Region


End Class
