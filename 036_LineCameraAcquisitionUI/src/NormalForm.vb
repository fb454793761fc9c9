''' <summary>
''' A settings dialog for the selected camera, covering exposure, gain, mirroring, partial range,
''' white balance, binning and a stop-input flag, plus a free-form list of additional parameters,
''' all stored as unit data under keys of the form "Camera&lt;n&gt;.&lt;item&gt;". On load and on
''' every camera change, RefreshControlIdent points each control's DataIdent at the selected camera.
''' UpdateParamRange then reads the underscore-prefixed range descriptors to set limits and enable
''' controls, and LoadPartial and LoadWhiteBalance place the sliders. Change handlers snap and clamp
''' the edited value and write it straight back, detaching themselves or clearing bInit so their own
''' assignments do not echo. The additional-parameter tab toggles between read-only display and
''' editing; on apply, the lines are validated, written and the ranges reloaded.
''' </summary>
Public Class NormalForm
    ''' <summary>
    ''' Item type for the camera combo box. No is bound as ValueMember and Name as DisplayMember, so
    ''' these property names must match the strings set in InitControl.
    ''' </summary>
    Public Class clsCameraNo
        Private m_no As Integer
        Private m_name As String = ""
        Public Sub New(ByVal no As Integer, ByVal name As String)
            m_no = no
            m_name = name
        End Sub
        Public ReadOnly Property No() As Integer
            Get
                Return m_no
            End Get
        End Property
        Public ReadOnly Property Name() As String
            Get
                Return m_name
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Number of camera entries offered in the combo box, numbered 0 to 31.
    ''' </summary>
    Private Const CNT_LINECAMERA As Integer = 32   'カメラ管理最大数
    Private Const DEFAULT_CAMERANO As Integer = 0   '初期カメラNo設定
    ''' <summary>
    ''' Prefix of every setting key. Combined with the selected index and a dot, it gives paths such
    ''' as "Camera3.gain".
    ''' </summary>
    Private Const CAMERA_IDENT As String = "Camera"
    Private Const EXPOSURETIME_IDENT As String = "exposureTime"     '露光時間(シャッタースピード)
    Private Const GAIN_IDENT As String = "gain"                             'ゲイン
    Private Const PARTIAL_IDENT As String = "partial"                   '部分切り出し
    Private Const WHITEBALANCE_IDENT As String = "whiteBalance"      'ホワイトバランス
    Private Const AUTOWHITEBALANCE_IDENT As String = "autoWhiteBalance"  'ホワイトバランス
    Private Const REVERSE_IDENT As String = "reverseX"  '鏡像変換
    Private Const BINNING_IDENT As String = "binningY"  'フレームフィールド
    ''' <summary>
    ''' The underscore-prefixed keys are only read. UpdateParamRange, LoadPartial and
    ''' UpdatePartialValue parse them as range descriptors that set limits, step sizes and whether a
    ''' control is enabled.
    ''' </summary>
    Private Const _EXPOSURETIME_IDENT As String = "_exposureTime"
    Private Const _GAIN_IDENT As String = "_gain"
    Private Const _PARTIAL_IDENT As String = "_partial"
    Private Const _WHITEBALANCE_IDENT As String = "_whiteBalance"
    Private Const _REVERSE_IDENT As String = "_reverse"
    Private Const _BINNING_IDENT As String = "_binning"

    ''' <summary>
    ''' Highest additional-parameter index. Loops run from 0 through this value inclusive, so 128
    ''' keys are read and at most 128 editor lines are written.
    ''' </summary>
    Private Const CNT_ADDITIONALPARAM As Integer = 127              '追加パラメータ最大数
    ''' <summary>
    ''' A non-blank line must hold text without '&gt;' or ':', then '&gt;', more such text, then ':'
    ''' and any remainder. For example, "Target&gt;Param:5" and "Target&gt;Param:" both pass.
    ''' </summary>
    Private Const REGULAR_ADDPARAM As String = "^[^>:]+>[^>:]+:(.+)?$"
    ''' <summary>
    ''' Writes go to additionalParam_UI&lt;n&gt;, while reads come from additionalParam&lt;n&gt;.
    ''' </summary>
    Private Const SET_ADDPARAM_IDENT As String = "additionalParam_UI" '追加パラメータ書き込み用設定項目
    Private Const GET_ADDPARAM_IDENT As String = "additionalParam"  '追加パラメータ読み込み用設定項目
    ''' <summary>
    ''' The trailing comma is part of the key; the feature target and parameter are appended as
    ''' "&lt;target&gt;&gt;&lt;param&gt;".
    ''' </summary>
    Private Const FEATUREPARAM_IDENT As String = "_featureParam,"           '設定可能パラメータ取得用設定項目
    Private Const ADDPARAMEDIT_IDENT As String = "additionalParamSetting"   '編集ボタン押下時に操作不可とする項目
    Private Const UPDATEENABLED_IDENT As String = "updateEnabled"           'カメラ停止項目


    ''' <summary>
    ''' Partial start and end limits, filled from the _partial descriptor. The two slider handlers
    ''' use them to clamp each thumb.
    ''' </summary>
    Private startMin, startMax As Integer
    Private endMin, endMax As Integer
    ''' <summary>
    ''' Smallest allowed partial height in lines (end - start + 1), taken from the sixth "/" segment
    ''' of _partial.
    ''' </summary>
    Private minPartialWidth As Integer
    ''' <summary>
    ''' All range strings are parsed, and white balance values formatted, with this fixed culture,
    ''' so the number format does not follow the machine's regional settings.
    ''' </summary>
    Dim ci As New System.Globalization.CultureInfo("ja-JP")
    ''' <summary>
    ''' Exposure step taken from the fourth comma field of _exposureTime. Zero turns off snapping in
    ''' numShutterSpeedDirect_ValueChanged.
    ''' </summary>
    Dim shtSpdSmallChg As Integer
    ''' <summary>
    ''' Stays False until load finishes, and the slider handlers return early while it is False.
    ''' LoadWhiteBalance and the auto white balance button clear it briefly so that setting
    ''' Measurement does not write back.
    ''' </summary>
    Dim bInit As Boolean = False
    ''' <summary>
    ''' True while the additional-parameter editor is writable. UpdateTargetData then skips
    ''' reloading, because GetAdditionalParam would clear the unsaved text.
    ''' </summary>
    Dim bAddParamEditMode As Boolean = False


    ''' <summary>
    ''' Order matters: captions and DataIdents come first, then ranges from the descriptors, then
    ''' values that must fall inside those ranges. bInit is set True at the end, although
    ''' LoadWhiteBalance already sets it True when its string has three fields.
    ''' ShutterSpeedValueSave(0) writes for camera 0.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            InitControl()
            UpdateParamRange()
            tsbNormal.TabControl = tcNormal
            LoadPartial()
            LoadWhiteBalance()
            ShutterSpeedValueSave(0)
            bInit = True
        Catch ex As OutOfMemoryException
            Try
                ' On out-of-memory, the shared handler is called and the application exits; a
                ' second failure inside this block is ignored.
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Application.Exit()
            Catch
            End Try
        End Try
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        If bInit = False Then Exit Sub
        Dim i As Integer
        i = cmbCameraNo.SelectedIndex
        ' Each control writes its value to unit data as soon as it changes, so OK and Cancel only
        ' set DialogResult and close the form.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        If bInit = False Then Exit Sub

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills every caption from GetText, builds the camera list and binds the controls to the
    ''' selected camera's keys. Any exception is swallowed, so the steps after the failing one are
    ''' skipped silently.
    ''' </summary>
    Private Sub InitControl()
        Try

            Me.TabPage1.Text = GetText("CameraSet")
            Me.grpCameraSetting.Text = Me.GetText("CameraCondSetting")
            Me.lblShutterSpeedTitle.Text = Me.GetText("Shutterspeed")
            Me.lblCameraGainTitle.Text = Me.GetText("CameraGain")
            Me.chkReverseX.Text = Me.GetText("ReverseX")
            Me.grpPartial.Text = Me.GetText("PartialSet")
            Me.lblPartialStart.Text = Me.GetText("Down")
            Me.lblPartialEnd.Text = Me.GetText("Up")
            Me.grpWhiteBalance.Text = Me.GetText("WhitebalanceSet")
            Me.btnAutoWhiteBalance.Text = Me.GetText("AutoSet")
            Me.grpFrameField.Text = Me.GetText("BinningSetting")
            Me.rdoBinning1.Text = Me.GetText("Binning1Line")
            Me.rdoBinning2.Text = Me.GetText("Binning2Line")

            Me.TabPage2.Text = Me.GetText("AdditionalParam")
            Me.grpSelectSet.TitleText = Me.GetText("SelectSet")
            Me.lblCameraNo.Text = Me.GetText("CameraNo")
            Me.grp_AddParam.TitleText = Me.GetText("AdditionalParamList")
            Me.btnEditAddParam.Text = Me.GetText("btnEditAddParam")
            Me.grpFeatureParam.TitleText = Me.GetText("GetFeatureParam")
            Me.lblFeatureTarget.Text = Me.GetText("FeatureSettingTarget")
            Me.lblFeatureParam.Text = Me.GetText("FeatureParameter")
            Me.lblFeatureCurrentParam.Text = Me.GetText("FeatureCurrentParam")
            Me.btnGetFeatureParam.Text = Me.GetText("btnGetFeatureParam")
            Me.lblGetFeatureError.Text = Me.GetText("SetFeatureError")
            Me.btnEditCancel.Text = Me.GetText("btnEditCancel")
            Me.chkStopInput.Text = Me.GetText("chkStopInput")

            With Me.cmbCameraNo
                Dim listCameraNo As New List(Of clsCameraNo)
                'カメラNo
                Dim intLoop As Integer
                ' Entry n gets No = n and the caption text followed by n. Because entries are
                ' added in order, SelectedIndex equals the camera number, and every key built from
                ' SelectedIndex relies on this.
                For intLoop = 0 To CNT_LINECAMERA - 1
                    listCameraNo.Add(New clsCameraNo(intLoop, Me.GetText(CAMERA_IDENT) & CStr(intLoop)))
                Next

                .DataSource = listCameraNo
                .ValueMember = "No"
                .DisplayMember = "Name"
                .SelectedValue = 0
            End With
            With cmbCameraNo
                .DropDownStyle = ComboBoxStyle.DropDownList
            End With


            ' Binds the controls to the selected camera's keys before Load reads any values
            ' through DataIdent.
            RefreshControlIdent()


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the displayed values from unit data for the current camera without changing ranges
    ''' or DataIdents.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer

        ' Assigning Value can raise the ValueChanged handlers, which snap or clamp the value and
        ' write it back.
        numShutterSpeedDirect.Value = UnitDataN(Me.numShutterSpeedDirect.DataIdent)
        numCameraGain.Value = UnitDataN(Me.numCameraGain.DataIdent)
        ' Only a stored 1 counts as checked; any other value unchecks the box.
        If UnitDataN(chkReverseX.DataIdent) = 1 Then
            chkReverseX.Checked = True
        Else
            chkReverseX.Checked = False
        End If

        LoadPartial()
        LoadWhiteBalance()
        If UnitDataN(chkStopInput.DataIdent) = 1 Then
            chkStopInput.Checked = True
        Else
            chkStopInput.Checked = False
        End If

        '補完処理
        If bAddParamEditMode = False Then
            GetAdditionalParam()
        End If


    End Function
    ''' <summary>
    ''' DataIdents are switched first so every following read uses the new camera's keys. Ranges are
    ''' applied before values so the numeric controls hold the new limits when the values arrive.
    ''' </summary>
    Private Sub cmbCameraNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCameraNo.SelectedIndexChanged
        '全ての設定を変更する
        RefreshControlIdent()
        UpdateParamRange()
        Me.numShutterSpeedDirect.Value = UnitDataN(Me.numShutterSpeedDirect.DataIdent)
        Me.numCameraGain.Value = UnitDataN(Me.numCameraGain.DataIdent)
        If UnitDataN(chkReverseX.DataIdent) = 1 Then
            chkReverseX.Checked = True
        Else
            chkReverseX.Checked = False
        End If

        LoadPartial()
        LoadWhiteBalance()

        If UnitDataN(chkStopInput.DataIdent) = 1 Then
            chkStopInput.Checked = True
        Else
            chkStopInput.Checked = False
        End If

        GetAdditionalParam()

        ' Writes the displayed exposure to the newly selected camera, provided GetCameraType
        ' returns a non-empty type for it.
        ShutterSpeedValueSave(cmbCameraNo.SelectedIndex)
    End Sub
    Private Function GetGigECameraMaxCount() As Integer
        Return FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.Kind_GigECameraCount)
    End Function
    '=============================================================
    '   機能    :  追加パラメータの編集、設定ボタン
    '   引数    :  NONE
    '   戻り値  :  NONE
    '=============================================================
    '     機能説明     
    '	編集可能時、文字列に改変のなかった項目が重複して設定されます。
    '   更新チェック
    Private Sub ImageButton_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditAddParam.Click

        ' Apply path. If any line is invalid, the error dialog is shown and the editor stays open.
        ' Otherwise the text is written, the ranges are reloaded, the editor becomes read-only and
        ' tsbNormal is enabled again.
        If bAddParamEditMode = True Then
            '   入力規則チェック
            If CheckAddParamFormat() = False Then
                Exit Sub
            End If

            '   編集不可へ
            SetAdditionalParam()
            UpdateParamRange()

            Me.editorAddParam.ReadOnly = True
            Me.btnEditAddParam.Text = GetText("btnEditAddParam")
            Me.btnEditCancel.Visible = False

            SetOperationDisabled(FZ_CustomControl.OPERATIONMODE.IMPOSSIBLE)
            tsbNormal.Enabled = True
            bAddParamEditMode = False
        Else
            '   編集可能へ
            Me.editorAddParam.ReadOnly = False
            Me.btnEditAddParam.Text = GetText("btnReflectAddParam")
            Me.btnEditCancel.Visible = True

            SetOperationDisabled(FZ_CustomControl.OPERATIONMODE.POSSIBLE)

            tsbNormal.Enabled = False
            bAddParamEditMode = True
        End If

    End Sub


    Private Sub ImageButton_GetParam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetFeatureParam.Click
        Dim strPath As String
        Dim strCameraNo As String
        Dim strFeatureKey As String
        Dim strFullPath As String
        Dim strGetData As String = ""
        Dim intRtn As Integer

        ' Builds a key such as "Camera2._featureParam,<target>><param>" and asks GetUnitData for
        ' it. A return of 0 fills the present-value box; any other return shows the error label
        ' and clears the box.
        strFeatureKey = FEATUREPARAM_IDENT _
                & txtFeatureTarget.TextString & ">" _
                & txtFeatureParam.TextString

        'カメラを指定した場合のキー設定
        strPath = CAMERA_IDENT _
                        & Me.cmbCameraNo.SelectedIndex.ToString() & "."
        strCameraNo = strPath
        strFullPath = strCameraNo & strFeatureKey

        intRtn = FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, strFullPath, strGetData)

        If intRtn = 0 Then
            '   Feature取得に成功
            Me.lblGetFeatureError.Visible = False
            Me.txtFeaturePresentValue.Text = strGetData
        Else
            '   Feature取得に失敗
            Me.lblGetFeatureError.Visible = True
            Me.txtFeaturePresentValue.Text = ""
        End If
    End Sub

    '   追加パラメータの表示、編集
    Private Sub GetAdditionalParam()

        '   文字列を消去(編集状態で読取命令が来た場合を想定)
        Me.editorAddParam.Text = ""

        ' Reads additionalParam0 through additionalParam127 for the selected camera and appends
        ' each as one line, empty ones included, so editor line n matches index n.
        Dim strPath As String
        Dim strCameraNo As String

        strPath = CAMERA_IDENT _
                        & Me.cmbCameraNo.SelectedIndex.ToString() & "."

        strCameraNo = strPath

        Dim strCnt As String
        Dim strKey As String
        Dim strFullPath As String
        Dim strGetAddParam As String
        Dim strString As String
        Dim intCnt As Integer = 0
        Dim intGetRtn As Integer = 0                        '読み込み結果

        While intCnt <= CNT_ADDITIONALPARAM

            strCnt = intCnt.ToString
            strKey = GET_ADDPARAM_IDENT & strCnt

            strFullPath = strCameraNo & strKey
            ' Reset before each read so a value from the previous index cannot carry over.
            strGetAddParam = ""
            intGetRtn = 0

            intGetRtn = FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, strFullPath, strGetAddParam)

            ' Each value is followed by a newline, so after 128 entries the editor ends with an
            ' empty last line.
            strString = strGetAddParam & vbNewLine
            editorAddParam.AppendText(strString)

            intCnt = intCnt + 1

        End While

        ' Moves the caret to the top so the first parameter is visible.
        editorAddParam.Focus()
        editorAddParam.SelectionStart = 0
        editorAddParam.ScrollToCaret()

    End Sub
    '   追加パラメータの書き込み(編集時に重複して設定される)
    Private Sub SetAdditionalParam()
        ' Writes editor line n to additionalParam_UI<n> for the selected camera, with empty lines
        ' written as empty strings.
        Dim strStringEditor As String
        Dim strPath As String
        Dim strCameraNo As String = ""
        Dim intIndex As Integer = 0


        '文字列の取得＆設定
        strPath = CAMERA_IDENT _
                        & Me.cmbCameraNo.SelectedIndex.ToString() & "."

        strCameraNo = strPath

        Dim strCnt As String
        Dim strKey As String
        Dim strFullPath As String
        Dim intSetRtn As Integer = 0


        For intIndex = 0 To Me.editorAddParam.Lines.Length - 1
            ' Example: an editor with 129 lines writes indices 0 to 127 and stops when it reaches
            ' index 128.
            If intIndex > CNT_ADDITIONALPARAM Then
                Exit Sub
            End If

            strStringEditor = Me.editorAddParam.Lines(intIndex)
            strCnt = intIndex.ToString
            strKey = SET_ADDPARAM_IDENT & strCnt

            strFullPath = strCameraNo & strKey

            intSetRtn = FZ_FormBase.FZ_FormBase.SetUnitData(Me.unitNo, strFullPath, strStringEditor)
        Next

    End Sub

    '   追加パラメータの書式検査
    Private Function CheckAddParamFormat() As Boolean

        ' Blank lines are skipped; every other line must match REGULAR_ADDPARAM. Each failing line
        ' is added as "<index>:<text>" to one report, which FormatError shows before the function
        ' returns False.
        Dim FormatCheck As String = ""
        Dim intIndex As Integer
        Dim strStringEditor As String
        Dim ErrStr As String

        '	ユーザーが行っている入力規則のチェック

        For intIndex = 0 To Me.editorAddParam.Lines.Length - 1

            strStringEditor = Me.editorAddParam.Lines(intIndex)

            If strStringEditor = "" Then
                Continue For
            End If

            '入力規則のチェック
            If System.Text.RegularExpressions.Regex.IsMatch(strStringEditor, REGULAR_ADDPARAM) = False Then
                FormatCheck = FormatCheck & intIndex.ToString & ":" & Me.editorAddParam.Lines(intIndex) & vbNewLine

            End If
        Next

        ' Any on a String is True when it holds at least one character, that is, when some line
        ' failed.
        If FormatCheck.Any = True Then
            ErrStr = FormatCheck
            Dim frmFormatError As New FormatError(Me, ErrStr)
            frmFormatError.ShowDialog()
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' Leaves edit mode without writing and reloads the stored parameters, which discards the
    ''' edited text.
    ''' </summary>
    Private Sub btnEditCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditCancel.Click
        '編集をキャンセル
        Me.editorAddParam.ReadOnly = True
        Me.btnEditAddParam.Text = GetText("btnEditAddParam")
        Me.btnEditCancel.Visible = False
        bAddParamEditMode = False
        SetOperationDisabled(FZ_CustomControl.OPERATIONMODE.IMPOSSIBLE)
        tsbNormal.Enabled = True

        '       現在の追加パラメータを取得
        GetAdditionalParam()

    End Sub

    ''' <summary>
    ''' The same apply and edit toggle as ImageButton_Apply_Click, except that tsbNormal's Enabled
    ''' state is left unchanged.
    ''' </summary>
    Private Sub btnEditAddParam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '編集ボタン
        If bAddParamEditMode = True Then
            '   入力規則チェック
            If CheckAddParamFormat() = False Then
                Exit Sub
            End If

            '   編集不可へ
            SetAdditionalParam()
            UpdateParamRange()
            Me.editorAddParam.ReadOnly = True
            Me.btnEditAddParam.Text = GetText("btnEditAddParam")
            Me.btnEditCancel.Visible = False

            SetOperationDisabled(FZ_CustomControl.OPERATIONMODE.IMPOSSIBLE)
            bAddParamEditMode = False

        Else
            '   編集可能へ
            Me.editorAddParam.ReadOnly = False
            Me.btnEditAddParam.Text = GetText("btnReflectAddParam")
            Me.btnEditCancel.Visible = True

            SetOperationDisabled(FZ_CustomControl.OPERATIONMODE.POSSIBLE)
            bAddParamEditMode = True
        End If

    End Sub
    ''' <summary>
    ''' Writes Camera&lt;n&gt;.updateEnabled as 1 when checked and 0 otherwise. It also runs when
    ''' UpdateTargetData or a camera change sets Checked to a different value, which writes back the
    ''' value just read.
    ''' </summary>
    Private Sub chkStopInput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStopInput.CheckedChanged

        Dim strPath As String
        Dim strCameraNo As String = ""

        Dim strCnt As String
        Dim strKey As String
        Dim strFullPath As String

        '文字列の取得＆設定
        strPath = CAMERA_IDENT _
                        & Me.cmbCameraNo.SelectedIndex.ToString() & "."

        strCameraNo = strPath

        strKey = UPDATEENABLED_IDENT
        strFullPath = strCameraNo & strKey

        If Me.chkStopInput.Checked = True Then
            UnitDataN(strFullPath) = 1
        Else
            UnitDataN(strFullPath) = 0
        End If

    End Sub

    '   パラメータの入力可能可能レンジを更新
    Private Sub UpdateParamRange()
        ' For each underscore-prefixed descriptor of the selected camera, an empty string disables
        ' the matching control. Otherwise its comma and slash fields give the limits. Only the
        ' exposure and gain handlers are detached while their limits and values are set.
        Dim strPath As String
        Dim strCameraNo As String = ""
        Dim strExposureTimeRange As String
        Dim strGainRange As String
        Dim strBinningRange As String
        Dim strReverseXRange As String
        Dim strWhiteBalanceRange As String
        Dim strPartialRange As String

        Dim strExposureTime As String
        Dim strGain As String
        Dim strBinning As String
        Dim strReverseX As String
        Dim strWhiteBalance As String
        Dim strPartial As String

        Dim strExposureTimeIdent As String
        Dim strGainIdent As String
        Dim strBinningIdent As String
        Dim strReverseXIdent As String
        Dim strWhiteBalanceIdent As String
        Dim strPartialIdent As String

        Dim ary() As String
        Dim aryClm() As String
        Dim aryBinning() As String
        Dim aryStartClm() As String
        Dim aryEndClm() As String
        Dim nMaxYSize As Double
        Dim bReverse As Boolean
        Dim nMaxBinning As Double
        Dim bBinning As Boolean
        Dim nMin As Double
        Dim nMax As Double

        '文字列の取得＆設定
        strPath = CAMERA_IDENT _
                        & Me.cmbCameraNo.SelectedIndex.ToString() & "."


        strCameraNo = strPath

        ' _exposureTime is comma-separated: field 1 is the minimum, field 2 the maximum and field
        ' 3 the step. For example, "0,100,50000,10" gives limits 100 to 50000 and a step of 10.
        strExposureTimeIdent = strPath & _EXPOSURETIME_IDENT
        strExposureTime = UnitDataS(strExposureTimeIdent)

        If strExposureTime <> "" Then
            ary = strExposureTime.Split(",".ToCharArray)
            With numShutterSpeedDirect
                ' Detached so that setting the limits and Value does not run the snapping handler
                ' and write back.
                RemoveHandler numShutterSpeedDirect.ValueChanged, AddressOf numShutterSpeedDirect_ValueChanged
                .MinValue = Double.Parse(ary(1), ci)
                .MaxValue = Double.Parse(ary(2), ci)

                Dim vv As Double
                Try
                    ' If reading the current exposure throws, 10000 is shown instead.
                    vv = UnitDataN(numShutterSpeedDirect.DataIdent)
                Catch ex As Exception
                    vv = 10000
                End Try
                .Value = vv
                AddHandler numShutterSpeedDirect.ValueChanged, AddressOf numShutterSpeedDirect_ValueChanged

            End With
            shtSpdSmallChg = Integer.Parse(ary(3), ci)
            Me.numShutterSpeedDirect.Enabled = True
        Else
            Me.numShutterSpeedDirect.Enabled = False
        End If


        ' _gain uses the same comma layout as _exposureTime, but only the minimum and maximum are
        ' used.
        strGainIdent = strPath & _GAIN_IDENT
        strGain = UnitDataS(strGainIdent)

        If strGain <> "" Then
            ary = strGain.Split(",".ToCharArray)
            With numCameraGain
                RemoveHandler numCameraGain.ValueChanged, AddressOf numCameraGain_ValueChanged
                .MinValue = Double.Parse(ary(1), ci)
                .MaxValue = Double.Parse(ary(2), ci)
                .Value = UnitDataN(numCameraGain.DataIdent)
                AddHandler numCameraGain.ValueChanged, AddressOf numCameraGain_ValueChanged
            End With
            Me.numCameraGain.Enabled = True
        Else
            Me.numCameraGain.Enabled = False
        End If


        ' strCameraNo is reused here to hold descriptor text. For _reverse, the fourth comma field
        ' of the first "/" segment decides: any value other than "0" enables the checkbox.
        strReverseXIdent = strPath & _REVERSE_IDENT
        strCameraNo = UnitDataS(strReverseXIdent)
        bReverse = False
        If strCameraNo <> "" Then
            aryClm = strCameraNo.Split("/".ToCharArray)
            aryBinning = aryClm(0).Split(",".ToCharArray)
            If aryBinning(3) <> "0" Then
                bReverse = True
            End If
        End If
        If bReverse = True Then
            Me.chkReverseX.Enabled = True
        Else
            Me.chkReverseX.Enabled = False
        End If

        ' For _binning, the second "/" segment is checked the same way, so a non-empty descriptor
        ' needs at least two segments.
        strBinningIdent = strPath & _BINNING_IDENT
        strCameraNo = UnitDataS(strBinningIdent)
        bBinning = False
        If strCameraNo <> "" Then
            aryClm = strCameraNo.Split("/".ToCharArray)
            aryBinning = aryClm(1).Split(",".ToCharArray)
            If aryBinning(3) <> "0" Then
                bBinning = True
            End If
        End If
        If bBinning = True Then
            Me.rdoBinning1.Enabled = True
            Me.rdoBinning2.Enabled = True
        Else
            Me.rdoBinning1.Enabled = False
            Me.rdoBinning2.Enabled = False
        End If


        ' _whiteBalance has one "/" segment per channel in R, G, B order, each giving the minimum
        ' and maximum in comma fields 1 and 2. The auto button is enabled or disabled together
        ' with the sliders.
        strWhiteBalanceIdent = strPath & _WHITEBALANCE_IDENT
        strWhiteBalance = UnitDataS(strWhiteBalanceIdent)

        If strWhiteBalance <> "" Then
            aryClm = strWhiteBalance.Split("/".ToCharArray)
            ary = aryClm(0).Split(",".ToCharArray)
            sldWhiteBalanceR.MinValue = Double.Parse(ary(1), ci)
            sldWhiteBalanceR.MaxValue = Double.Parse(ary(2), ci)

            ary = aryClm(1).Split(",".ToCharArray)
            sldWhiteBalanceG.MinValue = Double.Parse(ary(1), ci)
            sldWhiteBalanceG.MaxValue = Double.Parse(ary(2), ci)

            ary = aryClm(2).Split(",".ToCharArray)
            sldWhiteBalanceB.MinValue = Double.Parse(ary(1), ci)
            sldWhiteBalanceB.MaxValue = Double.Parse(ary(2), ci)

            Me.sldWhiteBalanceR.Enabled = True
            Me.sldWhiteBalanceG.Enabled = True
            Me.sldWhiteBalanceB.Enabled = True
            Me.btnAutoWhiteBalance.Enabled = True
        Else
            Me.sldWhiteBalanceR.Enabled = False
            Me.sldWhiteBalanceG.Enabled = False
            Me.sldWhiteBalanceB.Enabled = False
            Me.btnAutoWhiteBalance.Enabled = False
        End If

        strPartialIdent = strPath & _PARTIAL_IDENT
        strPartial = UnitDataS(strPartialIdent)

        ' _partial is split on "/". Segment 3 describes the start and segment 4 the end, each with
        ' fields 1 and 2 as minimum and maximum and field 3 as the step. Segment 5 is the minimum
        ' height. A start step of "0" or an empty end step disables the slider.
        If strPartial <> "" Then
            aryClm = strPartial.Split("/".ToCharArray)
            aryStartClm = aryClm(3).Split(",".ToCharArray)
            aryEndClm = aryClm(4).Split(",".ToCharArray)
            If (aryStartClm(3) <> "0") And (aryEndClm(3) <> "") Then
                ' These string fields reach Integer variables through implicit conversion, so a
                ' non-numeric field throws here.
                startMin = aryStartClm(1)
                startMax = aryStartClm(2)
                endMin = aryEndClm(1)
                endMax = aryEndClm(2)
                minPartialWidth = aryClm(5)
                limsldPartial.SmallChange = aryStartClm(3)
                ' An odd step is rounded up to even, for example 3 becomes 4, in line with the
                ' even start and odd end the handlers enforce.
                If (limsldPartial.SmallChange Mod 2) = 1 Then
                    limsldPartial.SmallChange = limsldPartial.SmallChange + 1
                End If
                limsldPartial.Enabled = True
                limsldPartial.MinValue = startMin
                ' Without a positive end maximum, the slider range collapses to its minimum.
                If endMax > 0 Then
                    limsldPartial.MaxValue = endMax
                Else
                    limsldPartial.MaxValue = limsldPartial.MinValue
                End If
            Else
                Me.limsldPartial.Enabled = False
            End If

        Else
            Me.limsldPartial.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Snaps the value to the nearest whole step above MinValue, then clamps it. Example: MinValue
    ''' 100, step 50, value 180 gives Floor((80 + 25) / 50) = 2, so 200. The handler detaches itself
    ''' so its own Value assignments do not recurse, then writes the result to the key in DataIdent.
    ''' </summary>
    Private Sub numShutterSpeedDirect_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numShutterSpeedDirect.ValueChanged
        RemoveHandler numShutterSpeedDirect.ValueChanged, AddressOf numShutterSpeedDirect_ValueChanged
        If Me.numShutterSpeedDirect.Enabled = True And shtSpdSmallChg <> 0 Then
            numShutterSpeedDirect.Value = numShutterSpeedDirect.MinValue _
                                                + shtSpdSmallChg * Math.Floor((numShutterSpeedDirect.Value - numShutterSpeedDirect.MinValue + shtSpdSmallChg / 2) / shtSpdSmallChg)
        End If
        If numShutterSpeedDirect.Value > numShutterSpeedDirect.MaxValue Then
            numShutterSpeedDirect.Value = numShutterSpeedDirect.MaxValue
        End If
        If numShutterSpeedDirect.Value < numShutterSpeedDirect.MinValue Then
            numShutterSpeedDirect.Value = numShutterSpeedDirect.MinValue
        End If
        UnitDataN(numShutterSpeedDirect.DataIdent) = numShutterSpeedDirect.Value
        AddHandler numShutterSpeedDirect.ValueChanged, AddressOf numShutterSpeedDirect_ValueChanged
    End Sub
    Private Sub numCameraGain_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCameraGain.ValueChanged
        ' When gain is disabled (no _gain descriptor), the value is neither clamped nor written.
        If numCameraGain.Enabled = False Then Exit Sub
        RemoveHandler numCameraGain.ValueChanged, AddressOf numCameraGain_ValueChanged
        If numCameraGain.Value > numCameraGain.MaxValue Then
            numCameraGain.Value = numCameraGain.MaxValue
        End If
        If numCameraGain.Value < numCameraGain.MinValue Then
            numCameraGain.Value = numCameraGain.MinValue
        End If
        UnitDataN(numCameraGain.DataIdent) = numCameraGain.Value
        AddHandler numCameraGain.ValueChanged, AddressOf numCameraGain_ValueChanged
    End Sub

    ''' <summary>
    ''' Stores the mirror flag as 1 or 0 under the selected camera's reverseX key.
    ''' </summary>
    Private Sub chkReverseX_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReverseX.CheckStateChanged
        If chkReverseX.Checked = True Then
            UnitDataN(chkReverseX.DataIdent) = 1
        Else
            UnitDataN(chkReverseX.DataIdent) = 0
        End If
    End Sub

    'Partialスライダーでの設定変更
    Private Sub limsldPartial_ValueChangedLow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles limsldPartial.ValueChangedLow
        ' Runs only after load, and detaches itself because setting LowValue below would raise it
        ' again.
        If bInit = False Then Exit Sub
        RemoveHandler limsldPartial.ValueChangedLow, AddressOf limsldPartial_ValueChangedLow

        Const tyUnit As Integer = 0                 '設定項目を0として
        Const iyAve As Integer = -1                 '平均しない

        Dim strDevice As String
        Dim strPath As String
        Dim strCameraNo As String = ""
        Dim strKey As String

        Dim stY, enY As Integer
        Dim strStartEnd As String

        With limsldPartial
            stY = CInt(.LowValue)
            enY = CInt(.UppValue)


            ' Rounds the offset from MinValue to the nearest whole number of SmallChange steps.
            ' The result is MinValue plus that step count times SmallChange. For example, with MinValue 0,
            ' SmallChange 4 and LowValue 9, Fix(2.25 + 0.5) = 2, so the start becomes 8.
            stY = limsldPartial.MinValue + Fix((stY - limsldPartial.MinValue) / limsldPartial.SmallChange + 0.5) _
                            * limsldPartial.SmallChange

            ' Keeps the height at least minPartialWidth by moving the start down. Example: end 99,
            ' start 80, minimum 32 gives 99 - 80 + 1 = 20, so the start becomes 68.
            If enY - stY + 1 < minPartialWidth Then
                stY = enY - minPartialWidth + 1
            End If

            ' An odd start is stepped down by one to make it even, then clamped to
            ' startMin..startMax. The clamp comes last, so it overrides the width rule.
            If (stY Mod 2) = 1 Then
                stY = stY - 1
            End If
            If stY < startMin Then
                stY = startMin
            ElseIf stY > startMax Then
                stY = startMax
            End If
            .LowValue = stY


            '文字列の取得＆設定
            strPath = CAMERA_IDENT _
                            & Me.cmbCameraNo.SelectedIndex.ToString() & "."

            strCameraNo = strPath

            strKey = PARTIAL_IDENT
            strDevice = strCameraNo & strKey

            ' Writes "0,<start>,-1,<height>" to the partial key, the four-field form LoadPartial
            ' reads back. A start of 68 and an end of 99 give "0,68,-1,32".
            UnitDataS(strDevice) = 0 & "," & limsldPartial.LowValue & "," & -1 & "," & (limsldPartial.UppValue - limsldPartial.LowValue + 1)


        End With
        AddHandler limsldPartial.ValueChangedLow, AddressOf limsldPartial_ValueChangedLow

    End Sub
    Private Sub limsldPartial_ValueChangedUpp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles limsldPartial.ValueChangedUpp
        If bInit = False Then Exit Sub
        Const tyUnit As Integer = 0                 '設定項目を0として
        Const iyAve As Integer = -1                 '平均しない

        ' Nothing is done when the camera's Y size is reported as 0.
        Dim yMax As Integer = CameraImageSupport.Common.GetCameraYSize(Me, Me.cmbCameraNo.SelectedIndex)
        If yMax = 0 Then Exit Sub

        RemoveHandler limsldPartial.ValueChangedUpp, AddressOf limsldPartial_ValueChangedUpp
        Dim strDevice As String
        Dim strPath As String
        Dim strCameraNo As String = ""
        Dim strKey As String

        Dim stY, enY As Integer
        Dim strStartEnd As String

        With limsldPartial
            stY = CInt(.LowValue)
            enY = CInt(.UppValue)

            ' Snaps the end to a step boundary minus one. Example: MinValue 0, step 4, end 10
            ' gives Fix(2.5 + 0.5) = 3, so 3 * 4 - 1 = 11.
            enY = CInt(limsldPartial.MinValue + Fix((enY - limsldPartial.MinValue) / limsldPartial.SmallChange + 0.5) _
                            * limsldPartial.SmallChange) - 1

            ' Keeps the height at least minPartialWidth by moving the end up. An even end is then
            ' raised by one so it stays odd, and the endMin..endMax clamp is applied last.
            If enY - stY + 1 < minPartialWidth Then
                enY = stY + minPartialWidth - 1
            End If
            If (enY Mod 2) = 0 Then
                enY = enY + 1
            End If
            If enY < endMin Then
                enY = endMin
            ElseIf enY > endMax Then
                enY = endMax
            End If
            .UppValue = enY

            '文字列の取得＆設定
            strPath = CAMERA_IDENT _
                            & Me.cmbCameraNo.SelectedIndex.ToString() & "."

            strCameraNo = strPath

            strKey = PARTIAL_IDENT
            strDevice = strCameraNo & strKey
            ' Uses the same "0,<start>,-1,<height>" form as the low handler, so moving either
            ' thumb rewrites the whole partial setting.
            UnitDataS(strDevice) = 0 & "," & limsldPartial.LowValue & "," & -1 & "," & (limsldPartial.UppValue - limsldPartial.LowValue + 1)
        End With
        AddHandler limsldPartial.ValueChangedUpp, AddressOf limsldPartial_ValueChangedUpp
    End Sub

    ''' <summary>
    ''' A change on any of the three sliders writes all three measurements as one "R,G,B" string,
    ''' the order LoadWhiteBalance parses.
    ''' </summary>
    Private Sub sldWhiteBalance_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldWhiteBalanceR.ValueChanged, sldWhiteBalanceG.ValueChanged, sldWhiteBalanceB.ValueChanged
        If bInit = False Then Exit Sub
        Dim strDevice As String
        Dim strPath As String
        Dim strCameraNo As String = ""
        Dim strKey As String

        Dim strResult As String

        strResult = sldWhiteBalanceR.Measurement.ToString(ci) & "," _
                    & sldWhiteBalanceG.Measurement.ToString(ci) & "," _
                    & sldWhiteBalanceB.Measurement.ToString(ci)


        '文字列の取得＆設定
        strPath = CAMERA_IDENT _
                        & Me.cmbCameraNo.SelectedIndex.ToString() & "."

        strCameraNo = strPath

        strKey = WHITEBALANCE_IDENT
        strDevice = strCameraNo & strKey

        UnitDataS(strDevice) = strResult

    End Sub
    '   自動ホワイトバランス書き込み
    Private Sub btnAutoWhiteBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoWhiteBalance.Click

        '   自動設定ボタンをアクティブに
        Dim strAutoWhiteBalancePath As String
        Dim strAutoWhiteBalanceKey As String

        strAutoWhiteBalancePath = CAMERA_IDENT _
                    & Me.cmbCameraNo.SelectedIndex.ToString() & "."
        ' Writes 0 to autoWhiteBalance, then reads whiteBalance back and shows it. bInit is
        ' cleared meanwhile so updating the sliders does not write the values back.
        strAutoWhiteBalanceKey = strAutoWhiteBalancePath & AUTOWHITEBALANCE_IDENT

        UnitDataN(strAutoWhiteBalanceKey) = 0


        '   最終取得した値を表示
        Dim strPath As String
        Dim strCameraNo As String
        Dim intIndex As Integer = 0
        Dim aryResult() As String
        Dim strKey As String

        strPath = CAMERA_IDENT _
                        & Me.cmbCameraNo.SelectedIndex.ToString() & "."
        strCameraNo = strPath
        strKey = strCameraNo & WHITEBALANCE_IDENT

        aryResult = UnitDataS(strKey).Split(",".ToCharArray)
        ' Only a three-field "R,G,B" string is shown; anything else leaves the sliders unchanged.
        If aryResult.Length = 3 Then
            bInit = False
            Me.sldWhiteBalanceR.Measurement = Double.Parse(aryResult(0), ci)
            Me.sldWhiteBalanceG.Measurement = Double.Parse(aryResult(1), ci)
            Me.sldWhiteBalanceB.Measurement = Double.Parse(aryResult(2), ci)
            bInit = True
        End If


    End Sub


    ''' <summary>
    ''' Both radio buttons call the same refresh, so switching between them runs it twice, once for
    ''' the button losing its check and once for the one gaining it.
    ''' </summary>
    Private Sub rdoBinnning1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoBinning1.CheckedChanged
        'フレームフィールドが変更されたため部分設定値更新
        UpdatePartialValue()
    End Sub

    Private Sub rdoBinning2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoBinning2.CheckedChanged
        'フレームフィールドが変更されたため部分設定値更新
        UpdatePartialValue()
    End Sub

    '   フレームフィールド変更時に部分設定値更新
    Private Sub UpdatePartialValue()

        ' After a binning change, reloads only minPartialWidth and the slider step from _partial,
        ' leaving the start and end limits as they were. The descriptor must have at least six "/"
        ' segments.
        Dim strPath As String
        Dim strCameraNo As String
        strPath = CAMERA_IDENT _
                        & Me.cmbCameraNo.SelectedIndex.ToString() & "."
        strCameraNo = strPath
        Dim strPartialIdent As String = strCameraNo & _PARTIAL_IDENT
        Dim strPartialResult As String = UnitDataS(strPartialIdent)
        Dim aryClm As String()
        Dim aryStartClm As String()
        aryClm = strPartialResult.Split("/".ToCharArray)
        aryStartClm = aryClm(3).Split(",".ToCharArray())
        minPartialWidth = aryClm(5)
        limsldPartial.SmallChange = aryStartClm(3)

    End Sub

    ''' <summary>
    ''' Reads the current partial value "0,&lt;start&gt;,-1,&lt;height&gt;" from the partial key and
    ''' the limits from _partial, then places both thumbs. Example: "0,100,-1,200" gives a start of
    ''' 100 and an end of 299.
    ''' </summary>
    Private Sub LoadPartial()
        Dim strDevice As String
        Dim strPath As String
        Dim strDeviceReg As String
        Dim bExist As Boolean
        Dim strPartial As String
        Dim strPartialParameter As String
        Dim CameraNO As String
        Dim aryPartial() As String

        Dim nStart, nWidth As Integer
        Dim nMin, nMax, nValue As Double

        strPath = CAMERA_IDENT _
          & Me.cmbCameraNo.SelectedIndex.ToString() & "."
        CameraNO = strPath

        bExist = True

        '取り込みパラメータＯＮ／ＯＦＦ
        strDeviceReg = strPath & PARTIAL_IDENT
        aryPartial = UnitDataS(strDeviceReg).Split(",".ToCharArray)
        nStart = 0
        nWidth = 0
        ' Only a four-field value is used. Otherwise the start and height stay 0, which gives an
        ' end of -1 before clamping.
        If aryPartial.Length = 4 Then
            nStart = aryPartial(1)
            nWidth = aryPartial(3)
        End If

        '取り込みパラメータＯＮ／ＯＦＦ
        strDevice = strPath & _PARTIAL_IDENT
        strPartial = UnitDataS(strDevice)

        If strPartial <> "" Then
            Dim aryClm As String()
            Dim aryStartClm As String()
            Dim aryEndClm As String()
            Dim nMaxYSize As Double
            Dim bReverse As Boolean
            Dim nMaxBinning As Double
            Dim bBinning As Boolean

            aryClm = strPartial.Split("/".ToCharArray)
            aryStartClm = aryClm(3).Split(",".ToCharArray())
            aryEndClm = aryClm(4).Split(",".ToCharArray())
            If (aryStartClm(3) <> "0") And (aryEndClm(3) <> "") Then
                startMin = aryStartClm(1)
                startMax = aryStartClm(2)
                endMin = aryEndClm(1)
                endMax = aryEndClm(2)
                minPartialWidth = aryClm(5)
                limsldPartial.SmallChange = aryStartClm(3)
                If (limsldPartial.SmallChange Mod 2) = 1 Then
                    limsldPartial.SmallChange = limsldPartial.SmallChange + 1
                End If
                limsldPartial.Enabled = True
            Else
                Me.limsldPartial.Enabled = False
            End If

        Else
            Me.limsldPartial.Enabled = False
        End If

        ' A negative height means the range runs up to endMax.
        If nWidth < 0 Then
            nMax = endMax
        Else
            nMax = nStart + nWidth - 1
        End If
        nMin = nStart
        nValue = nMax

        With Me.limsldPartial
            ' StopChangeEvent is saved, set True for the thumb assignments below, and then
            ' restored to its earlier value.
            Dim bStopChangeEvent As Boolean = .StopChangeEvent
            .StopChangeEvent = True
            .MinValue = startMin
            If endMax > 0 Then
                .MaxValue = endMax
            Else
                .MaxValue = .MinValue
            End If
            If nMax > .MaxValue Then nMax = .MaxValue
            If nMax < .MinValue Then nMax = .MinValue

            ' The start is pulled down to keep at least minPartialWidth lines, then raised to
            ' MinValue if needed. Example: end 299, minimum 300 gives a limit of 0, so a start of
            ' 100 becomes 0.
            If nMin > nMax - minPartialWidth + 1 Then nMin = nMax - minPartialWidth + 1
            If nMin < .MinValue Then nMin = .MinValue
            .UppValue = .MaxValue
            .LowValue = .MinValue
            .UppValue = nMax
            .LowValue = nMin
            .StopChangeEvent = bStopChangeEvent

            ' With a positive endMax, the clamped end and start are also written to the endY and
            ' startY keys.
            If endMax > 0 Then
                strDevice = strPath & "endY"
                Dim strDevice2 As String = strPath & "startY"
                UnitDataN(strDevice) = nMax
                UnitDataN(strDevice2) = nMin
            End If
        End With
    End Sub

    Private Sub LoadWhiteBalance()
        Dim strPath As String
        Dim strWhiteBalanceIdent As String
        Dim strWhiteBalance As String
        Dim aryWhiteBalance As String()

        ' Parses whiteBalance as "R,G,B" with the fixed culture. bInit is cleared during the three
        ' assignments so sldWhiteBalance_ValueChanged does not write a string holding one new and
        ' two old values; it is left True afterwards.
        strPath = CAMERA_IDENT _
          & Me.cmbCameraNo.SelectedIndex.ToString() & "."

        strWhiteBalanceIdent = strPath & WHITEBALANCE_IDENT
        aryWhiteBalance = UnitDataS(strWhiteBalanceIdent).Split(",".ToCharArray)
        If aryWhiteBalance.Length = 3 Then
            bInit = False
            Me.sldWhiteBalanceR.Measurement = Double.Parse(aryWhiteBalance(0), ci)
            Me.sldWhiteBalanceG.Measurement = Double.Parse(aryWhiteBalance(1), ci)
            Me.sldWhiteBalanceB.Measurement = Double.Parse(aryWhiteBalance(2), ci)
            bInit = True
        End If

    End Sub
    '   カメラＮｏ変更時にコントロールのデータイデンティファイアの更新
    Private Sub RefreshControlIdent()
        Dim strPath As String

        '   ストリングの更新
        strPath = CAMERA_IDENT _
                        & Me.cmbCameraNo.SelectedIndex.ToString() & "."


        ' Both partial thumbs share one key, and the three white balance sliders and the auto
        ' button share another, matching the single combined strings the handlers write.
        Me.numShutterSpeedDirect.DataIdent = strPath & EXPOSURETIME_IDENT
        Me.numCameraGain.DataIdent = strPath & GAIN_IDENT
        Me.chkReverseX.DataIdent = strPath & REVERSE_IDENT
        Me.limsldPartial.DataIdentLow = strPath & PARTIAL_IDENT
        Me.limsldPartial.DataIdentUpp = strPath & PARTIAL_IDENT
        Me.sldWhiteBalanceB.DataIdent = strPath & WHITEBALANCE_IDENT
        Me.sldWhiteBalanceG.DataIdent = strPath & WHITEBALANCE_IDENT
        Me.sldWhiteBalanceR.DataIdent = strPath & WHITEBALANCE_IDENT
        Me.btnAutoWhiteBalance.DataIdent = strPath & WHITEBALANCE_IDENT
        Me.rdoBinning1.DataIdent = strPath & BINNING_IDENT
        Me.rdoBinning2.DataIdent = strPath & BINNING_IDENT
        Me.btnEditAddParam.DataIdent = strPath & ADDPARAMEDIT_IDENT
        Me.chkStopInput.DataIdent = strPath & UPDATEENABLED_IDENT

    End Sub
    Private Sub ShutterSpeedValueSave(ByVal cameraIndex As Integer)

        ' Skips a camera for which GetCameraType returns an empty string; otherwise writes the
        ' control's current exposure to that camera's exposureTime key.
        If FZ_FormBase.FZ_FormBase.GetCameraType(cameraIndex, -1) = "" Then Exit Sub

        Dim strPath As String = CAMERA_IDENT _
                            & cameraIndex.ToString() & "."
        UnitDataN(strPath & EXPOSURETIME_IDENT) = numShutterSpeedDirect.Value

    End Sub
End Class
