' Implements a panel button that, when clicked, writes a configured value to one of five targets:
' unit data, a scene variable, global data, system data or a system variable. Its whole
' configuration is kept as one JSON string in SettingData, and the handlers re-parse that string
' through StringToObj each time they need it, so only the control ID is cached. The enabled,
' selected and z-order states can each be tied to a variable named in the settings. The property
' getters read those variables, and UpdateControlState applies the results to the button on
' settings changes and measurement displays. Option events addressed by control ID change the same
' states from outside, and the numbered subclasses reuse all of this behavior with the same
' default settings.
Imports FZ_FormBase.FZ_FormBase
Imports System.Runtime.Serialization.Json
Imports System.Runtime.Serialization
Imports System.IO
Imports System.Reflection
Imports System.Drawing
Imports System.Text

Public Class SetDataBtn
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

    ''' <summary>
    ''' Selects the write target in ParamTypeFunction. It is stored as a plain Integer in
    ''' DataDef.paramType, so a value not listed here matches no case and a click writes nothing.
    ''' </summary>
    Public Enum ParamType As Integer
        UnitData = 0
        SceneVariable = 1
        GlobalData = 2
        SystemData = 3
        SystemVariable = 4
    End Enum

    ''' <summary>
    ''' Result of reading the z-order variable. Positive maps to BringToFront, negative to
    ''' SendToBack, and zero or an unreadable value to NoAction.
    ''' </summary>
    Public Enum ZorderAction As Integer
        NoAction = 0
        BringToFront = 1
        SendToBack = 2
    End Enum

    ''' <summary>
    ''' Chooses whether the caption is a text identifier (String) or the current value of a named
    ''' variable (Variable). The normal and selected states each keep their own choice.
    ''' </summary>
    Public Enum TextDataType As Integer
        [String] = 0
        [Variable] = 1
    End Enum

    ''' <summary>
    ''' Persisted configuration, serialized to and from JSON by DataContractJsonSerializer. The
    ''' member names serve as the JSON keys, so renaming a field stops existing saved settings from
    ''' filling it.
    ''' </summary>
    <DataContract()> _
    Public Class DataDef
        ''' <summary>
        ''' Holds a ParamType value.
        ''' </summary>
        <DataMember()> Public paramType As Integer
        ''' <summary>
        ''' Either a unit number or a unit title, resolved to a number by GetUnitNo; it is only read
        ''' for UnitData writes.
        ''' </summary>
        <DataMember()> Public unitName As String
        ''' <summary>
        ''' First identifier passed to SetSystemData; it is only used when paramType is SystemData.
        ''' </summary>
        <DataMember()> Public systemDataIdent0 As String
        ''' <summary>
        ''' Target identifier for the write. When it is empty, a click does nothing, and for
        ''' UnitData a numeric text selects the integer overload of SetUnitData.
        ''' </summary>
        <DataMember()> Public dataIdent As String
        ''' <summary>
        ''' Value written on click, always passed as text.
        ''' </summary>
        <DataMember()> Public data As String
        ''' <summary>
        ''' When True, a click stops measurement before the write and restarts it afterwards.
        ''' </summary>
        <DataMember()> Public busyOn As Boolean
        ''' <summary>
        ''' Access-control identifier checked on click; when it is empty, no login check is made.
        ''' </summary>
        <DataMember()> Public securityIdent As String
        ''' <summary>
        ''' Compared against the low three digits of option-event parameters (parameter Mod 1000).
        ''' </summary>
        <DataMember()> Public controlID As Integer
        ''' <summary>
        ''' Names of the variables that drive the enabled, selected and z-order states. When a name
        ''' is empty, that state comes from initialActive or from option events instead.
        ''' </summary>
        <DataMember()> Public stateEnable As String
        <DataMember()> Public stateSelected As String
        <DataMember()> Public stateZOrder As String
        ''' <summary>
        ''' Enabled state applied on a settings change, and also on a layout change when stateEnable
        ''' is empty.
        ''' </summary>
        <DataMember()> Public initialActive As Boolean
        ''' <summary>
        ''' Caption settings for the unselected state; the matching *Selected fields are used while
        ''' IsSelected is True.
        ''' </summary>
        <DataMember()> Public textIdent As String
        <DataMember()> Public textDataType As Integer
        <DataMember()> Public textVariable As String
        <DataMember()> Public textIdentSelected As String
        <DataMember()> Public textDataTypeSelected As Integer
        <DataMember()> Public textVariableSelected As String
        ''' <summary>
        ''' Point size passed to the Font constructor in SettingDataChange.
        ''' </summary>
        <DataMember()> Public fontSize As Integer
        <DataMember()> Public fontStyleBold As Boolean
        <DataMember()> Public fontStyleItalic As Boolean
        <DataMember()> Public fontStyleUnderLine As Boolean
        <DataMember()> Public fontStyleStrikeout As Boolean
        ''' <summary>
        ''' Colors stored as ARGB integers and converted back with Color.FromArgb.
        ''' </summary>
        <DataMember()> Public btnForeColor As Integer
        <DataMember()> Public btnBackColor As Integer
        <DataMember()> Public btnSltBackColor As Integer
    End Class

    ''' <summary>
    ''' Font family for every font built in SettingDataChange; only size and style come from the
    ''' settings.
    ''' </summary>
    Public Const DefaultFontName As String = "ＭＳ ゴシック"
    Public Const DefaultFontSize As Integer = 10

#Region "Option event"
    ''' <summary>
    ''' Event numbers that OptionEventProc accepts; any other event number is ignored. All three
    ''' values are handled identically.
    ''' </summary>
    Private Enum OptionEvent As Integer
        All = 224
        Local = 480
        Remote = 736
    End Enum

    ''' <summary>
    ''' Action codes in steps of 1000, added to a control ID to form an event parameter. For
    ''' example, 3007 targets control 7 with Hide.
    ''' </summary>
    Private Enum OptionEventParam As Integer
        Active = 0
        Inactive = 1000
        Display = 2000
        Hide = 3000
        SelColor = 4000
        UnSelColor = 5000
        Update = 6000
    End Enum

    ''' <summary>
    ''' Copied from DataDef.controlID in SettingDataChange so that OptionEventProc can filter events
    ''' without parsing the settings.
    ''' </summary>
    Private myControlID As Integer = 0
#End Region

    ''' <summary>
    ''' Builds a DataDef filled with defaults and returns it as JSON through ObjToString, which
    ''' yields Nothing if the length check fails.
    ''' </summary>
    Public Shared ReadOnly Property DefaultSetting As String
        Get
            Dim data As New DataDef
            data.paramType = ParamType.UnitData
            data.unitName = ""
            data.systemDataIdent0 = "PanDA"
            data.dataIdent = ""
            data.data = ""
            data.busyOn = False
            data.securityIdent = ""
            data.controlID = 0
            data.stateEnable = ""
            data.stateSelected = ""
            data.stateZOrder = ""
            data.initialActive = True
            data.textDataType = TextDataType.String
            data.textIdent = ""
            data.textVariable = ""
            data.textDataTypeSelected = TextDataType.String
            data.textIdentSelected = ""
            data.textVariableSelected = ""
            data.fontSize = DefaultFontSize
            data.fontStyleBold = False
            data.fontStyleItalic = False
            data.fontStyleUnderLine = False
            data.fontStyleStrikeout = False
            data.btnForeColor = &HFF101010
            ' Both back colors default to the Windows Forms default control background, so
            ' selecting the button shows no color change until these are configured.
            data.btnBackColor = System.Windows.Forms.Control.DefaultBackColor.ToArgb
            data.btnSltBackColor = System.Windows.Forms.Control.DefaultBackColor.ToArgb
            Return ObjToString(data)
        End Get
    End Property

    ''' <summary>
    ''' Reapplies the whole configuration after the base class stores new settings, which is why the
    ''' base call must come first.
    ''' </summary>
    Protected Overrides Sub SettingDataChange()
        MyBase.SettingDataChange()
        Dim data As DataDef = StringToObj(SettingData)
        myControlID = data.controlID
        Button.Font = New Font(DefaultFontName, data.fontSize, GetFontStyle(data))
        Button.ForeColor = Color.FromArgb(data.btnForeColor)
        IsEnable = data.initialActive
        ' Assigning False runs the setter, which paints the unselected back color and caption.
        IsSelected = False
        ' The arguments are evaluated through the getters, so if stateSelected or stateEnable
        ' names a readable variable, its value overrides the False and initialActive values just
        ' assigned.
        UpdateControlState(IsEnable, IsSelected, ZOrder)
    End Sub

    ''' <summary>
    ''' Resets only the states that are not tied to a variable; variable-driven states keep
    ''' following their variables.
    ''' </summary>
    Public Overrides Sub LayoutChangeProc()
        MyBase.LayoutChangeProc()
        Dim data As DataDef = StringToObj(SettingData)
        If data.stateEnable = "" Then
            IsEnable = data.initialActive
        End If
        If data.stateSelected = "" Then
            IsSelected = False
        End If
    End Sub

    Protected Overrides Sub MakeSettingData()
        MyBase.MakeSettingData()
    End Sub

    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
    End Sub

    ''' <summary>
    ''' Splits the parameter into control ID and action. For example, with myControlID 12, parameter
    ''' 4012 gives 4012 Mod 1000 = 12, which matches, and 4012 − 12 = 4000, which is SelColor. A
    ''' remainder that matches no action code falls through with no effect.
    ''' </summary>
    Public Overrides Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer)
        Dim controlID As Integer = parameter Mod 1000
        If controlID <> myControlID Then
            Return  ' Return if this event isn't for this control
        End If

        If Not System.Enum.IsDefined(GetType(OptionEvent), eventNo) Then
            Return  ' Return if eventNo isn't defined
        End If

        Dim data As DataDef = StringToObj(SettingData)

        Select Case (parameter - controlID)
            Case OptionEventParam.Active
                IsEnable = True
            Case OptionEventParam.Inactive
                IsEnable = False
            Case OptionEventParam.Display
                ' The ZOrder setter acts immediately by calling BringToFront or SendToBack; it
                ' stores nothing.
                ZOrder = ZorderAction.BringToFront
            Case OptionEventParam.Hide
                ZOrder = ZorderAction.SendToBack
            Case OptionEventParam.SelColor
                IsSelected = True
            Case OptionEventParam.UnSelColor
                IsSelected = False
            Case OptionEventParam.Update
                ' Reassigning runs the setter again, which repaints the back color and caption
                ' from the current state, refreshing for example a variable-based caption. The
                ' getter may first pick up a new value from the selection variable.
                IsSelected = IsSelected    '状態維持
        End Select
    End Sub

    ''' <summary>
    ''' Both measurement hooks re-read the variable-driven states and apply them, so variable
    ''' changes appear on each measurement display.
    ''' </summary>
    Public Overrides Sub MeasureInitProc()
        MyBase.MeasureInitProc()
        UpdateControlState(IsEnable, IsSelected, ZOrder)
    End Sub

    Public Overrides Sub MeasureDispProc()
        MyBase.MeasureDispProc()
        UpdateControlState(IsEnable, IsSelected, ZOrder)
    End Sub

    Public Overrides Sub SceneChangeProc(initial As Boolean)
        MyBase.SceneChangeProc(initial)
    End Sub


#Region "旧MDIBase_XXX.vb"
    ''' <summary>
    ''' Serializes to UTF-8 JSON and returns it only if chkSettingLen accepts the length. Otherwise,
    ''' and for a Nothing input, it returns Nothing; the too-long case also shows a dialog.
    ''' </summary>
    Public Shared Function ObjToString(ByVal obj As DataDef) As String
        Dim json As New DataContractJsonSerializer(GetType(DataDef))
        Dim ms As New MemoryStream()
        If obj IsNot Nothing Then
            json.WriteObject(ms, obj)
            Dim str As String = Encoding.UTF8.GetString(ms.ToArray())
            If chkSettingLen(str) Then
                Return str
            Else
                FZ_CustomControl.MessageDialog.Show("Failed to save setting data." & vbCrLf & "Setting data is too long.")
            End If
        End If
        Return Nothing
    End Function


    ''' <summary>
    ''' Returns Nothing for null or empty input. Unparsable JSON shows a dialog and also returns
    ''' Nothing.
    ''' </summary>
    Public Shared Function StringToObj(ByVal strData As String) As DataDef
        If String.IsNullOrEmpty(strData) Then return Nothing
        Try
            Dim ms As New MemoryStream(Encoding.UTF8.GetBytes(strData))
            Dim json As New DataContractJsonSerializer(GetType(DataDef))
            Dim settingData As DataDef
            settingData = DirectCast(json.ReadObject(ms), DataDef)
            Return settingData
        Catch
            FZ_CustomControl.MessageDialog.Show("Failed to load setting data.")
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Estimates the full stored entry: key prefix, plus the assembly file name, namespace and
    ''' class name, each with one separator character, plus a margin of 20. For example, with a base
    ''' of 70, a 999,930-character value totals 1,000,000 and is rejected, because the limit is
    ''' strictly below that.
    ''' </summary>
    Public Shared Function chkSettingLen(ByVal str As String) As Boolean    '設定値の長さ確認
        Dim appName As String = System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly.Location())
        Dim strSetting As String = "LayoutSettingX_X="                          'レイアウト設定のキー文字列
        Dim t As Type = GetType(SetDataBtn)
        Dim baseLen As Integer = strSetting.Length _                            '固定分の長さ
                                + appName.Length + 1 _                          'アプリケーション名の長さ
                                + t.Namespace.Length + 1 _                      'ネームスペースの長さ[.]
                                + t.Name.Length + 1 _                           'クラス名+'"'の長さ
                                + 20                                            '補正

        Dim allLen As Integer = baseLen + str.Length                                                    '設定する値の長さ
        If allLen < 1000000 Then Return True Else Return False                'レジストリの規定値を越える場合False戻り値設定
    End Function
#End Region

    ''' <summary>
    ''' Converts with CInt, which rounds fractions to even, so "2.5" gives 2 and "3.5" gives 4.
    ''' Non-numeric or overflowing text such as "3000000000" is caught, leaving value at 0 and
    ''' returning False.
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

#Region "Property"
    ''' <summary>
    ''' When stateSelected names a variable that reads with rc 0 and parses, a nonzero value means
    ''' selected, and the result is cached in m_isSelected. A failed read returns the last cached
    ''' value. The getter never repaints; only the setter does.
    ''' </summary>
    Private Property IsSelected As Boolean
        Get
            Dim data As DataDef = StringToObj(SettingData)
            If Not (data.stateSelected = "") Then
                Dim rc As Integer
                Dim ValueText As String = "0"
                Dim Value As Integer = 0
                rc = VariableManager.Variable.GetValue(data.stateSelected, ValueText)
                If (rc = 0) AndAlso ParseIntValue(ValueText, Value) Then
                    If Value = 0 Then
                        m_isSelected = False
                    Else
                        m_isSelected = True
                    End If
                End If
            End If
            Return m_isSelected
        End Get
        Set(ByVal value As Boolean)
            Dim data As DataDef = StringToObj(SettingData)
            m_isSelected = value
            If m_isSelected Then
                Button.BackColor = Color.FromArgb(data.btnSltBackColor)
                UpdateDisplayText(data.textDataTypeSelected, data.textIdentSelected, data.textVariableSelected, True)
            Else
                Button.BackColor = Color.FromArgb(data.btnBackColor)
                UpdateDisplayText(data.textDataType, data.textIdent, data.textVariable, True)
            End If
        End Set
    End Property
    Private m_isSelected As Boolean = False

    ''' <summary>
    ''' Returns the variable's value when stateEnable names a variable that is readable, numeric and
    ''' parsable, and otherwise returns Button.Enabled. Reading never changes the button; only the
    ''' setter, usually through UpdateControlState, does.
    ''' </summary>
    Private Property IsEnable As Boolean
        Get
            Dim data As DataDef = StringToObj(SettingData)
            If Not (data.stateEnable = "") Then
                Dim rc As Integer
                Dim Value As Integer = 0
                Dim ValueText As String = "1"
                rc = VariableManager.Variable.GetValue(data.stateEnable, ValueText)
                If (rc = 0) AndAlso IsNumeric(ValueText) AndAlso ParseIntValue(ValueText, Value) Then
                    Return (0 <> Value)
                End If
            End If
            Return Button.Enabled
        End Get
        Set(ByVal value As Boolean)
            Button.Enabled = value
        End Set
    End Property
    ''' <summary>
    ''' Holds no stored state: the getter derives an action from the sign of the variable's value,
    ''' and the setter performs it at once. Because NoAction does nothing, reassigning with no
    ''' variable leaves the stacking order untouched.
    ''' </summary>
    Private Property ZOrder As ZorderAction
        Get
            Dim data As DataDef = StringToObj(SettingData)
            If Not (data.stateZOrder = "") Then
                Dim rc As Integer
                Dim ValueText As String = "0"
                rc = VariableManager.Variable.GetValue(data.stateZOrder, ValueText)
                If (rc = 0) AndAlso IsNumeric(ValueText) Then
                    Dim value As Integer = 0
                    If ParseIntValue(ValueText, value) Then
                        If 0 < value Then
                            Return ZorderAction.BringToFront
                        ElseIf 0 > value Then
                            Return ZorderAction.SendToBack
                        End If
                    End If
                End If
            End If
            Return ZorderAction.NoAction
        End Get
        Set(ByVal value As ZorderAction)
            Select Case (value)
                Case ZorderAction.BringToFront
                    BringToFront()
                Case ZorderAction.SendToBack
                    SendToBack()
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Applies enabled, then selected (which repaints color and text), then z-order.
    ''' </summary>
    Private Sub UpdateControlState(ByVal enable As Boolean, ByVal selected As Boolean, ByVal newZOrder As ZorderAction)
        IsEnable = enable
        IsSelected = selected
        ZOrder = newZOrder
    End Sub
    ''' <summary>
    ''' Runs the access check, then the optional measurement stop, then the write. Each step can end
    ''' the click early without writing.
    ''' </summary>
    Private Sub Button_Click(sender As Object, e As EventArgs) Handles Button.Click
        Dim data As DataDef = StringToObj(SettingData)
        If Not String.IsNullOrEmpty(data.securityIdent) Then
            ' A result of 0 denies access, so the login dialog is shown while measurement stopping
            ' is locked, and the lock is released once the dialog closes.
            If (CheckAccessControl(data.securityIdent) = 0) Then
                FZ_PanDAForm.FZ_PanDAForm.LockMeasureStop(-1)
                Dim Result As DialogResult = FZ_CustomControl.LoginDialog.Show(data.securityIdent)
                FZ_PanDAForm.FZ_PanDAForm.UnlockMeasureStop()
                If Result = Windows.Forms.DialogResult.Cancel Then
                    Return
                End If
            End If
            ' Checked again because closing the login dialog without Cancel does not guarantee
            ' that the user now has access.
            If (CheckAccessControl(data.securityIdent) = 0) Then
                Return
            End If
        End If

        If String.IsNullOrEmpty(data.dataIdent) Then
            Return
        End If
        If data.busyOn Then
            ' A nonzero result from MeasureStop means measurement could not be stopped. A message
            ' is shown, nothing is written, and measurement is not restarted.
            If (FZ_PanDAForm.FZ_PanDAForm.MeasureStop(0) <> 0) Then
                Using MsgHndl As New MsgFile("MDI_SetDataBtn")
                    FZ_CustomControl.MessageDialog.Show(MsgHndl.GetText("RemoteEdit"))
                End Using
            Else
                ParamTypeFunction(data)
                FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
            End If
        Else
            ParamTypeFunction(data)
        End If
    End Sub

    ''' <summary>
    ''' Dispatches the write by paramType; any value outside ParamType writes nothing.
    ''' </summary>
    Private Sub ParamTypeFunction(ByVal dataSet As DataDef)
        Select Case (dataSet.paramType)
            Case ParamType.UnitData
                ' If the unit cannot be resolved, GetUnitNo returns -1 and that value is passed on
                ' unchanged.
                Dim unitNo As Integer = GetUnitNo(dataSet.unitName)
                If IsNumeric(dataSet.dataIdent) Then
                    SetUnitData(unitNo, CInt(dataSet.dataIdent), dataSet.data)
                Else
                    SetUnitData(unitNo, dataSet.dataIdent, dataSet.data)
                End If
            Case ParamType.SceneVariable
                Dim mgr As New VariableManager.SceneVariableAPI()

                Try
                    ' If the identifier parses as a scene variable, the write goes through the
                    ' generic variable API with the "SC." prefix. If parsing yields Nothing or
                    ' throws, the write goes directly through the scene API.
                    Dim SceneVariable As VariableManager.Variable = VariableManager.Variable.Parse(mgr, dataSet.dataIdent)
                    If (SceneVariable IsNot Nothing) Then
                        VariableManager.Variable.SetValue("SC." & dataSet.dataIdent, dataSet.data)
                    Else
                        mgr.SetValue(dataSet.dataIdent, dataSet.data)
                    End If
                Catch ex As Exception
                    mgr.SetValue(dataSet.dataIdent, dataSet.data)
                End Try

            Case ParamType.GlobalData
                SetGlobalData(dataSet.dataIdent, dataSet.data)
            Case ParamType.SystemData
                SetSystemData(dataSet.systemDataIdent0, dataSet.dataIdent, dataSet.data)
            Case ParamType.SystemVariable
                ' System variables are addressed through the generic variable API with the "SY."
                ' prefix.
                VariableManager.Variable.SetValue("SY." & dataSet.dataIdent, dataSet.data)
        End Select
    End Sub

    ''' <summary>
    ''' Resolves a unit in three steps: a numeric name is used as-is, then the scene data key
    ''' "unitLabel:" plus the name is tried, then unit titles are compared one by one
    ''' (case-sensitive). For example, "2" gives 2, and "Inspect" gives its label's number or the
    ''' index of the first unit titled "Inspect". With no match it returns -1.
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
        GetUnitNo = -1
        For unit = 0 To GetUnitCount() - 1
            If String.Compare(unitName, GetUnitTitle(unit)) = 0 Then
                GetUnitNo = unit
                Exit For
            End If
        Next
    End Function

#End Region

#Region "表示更新"
    ''' <summary>
    ''' The update flag gates only the String branch; the Variable branch always runs. A dataType
    ''' that is neither value leaves the caption unchanged. Every failure shows "#ERROR".
    ''' </summary>
    Private Sub UpdateDisplayText(ByVal dataType As TextDataType, ByVal textIdent As String, ByVal variable As String, ByVal update As Boolean)
        Dim stateValue As String = ""
        If (dataType = TextDataType.String) AndAlso (True = update) Then
            If String.IsNullOrEmpty(textIdent) Then
                Button.Text = "#ERROR"
            ElseIf Mid(textIdent, textIdent.Length) = "$" Then
                GetSceneData(textIdent, stateValue)
                If Not String.IsNullOrEmpty(stateValue) Then
                    Button.Text = AppFrameLib.MessageManager.ConvertToLocalizedText(stateValue)
                Else
                    Button.Text = "#ERROR"
                End If
            Else
                Button.Text = AppFrameLib.MessageManager.ConvertToLocalizedText(textIdent)
            End If
        ElseIf dataType = TextDataType.Variable Then
            If String.IsNullOrEmpty(variable) Then
                Button.Text = "#ERROR"
            Else
                Dim rc As Integer
                Dim ValueText As String = ""
                ' Only rc 0 counts as a successful read; any other return code shows "#ERROR"
                ' instead of a value.
                rc = VariableManager.Variable.GetValue(variable, ValueText)
                If (rc = 0) Then
                    Button.Text = AppFrameLib.MessageManager.ConvertToLocalizedText(ValueText)
                Else
                    Button.Text = "#ERROR"
                End If
            End If
        End If
    End Sub
#End Region

#Region "フォント種別"
    ''' <summary>
    ''' Combines flags using the System.Drawing.FontStyle bit values: Bold 1, Italic 2, Underline 4,
    ''' Strikeout 8. For example, bold with underline gives 1 Or 4 = 5. The dataSet argument is not
    ''' modified.
    ''' </summary>
    Public Shared Function GetFontStyle(ByRef dataSet As DataDef) As FontStyle
        Dim style As System.Drawing.FontStyle = (If(dataSet.fontStyleBold, 1, 0) Or If(dataSet.fontStyleItalic, 2, 0) Or If(dataSet.fontStyleUnderLine, 4, 0) Or If(dataSet.fontStyleStrikeout, 8, 0))
        Return style
    End Function
#End Region

End Class

''' <summary>
''' Each numbered subclass, from SetDataBtn_1 through SetDataBtn_40, inherits all behavior unchanged
''' and shadows DefaultSetting only to return the base class's default JSON for its own type name.
''' </summary>
Public Class SetDataBtn_1 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_2 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_3 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_4 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_5 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_6 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_7 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_8 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_9 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_10 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_11 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_12 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_13 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_14 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_15 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_16 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_17 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_18 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_19 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_20 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_21 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_22 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_23 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_24 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_25 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_26 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_27 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_28 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_29 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_30 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_31 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_32 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_33 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_34 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_35 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_36 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_37 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_38 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_39 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class SetDataBtn_40 : Inherits SetDataBtn
    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return SetDataBtn.DefaultSetting
        End Get
    End Property
End Class
