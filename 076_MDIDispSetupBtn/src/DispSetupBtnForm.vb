' Implements a button control that, when clicked, either opens the setup screen of a chosen unit
' or launches a tool from the core RA folder, and that shows its enabled, selected and Z-order
' state from scene variables. All settings live as a JSON string in SettingData; ObjToString and
' StringToObj convert between that string and DataDef, and nearly every member re-parses it on
' each call rather than caching it. SettingDataChange applies fonts and the initial state; the
' measure callbacks and OptionEventProc then update state through the IsEnable, IsSelected and
' ZOrder properties. Clicking stops measurement, runs the pre scene function, performs the action,
' runs the post function and restarts measurement, in that order. DispSetupBtn_1 to
' DispSetupBtn_17 are interchangeable subclasses that share the base defaults.
Option Strict On

Public Class DispSetupBtn

 ' 設定値で保持する値
#Region "データ構造"

    ''' <summary>
    ''' Serialized with DataContractJsonSerializer, so only members marked DataMember reach the
    ''' JSON. A field added without that attribute is lost each time the settings are stored and
    ''' reloaded.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    Public Class DataDef

        ' 共通情報
        <System.Runtime.Serialization.DataMember>
        Public setupUnitLabel As String         '選択方式の場合：設定画面を表示するユニットラベル名
        '                                       '直接指定方式の場合：  ""
        <System.Runtime.Serialization.DataMember>
        Public exToolCmdLine As String          '選択方式の場合：""
        '                                       '直接指定方式の場合：実行するコマンドライン
        <System.Runtime.Serialization.DataMember>
        Public opType As OpType                 '動作区分：0=対象を選択、1=直接指定
        ''' <summary>
        ''' Name passed to SetSceneData("gosub", ...) before the click action; a failure there is
        ''' swallowed so the action still runs.
        ''' </summary>
        <System.Runtime.Serialization.DataMember>
        Public preFunc As String                '実行前に実行されるシーンファンクション名
        <System.Runtime.Serialization.DataMember>
        Public postFunc As String               '実行後に実行されるシーンファンクション名
        ''' <summary>
        ''' Matched against the low three digits of an option event parameter in OptionEventProc, so
        ''' only values 0 to 999 can ever match.
        ''' </summary>
        <System.Runtime.Serialization.DataMember>
        Public controlID As Integer             'コントロールID
        ''' <summary>
        ''' Scene variable key read by the IsEnable getter; an empty string means the button's own
        ''' Enabled value is used instead.
        ''' </summary>
        <System.Runtime.Serialization.DataMember>
        Public stateEnable As String            '表示/非表示制御用シーンデータ取得先
        <System.Runtime.Serialization.DataMember>
        Public stateSelected As String          '選択状態制御用シーンデータ取得先
        <System.Runtime.Serialization.DataMember>
        Public stateZOrder As String            'Z-Order制御用シーンデータ取得先
        ''' <summary>
        ''' Copied into IsEnable by SettingDataChange. A scene variable named in stateEnable is read
        ''' again through the IsEnable getter straight afterwards and can override it.
        ''' </summary>
        <System.Runtime.Serialization.DataMember>
        Public initialActive As Boolean         '初期化時の状態(表示/非表示)情報 False=非表示(Inactive), True=表示(Active)

        ' 表示中情報 (経時表示)
        ' 背景色 (デフォルト色)
        <System.Runtime.Serialization.DataMember>
        Public textIdent As String              '表示用文字列テーブルID
        ''' <summary>
        ''' Selects which of textIdent or textVariable UpdateDisplayText uses; it is cast to
        ''' TextDataType, and a value other than 0 or 1 leaves the button text unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMember>
        Public textDataType As Integer          '表示する文字列のデータタイプ 0=文字列, 1=可変データ
        <System.Runtime.Serialization.DataMember>
        Public textVariable As String           '表示する文字列の取得元

        ' 表示中情報 (選択状態)
        ' 背景色 (選択時色)
        <System.Runtime.Serialization.DataMember>
        Public textIdentSelected As String      '表示用文字列テーブルID
        ''' <summary>
        ''' Same meaning as textDataType, but used only while the button is in the selected state.
        ''' </summary>
        <System.Runtime.Serialization.DataMember>
        Public textDataTypeSelected As Integer  '表示する文字列のデータタイプ 0=文字列, 1=可変データ
        <System.Runtime.Serialization.DataMember>
        Public textVariableSelected As String   '表示する文字列の取得元

        ' フォント情報
        <System.Runtime.Serialization.DataMember>
        Public fontSize As Integer              'フォントサイズ
        ''' <summary>
        ''' The four style flags are combined into one FontStyle value by GetFontStyle.
        ''' </summary>
        <System.Runtime.Serialization.DataMember>
        Public fontStyleBold As Boolean         'フォントスタイル 太字
        <System.Runtime.Serialization.DataMember>
        Public fontStyleItalic As Boolean       'フォントスタイル 斜体
        <System.Runtime.Serialization.DataMember>
        Public fontStyleUnderLine As Boolean    'フォントスタイル 下線
        <System.Runtime.Serialization.DataMember>
        Public fontStyleStrikeout As Boolean    'フォントスタイル 取り消し線
        ''' <summary>
        ''' Stored as ARGB integers from Color.ToArgb and turned back with Color.FromArgb.
        ''' </summary>
        <System.Runtime.Serialization.DataMember>
        Public btnForeColor As Integer          'ボタンテキストカラー
        <System.Runtime.Serialization.DataMember>
        Public btnBackColor As Integer          'ボタン背景カラー
        <System.Runtime.Serialization.DataMember>
        Public btnSltBackColor As Integer       'ボタン背景カラー(選択時)

    End Class

    ''' <summary>
    ''' Stored in DataDef.opType and dispatched on in Button_Click; any other value makes a click do
    ''' nothing.
    ''' </summary>
    Public Enum OpType
        DispSetupUnit = 0
        ExecuteExTool = 1
    End Enum
    ''' <summary>
    ''' OptionEventProc checks only membership in this enum with Enum.IsDefined, so all three event
    ''' numbers are handled alike.
    ''' </summary>
    Private Enum OptionEvent
        All = 224
        Local = 480
        Remote = 736
    End Enum
    ''' <summary>
    ''' Each value is a multiple of 1000. The low three digits of an event parameter hold the
    ''' control ID, and subtracting them leaves one of these action codes.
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
    Public Enum TextDataType
        [String] = 0
        Variable = 1
    End Enum

    ''' <summary>
    ''' Results of the ZOrder getter: a positive scene value maps to BringToFront, a negative one to
    ''' SendToBack, and anything else to NoAction.
    ''' </summary>
    Public Enum ZorderAction
        NoAction = 0
        BringToFront = 1
        SendToBack = 2
    End Enum

#End Region

    ''' <summary>
    ''' デフォルトフォント名称
    ''' </summary>
    Public Const DefaultFontName As String = "ＭＳ ゴシック"
    ''' <summary>
    ''' デフォルトフォントサイズ
    ''' </summary>
    ''' <remarks></remarks>
    Public Const DefaultFontSize As Integer = 10
    ''' <summary>
    ''' コントロールID
    ''' </summary>
    Private myControlID As Integer = 0
    ''' <summary>
    ''' Holds the last selection state. The IsSelected getter returns it whenever stateSelected is
    ''' empty or its scene value cannot be read or parsed.
    ''' </summary>
    Private m_isSelected As Boolean = False

#Region "初期化"
    ''' <summary>
    ''' Only builds the designer controls; settings are applied later, when SettingDataChange runs.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' 設定データ初期化
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            ' Starts the button as enabled and unselected in setup-unit mode, with empty text
            ' sources; the empty textIdent makes UpdateDisplayText show "#ERROR" until one is set.
            Dim iniData As New DataDef()

            iniData.setupUnitLabel = ""
            iniData.exToolCmdLine = ""
            iniData.opType = OpType.DispSetupUnit
            iniData.preFunc = ""
            iniData.postFunc = ""
            iniData.controlID = 0
            iniData.stateEnable = ""
            iniData.stateSelected = ""
            iniData.stateZOrder = ""
            iniData.initialActive = True
            iniData.textDataType = CInt(TextDataType.String)        ' 表示する文字列のデータタイプ 0=文字列, 1=可変データ
            iniData.textIdent = ""                                  ' 表示用文字列
            iniData.textVariable = ""
            iniData.textDataTypeSelected = CInt(TextDataType.String)
            iniData.textIdentSelected = ""
            iniData.textVariableSelected = ""
            iniData.fontSize = DefaultFontSize                      ' フォントサイズ
            iniData.fontStyleBold = False                           ' フォントスタイル 太字
            iniData.fontStyleItalic = False                         ' フォントスタイル 斜体
            iniData.fontStyleUnderLine = False                      ' フォントスタイル 下線
            iniData.fontStyleStrikeout = False                      ' フォントスタイル 取り消し線
            iniData.btnForeColor = &HFF101010                       ' ボタンテキストカラー
            ' Both background colours default to the standard control colour, so selection shows
            ' no visible change until btnSltBackColor is edited.
            iniData.btnBackColor = Control.DefaultBackColor.ToArgb()          ' ボタン背景カラー
            iniData.btnSltBackColor = Control.DefaultBackColor.ToArgb()       ' ボタン背景カラー(選択時)

            ' Returns the JSON text, or Nothing if chkSettingLen rejects the length.
            Return ObjToString(iniData)

        End Get
    End Property

    ''' <summary>
    ''' 設定データ変更通知
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SettingDataChange()
        ' The base call runs first, so SettingData already holds the new string when it is parsed
        ' here.
        MyBase.SettingDataChange()
        Dim dataSet As DataDef = StringToObj(SettingData)

        ' Caches the ID so OptionEventProc can filter events without parsing the settings again.
        myControlID = dataSet.controlID

        ' A new Font is built on every settings change, using the fixed default name with the
        ' stored size and combined style.
        Button.Font = New System.Drawing.Font(DefaultFontName, dataSet.fontSize, GetFontStyle(dataSet))
        Button.ForeColor = System.Drawing.Color.FromArgb(dataSet.btnForeColor)

        ' Resets to the configured initial state and clears selection. UpdateControlState then
        ' re-reads these through the getters, so values from scene variables take priority over
        ' the defaults just set.
        IsEnable = dataSet.initialActive
        IsSelected = False

        ' 設定データ反映
        UpdateControlState(IsEnable, IsSelected, ZOrder)
    End Sub

    ''' <summary>
    ''' 設定データ作成
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub MakeSettingData()
        MyBase.MakeSettingData()
    End Sub

    ''' <summary>
    ''' メッセージテキストセット
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
    End Sub

    ''' <summary>
    ''' オプションイベント
    ''' </summary>
    ''' <param name="eventNo"></param>
    ''' <param name="parameter"></param>
    ''' <remarks></remarks>
    Public Overrides Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer)
        ' Decodes the parameter as action code plus control ID. For example, 2005 gives
        ' parameterPart 5; with myControlID 5, parameterId is 2000, which is Display, so the
        ' button is brought to the front.
        Dim parameterPart As Integer
        Dim parameterId As Integer

        parameterPart = parameter Mod 1000
        ' Checked before the event number, so events for other buttons return without parsing the
        ' settings.
        If parameterPart <> myControlID Then
            ' コントロールIDが異なる場合なにもしない
            Return
        End If

        ' Any event number outside OptionEvent is ignored, even when the control ID matches.
        If Not [Enum].IsDefined(GetType(OptionEvent), eventNo) Then
            ' 処理されないイベントの場合何もしない
            Return
        End If

        'イベント処理する
        Dim dataSet As DataDef = StringToObj(SettingData)
        ' A parameterId that matches no OptionEventParam value falls through the Select with no
        ' effect, for example 7005.
        parameterId = parameter - parameterPart

        Select Case parameterId
            Case OptionEventParam.Active
                IsEnable = True
            Case OptionEventParam.Inactive
                IsEnable = False
            Case OptionEventParam.Display
                ZOrder = ZorderAction.BringToFront
            Case OptionEventParam.Hide
                ZOrder = ZorderAction.SendToBack
            Case OptionEventParam.SelColor
                IsSelected = True
            Case OptionEventParam.UnSelColor
                IsSelected = False
            ' Assigning the getter's value back re-reads stateSelected and reruns the setter,
            ' which reapplies the background colour and reloads the text. This refreshes
            ' variable-based text without changing the state.
            Case OptionEventParam.Update
                ' 現在の状態を保持したままテキスト等を更新
                IsSelected = IsSelected
        End Select
    End Sub

    ''' <summary>
    ''' 計測開始処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub MeasureInitProc()
        ' Applies the current enable, selection and Z-order state when measurement starts, after
        ' the base class has run its own start handling.
        MyBase.MeasureInitProc()
        ' 初期状態へ
        UpdateControlState(IsEnable, IsSelected, ZOrder)
    End Sub

    ''' <summary>
    ''' 計測表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub MeasureDispProc()
        ' Called on each display cycle. Each getter polls its scene variable, so external changes
        ' to those variables appear here.
        MyBase.MeasureDispProc()
        UpdateControlState(IsEnable, IsSelected, ZOrder)
    End Sub

    ''' <summary>
    ''' シーン切替
    ''' </summary>
    ''' <param name="initial"></param>
    ''' <remarks></remarks>
    Public Overrides Sub SceneChangeProc(ByVal initial As Boolean)
        ' Adds nothing to the base scene change handling; state is refreshed on the next measure
        ' callback instead.
        MyBase.SceneChangeProc(initial)
    End Sub


#Region "文字列 <-> オブジェクト 変換"
    ''' <summary>
    ''' Returns Nothing for a Nothing input, and also when the JSON is too long, after showing a
    ''' dialog. Callers therefore receive Nothing in both cases.
    ''' </summary>
    Public Shared Function ObjToString(ByVal obj As DataDef) As String
        Dim serializer = New System.Runtime.Serialization.Json.DataContractJsonSerializer(GetType(DataDef))
        Dim mStream = New System.IO.MemoryStream()
        If obj IsNot Nothing Then
            serializer.WriteObject(mStream, obj)
            Dim dataStr = System.Text.Encoding.UTF8.GetString(mStream.ToArray())

            If chkSettingLen(dataStr) Then
                Return dataStr
            Else
                FZ_CustomControl.MessageDialog.Show("Failed to save setting data." & vbCrLf & _
                                                  "Setting data is too long.")
            End If
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing for an empty string, and for JSON that cannot be parsed, after showing a
    ''' dialog. It builds a new DataDef on every call, so changes to the result are never written
    ''' back.
    ''' </summary>
    Public Shared Function StringToObj(ByVal strData As String) As DataDef
        If String.IsNullOrEmpty(strData) Then
            Return Nothing
        End If

        Try
            Dim mStream = New System.IO.MemoryStream(System.Text.Encoding.UTF8.GetBytes(strData))
            Dim serializer = New System.Runtime.Serialization.Json.DataContractJsonSerializer(GetType(DataDef))
            Dim setting = CType(serializer.ReadObject(mStream), DataDef)

            Return setting
        Catch
            FZ_CustomControl.MessageDialog.Show("Failed to load setting data.")
        End Try
        Return Nothing

    End Function
    ''' <summary>
    ''' Estimates the stored key length from a fixed prefix, the assembly file name, the namespace
    ''' and the type name, plus separators and 20 spare characters. For example, "A.dll", namespace
    ''' "N" and "DispSetupBtn" give 17+5+1+1+1+12+1+20 = 58, so the data may be at most 999,941
    ''' characters.
    ''' </summary>
    Public Shared Function chkSettingLen(ByVal str As String) As Boolean
        Dim strLen As Integer
        Dim assemblyName As String = System.IO.Path.GetFileName( _
            System.Reflection.Assembly.GetExecutingAssembly().Location)
        Dim t As Type = GetType(DispSetupBtn)

        strLen = "LayoutSettingX_X=".Length + assemblyName.Length + 1 + _
        t.Namespace.Length + 1 + t.Name.Length + 1 + 20
        If strLen + str.Length < 1000000 Then
            Return True
        End If

        Return False
    End Function
#End Region

    ''' <summary>
    ''' シーンデータをIntegerに変換
    ''' </summary>
    ''' <param name="valueString">文字列</param>
    ''' <param name="value">Integerに変換された数字</param>
    ''' <returns>
    ''' True 変換成功
    ''' False 変換失敗 (value に 0 が設定されます)
    ''' </returns>
    Private Function ParseIntValue(ByVal valueString As String, ByRef value As Integer) As Boolean
        ' Sets value to 0 and returns False when the conversion throws, for example for "abc". The
        ' callers below then keep their fallback state.
        Try
            value = CType(valueString, Integer)
        Catch ex As Exception
            value = 0
            Return False
        End Try

        Return True
    End Function

#Region "プロパティ"
    ''' <summary>
    ''' 選択状態
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Property IsSelected() As Boolean
        Get
            ' 設定データから必要な情報を取得する(経時チェック)
            Dim dataSet As DataDef = StringToObj(SettingData)
            ' An empty key skips the lookup and returns the cached m_isSelected. A successful
            ' lookup also updates the cache, so a later failed read returns the last good value.
            If dataSet.stateSelected <> "" Then
                ' シーンデータからの値を取得
                Dim ret As Integer
                Dim valueTemp As String = "0"
                Dim value As Integer = 0

                ' A return code of 0 is treated as success; on any other code valueTemp is
                ' ignored.
                ret = VariableManager.Variable.GetValue(dataSet.stateSelected, valueTemp)

                If (ret = 0) AndAlso ParseIntValue(valueTemp, value) Then
                    If value = 0 Then
                        m_isSelected = False
                    Else
                        m_isSelected = True
                    End If
                End If

            End If

            Return m_isSelected
        End Get
        Set(ByVal value As Boolean)
            ' 設定値を反映
            Dim dataSet As DataDef = StringToObj(SettingData)
            ' The cache is updated before the colour and text are applied, so the getter's
            ' fallback reflects this assignment.
            m_isSelected = value

            If (m_isSelected) Then
                Button.BackColor = System.Drawing.Color.FromArgb(dataSet.btnSltBackColor)
                ' The final True argument makes a text lookup happen on every assignment,
                ' including assignments of an unchanged value.
                UpdateDisplayText(CType(dataSet.textDataTypeSelected, TextDataType), _
                                  dataSet.textIdentSelected, dataSet.textVariableSelected, True)
            Else
                Button.BackColor = System.Drawing.Color.FromArgb(dataSet.btnBackColor)
                UpdateDisplayText(CType(dataSet.textDataType, TextDataType), _
                                  dataSet.textIdent, dataSet.textVariable, True)
            End If

        End Set
    End Property

    ''' <summary>
    ''' 表示状態
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Property IsEnable() As Boolean
        Get
            ' 設定データから必要な情報を取得する(経時チェック)
            Dim dataSet As DataDef = StringToObj(SettingData)
            ' Any nonzero scene value means enabled. If the key is empty, the read fails or the
            ' value is not numeric, the current Button.Enabled is returned, so the state stays as
            ' it is.
            If dataSet.stateEnable <> "" Then
                ' シーンデータからの値を取得
                Dim retEnable As Integer
                Dim valueEnable As String = "1"
                Dim enableValue As Integer = 0

                retEnable = VariableManager.Variable.GetValue(dataSet.stateEnable, valueEnable)

                If (retEnable = 0) AndAlso IsNumeric(valueEnable) AndAlso ParseIntValue(valueEnable, enableValue) Then
                    Return (enableValue <> 0)
                End If
            End If

            Return Button.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' Only Button.Enabled is set; the scene variable is never written back.
            Button.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' Ｚオーダー
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Property ZOrder() As ZorderAction
        Get
            ' Unlike IsSelected and IsEnable, there is no cached fallback: an empty key, a failed
            ' read or a value of 0 always yields NoAction.
            Dim dataSet As DataDef = StringToObj(SettingData)

            If dataSet.stateZOrder <> "" Then
                ' シーンデータからの値を取得
                Dim retZOrder As Integer
                Dim valueZOrder As String = "0"
                retZOrder = VariableManager.Variable.GetValue(dataSet.stateZOrder, valueZOrder)

                If (retZOrder = 0) AndAlso IsNumeric(valueZOrder) Then
                    Dim zOrderValue As Integer = 0
                    If ParseIntValue(valueZOrder, zOrderValue) Then
                        If zOrderValue > 0 Then
                            Return ZorderAction.BringToFront
                        ElseIf zOrderValue < 0 Then
                            Return ZorderAction.SendToBack
                        End If
                    End If
                End If
            End If

            ' どちらでもない場合は何もしない
            Return ZorderAction.NoAction
        End Get
        Set(ByVal value As ZorderAction)
            ' NoAction falls through the Select, so the control keeps its current position in the
            ' parent's Z-order.
            Select Case value
                Case ZorderAction.BringToFront
                    Me.BringToFront()
                Case ZorderAction.SendToBack
                    Me.SendToBack()
            End Select
        End Set
    End Property
#End Region

    ''' <summary>
    ''' 表示更新
    ''' </summary>
    ''' <param name="enable">表示状態</param>
    ''' <param name="selected">選択状態</param>
    ''' <param name="zorderValue">Zオーダーイベント</param>
    ''' <remarks>
    ''' 計測表示中に行われる表示の更新イベントが発生したときに呼ばれる
    ''' </remarks>
    Private Sub UpdateControlState(ByVal enable As Boolean, ByVal selected As Boolean, ByVal zorderValue As ZorderAction)
        ' The order matters only in that each setter applies its own side effect. IsSelected
        ' reapplies the colour and text, and ZOrder moves the control only when the value is not
        ' NoAction.
        IsEnable = enable
        IsSelected = selected
        ZOrder = zorderValue
    End Sub

    ''' <summary>
    ''' ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button.Click
        ' 設定データから必要な情報を取得する
        Dim dataSet As DataDef = StringToObj(SettingData)

        ' 動作区分取得
        Select Case dataSet.opType
            ' Both branches parse SettingData again rather than reuse this dataSet.
            Case OpType.DispSetupUnit
                DispSetupUnit()
            Case OpType.ExecuteExTool
                ExecuteExTool()
        End Select
    End Sub

    ''' <summary>
    ''' Does nothing when the label resolves to -1 or to a number outside 0 up to GetUnitCount minus
    ''' 1. In that case measurement is neither stopped nor restarted.
    ''' </summary>
    Private Sub DispSetupUnit()
        ' 設定データから必要な情報を取得する
        Dim dataSet As DataDef = StringToObj(SettingData)

        Dim unitNo As Integer = GetUnitNo(dataSet.setupUnitLabel)
        ' For example, with 3 units a label "2" passes and a label "3" fails, because GetUnitNo
        ' returns numeric strings without checking them.
        If ((0 <= unitNo) AndAlso (unitNo < FZ_FormBase.FZ_FormBase.GetUnitCount())) Then
            '計測中止アクション
            If (FZ_PanDAForm.FZ_PanDAForm.MeasureStop(0) <> 0) Then
                ' A nonzero result from MeasureStop ends the click here, so no scene function runs
                ' and measurement is not restarted.
                Using msg As MsgFile = New MsgFile("MDI_DispSetupBtn")
                    FZ_CustomControl.MessageDialog.Show(msg.GetText("RemoteEdit"))
                End Using
                Return
            End If

            'Startアクション前
            Try
                ' The try block swallows errors from the pre function so the unit screen still
                ' opens; an empty preFunc is passed as it is.
                FZ_FormBase.FZ_FormBase.SetSceneData("gosub", dataSet.preFunc)
            Catch ex As Exception
            End Try

            ' シングルウィンドウでの画面切り替え
            SetupUnit(unitNo, 0)

            'Startアクション後
            Try
                ' Runs after SetupUnit returns and before MeasureStart, so the post function sees
                ' the state left by the setup screen.
                FZ_FormBase.FZ_FormBase.SetSceneData("gosub", dataSet.postFunc)
            Catch ex As Exception
            End Try

            'LocalからRemote状態に遷移する
            FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
        End If
    End Sub

    ''' <summary>
    ''' Unlike DispSetupUnit, this checks that the tool file exists before stopping measurement, so
    ''' a missing tool leaves measurement running.
    ''' </summary>
    Private Sub ExecuteExTool()
        ' 設定データから必要な情報を取得する
        Dim dataSet As DataDef = StringToObj(SettingData)

        Dim cmdLineFullPath As String
        Dim exeName As String = ""
        Dim exeArg As String = ""
        Dim argPos As Integer

        Try
            ' Splits at the first space. For example, "tool.exe -a b" gives argPos 8, exeName
            ' "tool.exe" and exeArg "-a b". A leading space gives argPos 0, so the whole string
            ' becomes exeName.
            argPos = dataSet.exToolCmdLine.IndexOf(" ")
            If (0 < argPos) Then
                exeName = dataSet.exToolCmdLine.Substring(0, argPos)
                exeArg = dataSet.exToolCmdLine.Substring(exeName.Length + 1)
            Else
                exeName = dataSet.exToolCmdLine
            End If
        Catch ex As Exception
            ' Reached when exToolCmdLine is Nothing, because the IndexOf call throws; the click
            ' then does nothing.
            Return
        End Try

        ' フルパス取得
        cmdLineFullPath = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), exeName)

        ' RAフォルダに指定されたツールがあるか確認する (ないなら何もしない)
        If (Not System.IO.File.Exists(cmdLineFullPath)) Then
            ' A silent return; no message tells the user that the tool was not found.
            Return
        End If

        '計測中止アクション
        If (FZ_PanDAForm.FZ_PanDAForm.MeasureStop(0) <> 0) Then
            ' Shows the same message as DispSetupUnit when measurement cannot be stopped.
            Using msg As MsgFile = New MsgFile("MDI_DispSetupBtn")
                FZ_CustomControl.MessageDialog.Show(msg.GetText("RemoteEdit"))
            End Using
            Return
        End If

        'Startアクション前
        Try
            FZ_FormBase.FZ_FormBase.SetSceneData("gosub", dataSet.preFunc)
        Catch ex As Exception
        End Try

        ' The pre and post scene functions run around this call in the same order as in
        ' DispSetupUnit.
        FZ_FormBase.FZ_FormBase.Execute(cmdLineFullPath, exeArg)

        'Startアクション後
        Try
            FZ_FormBase.FZ_FormBase.SetSceneData("gosub", dataSet.postFunc)
        Catch ex As Exception
        End Try

        'LocalからRemote状態に遷移する
        FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
    End Sub

    ''' <summary>
    ''' ユニット名称からユニット番号の取得
    ''' </summary>
    ''' <param name="unitName">取得するユニット名称(ユニットラベル)</param>
    ''' <returns>取得できたユニットの番号(0始まり)　該当するユニットがない場合は-1</returns>
    ''' <remarks>
    ''' 数字が文字列として渡された場合はその文字列をそのまま数字として返す
    ''' </remarks>
    Private Function GetUnitNo(ByVal unitName As String) As Integer
        ' Numeric text is returned as it is, so "5" gives 5 even when unit 5 does not exist; the
        ' caller does the range check.
        If (IsNumeric(unitName)) Then
            Return CInt(unitName)
        End If
        Dim unitNoText = ""
        ' Next tries a scene data mapping from "unitLabel:" plus the name to a unit number;
        ' non-numeric or empty results fall through to the title search.
        FZ_FormBase.FZ_FormBase.GetSceneData("unitLabel:" & unitName, unitNoText)
        If IsNumeric(unitNoText) Then
            Return CInt(unitNoText)
        End If

        ' Compares against each unit title, case-sensitively, and returns the first match. With no
        ' match the loop ends and -1 is returned.
        GetUnitNo = -1
        For num = 0 To FZ_FormBase.FZ_FormBase.GetUnitCount() - 1
            If (String.Compare(unitName, FZ_FormBase.FZ_FormBase.GetUnitTitle(num)) = 0) Then
                Return num
            End If
        Next
        Return GetUnitNo
    End Function

    ''' <summary>
    ''' Writes either the resolved text or "#ERROR" to Button.Text. The Update flag affects only the
    ''' String type; callers here always pass True.
    ''' </summary>
    Private Sub UpdateDisplayText(ByVal dataType As TextDataType, ByVal textIdent As String, _
                                  ByVal variable As String, ByVal Update As Boolean)
        Dim textVal As String = ""

        If dataType = TextDataType.String Then

            If Update = False Then
                ' テキストを更新せず終了
                Exit Sub
            End If

            If String.IsNullOrEmpty(textIdent) Then
                Button.Text = "#ERROR"
                Exit Sub
            End If

            ' Checks whether the last character is "$"; such an identifier, for example "Title$",
            ' is read as a scene data key, and its value is localized.
            If Mid(textIdent, textIdent.Length) = "$" Then
                ' 値がシーンデータの場合
                FZ_FormBase.FZ_FormBase.GetSceneData(textIdent, textVal)
                If (String.IsNullOrEmpty(textVal)) Then
                    Button.Text = "#ERROR"
                    Exit Sub
                End If
                Button.Text = AppFrameLib.MessageManager.ConvertToLocalizedText(textVal)
            Else
                ' Any other identifier is passed straight to ConvertToLocalizedText.
                Button.Text = AppFrameLib.MessageManager.ConvertToLocalizedText(textIdent)
            End If

        ElseIf dataType = TextDataType.Variable Then
            ' 値は経時データから取得する

            If String.IsNullOrEmpty(variable) Then
                Button.Text = "#ERROR"
                Exit Sub
            End If

            Dim ret As Integer = 0
            ' Reads the value from the variable manager on every call; a nonzero return code shows
            ' "#ERROR" in place of the text.
            ret = VariableManager.Variable.GetValue(variable, textVal)

            If ret = 0 Then
                Button.Text = AppFrameLib.MessageManager.ConvertToLocalizedText(textVal)
            Else
                Button.Text = "#ERROR"
            End If
        End If

    End Sub

    ''' <summary>
    ''' フォントスタイル変換
    ''' </summary>
    Public Shared Function GetFontStyle(ByRef dataSet As DataDef) As FontStyle
        ' Each unset flag contributes Regular, which is zero, so only the set flags remain. For
        ' example, bold plus underline gives Bold Or Underline, and no flags give Regular.
        Dim convFontStyle As FontStyle

        convFontStyle = CType( _
                        (If(dataSet.fontStyleBold, System.Drawing.FontStyle.Bold, System.Drawing.FontStyle.Regular)) Or _
                        (If(dataSet.fontStyleItalic, System.Drawing.FontStyle.Italic, System.Drawing.FontStyle.Regular)) Or _
                        (If(dataSet.fontStyleUnderLine, System.Drawing.FontStyle.Underline, System.Drawing.FontStyle.Regular)) Or _
                        (If(dataSet.fontStyleStrikeout, System.Drawing.FontStyle.Strikeout, System.Drawing.FontStyle.Regular)) _
                        , System.Drawing.FontStyle)

        Return convFontStyle
    End Function

End Class

''' <summary>
''' Each numbered subclass adds no behaviour and redeclares the shared DefaultSetting only to return
''' the base defaults, so every variant starts from the same JSON.
''' </summary>
Public Class DispSetupBtn_1
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_2
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_3
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_4
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_5
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_6
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_7
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_8
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_9
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_10
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_11
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_12
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_13
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_14
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_15
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

Public Class DispSetupBtn_16
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class

''' <summary>
''' The last numbered variant; like the others, it differs from DispSetupBtn only in its type name.
''' </summary>
Public Class DispSetupBtn_17
    Inherits DispSetupBtn

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return DispSetupBtn.DefaultSetting
        End Get
    End Property
End Class
