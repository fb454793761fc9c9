' Implements a configurable button that launches a separate dialog executable with a "DialogStart
' ID=..." command when clicked. Around that launch it can pause and restart measurement and run
' scene sub-routines before and after. Settings are a JSON string in the inherited SettingData,
' built and parsed by ObjToString and StringToObj from the nested DataDef contract. The state
' properties, the click handler and the event handlers each parse that string again instead of
' caching it. Enabled, selected and z-order state come from named variables read through
' Variable.GetValue, or from option events addressed by control ID, and UpdateControlState applies
' them to the Button together.
Imports FZ_PanDA
Imports FZ_PanDAForm
Imports FZ_CustomControl
Imports FZ_FormBase
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Json
Imports System.IO
Imports System.Text
Imports VariableManager
Imports AppFrameLib

''' <summary>
''' Base of the numbered button types at the end. It relies on SettingData, the Button control and
''' the overridable *Proc hooks, which are not declared in this class.
''' </summary>
Public Class ExecuteBtn

#Region "Declarations"

    ''' <summary>
    ''' Every font rebuild in SettingDataChange uses this fixed face name; only the size and style
    ''' come from the settings.
    ''' </summary>
    Public Const DefaultFontName As String = "ＭＳ ゴシック"
    ''' <summary>
    ''' Written into DefaultSetting as the initial fontSize.
    ''' </summary>
    Public Const DefaultFontSize As Integer = 10

#Region "Enumerates"

#Region "Data type"
    ''' <summary>
    ''' These members match the 0/1/2 integers stored in DataDef.dataType, although Button_Click
    ''' compares those integers directly rather than through this enum.
    ''' </summary>
    Public Enum DataType As Integer
        [String]
        SceneVariable
        SystemVariable
    End Enum
#End Region

#Region "Zorder Action"
    ''' <summary>
    ''' Produced by the ZOrder getter from the sign of a variable. NoAction leaves the stacking
    ''' order unchanged when assigned.
    ''' </summary>
    Public Enum ZorderAction As Integer
        NoAction = 0
        BringToFront = 1
        SendToBack = 2
    End Enum
#End Region

#Region "Option event"
    ''' <summary>
    ''' Used only as a filter: OptionEventProc ignores any eventNo that is not one of these three
    ''' values, and which of the three matched makes no difference to the handling.
    ''' </summary>
    Private Enum OptionEvent
        All = 224
        Local = 480
        Remote = 736
    End Enum

    ''' <summary>
    ''' The thousands part of an option-event parameter; the remainder Mod 1000 is the target
    ''' control ID. For example, parameter 2005 means Display for control 5, and 4012 means SelColor
    ''' for control 12.
    ''' </summary>
    Private Enum OptionEventParam
        Active = 0
        Inactive = 1000
        Display = 2000
        Hide = 3000
        SelColor = 4000
        UnSelColor = 5000
        Update = 6000
    End Enum
#End Region

#Region "Text Data Type"
    ''' <summary>
    ''' Tells UpdateDisplayText whether the caption source is a dictionary ident or scene data name
    ''' (String) or a variable name (Variable).
    ''' </summary>
    Public Enum TextDataType As Integer
        [String] = 0
        Variable
    End Enum
#End Region
#End Region

    ''' <summary>
    ''' Copied from the settings in SettingDataChange and compared with parameter Mod 1000, so
    ''' option events only act on the button whose ID matches. It stays 0 until settings are first
    ''' applied.
    ''' </summary>
    Private myControlID As Integer = 0

    ''' <summary>
    ''' Last applied selection. The IsSelected getter returns it when no selection variable is
    ''' configured, or when reading or parsing that variable fails.
    ''' </summary>
    Private m_isSelected As Boolean = False

#End Region

#Region "Form basic properties"

#Region "Constructor"
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
#End Region

#End Region

#Region "Data"

#Region "Setting form"

    ' この型の値をシリアライズすることで設定が保存される
    <DataContract()> Public Class DataDef
        ' Executeボタン設定
        ' データ取得種類 String(0) / SceneVariable(1) / SystemVariable(2)
        <DataMember()> Public dataType As Integer
        ' dataType=1(SceneVariable) / 2(SystemVariable)の場合の変数名
        <DataMember()> Public variableName As String
        ' Dialog ID("")
        <DataMember()> Public dialogId As String
        ' Modeless
        <DataMember()> Public modeless As Boolean
        ' Measure Stop(True)
        <DataMember()> Public measureStop As Boolean
        ' Pre function("")
        <DataMember()> Public preFunc As String
        ' Post function("")
        <DataMember()> Public postFunc As String
        ' 制御ID
        <DataMember()> Public controlID As Integer

        ' Control state
        ' 有効状態変数名
        <DataMember()> Public stateEnable As String
        ' 選択状態変数名
        <DataMember()> Public stateSelected As String
        ' 表示状態変数名
        <DataMember()> Public stateZOrder As String
        ' Initial Active
        <DataMember()> Public initialActive As Boolean

        ' Display
        ' Text データ種類 String(0) / Variable(1)
        <DataMember()> Public textDataType As Integer
        ' StringDataの場合　Message Dictionaryからテキストを取得するときのIdent
        <DataMember()> Public textIdent As String
        ' StringDataの場合　Message Dictionaryのファイル番号
        ' VariableDataの場合　変数名
        <DataMember()> Public textVariable As String

        ' 選択中Text データ種類 String(0) / Variable(1)
        <DataMember()> Public textDataTypeSelected As Integer
        ' 選択中StringDataの場合　Message Dictionaryからテキストを取得するときのIdent
        <DataMember()> Public textIdentSelected As String
        ' 選択中StringDataの場合　Message Dictionaryのファイル番号
        ' 選択中VariableDataの場合　変数名
        <DataMember()> Public textVariableSelected As String

        ' Font Size(10)
        <DataMember()> Public fontSize As Integer
        ' Font Style Bold
        <DataMember()> Public fontStyleBold As Boolean
        ' Font Style Italic
        <DataMember()> Public fontStyleItalic As Boolean
        ' Font Style UnderLine
        <DataMember()> Public fontStyleUnderLine As Boolean
        ' Font Style Strikeout
        <DataMember()> Public fontStyleStrikeout As Boolean

        ' ボタン通常時文字色
        <DataMember()> Public btnForeColor As Integer
        ' ボタン通常時背景色
        <DataMember()> Public btnBackColor As Integer
        ' ボタン選択時背景色
        <DataMember()> Public btnSltBackColor As Integer

    End Class

    ''' <summary>
    ''' Builds a DataDef filled with defaults and returns it as JSON, which serves as the starting
    ''' SettingData for a new button. The numbered subclasses forward to this property.
    ''' </summary>
    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            Dim ret As DataDef
            ret = New DataDef()

            ret.dataType = 0
            ret.dialogId = ""
            ret.modeless = False
            ' With measureStop True, a modal launch first stops measurement and restarts it after
            ' the dialog call.
            ret.measureStop = True
            ret.preFunc = ""
            ret.postFunc = ""
            ret.controlID = 0

            ' Control state
            ret.stateEnable = ""
            ret.stateSelected = ""
            ret.stateEnable = ""
            ret.stateSelected = ""
            ret.stateZOrder = ""
            ' The button starts enabled after settings load, unless a configured enable variable
            ' says otherwise.
            ret.initialActive = True

            ' Display
            ret.textDataType = 0
            ret.textIdent = ""
            ret.textVariable = ""

            ret.textDataTypeSelected = 0
            ret.textIdentSelected = ""
            ret.textVariableSelected = ""

            ' Font
            ret.fontSize = DefaultFontSize
            ret.fontStyleBold = False
            ret.fontStyleItalic = False
            ret.fontStyleUnderLine = False
            ret.fontStyleStrikeout = False

            ' ボタンの初期色設定
            ret.btnForeColor = &HFF101010
            ret.btnBackColor = System.Windows.Forms.Control.DefaultBackColor.ToArgb
            ret.btnSltBackColor = System.Windows.Forms.Control.DefaultBackColor.ToArgb

            ' ObjToString returns Nothing only when the JSON exceeds the chkSettingLen limit.
            Return ObjToString(ret)
        End Get

    End Property

    ''' <summary>
    ''' Runs when the settings string changes. It applies the control ID, font and text colour, then
    ''' resets the button to its initial active state and to unselected.
    ''' </summary>
    Protected Overrides Sub SettingDataChange()
        Dim dataSet As DataDef

        MyBase.SettingDataChange()

        dataSet = StringToObj(SettingData)

        ' Stored before anything else so that option events arriving afterwards are matched
        ' against the new ID.
        myControlID = dataSet.controlID
        ' フォントの変更
        Button.Font = New System.Drawing.Font(DefaultFontName, CType(dataSet.fontSize, Single), GetFontStyle(dataSet))
        ' ボタン通常時文字色
        Button.ForeColor = Drawing.Color.FromArgb(dataSet.btnForeColor)

        ' Setting IsSelected to False on the next line also repaints the unselected background
        ' colour and caption.
        IsEnable = dataSet.initialActive
        IsSelected = False
        ' The arguments are the getters, so a configured state variable overrides the values just
        ' assigned. Without variables they echo those values back, and assigning IsSelected again
        ' refreshes the colour and caption.
        UpdateControlState(IsEnable, IsSelected, ZOrder)

    End Sub

    ''' <summary>
    ''' After a layout change, only the state that has no backing variable is reset. Variable-backed
    ''' state is re-read later by the measure hooks.
    ''' </summary>
    Public Overrides Sub LayoutChangeProc()
        Dim dataSet As DataDef

        MyBase.LayoutChangeProc()

        dataSet = StringToObj(SettingData)

        ' 状態変数の設定がされていない場合はボタンの有効/無効状態を初期状態に戻す
        If dataSet.stateEnable = "" Then
            IsEnable = dataSet.initialActive
        End If
        ' 状態変数の設定がされていない場合はボタン選択状態をオフにする
        If dataSet.stateSelected = "" Then
            IsSelected = False
        End If

    End Sub

    Protected Overrides Sub MakeSettingData()
        MyBase.MakeSettingData()
    End Sub

    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
    End Sub

#End Region

#Region "Setting File Serialize"

    ''' <summary>
    ''' Serialises to UTF-8 JSON. It returns Nothing when obj is Nothing, and also when
    ''' chkSettingLen rejects the length, after first showing an error dialog.
    ''' </summary>
    Public Overloads Shared Function ObjToString(obj As DataDef) As String
        Dim jsonSer As DataContractJsonSerializer
        Dim str As MemoryStream
        Dim strData As String

        jsonSer = New DataContractJsonSerializer(GetType(DataDef))

        str = New MemoryStream()

        If obj IsNot Nothing Then
            jsonSer.WriteObject(str, obj)
            strData = Encoding.UTF8.GetString(str.ToArray())
            If chkSettingLen(strData) = True Then
                Return strData
            Else
                MessageDialog.Show("Failed to save setting data." + vbCrLf & "Setting data is too long.")
            End If
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Returns Nothing for a null or empty string. Any deserialisation exception is caught,
    ''' reported in a dialog, and also gives Nothing. The callers in this class use the result
    ''' directly, so they expect SettingData to hold valid JSON.
    ''' </summary>
    Public Overloads Shared Function StringToObj(strData As String) As DataDef
        Dim str As MemoryStream
        Dim jsonSer As DataContractJsonSerializer
        Dim obj As DataDef

        If String.IsNullOrEmpty(strData) Then
            Return Nothing
        End If

        Try
            str = New MemoryStream(Encoding.UTF8.GetBytes(strData))

            jsonSer = New DataContractJsonSerializer(GetType(DataDef))

            obj = CType(jsonSer.ReadObject(str), DataDef)

            ' データメンバの補正
            If obj.dialogId Is Nothing Then obj.dialogId = ""
            ' JSON members that are absent come back as Nothing. These strings are normalised to
            ' empty so that later string building and comparisons see "".
            If obj.preFunc Is Nothing Then obj.preFunc = ""
            If obj.postFunc Is Nothing Then obj.postFunc = ""
            If obj.textIdent Is Nothing Then obj.textIdent = ""

            Return obj
        Catch
            MessageDialog.Show("Failed to load setting data.")
        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Estimates the full stored entry: a "LayoutSettingX_X=" key, the assembly file name, the
    ''' namespace and the type name, each followed by one separator, plus 20 characters for a length
    ''' field. Example: file name 20, namespace 10 and "ExecuteBtn" 10 give 17+20+1+10+1+10+1+20 =
    ''' 80, so data up to 999,919 characters passes.
    ''' </summary>
    Public Shared Function chkSettingLen(str As String) As Boolean
        Dim dataLen As Integer
        Dim dllname As String
        Dim myType As Type

        dllname = IO.Path.GetFileName(Reflection.Assembly.GetExecutingAssembly().Location)

        ' This is fixed to ExecuteBtn, so the numbered subclasses are measured with the base
        ' type's name.
        myType = GetType(ExecuteBtn)

        ' 区切り文字とデータ長表記のためのマージン(1 + 20 バイト)を含める
        dataLen = "LayoutSettingX_X=".Length + dllname.Length + 1 + myType.Namespace.Length + 1 + myType.Name.Length + 1 + 20

        If dataLen + str.Length < 1000000 Then
            Return True
        End If

        Return False

    End Function
#End Region

#Region "Value conversion"
    ''' <summary>
    ''' Converts the string with CInt. Fractional text is rounded, so "2.5" becomes 2 and "1.5"
    ''' becomes 2. It returns False when conversion throws.
    ''' </summary>
    Private Function ParseIntValue(valueString As String, ByRef value As Integer) As Boolean
        Try
            value = CInt(valueString)
        Catch ex As Exception
            value = Nothing
            Return False
        End Try
        Return True
    End Function
#End Region

#End Region

#Region "Control operation"

#Region "State"
    ''' <summary>
    ''' The getter reads the selection variable when one is named. Nonzero means selected; for
    ''' example "3" gives True and "0" gives False. That result also updates m_isSelected.
    ''' Unreadable or non-integer values keep the previous cached result. The setter does not write
    ''' the variable; it only caches the value and repaints the background and caption for that
    ''' state.
    ''' </summary>
    Private Property IsSelected As Boolean
        Get
            Dim dataSet As DataDef = StringToObj(SettingData)
            Dim resultInteger As Integer = Nothing

            If dataSet.stateSelected <> "" Then

                Dim initialValue As String = "0"
                Dim rtc As Integer = Nothing
                ' The code treats a return of 0 as success and then uses the string filled in
                ' through the ByRef argument.
                rtc = Variable.GetValue(dataSet.stateSelected, initialValue)
                If rtc = 0 Then
                    If ParseIntValue(initialValue, resultInteger) Then
                        If resultInteger = 0 Then
                            m_isSelected = False
                        Else
                            m_isSelected = True
                        End If
                    End If
                End If
            End If
            Return m_isSelected
        End Get
        Set(value As Boolean)
            Dim dataSet As DataDef = StringToObj(SettingData)
            m_isSelected = value
            If m_isSelected Then
                Button.BackColor = Drawing.Color.FromArgb(dataSet.btnSltBackColor)
                UpdateDisplayText(CType(dataSet.textDataTypeSelected, TextDataType), dataSet.textIdentSelected, dataSet.textVariableSelected, True)
            Else
                Button.BackColor = Drawing.Color.FromArgb(dataSet.btnBackColor)
                UpdateDisplayText(CType(dataSet.textDataType, TextDataType), dataSet.textIdent, dataSet.textVariable, True)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nonzero in the enable variable means enabled. Without a variable, or when the read or parse
    ''' fails, the getter reports the Button's current Enabled value. The setter only changes
    ''' Button.Enabled.
    ''' </summary>
    Private Property IsEnable As Boolean
        Get
            Dim dataSet As DataDef = StringToObj(SettingData)
            Dim resultInteger As Integer = 0
            Dim rtn As Integer
            Dim initialValue As String = "1"

            If dataSet.stateEnable <> "" Then
                rtn = Variable.GetValue(dataSet.stateEnable, initialValue)
                ' IsNumeric is checked first so that text like "abc" falls back to Button.Enabled
                ' without going through a conversion exception.
                If rtn = 0 AndAlso IsNumeric(initialValue) AndAlso ParseIntValue(initialValue, resultInteger) Then
                    Return resultInteger <> 0
                End If
            End If
            Return Button.Enabled
        End Get
        Set(value As Boolean)
            Button.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' Maps the sign of the z-order variable: positive means BringToFront, negative means
    ''' SendToBack, and zero, unset or unreadable means NoAction. For example, "-1" gives
    ''' SendToBack. Assigning NoAction to the setter does nothing.
    ''' </summary>
    Private Property ZOrder As ZorderAction
        Get
            Dim dataSet As DataDef = StringToObj(SettingData)
            Dim resultInteger As Integer = 0

            If dataSet.stateZOrder <> "" Then
                Dim initialValue As String = "0"
                Dim rtn As Integer
                rtn = Variable.GetValue(dataSet.stateZOrder, initialValue)
                If rtn = 0 AndAlso IsNumeric(initialValue) AndAlso ParseIntValue(initialValue, resultInteger) Then
                    If resultInteger > 0 Then
                        Return ZorderAction.BringToFront
                    ElseIf resultInteger < 0 Then
                        Return ZorderAction.SendToBack
                    End If
                End If
            End If
            Return ZorderAction.NoAction
        End Get

        Set(value As ZorderAction)
            Select Case value
                Case ZorderAction.BringToFront
                    BringToFront()
                Case ZorderAction.SendToBack
                    SendToBack()
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Applies the state in a fixed order: enabled, then selected (which repaints colour and
    ''' caption), then z-order.
    ''' </summary>
    Private Sub UpdateControlState(enable As Boolean, selected As Boolean, zorderValue As ZorderAction)
        IsEnable = enable
        IsSelected = selected
        ZOrder = zorderValue
    End Sub
#End Region

    ' クリックハンドラ
    Private Sub Button_Click(sender As Object, e As EventArgs) Handles Button.Click
        Dim strCmd As String
        ' Resolves the dialog ID, runs the pre function, launches the dialog executable beside the
        ' application with a built command line, then runs the post function for modal launches.
        Dim dataSet As DataDef = StringToObj(SettingData)

        Dim strDialogID As String = ""

        ' 0 uses the stored dialogId. 1 and 2 read variableName with an "SC." or "SY." prefix. Any
        ' other dataType leaves the ID empty.
        Select Case dataSet.dataType
            Case 0
                strDialogID = dataSet.dialogId
            Case 1
                Variable.GetValue("SC." + dataSet.variableName, strDialogID)
            Case 2
                Variable.GetValue("SY." + dataSet.variableName, strDialogID)
        End Select

        Try
            ' Setting "gosub" hands preFunc to the scene. Exceptions are swallowed so that the
            ' dialog is still launched.
            FZ_FormBase.FZ_FormBase.SetSceneData("gosub", dataSet.preFunc)
        Catch ex As Exception
        End Try

        ' ダイアログの実行ファイルは関連のDialogIDから選ばれ実行されるので、CustomDialog.exeのみを呼び出す。
        Dim dialog As String = Path.Combine(My.Application.Info.DirectoryPath, "CustomDialog.exe")

        ' Example: ID "12" with measureStop False and modeless False gives "DialogStart ID=12
        ' NoMeasureStop". With modeless True and measureStop True it gives "DialogStart ID=12
        ' Modeless".
        strCmd = String.Format("DialogStart ID={0}", strDialogID)
        If dataSet.measureStop = False Then
            strCmd = strCmd + " NoMeasureStop"
        End If
        If dataSet.modeless = True Then
            ' modeless
            strCmd = strCmd + " Modeless"
            ' The modeless path uses Execute2 and does not stop measurement here. A post function
            ' is not run for it either.
            FZ_FormBase.FZ_FormBase.Execute2(dialog, strCmd)
        ElseIf dataSet.measureStop Then
            ' A nonzero result from MeasureStop aborts the click after showing the "RemoteEdit"
            ' message. Neither the dialog nor the post function runs.
            If FZ_PanDAForm.FZ_PanDAForm.MeasureStop(0) <> 0 Then
                Using msg As MsgFile = New MsgFile("MDI_ExecuteBtn")
                    MessageDialog.Show(msg.GetText("RemoteEdit"))
                End Using
                Return
            End If

            FZ_FormBase.FZ_FormBase.Execute(dialog, strCmd)
            ' Measurement is restarted after the Execute call, and before the post function runs.
            FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
        Else
            FZ_FormBase.FZ_FormBase.Execute(dialog, strCmd)
        End If

        Try
            If dataSet.modeless = False Then
                ' The post function runs only for modal launches, including the path where
                ' measureStop is False.
                FZ_FormBase.FZ_FormBase.SetSceneData("gosub", dataSet.postFunc)
            End If
        Catch ex As Exception
        End Try

    End Sub

#Region "Display control"

    ''' <summary>
    ''' For String captions, which are only handled when Update is True: an empty ident shows
    ''' "#ERROR"; an ident ending in "$" is read as scene data and then localised, for example
    ''' "Caption$"; any other ident is localised directly. For Variable captions, the variable's
    ''' value is localised, and a failed read shows "#ERROR". The variableName argument is not
    ''' consulted for String captions.
    ''' </summary>
    Private Sub UpdateDisplayText(dataType As TextDataType, textIdent As String, variableName As String, Update As Boolean)
        Dim ret As Integer
        Dim stringValue As String = ""

        If dataType = TextDataType.String And Update Then
            If String.IsNullOrEmpty(textIdent) Then
                Button.Text = "#ERROR"
                Exit Sub
            ElseIf Mid(textIdent, textIdent.Length) = "$" Then
                ' シーン変数
                FZ_FormBase.FZ_FormBase.GetSceneData(textIdent, stringValue)
                If Not String.IsNullOrEmpty(stringValue) Then
                    Button.Text = AppFrameLib.MessageManager.ConvertToLocalizedText(stringValue)
                Else
                    Button.Text = "#ERROR"
                End If
            Else
                ' キャプションをディクショナリから取得
                Button.Text = AppFrameLib.MessageManager.ConvertToLocalizedText(textIdent)
            End If
        ElseIf dataType = TextDataType.Variable Then
            If String.IsNullOrEmpty(variableName) Then
                Button.Text = "#ERROR"
                Exit Sub
            Else
                ret = Variable.GetValue(variableName, stringValue)
                If ret = 0 Then
                    Button.Text = AppFrameLib.MessageManager.ConvertToLocalizedText(stringValue)
                Else
                    Button.Text = "#ERROR"
                End If
            End If
        End If

    End Sub

#End Region

#Region "General"
    ''' <summary>
    ''' ORs together the flag of each enabled style. With all four False the result is 0, which is
    ''' Regular. Bold with Underline gives Bold Or Underline.
    ''' </summary>
    Public Shared Function GetFontStyle(ByRef dataSet As DataDef) As System.Drawing.FontStyle
        Dim fs As Drawing.FontStyle = CType(CType(If(dataSet.fontStyleBold, System.Drawing.FontStyle.Bold, 0), System.Drawing.FontStyle) _
                                 Or CType(If(dataSet.fontStyleItalic, System.Drawing.FontStyle.Italic, 0), System.Drawing.FontStyle) _
                                 Or CType(If(dataSet.fontStyleUnderLine, System.Drawing.FontStyle.Underline, 0), System.Drawing.FontStyle) _
                                 Or CType(If(dataSet.fontStyleStrikeout, System.Drawing.FontStyle.Strikeout, 0), System.Drawing.FontStyle), System.Drawing.FontStyle)

        Return fs
    End Function

#End Region

#End Region

#Region "Event handlers"

    ''' <summary>
    ''' Splits parameter into a control ID (Mod 1000) and an action (the remainder). Example:
    ''' parameter 4007 with myControlID 7 and eventNo 480 selects the button. The same parameter
    ''' with ID 8 is ignored.
    ''' </summary>
    Public Overrides Sub OptionEventProc(eventNo As Integer, parameter As Integer)
        Dim dataSet As DataDef

        Dim paramControlID As Integer = parameter Mod 1000

        ' 自ControlID以外は処理をしない
        If paramControlID <> myControlID Then
            Return
        End If

        ' 定義されていないイベントは処理しない
        If Not [Enum].IsDefined(GetType(OptionEvent), eventNo) Then
            Return
        End If

        dataSet = StringToObj(SettingData)

        ' Subtracting the ID leaves an exact multiple of 1000 for positive parameters, which is
        ' then matched against OptionEventParam. Unlisted multiples, such as 7000, fall through
        ' and do nothing.
        Dim paramEvent As Integer = parameter - paramControlID

        Select Case paramEvent
            Case OptionEventParam.Active
                IsEnable = True
            Case OptionEventParam.Inactive
                ' Events "Active" and "DisActive" from different Optional Events can apply to a control
                IsEnable = False

            Case OptionEventParam.Display
                ZOrder = ZorderAction.BringToFront
            Case OptionEventParam.Hide
                ZOrder = ZorderAction.SendToBack
            Case OptionEventParam.SelColor
                IsSelected = True
            Case OptionEventParam.UnSelColor
                IsSelected = False
            Case OptionEventParam.Update
                ' The getter re-reads the selection variable, and assigning the result back
                ' repaints the colour and caption to match it.
                IsSelected = IsSelected
        End Select

    End Sub

    Public Overrides Sub MeasureInitProc()
        MyBase.MeasureInitProc()
        ' At measurement initialisation, variable-backed state is read again and applied to the
        ' Button.
        UpdateControlState(IsEnable, IsSelected, ZOrder)
    End Sub

    Public Overrides Sub MeasureDispProc()
        MyBase.MeasureDispProc()
        ' Each display cycle re-parses the settings and re-reads up to three state variables
        ' before reapplying state.
        UpdateControlState(IsEnable, IsSelected, ZOrder)
    End Sub

    Public Overrides Sub SceneChangeProc(initial As Boolean)
        MyBase.SceneChangeProc(initial)
    End Sub

#End Region

End Class

''' <summary>
''' Each numbered subclass adds no behaviour. Its shadowing DefaultSetting forwards to the base, so
''' a lookup of DefaultSetting on any numbered type returns the same JSON defaults.
''' </summary>
Public Class ExecuteBtn_1
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_2
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_3
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_4
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_5
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_6
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_7
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_8
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_9
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_10
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_11
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_12
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_13
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_14
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_15
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_16
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_17
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_18
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_19
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_20
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_21
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_22
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_23
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_24
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_25
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_26
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_27
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_28
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_29
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_30
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_31
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_32
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_33
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_34
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_35
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_36
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_37
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_38
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

Public Class ExecuteBtn_39
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class

''' <summary>
''' Same forwarding as every numbered type above. Only the class name differs, and chkSettingLen
''' still measures against the base type's name.
''' </summary>
Public Class ExecuteBtn_40
    Inherits ExecuteBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return ExecuteBtn.DefaultSetting
        End Get
    End Property

End Class
