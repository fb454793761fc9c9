' Backs the settings dialog of a numeric box, turning its controls into a NumBox.DataDef that is
' serialized into SettingData, and restoring the controls from that string. The data-type combo
' index (0 to 4) decides which controls supply DataIdent0 and DataIdent on save and receive them
' on load. The same index also decides which controls the SelectedIndexChanged handler shows.
' SetMessageText fills the combo in an order that must match those index cases, and it also caches
' the error texts used when the callback name is checked.
Option Explicit On
Public Class NumBox_setting
    Inherits FZ_PanDA.FZ_PanDA_MDIBase_Setting
    ''' <summary>
    ''' Both error texts stay empty until SetMessageText copies them from the message resource.
    ''' </summary>
    Private InputHalfCharError As String = ""
    Private InputFuncNameError As String = ""
    ''' <summary>
    ''' Returns False only when serialization throws, and SettingData then keeps its previous value;
    ''' otherwise every field is copied from the controls.
    ''' </summary>
    Protected Overloads Overrides Function SaveSettingData() As Boolean
        Dim data As New NumBox.DataDef

        'データセットの保存

        'データタイプ
        data.DataType = cbMacroType.SelectedIndex
        'データタイプ分岐
        Select Case data.DataType
            Case 0
                'ユニット名
                data.DataIdent0 = skUnitIdent.TextString
                'データ/アイデント
                data.DataIdent = skIdent.TextString
            ' Types 1 and 4 take the identifier from a variable picker, and skIdent's text is
            ' ignored for them.
            Case 1
                'ユニット名
                data.DataIdent0 = skUnitIdent.TextString
                'データ/アイデント
                data.DataIdent = varScene.Variable
            Case 2
                'ユニット名
                data.DataIdent0 = skUnitIdent.TextString
                'データ/アイデント
                data.DataIdent = skIdent.TextString
            ' Type 3 stores the chosen system-division entry in DataIdent0 instead of a unit name.
            Case 3
                'システム区分
                data.DataIdent0 = cbSystemDataIdent0.Text
                'データ/アイデント
                data.DataIdent = skIdent.TextString
            Case 4
                'ユニット名
                data.DataIdent0 = skUnitIdent.TextString
                'データ/アイデント
                data.DataIdent = varSystem.Variable
        End Select


        'ジャッジ最大値
        data.MaxValue = skDataJudgeMax.TextString
        'ジャッジ最小値
        data.MinValue = skDataJudgeMin.TextString
        '有効小数桁数
        data.numDigits = CInt(nbDigits.Value)

        '修正コールバック関数
        data.EditFunc = skEditCallback.TextString

        data.controlID = CInt(nbControlID.Value)

        Dim stateZOrderValue As String = VarZOrder.Variable
        'ステートZ_ORDER
        data.stateZOrder = stateZOrderValue


        Try
            ' Any exception from ObjToString is turned into a False result rather than propagated.
            SettingData = NumBox.ObjToString(data)
        Catch ex As Exception
            Return False
        End Try

        '保存完了
        Return True
    End Function

    Protected Overloads Overrides Sub LoadSettingData()
        ' Setting cbMacroType.SelectedIndex first raises SelectedIndexChanged when the index
        ' changes, so the matching controls are shown before they are filled.
        Dim data As NumBox.DataDef = NumBox.StringToObj(SettingData)
        'データタイプ
        cbMacroType.SelectedIndex = data.DataType
        ' The system-division list is rebuilt on each load, so it always holds exactly these two
        ' entries.
        cbSystemDataIdent0.Items.Clear()
        cbSystemDataIdent0.Items.Add("PanDA")
        cbSystemDataIdent0.Items.Add("Macro_IO")
        'データタイプ別分岐
        If cbMacroType.SelectedIndex = 3 Then
            'ユニット名
            skUnitIdent.TextString = ""
            ' An empty stored value and a value not in the list (idx -1) both fall back to the
            ' first entry.
            If String.IsNullOrEmpty(data.DataIdent0) Then
                cbSystemDataIdent0.SelectedIndex = 0
            Else
                Dim idx As Integer
                idx = cbSystemDataIdent0.Items.IndexOf(data.DataIdent0)
                If idx < 0 Then
                    cbSystemDataIdent0.SelectedIndex = 0
                Else
                    cbSystemDataIdent0.SelectedIndex = idx
                End If
            End If
        ElseIf cbMacroType.SelectedIndex = 1 Then
            varScene.Variable = data.DataIdent
        ElseIf cbMacroType.SelectedIndex = 4 Then
            varSystem.Variable = data.DataIdent
        Else
            'ユニット名
            skUnitIdent.TextString = data.DataIdent0
            ' Types 0 and 2, and any other index, reset the system combo to its first entry even
            ' though it is hidden for them.
            cbSystemDataIdent0.SelectedIndex = 0
        End If
        ' This runs for every type, so skIdent also gets the variable name for types 1 and 4,
        ' where it is hidden.
        skIdent.TextString = data.DataIdent
        'ジャッジ最大値
        skDataJudgeMax.TextString = data.MaxValue
        'ジャッジ最小値
        skDataJudgeMin.TextString = data.MinValue
        '有効小数桁数
        nbDigits.Value = data.numDigits

        '修正コールバック関数
        skEditCallback.TextString = data.EditFunc

        nbControlID.Value = data.controlID
        'ステートZ_ORDER
        VarZOrder.Variable = data.stateZOrder

    End Sub

    ''' <summary>
    ''' Calls the base first, titles the form with the class name, and then reads every text from
    ''' the MDI_NumBox message file, which the Finally block disposes.
    ''' </summary>
    Protected Overloads Overrides Sub SetMessageText()
        Dim PandaResource As MsgFile
        Dim i As Integer
        MyBase.SetMessageText()
        Me.Text = Me.GetType.Name

        PandaResource = New MsgFile("MDI_NumBox")
        Try
            'データ
            grpDataSet.TitleText = PandaResource.GetText("DataSet")
            lblMacroType.Text = PandaResource.GetText("DataType")
            ' The item order here defines the indices 0 to 4 that the save, load and visibility
            ' code switch on.
            cbMacroType.Items.Clear()
            cbMacroType.Items.Add(PandaResource.GetText("UnitData"))
            cbMacroType.Items.Add(PandaResource.GetText("SceneData"))
            cbMacroType.Items.Add(PandaResource.GetText("GlobalData"))
            cbMacroType.Items.Add(PandaResource.GetText("SystemData"))
            cbMacroType.Items.Add(PandaResource.GetText("SystemVar"))
            lblVariable.Text = PandaResource.GetText("VarName")
            lblUnitName.Text = PandaResource.GetText("UnitName")
            lblSystemIdent0.Text = PandaResource.GetText("SystemDataIdent0")
            lblDataIdent.Text = PandaResource.GetText("DataIdent")
            lblJudgeMax.Text = PandaResource.GetText("JudgeMax")
            lblJudgeMin.Text = PandaResource.GetText("JudgeMin")
            lblDecimalDigits.Text = PandaResource.GetText("DecimalDigits")

            '操作
            grpOperationSet.TitleText = PandaResource.GetText("Operation")
            lblEditCallback.Text = PandaResource.GetText("EditCallback")


            'コントロール
            grpControl.TitleText = PandaResource.GetText("Control")
            lblControlID.Text = PandaResource.GetText("ControlId")

            Try
                lvOptionEventParamList.Items.Clear()
                lvOptionEventParamList.Items.Add(New ListViewItem(New String() _
                     {PandaResource.GetText("OptionEvent") & "(A)", _
                     PandaResource.GetText("OptionEventGuide")}))

                lvOptionEventParamList.Items.Add(New ListViewItem(New String() _
                     {PandaResource.GetText("OptionEventParam") & "(B)"}))
                '複数行にまたがって説明文を記述する必要ある行には「;」で改行を表現しておく
                Dim truncateTexts() As String = PandaResource.GetText("OptionEventParamGuide").Split(New Char() {";"c})
                For i = 0 To truncateTexts.Count - 1 Step 2
                    lvOptionEventParamList.Items.Add(New ListViewItem(New String() _
                                                    {"　" & truncateTexts(i), _
                                                     truncateTexts(i + 1)}))
                Next
            Catch ex As Exception

            End Try
            ' This row is added outside the inner Try, so it appears even when the guide rows
            ' fail.
            lvOptionEventParamList.Items.Add(New ListViewItem(New String() _
                         {PandaResource.GetText("MacroFormat"), _
                         "RaiseOptionEvent (A), (B)"}))
            ' A width of -1 makes the ListView size the second column to its widest item.
            lvOptionEventParamList.Columns(1).Width = -1


            grpState.TitleText = PandaResource.GetText("State")
            lblZOrder.Text = PandaResource.GetText("StateZOrder")

            InputHalfCharError = PandaResource.GetText("InputHalfCharError")
            InputFuncNameError = PandaResource.GetText("InputFuncNameError")

        Finally
            PandaResource.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Hides every optional control first and then shows only the ones the selected type uses;
    ''' lblVariable is not in that reset list, so each case sets it explicitly.
    ''' </summary>
    Private Sub cbMacroType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMacroType.SelectedIndexChanged

        lblUnitName.Visible = False
        skUnitIdent.Visible = False
        lblSystemIdent0.Visible = False
        cbSystemDataIdent0.Visible = False
        lblDataIdent.Visible = True
        varScene.Visible = False
        varSystem.Visible = False
        skIdent.Visible = False

        Select Case cbMacroType.SelectedIndex
            Case 0
                lblDataIdent.Visible = True
                skIdent.Visible = True
                lblVariable.Visible = False
                lblUnitName.Visible = True
                skUnitIdent.Visible = True
            Case 1
                lblDataIdent.Visible = False
                lblVariable.Visible = True
                varScene.Visible = True
            Case 2
                lblDataIdent.Visible = True
                skIdent.Visible = True
                lblVariable.Visible = False
            Case 3
                lblDataIdent.Visible = True
                skIdent.Visible = True
                lblVariable.Visible = False
                lblSystemIdent0.Visible = True
                cbSystemDataIdent0.Visible = True
            Case 4
                lblDataIdent.Visible = False
                lblVariable.Visible = True
                varSystem.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Runs on every change to the callback text; a name that fails the check is reported and the
    ''' field is cleared.
    ''' </summary>
    Private Sub skFunc_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles skEditCallback.ValueChanged

        Dim target As FZ_CustomControl.SoftKeyboard = CType(sender, FZ_CustomControl.SoftKeyboard)
        If ChkFuncName(target.TextString) = False Then
            FZ_CustomControl.MessageDialog.Show(InputFuncNameError)
            target.TextString = ""
        End If
    End Sub

    ''' <summary>
    ''' Empty or null counts as valid, meaning no callback.
    ''' </summary>
    Private Function ChkFuncName(ByVal str As String) As Boolean
        If String.IsNullOrEmpty(str) Then
            Return True
        End If

        ' Requires '*', then a letter, then one or more letters, digits or underscores; "*ab1"
        ' passes, "*a" is too short, and "*1x" fails.
        If System.Text.RegularExpressions.Regex.IsMatch(str, "^\*[a-zA-Z][0-9a-zA-Z_]+$") Then
            Return True
        End If

        Return False
    End Function


    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        'VariableSet.ContextにAPIを設定する
        varScene.Context = New VariableManager.SceneVariableAPI()
        ' The two variable pickers get scene and system variable contexts, which are the sources
        ' used for types 1 and 4.
        varSystem.Context = New VariableManager.SystemVariableAPI()
    End Sub

End Class
