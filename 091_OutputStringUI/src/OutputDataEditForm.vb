' Edits one output-string entry in a dialog: it fills its controls from an OutputStringData
' object, lets the user pick a data type and its numeric or string formatting, and writes the
' choices back into that object on OK. On load, InitControl resets every control to defaults and
' calls SetMessage, which takes all texts from the parent form's GetText and builds the data-type
' combo from DataTypeMessageMap. Load then tags each control with an identifier built from the
' constructor's index, and SetControlData copies in any existing values. ParentProcItemForm and
' DataTypeMessageMap are both read during load, and OK writes into OutputData without a null
' check, so all three need to be assigned before use. The type combo and the length radio buttons
' decide which setting groups and fixed-length controls are enabled.
Option Explicit On

Imports System.IO

Imports FZ_CustomControl
Imports OutputDataSupport

Public Class OutputDataEditForm
    Inherits ProcItemForm.ProcItemForm

#Region "定数・変数定義 "

    ''' <summary>出力データデフォルト値（整数部桁数）</summary>
    Private Enum ControlInitValues
        ''' <summary>
        ''' Defaults that InitControl and SetControlData put into the up-down controls whenever no
        ''' saved setting supplies a value: 10 integer digits, 4 decimal digits and a fixed length
        ''' of 10.
        ''' </summary>
        numIntegerDegit = 10
        numDecimalDegit = 4
        numSize = 10
    End Enum

    ''' <summary>
    ''' Prefixes for the control identifiers set in Load; each is followed by the data index padded
    ''' to four digits, so index 7 gives "output0007" and "title0007".
    ''' </summary>
    Public Const IDENT_OUTPUT As String = "output"
    Public Const IDENT_TITLE As String = "title"

    ''' <summary>親フォーム</summary>
    Private m_frmParentForm As ProcItemForm.ProcItemForm
    ''' <summary>編集対象データ</summary>
    Private m_clsOutputData As OutputStringData = Nothing

    ''' <summary>データタイプ表示メッセージマップ</summary>
    Private m_dicDataTypeMessageMap As Dictionary(Of Integer, String) = Nothing

    ''' <summary>データが選択されていないときのエラーメッセージ</summary>
    Private m_strErrorNoneSelectMsg As String = ""

#End Region ' 定数・変数定義

#Region "プロパティ定義 "

    ''' <summary>親フォームのプロパティ定義</summary>
    ''' <value>ProcItemFormのプロパティの格納したデータクラス</value>
    ''' <returns>設定済み親フォームのプロパティ</returns>
    ''' <remarks></remarks>
    Public Property ParentProcItemForm() As ProcItemForm.ProcItemForm
        Get
            Return m_frmParentForm
        End Get
        Set(ByVal value As ProcItemForm.ProcItemForm)
            m_frmParentForm = value
        End Set
    End Property

    ''' <summary>output用プロパティ定義</summary>
    ''' <value>OutputパラメータのOutputStringDataクラス</value>
    ''' <returns>設定済みoutputのプロパティ</returns>
    ''' <remarks>必要なプロパティに応じて追加していく</remarks>
    Public Property OutputData() As OutputStringData
        Get
            Return m_clsOutputData
        End Get
        Set(ByVal value As OutputStringData)
            m_clsOutputData = value
        End Set
    End Property

    ''' <summary>データタイプ表示メッセージマップのプロパティ定義</summary>
    ''' <value>データタイプ（OutputData.DataTypes）と表示メッセージのマップ</value>
    ''' <returns>設定済み表示メッセージマップ</returns>
    ''' <remarks></remarks>
    Public Property DataTypeMessageMap() As Dictionary(Of Integer, String)
        Get
            Return m_dicDataTypeMessageMap
        End Get
        Set(ByVal value As Dictionary(Of Integer, String))
            m_dicDataTypeMessageMap = value
        End Set
    End Property

#End Region ' プロパティ定義

#Region "メンバー関数"

    ''' <summary>コンストラクタ</summary>
    Public Sub New(ByVal index As Integer)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加

        m_dataId = index

    End Sub

#End Region ' メンバー関数


#Region "フォーム"
    ''' <summary>フォームロード</summary>
    ''' <param name="sender">イベント発生先</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub OutputDataEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' コントロールの初期化
        InitControl()

        ' "D4" zero-pads the index to at least four digits, so index 12 gives "output0012"; the
        ' type, value and every formatting control share this output identifier, and only the
        ' title box differs.
        cmbDataType.DataIdent = OutputDataEditForm.IDENT_OUTPUT & m_dataId.ToString("D4")
        skbDataValue.DataIdent = OutputDataEditForm.IDENT_OUTPUT & m_dataId.ToString("D4")
        numIntegerDegit.DataIdent = OutputDataEditForm.IDENT_OUTPUT & m_dataId.ToString("D4")
        numDecimalDegit.DataIdent = OutputDataEditForm.IDENT_OUTPUT & m_dataId.ToString("D4")
        rdoZeroSuppressSpace.DataIdent = OutputDataEditForm.IDENT_OUTPUT & m_dataId.ToString("D4")
        rdoZeroSuppressZero.DataIdent = OutputDataEditForm.IDENT_OUTPUT & m_dataId.ToString("D4")
        rdoMinusExpressionMinus.DataIdent = OutputDataEditForm.IDENT_OUTPUT & m_dataId.ToString("D4")
        rdoMinusExpressionEight.DataIdent = OutputDataEditForm.IDENT_OUTPUT & m_dataId.ToString("D4")
        rdoLengthAuto.DataIdent = OutputDataEditForm.IDENT_OUTPUT & m_dataId.ToString("D4")
        rdoLengthFixed.DataIdent = OutputDataEditForm.IDENT_OUTPUT & m_dataId.ToString("D4")
        numSize.DataIdent = OutputDataEditForm.IDENT_OUTPUT & m_dataId.ToString("D4")
        rdoLocationLeft.DataIdent = OutputDataEditForm.IDENT_OUTPUT & m_dataId.ToString("D4")
        rdoLocationRight.DataIdent = OutputDataEditForm.IDENT_OUTPUT & m_dataId.ToString("D4")

        skbTitle.DataIdent = OutputDataEditForm.IDENT_TITLE & m_dataId.ToString("D4")

        ' コントロールのデータを設定
        SetControlData()

    End Sub
#End Region


#Region "選択ボタン押下"
    ''' <summary>指定変数選択ボタン押下処理</summary>
    ''' <param name="sender">イベント発生先</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub btnSelectVariableName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectVariableName.Click

        Dim dlgResult As DialogResult = DialogResult.Abort
        ' The path to VariableManager.dll in the directory from GetCoreRAPath is passed to the
        ' selection dialog, together with the current text and the "*" argument.
        Dim strselectVariableName As String = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath, "VariableManager.dll")
        Dim strnewVariableName As String = ""

        dlgResult = VariableManagerFunction.ShowVariableAssignForm(strselectVariableName, _
                                                                    skbDataValue.TextString, _
                                                                    "*", _
                                                                    strnewVariableName)

        ' Any result other than OK leaves the value box as it was; the name the dialog returns is
        ' used only on OK.
        If dlgResult <> DialogResult.OK Then Exit Sub

        skbDataValue.TextString = strnewVariableName
    End Sub
#End Region

#Region "ボタン"
    ''' <summary>OK（保存）ボタン押下処理</summary>
    ''' <param name="sender">イベント発生先</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' コントロール内のデータチェック
        If CheckInputControl() = False Then Exit Sub

        ' OutputDataクラスに入力された情報を格納
        With m_clsOutputData
            ' CheckInputControl has already made sure a type is selected, so SelectedItem is not
            ' Nothing here; UpdateOutputData runs first so that .DataType below already holds the
            ' newly chosen type.
            .UpdateOutputData(CType(cmbDataType.SelectedItem, OutputDataSupport.ComboBoxData).Value, _
                              skbDataValue.TextString.Trim, _
                              skbTitle.TextString.Trim)

            ' Only Numerical and String get a format setting; any other type in the combo is saved
            ' with type, value and title alone.
            Select Case .DataType
                Case OutputDataSupport.OutputData.DataTypes.Numerical
                    ' CType rounds any fractional up-down value to the nearest integer; the two
                    ' flags are True for the space zero-suppress option and for the minus-sign
                    ' option, and False for their partners.
                    .SetNumericConfig(CType(numIntegerDegit.Value, Integer), _
                                      CType(numDecimalDegit.Value, Integer), _
                                      rdoZeroSuppressSpace.Checked, _
                                      rdoMinusExpressionMinus.Checked)

                Case OutputDataSupport.OutputData.DataTypes.String
                    If rdoLengthAuto.Checked Then
                        ' 長さ : 文字列長ぴったり
                        .SetAutoStringConfig()
                    Else
                        ' 長さ : 固定長
                        Dim enmLocation As StringConfig.LocationTypes = If(rdoLocationLeft.Checked, _
                                                                             StringConfig.LocationTypes.Left, _
                                                                             StringConfig.LocationTypes.Right)

                        ' Fixed length takes the size from numSize and the location from whichever
                        ' location radio button is checked, with Left when rdoLocationLeft is
                        ' checked and Right otherwise.
                        .SetFixedStringConfig(CType(numSize.Value, Integer), enmLocation)
                    End If

            End Select

        End With


        ' OKでフォームを終了
        Me.DialogResult = DialogResult.OK
        ' The caller tells a save from a cancel by this DialogResult; only this path changes the
        ' edited object.
        Me.Close()

    End Sub

    ''' <summary>キャンセルボタン押下処理</summary>
    ''' <param name="sender">イベント発生先</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' キャンセルでフォームを終了
        Me.DialogResult = DialogResult.Cancel
        ' Cancel leaves the OutputStringData object as it was, because only btnOK_Click writes to
        ' it.
        Me.Close()

    End Sub
#End Region

#Region "コントロールイベント"
    ''' <summary>タイプ選択コンボボックス</summary>
    ''' <param name="sender">イベント発生先</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub cmbDataType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDataType.SelectedIndexChanged

        ' SelectedItem is Nothing while the combo has no selection, for example after InitControl
        ' sets SelectedIndex to -1, so the handler then does nothing.
        Dim cbdata As ComboBoxData = CType(cmbDataType.SelectedItem, ComboBoxData)

        If cbdata Is Nothing Then Exit Sub

        ' 選択列挙値の更新
        Dim enmDataTypes As OutputDataSupport.OutputData.DataTypes = cbdata.Value

        ' データタイプによって表示の切り替え
        Select Case enmDataTypes
            ' Exactly one of the two setting groups is enabled, according to the type; for any
            ' other type both groups keep whatever state they had.
            Case OutputDataSupport.OutputData.DataTypes.Numerical
                grpNumericConfig.Enabled = True
                grpStringConfig.Enabled = False
            Case OutputDataSupport.OutputData.DataTypes.String
                grpNumericConfig.Enabled = False
                grpStringConfig.Enabled = True
        End Select
    End Sub
#End Region

#Region "ステータスチェンジイベント"
    ''' <summary>長さ選択ラジオボタン（自動/固定）変更</summary>
    ''' <param name="sender">イベント発生先</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub rdoLength_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLengthFixed.CheckedChanged, rdoLengthAuto.CheckedChanged

        ' 選択に応じて固定長コントロールを有効
        If rdoLengthFixed.Checked Then
            ' The handler reads the Fixed button's state rather than the sender, so a toggle that
            ' fires it for both buttons gives the same result each time; SetControlData also calls
            ' it directly to sync the controls after loading.
            numSize.Enabled = True
            rdoLocationLeft.Enabled = True
            rdoLocationRight.Enabled = True
        Else
            numSize.Enabled = False
            rdoLocationLeft.Enabled = False
            rdoLocationRight.Enabled = False
        End If
    End Sub
#End Region

#Region "ValueChangedイベント"
    ''' <summary>変数名ガイダンス(キーボード)入力時</summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub skbVariableName_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles skbDataValue.ValueChanged

        ' The trimmed text is kept only when GetVariableValue returns True for it, and the box is
        ' cleared otherwise, so the field can only hold a name that call accepts; the looked-up
        ' value itself is not used. For example, " abc " that resolves becomes "abc".
        Dim strVariableName As String = skbDataValue.TextString.Trim
        Dim strVariableValue As String = ""

        If VariableManagerFunction.GetVariableValue(strVariableName, strVariableValue) Then
            skbDataValue.TextString = strVariableName
        Else
            skbDataValue.TextString = ""
        End If

    End Sub
#End Region

#Region "その他の関数"
    ''' <summary>コントロール初期化</summary>
    ''' <remarks></remarks>
    Private Sub InitControl()

        ' コントロールの初期化
        cmbDataType.SelectedIndex = -1
        ' Clearing both text boxes before SetControlData runs means a new entry starts empty.
        skbDataValue.TextString = ""
        skbTitle.TextString = ""

        ' ｴｸｽﾌﾟﾛｰﾗの場合のみ変数名選択ボタンの表示を無効
        If Environment.OSVersion.Platform = PlatformID.WinCE Then
            btnSelectVariableName.Visible = False
        End If

        ' The enum members convert to their numbers, 10 and 4 here and 10 for numSize below.
        numIntegerDegit.Value = ControlInitValues.numIntegerDegit
        numDecimalDegit.Value = ControlInitValues.numDecimalDegit
        rdoZeroSuppressSpace.Checked = True
        rdoZeroSuppressZero.Checked = False
        rdoMinusExpressionMinus.Checked = True
        rdoMinusExpressionEight.Checked = False

        ' Auto length is the default, so a new entry starts with the fixed-length settings unused
        ' until Fixed is chosen.
        rdoLengthAuto.Checked = True
        rdoLengthFixed.Checked = False
        numSize.Value = ControlInitValues.numSize
        rdoLocationLeft.Checked = True
        rdoLocationRight.Checked = False

        ' メッセージを設定(作成時)
        SetMessage()
        ' In Windows Forms, assigning a non-empty DataSource in SetMessage selects the first item,
        ' so the index is set back to -1; a new entry then has no type until the user picks one,
        ' and CheckInputControl enforces that choice.
        cmbDataType.SelectedIndex = -1
    End Sub

    ''' <summary>コントロールデータ設定（データが渡された場合に呼ぶ）</summary>
    ''' <remarks></remarks>
    Private Sub SetControlData()

        ' データが存在しない場合は処理を抜ける
        If m_clsOutputData Is Nothing Then Exit Sub

        ' OutputDataクラスに入力された情報を格納
        With m_clsOutputData

            ' データタイプの表示
            If ComboBoxData.FindValueIndex(cmbDataType, .DataType, True) >= 0 Then
                ' When FindValueIndex gives a non-negative index, the handler is called directly
                ' so the groups follow the saved type even if no index-change event fired; a type
                ' that isn't in the combo leaves it unselected.
                cmbDataType_SelectedIndexChanged(cmbDataType, EventArgs.Empty)
            End If

            ' データ値と表示の設定
            skbDataValue.TextString = .DataValue
            skbTitle.TextString = .Title


            ' 数値コンフィグ
            If .NumericCfg Is Nothing Then
                ' This block runs after the handler above, so each group's enabled state ends up
                ' depending on whether a saved setting exists, not only on the type; a missing
                ' setting also resets the controls to the defaults.
                grpNumericConfig.Enabled = False
                numIntegerDegit.Value = ControlInitValues.numIntegerDegit
                numDecimalDegit.Value = ControlInitValues.numDecimalDegit
                rdoZeroSuppressSpace.Checked = True
                rdoZeroSuppressZero.Checked = False
                rdoMinusExpressionMinus.Checked = True
                rdoMinusExpressionEight.Checked = False
            Else
                grpNumericConfig.Enabled = True
                numIntegerDegit.Value = CType(.NumericCfg.IntegerDigit, Double)
                numDecimalDegit.Value = CType(.NumericCfg.DecimalDigit, Double)
                rdoZeroSuppressSpace.Checked = .NumericCfg.IsZeroSuppressSpace
                ' Each radio pair is set explicitly as complements, so exactly one of the pair is
                ' checked whatever the saved flag is.
                rdoZeroSuppressZero.Checked = Not rdoZeroSuppressSpace.Checked
                rdoMinusExpressionMinus.Checked = .NumericCfg.IsMinusExpressionMinus
                rdoMinusExpressionEight.Checked = Not rdoMinusExpressionMinus.Checked
            End If

            ' 文字列コンフィグ
            If .StringCfg Is Nothing Then
                grpStringConfig.Enabled = False
                rdoLengthAuto.Checked = True
                rdoLengthFixed.Checked = False
                numSize.Value = ControlInitValues.numSize
                rdoLocationLeft.Checked = True
                rdoLocationRight.Checked = False
            Else
                grpStringConfig.Enabled = True
                rdoLengthAuto.Checked = .StringCfg.IsAuto
                rdoLengthFixed.Checked = Not rdoLengthAuto.Checked
                ' In auto mode the size and location controls are reset to 10 and Left, so
                ' switching to Fixed later starts from the defaults.
                If rdoLengthAuto.Checked Then
                    numSize.Value = ControlInitValues.numSize
                    rdoLocationLeft.Checked = True
                    rdoLocationRight.Checked = False
                Else
                    ' A fixed-length setting restores MaxLength as the size and picks Left only
                    ' when Location equals Left, otherwise Right; after this block,
                    ' rdoLength_CheckedChanged sets which of these controls are enabled.
                    numSize.Value = CType(.StringCfg.MaxLength, Double)
                    rdoLocationLeft.Checked = (.StringCfg.Location = StringConfig.LocationTypes.Left)
                    rdoLocationRight.Checked = Not rdoLocationLeft.Checked
                End If
            End If

            ' 固定長コントロール使用可能/不可制御
            rdoLength_CheckedChanged(rdoLengthAuto, EventArgs.Empty)

        End With
    End Sub

    ''' <summary>メッセージを設定</summary>
    ''' <remarks></remarks>
    Private Sub SetMessage()
        Dim objectName As String = ""

        ' Every caption comes from the parent form's GetText by key, so ParentProcItemForm must be
        ' set before the form loads.
        With m_frmParentForm
            ' メッセージテキスト設定
            m_strErrorNoneSelectMsg = .GetText("ErrorNoneSelect")

            ' フォームタイトル設定
            Me.Text = .GetText("OutputDataEditFormTitle")

            ' ボタン設定
            btnOK.Text = .GetText("OK")
            btnCancel.Text = .GetText("Cancel")

            ' データタイプコンボ選択項目設定
            cmbDataType.DropDownStyle = ComboBoxStyle.DropDownList
            ' The old binding is cleared before the new list is built, so the combo is rebound to
            ' a fresh list each time.
            cmbDataType.DataSource = Nothing

            Dim lstdata As New List(Of OutputDataSupport.ComboBoxData)

            ' Entries follow the map's enumeration order; Status, Selector, Hidden and ProgramName
            ' keys are skipped, and each other key becomes an item showing its message. A map
            ' holding Numerical, String and Status gives two items.
            For Each item As KeyValuePair(Of Integer, String) In m_dicDataTypeMessageMap
                If item.Key = OutputDataSupport.OutputData.DataTypes.Status Or _
                   item.Key = OutputDataSupport.OutputData.DataTypes.Selector Or _
                   item.Key = OutputDataSupport.OutputData.DataTypes.Hidden Or _
                   item.Key = OutputDataSupport.OutputData.DataTypes.ProgramName Then
                Else
                    lstdata.Add(New OutputDataSupport.ComboBoxData(item.Value, item.Key))
                End If
            Next
            ' "Value" and "Name" are the ComboBoxData members that SelectedItem, FindValueIndex
            ' and the displayed text rely on.
            cmbDataType.DataSource = lstdata
            cmbDataType.ValueMember = "Value"
            cmbDataType.DisplayMember = "Name"
            ' コントロールのテキスト設定
            lblDataType.Text = .GetText("ListColumnDataType")
            lblDataValue.Text = .GetText("ListColumnDataValue")
            lblTitle.Text = .GetText("ListColumnTitle")

            ' 数値関連コントロールのテキスト設定
            grpNumericConfig.TitleText = .GetText("NumericConfig")
            lblIntegerDegit.Text = .GetText("IntegerDegitTitle")
            lblDecimalDegit.Text = .GetText("DecimalDegitTitle")
            lblZeroSuppress.Text = .GetText("ZeroSuppressTitle")
            rdoZeroSuppressSpace.Text = .GetText("ZeroSuppressSpace")
            rdoZeroSuppressZero.Text = .GetText("ZeroSuppressZero")
            lblMinusExpression.Text = .GetText("MinusExpressionTitle")
            rdoMinusExpressionMinus.Text = .GetText("MinusExpressionMinus")
            rdoMinusExpressionEight.Text = .GetText("MinusExpressionEight")

            ' 文字列関連コントロールのテキスト設定
            grpStringConfig.TitleText = .GetText("StringConfig")
            lblLength.Text = .GetText("LengthTitle")
            rdoLengthAuto.Text = .GetText("LengthAuto")
            rdoLengthFixed.Text = .GetText("LengthFixed")
            lblSize.Text = .GetText("SizeTitle")
            lblLocation.Text = .GetText("LocationTitle")
            rdoLocationLeft.Text = .GetText("LocationLeft")
            rdoLocationRight.Text = .GetText("LocationRight")

        End With
    End Sub

    ''' <summary>コントロール内データチェック</summary>
    ''' <returns>入力エラーの場合、False</returns>
    ''' <remarks>メッセージを表示し、フォーカス処理を行う</remarks>
    Private Function CheckInputControl() As Boolean

        ' データタイプの選択チェック
        If cmbDataType.SelectedIndex = -1 Then
            ' Focus moves to the combo before the modal message, so it is ready for input once the
            ' message is closed.
            cmbDataType.Focus()
            ShowInputErrorMessage(m_strErrorNoneSelectMsg, lblDataType)
            Return False
        End If

        Dim cbdata As ComboBoxData = CType(cmbDataType.SelectedItem, ComboBoxData)

        Dim enmDataType As OutputDataSupport.OutputData.DataTypes = cbdata.Value

        Select Case enmDataType

            ' InitControl and SetControlData always check one button of each pair, so these
            ' numeric checks fail only if both buttons of a pair end up unchecked.
            Case OutputDataSupport.OutputData.DataTypes.Numerical

                ' 0サプレスの選択チェック
                If rdoZeroSuppressSpace.Checked = True Then
                Else
                    If rdoZeroSuppressZero.Checked = True Then
                    Else
                        Call ShowInputErrorMessage(m_strErrorNoneSelectMsg, lblZeroSuppress)
                        Return False
                    End If
                End If

                ' Minus表示選択チェック
                If rdoMinusExpressionMinus.Checked = True Then
                ElseIf rdoMinusExpressionEight.Checked = True Then
                Else
                    Call ShowInputErrorMessage(m_strErrorNoneSelectMsg, lblMinusExpression)
                    Return False
                End If

            Case OutputDataSupport.OutputData.DataTypes.String

                ' 文字列長選択チェック
                If rdoLengthAuto.Checked = True Then
                Else
                    If rdoLengthFixed.Checked = True Then
                        ' The location choice is checked only for fixed length, because auto
                        ' length never uses it.
                        If rdoLocationLeft.Checked = True Then
                        ElseIf rdoLocationRight.Checked = True Then
                        Else
                            Call ShowInputErrorMessage(m_strErrorNoneSelectMsg, lblLocation)
                            Return False
                        End If
                    Else
                        Call ShowInputErrorMessage(m_strErrorNoneSelectMsg, lblLength)
                        Return False
                    End If
                End If

        End Select
        ' Types other than Numerical and String pass once a type is selected, because no further
        ' checks apply to them.
        Return True
    End Function

    ''' <summary>入力時エラーメッセージ表示</summary>
    ''' <param name="baseMessage">元になるエラーメッセージ</param>
    ''' <param name="itemLabel">メッセージの対象項目を表すラベル</param>
    ''' <remarks></remarks>
    Private Sub ShowInputErrorMessage(ByVal baseMessage As String, ByVal itemLabel As LabelEx)
        ' Both full-width and ASCII colons are removed from the label text, so "Data type："
        ' becomes "Data type"; that name then fills any {0} in the base message.
        Dim strItemName As String = itemLabel.Text.Replace("：", "")
        strItemName = strItemName.Replace(":", "")
        Call MessageDialog.Show(Me, String.Format(baseMessage, strItemName), True)
    End Sub

#End Region

    ''' <summary>
    ''' Set only by the constructor and used only in Load to build the control identifiers.
    ''' </summary>
    Private m_dataId As Integer

End Class
