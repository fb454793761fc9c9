' A modal editor for one output data entry: it shows the entry's data type, value, title and
' string settings, and writes them back to the shared OutputIOData object on OK. Before the form
' loads, the caller must set ParentProcItemForm and DataTypeMessageMap, because the load path
' reads localized texts and combo items from them. On load, InitControl resets the controls and
' calls SetMessage to fill the texts and the combo list. Load then tags the controls with data
' identifiers built from the constructor index, and SetControlData copies the existing entry into
' the controls. OK validates the input, updates the entry and its type-specific config, then
' closes with DialogResult.OK.
Imports OutputDataSupport.VariableManagerFunction

Public Class OutputDataEditForm
    Inherits ProcItemForm.ProcItemForm

#Region "Constants"

    ''' <summary>
    ''' Prefixes are joined with the index formatted as four digits, so index 7 gives "output0007"
    ''' and "title0007".
    ''' </summary>
    Public Const IDENT_OUTPUT As String = "output"
    Public Const IDENT_TITLE As String = "title"

    ''' <summary>
    ''' Defaults for the numeric inputs, applied at init and again when the entry has no string
    ''' config.
    ''' </summary>
    Private Enum ControlInitValues
        numOffset = 0
        numSize = 10
        numCodePage = 0
    End Enum

#End Region

#Region "Fields"

    ''' <summary>
    ''' Supplies every localized text through GetText; SetMessage dereferences it, so it must be set
    ''' before Load.
    ''' </summary>
    Private m_frmParentForm As ProcItemForm.ProcItemForm
    ''' <summary>
    ''' The entry being edited; btnOK_Click mutates it in place, and SetControlData leaves the
    ''' control defaults when it is Nothing.
    ''' </summary>
    Private m_clsOutputData As OutputIOData = Nothing
    ''' <summary>
    ''' Maps data type values to display names; SetMessage builds the combo items from it in its
    ''' enumeration order.
    ''' </summary>
    Private m_dicDataTypeMessageMap As Dictionary(Of Integer, String) = Nothing
    ''' <summary>
    ''' A format string whose {0} receives the field label without its colon.
    ''' </summary>
    Private m_strErrorNoneSelectMsg As String = ""
    ''' <summary>
    ''' Index from the constructor, used only to build the DataIdent strings.
    ''' </summary>
    Private m_dataId As Integer

#End Region

#Region "Properties"

    Public Property ParentProcItemForm() As ProcItemForm.ProcItemForm
        Get
            Return m_frmParentForm
        End Get
        Set(ByVal value As ProcItemForm.ProcItemForm)
            m_frmParentForm = value
        End Set
    End Property

    Public Property OutputData() As OutputIOData
        Get
            Return m_clsOutputData
        End Get
        Set(ByVal Value As OutputIOData)
            m_clsOutputData = Value
        End Set
    End Property

    Public Property DataTypeMessageMap() As Dictionary(Of Integer, String)
        Get
            Return m_dicDataTypeMessageMap
        End Get
        Set(ByVal value As Dictionary(Of Integer, String))
            m_dicDataTypeMessageMap = value
        End Set
    End Property

#End Region

    Public Sub New(ByVal index As Integer)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        m_dataId = index
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub


    Private Sub OutputDataEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' コントロール初期化
        InitControl()

        ' コントロールにデータ設定
        Me.cmbDataType.DataIdent = IDENT_OUTPUT + m_dataId.ToString("D4")            ' データ種別
        ' The type, value, size and code page controls share one "output" identifier, while the
        ' title uses the separate "title" prefix.
        Me.skbDataValue.DataIdent = IDENT_OUTPUT + m_dataId.ToString("D4")           ' 値
        Me.numSize.DataIdent = IDENT_OUTPUT + m_dataId.ToString("D4")                ' サイズ
        Me.numCodePage.DataIdent = IDENT_OUTPUT + m_dataId.ToString("D4")            ' コードページ

        Me.skbTitle.DataIdent = IDENT_TITLE + m_dataId.ToString("D4")               ' Title

        ' データ内容のコントロールへの反映
        SetControlData()

    End Sub


    Private Sub btnSelectVariableName_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectVariableName.Click

        ' The variable picker is loaded from VariableManager.dll in the core path; the current
        ' text is passed in, and the "*" argument is passed as is.
        Dim strModuleFileName As String = IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), "VariableManager.dll")
        Dim dlgTRet As DialogResult
        Dim strSelectedName As String = ""
        Dim strCurrentVariableName As String = Me.skbDataValue.TextString

        ' 変数の選択
        dlgTRet = OutputDataSupport.VariableManagerFunction.ShowVariableAssignForm( _
            strModuleFileName, strCurrentVariableName, "*", strSelectedName)

        '  取消し → 終了
        If dlgTRet <> DialogResult.OK Then
            ' A cancelled picker leaves the current value text untouched.
            Exit Sub
        End If

        Me.skbDataValue.TextString = strSelectedName

    End Sub

    ''' <summary>
    ''' OKボタンクリック処理
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' 入力チェック
        If CheckInputControl() = False Then
            ' CheckInputControl has already focused the field and shown the error, so the form
            ' stays open.
            Exit Sub
        End If

        With m_clsOutputData

            ' 選択された型の設定
            Dim clsCmbData As OutputDataSupport.ComboBoxData = DirectCast(cmbDataType.SelectedItem, OutputDataSupport.ComboBoxData)

            ' データの更新
            .UpdateOutputData( _
                CInt(clsCmbData.Value), _
                skbDataValue.TextString.Trim(), skbTitle.TextString.Trim())

            ' 設定情報の設定
            Select Case .DataType

                Case OutputDataSupport.OutputData.DataTypes.Integer
                    .SetIntegerConfig()

                Case OutputDataSupport.OutputData.DataTypes.Double
                    .SetDoubleConfig()

                Case OutputDataSupport.OutputData.DataTypes.String
                    .SetStringConfig(CInt(numSize.Value), CInt(numCodePage.Value))

            End Select

        End With

        ' Setting DialogResult tells the caller that the entry was changed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' キャンセルボタンクリック処理
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    ''' <summary>
    ''' データ型の選択IndexChanged処理
    ''' </summary>
    Private Sub cmbDataType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDataType.SelectedIndexChanged

        Dim clsCmbData As OutputDataSupport.ComboBoxData
        Dim mode As OutputDataSupport.OutputData.DataTypes

        ' 選択値の取得
        clsCmbData = DirectCast(cmbDataType.SelectedItem, OutputDataSupport.ComboBoxData)

        ' SelectedItem is Nothing while the index is -1 during initialization, so nothing is
        ' toggled then.
        If clsCmbData Is Nothing Then
            Exit Sub
        End If

        mode = CInt(clsCmbData.Value)

        ' 文字列設定は文字列型のときだけにする
        Select Case mode

            Case OutputDataSupport.OutputData.DataTypes.Integer
                Me.grpStringConfig.Enabled = False

            Case OutputDataSupport.OutputData.DataTypes.Double
                Me.grpStringConfig.Enabled = False

            Case OutputDataSupport.OutputData.DataTypes.String
                Me.grpStringConfig.Enabled = True

        End Select


    End Sub

    ''' <summary>
    ''' Keeps the trimmed text only when GetVariableValue recognizes it as a variable; for example,
    ''' "  abc " becomes "abc" if known and is cleared otherwise.
    ''' </summary>
    Private Sub skbVariableName_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles skbDataValue.ValueChanged

        Dim strText As String
        Dim strRet As String

        ' 空白を削除
        strText = Me.skbDataValue.TextString.Trim

        ' 変数名チェック
        strRet = ""

        If OutputDataSupport.VariableManagerFunction.GetVariableValue(strText, strRet) Then
            Me.skbDataValue.TextString = strText
        Else
            ' 無いので消しておく
            Me.skbDataValue.TextString = ""
        End If

    End Sub

    ''' <summary>
    ''' コントロール初期処理
    ''' </summary>
    Private Sub InitControl()

        With Me

            ' コンボ上ボックス初期化
            .cmbDataType.SelectedIndex = -1

            ' テキストボックス初期化
            .skbDataValue.TextString = ""
            .skbTitle.TextString = ""


            ' 変数選択ボタン

            If Environment.OSVersion.Platform = PlatformID.WinCE Then
                ' The picker button is hidden on Windows CE, so the value can only be typed there.
                .btnSelectVariableName.Visible = False
            End If

            ' 数値入力ボックス初期化
            .numSize.Value = ControlInitValues.numSize
            Me.numCodePage.Value = ControlInitValues.numCodePage
        End With

        ' メッセージの設定
        SetMessage()
        ' Binding a non-empty DataSource in SetMessage makes WinForms select the first item, so
        ' the selection is cleared again here.
        Me.cmbDataType.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' コントロールへのデータ設定
    ''' </summary>
    Private Sub SetControlData()

        Dim index As Integer

        If m_clsOutputData Is Nothing Then
            Exit Sub
        End If

        With m_clsOutputData


            ' The index is searched for the entry's DataType; when it is found, the handler is
            ' invoked directly so the string group's enabled state matches the type.
            index = OutputDataSupport.ComboBoxData.FindValueIndex( _
                DirectCast(Me.cmbDataType, Windows.Forms.ComboBox), .DataType, True)
            If index >= 0 Then
                cmbDataType_SelectedIndexChanged(Me.cmbDataType, System.EventArgs.Empty)
            End If


            ' データ値
            Me.skbDataValue.TextString = .DataValue

            ' タイトル
            Me.skbTitle.TextString = .Title

            ' 数値設定
            If m_clsOutputData.IntegerCfg Is Nothing Then
            End If

            ' 実数設定
            If m_clsOutputData.DoubleCfg Is Nothing Then
            End If

            ' 文字列設定
            If m_clsOutputData.StringCfg Is Nothing Then

                ' No string config means the group is disabled and falls back to size 10 and code
                ' page 0. Because this block runs last, it overrides the enabled state set by the
                ' handler call above.
                Me.grpStringConfig.Enabled = False

                numSize.Value = ControlInitValues.numSize
                Me.numCodePage.Value = ControlInitValues.numCodePage

            Else

                Me.grpStringConfig.Enabled = True

                ' Existing string settings are loaded; the values must lie within the
                ' NumericUpDown ranges, or the assignment throws.
                Me.numSize.Value = .StringCfg.Size
                Me.numCodePage.Value = .StringCfg.CodePage

            End If

        End With

    End Sub

    ''' <summary>
    ''' メッセージの設定
    ''' </summary>
    Private Sub SetMessage()

        Dim itemList As List(Of OutputDataSupport.ComboBoxData) = Nothing

        ' Every text lookup goes through the parent form, so a Nothing parent fails here on the
        ' first access.
        With m_frmParentForm
            ' メッセージの取得
            Me.m_strErrorNoneSelectMsg = .GetText("ErrorNoneSelect")

            Me.Text = .GetText("OutputDataEditFormTitle")

            ' [OK]ボタン
            Me.btnOK.Text = .GetText("OK")

            ' [キャンセル]ボタン
            Me.btnCancel.Text = .GetText("Cancel")

            With Me.cmbDataType

                ' DropDownStyle設定
                .DropDownStyle = ComboBoxStyle.DropDownList
                ' The DataSource is cleared before rebuilding the list, so a repeated call starts
                ' from an empty binding.
                .DataSource = Nothing

                ' データソース作成
                itemList = New List(Of OutputDataSupport.ComboBoxData)

                For Each pair As KeyValuePair(Of Integer, String) In Me.m_dicDataTypeMessageMap
                    ' None, Binary and DateTime are not offered, so only Integer, Double and
                    ' String can be chosen.
                    If pair.Key = OutputDataSupport.OutputData.DataTypes.None _
                        OrElse pair.Key = OutputDataSupport.OutputData.DataTypes.Binary _
                        OrElse pair.Key = OutputDataSupport.OutputData.DataTypes.DateTime Then

                        Continue For

                    End If
                    ' Each item holds the display name and the enum value as its Value, and the
                    ' handlers read that Value back.
                    itemList.Add(New OutputDataSupport.ComboBoxData(pair.Value, pair.Key))
                Next

                ' データソースにセット
                .DataSource = itemList

                ' 表示列
                .ValueMember = "Value"
                .DisplayMember = "Name"

            End With

            ' リストのタイトル
            Me.lblDataType.Text = .GetText("ListColumnDataType")            ' データ種別
            Me.lblDataValue.Text = .GetText("ListColumnDataValue")          ' データ値
            Me.lblTitle.Text = .GetText("ListColumnTitle")                  ' タイトル

            ' グループタイトル
            Me.grpStringConfig.TitleText = .GetText("StringConfig")

            ' コードページコメント
            Me.lblCodePageComment.Text = .GetText("CodePageComment")

            Me.lblSize.Text = .GetText("SizeTitle")
            Me.lblCodePage.Text = .GetText("CodePageTitle")

        End With

    End Sub

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns>False:エラー有り/True:エラー無し</returns>
    Private Function CheckInputControl() As Boolean

        Dim mode As OutputDataSupport.OutputData.DataTypes
        Dim data As OutputDataSupport.ComboBoxData

        ' データ種別のチェック
        If Me.cmbDataType.SelectedIndex = -1 Then
            Me.cmbDataType.Focus()
            ' The label supplies the field name for the error text.
            ShowInputErrorMessage(m_strErrorNoneSelectMsg, Me.lblDataType)
            Return False
        End If

        ' 選択値の取得
        data = DirectCast(Me.cmbDataType.SelectedItem, OutputDataSupport.ComboBoxData)
        mode = CInt(data.Value)

        ' 形式に合わせたチェック
        Select Case mode
            Case OutputDataSupport.OutputData.DataTypes.Integer
                ' 特に何も無い

            Case OutputDataSupport.OutputData.DataTypes.Double
                ' 特に何も無い

            Case OutputDataSupport.OutputData.DataTypes.String


        End Select

        Return True

    End Function

    ''' <summary>
    ''' エラーメッセージ表示
    ''' </summary>
    ''' <param name="baseMessage">メッセージベース</param>
    ''' <param name="itemLabel">項目名用ラベル</param>
    Private Sub ShowInputErrorMessage( _
        ByVal baseMessage As String, _
        ByVal itemLabel As FZ_CustomControl.LabelEx)

        Dim message As String

        ' 項目名を取り出す
        message = itemLabel.Text.Replace("：", "")
        message = message.Replace(":", "")
        ' エラーメッセージ表示
        FZ_CustomControl.MessageDialog.Show(Me, _
            String.Format(baseMessage, message), True)

    End Sub

End Class
