' Edits the trigger settings held in a macro type combo box and two function-name soft keyboards.
' LoadSettingData decodes SettingData into the controls with McrTrigger.StringToObj;
' SaveSettingData packs the controls into a McrTrigger.DataDef, stores the result of ObjToString,
' and returns False if that throws. SelectedIndex is cast directly to McrTrigger.MacroType, so the
' order of the items SetMessageText adds (scene data, then system data) fixes what each item
' means, and those items must exist before an index is set. The scene macro hides the scene-change
' input, and any other type shows both inputs. A name must be empty, or an asterisk, a letter and
' one or more letters, digits or underscores: "*Init1" passes and "*A" fails. Otherwise the loaded
' error is shown and the field is cleared.
Partial Public Class McrTrigger_setting
    Inherits FZ_PanDA.FZ_PanDA_MDIBase_Setting

#Region "メッセージ表示"
    Private InputFuncNameError As String = ""
#End Region

#Region "フォーム表示"

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' 設定データ保存
    ''' </summary>
    Protected Overrides Function SaveSettingData() As Boolean
        Dim data As New McrTrigger.DataDef

        data.Macro = CType(cbMacroType.SelectedIndex, McrTrigger.MacroType)
        data.MeasureInitFunc = skbMeasureInitFunc.TextString
        data.ChangeSceneFunc = skbSceneChangeFunc.TextString

        Try
            SettingData = McrTrigger.ObjToString(data)

        Catch err As Exception
            Return False

        End Try

        Return True

    End Function

    ''' <summary>
    ''' 設定データ読込
    ''' </summary>
    Protected Overrides Sub LoadSettingData()
        Dim data As McrTrigger.DataDef
        data = McrTrigger.StringToObj(SettingData)

        cbMacroType.SelectedIndex = data.Macro
        skbMeasureInitFunc.TextString = data.MeasureInitFunc
        skbSceneChangeFunc.TextString = data.ChangeSceneFunc

    End Sub

    ''' <summary>
    ''' メッセージファイル読込
    ''' </summary>
    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()

        ' フォームタイトル設定
        Me.Text = Me.GetType().Name

        ' メッセージファイル読込
        Using MsgFile As New MsgFile("MDI_McrTrigger")

            Me.grpMacro.TitleText = MsgFile.GetText("OperationSet")
            Me.lblMacroType.Text = MsgFile.GetText("MacroType")
            Me.cbMacroType.Items.Add(MsgFile.GetText("SceneData"))
            Me.cbMacroType.Items.Add(MsgFile.GetText("SystemData"))

            Me.grpSystemEvent.TitleText = MsgFile.GetText("SystemEvent")
            Me.lblMeasureInit.Text = MsgFile.GetText("MeasureInit")
            Me.lblSceneChange.Text = MsgFile.GetText("SceneChange")
            InputFuncNameError = MsgFile.GetText("InputFuncNameError")

            ' Close the handle
        End Using

    End Sub

#End Region

#Region "コントロールクリックイベント"

    Private Sub cbMacroType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMacroType.SelectedIndexChanged
        If cbMacroType.SelectedIndex = McrTrigger.MacroType.SceneMacro Then
            skbMeasureInitFunc.Visible = True
            lblMeasureInit.Visible = True
            lblSceneChange.Visible = False
            skbSceneChangeFunc.Visible = False
        Else
            skbMeasureInitFunc.Visible = True
            lblMeasureInit.Visible = True
            lblSceneChange.Visible = True
            skbSceneChangeFunc.Visible = True
        End If
    End Sub

#Region "イベントハンドラ"

    Private Sub skFunc_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles skbMeasureInitFunc.ValueChanged, skbSceneChangeFunc.ValueChanged

        Dim skb As FZ_CustomControl.SoftKeyboard = DirectCast(sender, FZ_CustomControl.SoftKeyboard)
        If ChkFuncName(skb.TextString) = False Then
            FZ_CustomControl.MessageDialog.Show(InputFuncNameError)
            skb.TextString = ""
        End If

    End Sub

#End Region

    ''' <summary>
    ''' 入力されたマクロ名が命名規則に沿っているか確認するメソッド
    ''' </summary>
    Private Function ChkFuncName(ByVal str As String) As Boolean
        If String.IsNullOrEmpty(str) Then
            Return True
        End If

        If System.Text.RegularExpressions.Regex.IsMatch(str, "^\*[a-zA-Z][0-9a-zA-Z_]+$") Then
            Return True
        End If

        Return False
    End Function

#End Region

End Class
