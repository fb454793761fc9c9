' Presenter behind the unit parameter form. It holds the unit being set up and exposes that unit's
' input and output parameter lists to the view. It turns grid actions into calls on the Unit
' object: value dialogs, variable assignment, cut, copy, paste, sequential paste, delete, and
' expanding or collapsing headers. ShowForm must run first because it loads m_unit, which nearly
' every other member reads. Most changing actions return early unless the parent reports unit
' editing, and batch edits pass flush False and then call FlushAssignInfo once. The copy buffer is
' CrLf-separated text kept on the parent, and after each change the parent is asked to raise an
' update.
Imports Util = FZ.PDASimulator.Util
Imports VariableManager
Imports VariableManager.Control
Imports AppFrameLib
Imports VariableManager.Util
Imports ProcItemDialog
Imports System.ComponentModel

''' <summary>
''' パラメータ設定フォームPresenter
''' </summary>
''' <remarks></remarks>
Public Class UnitPropertyPresenter
    Inherits PanDAPresenter

#Region " Feild Definition "
    ''' <summary>ユニット番号</summary>
    Private m_unitNo As Integer
    ''' <summary>ユニットパラメータ情報</summary>
    Private m_unit As Unit
    ''' <summary>選択中のユニットパラメータ</summary>
    Private m_selectedParam As VariableManager.UnitParam
    ''' <summary>モデル</summary>
    Private m_model As Model
    ''' <summary>親プレゼンター</summary>
    Private m_parent As MainFormPresenter
    ''' <summary>測定機能管理オブジェクト</summary>
    Private m_measureMgr As MeasureManager

    ''' <summary>処理中フラグ</summary>
    Private m_isProcessing As Boolean
    ''' <summary>プログレスバー描画矩形</summary>
    Private m_progressRect As Rectangle

    ''' <summary>スルーモードフラグ</summary>
    Private m_throughMode As Boolean

    ''' <summary>測定結果パネルの表示位置</summary>
    Private m_resultPanelPosition As DockStyle

    ''' <summary>表示Sub番号</summary>
    Private m_displaySubNo As Integer
    ''' <summary>表示倍率</summary>
    Private m_displayMagnification As Double
    ''' <summary>表示原点</summary>
    Private m_displayOrigin As Point

    Private WithEvents m_worker As BackgroundWorker

    ''' <summary>ツールストリップイメージサイズ</summary>
    Private m_toolStripIconSize As Size

    ''' <summary> 変数の表示・非表示状態 </summary>
    Private m_showVariable As Boolean
    ''' <summary> パラメータの表示・非表示状態(Readonlyパラメータ) </summary>
    Private m_showReadOnly As Boolean

    ' IN選択パラメータカラム1の開閉状態
    Private m_inputColumnCollapse0 As Boolean
    ' IN選択パラメータカラム2の開閉状態
    Private m_inputColumnCollapse1 As Boolean
    ' OUT選択パラメータカラム1の開閉状態
    Private m_outputColumnCollapse0 As Boolean
    ' OUT選択パラメータカラム2の開閉状態
    Private m_outputColumnCollapse1 As Boolean

#End Region

    ''' <summary>
    ''' Updates this presenter raises through the main presenter. They are the main window's bits for
    ''' the unit property area, so the main window and the property form both follow them.
    ''' </summary>
    Public Enum UpdateType As Integer
        ''' <summary>
        ''' SelectedUnitParam takes the parent's ParamSelect value. Variable and VariableVisible
        ''' share the UnitPropertyTable value, so raising either one requests the same refresh. The
        ''' edit methods OR these values with Invalidate to raise several updates in one call.
        ''' </summary>
        SelectedUnitParam = MainFormPresenter.UPDATE_TYPE.ParamSelect
        VariableVisible = MainFormPresenter.UPDATE_TYPE.UnitPropertyTable
        Variable = MainFormPresenter.UPDATE_TYPE.UnitPropertyTable
        Flush = MainFormPresenter.UPDATE_TYPE.UnitPropertyValue
        UnitInfo = MainFormPresenter.UPDATE_TYPE.UnitPropertyInit
        Invalidate = MainFormPresenter.UPDATE_TYPE.ParamArea
    End Enum

    ''' <summary>
    ''' Starts with no unit: m_unitNo is -1, which SetupUnitTitle treats as an empty title, and
    ''' variables are shown. The read-only and column-collapse flags keep their Boolean default of
    ''' False. The view is created once here and reused by every ShowForm call.
    ''' </summary>
    Public Sub New(ByVal model As Model, ByVal parent As MainFormPresenter)
        m_model = model
        m_parent = parent
        m_unitNo = -1
        m_showVariable = True
        SetView(New UnitPropertyView())
    End Sub

    ''' <summary>
    ''' フォームオープン処理
    ''' </summary>
    ''' <param name="unitNo"></param>
    ''' <param name="owner"></param>
    ''' <remarks></remarks>
    Public Sub ShowForm(ByVal unitNo As Integer, ByVal owner As Form)
        ' m_unit is set before the view is shown, so members read during display, such as
        ' GetInputParam and the row-count methods, see the new unit. While m_unit is Nothing those
        ' members return Nothing, 0 or -1.
        m_unitNo = unitNo
        m_unit = Unit.GetUnitInfo(unitNo)
        ' Written to the field rather than through SetupUnitParam, so no SelectedUnitParam update
        ' is raised here. A unit with no input parameters leaves the selection Nothing.
        m_selectedParam = GetUnitFirstParam(m_unit)

        ' The view object is reused: once its handle exists it is only made visible again, so the
        ' owner argument takes effect only on the first Show.
        If Me.View.IsHandleCreated Then
            Me.View.Visible = True
        Else
            Me.View.Show(owner)
        End If
        Me.View.BringToFront()
    End Sub

    ''' <summary>
    ''' フォームクローズ処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub HideForm()
        ' Does nothing if the form was never shown. m_unit and m_unitNo are kept, so the
        ' properties still report the last unit after hiding.
        If Me.View.IsHandleCreated Then
            Me.View.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Updateイベント発生処理
    ''' </summary>
    ''' <param name="type"></param>
    ''' <remarks></remarks>
    Public Overloads Sub RaiseUpdate(ByVal type As Integer)
        ' Updates are dropped while the view has no handle or is hidden. Most members here call
        ' m_parent.RaiseUpdate directly, which this guard does not cover.
        If Me.View.IsHandleCreated AndAlso Me.View.Visible Then
            MyBase.RaiseUpdate(type)
        End If
    End Sub
    ''' <summary>
    ''' 表示中かチェックするためのプロパティ
    ''' </summary>
    Public ReadOnly Property IsVisible() As Boolean
        Get
            ' Checked in this order so that a missing view, or one never shown, reads as not
            ' visible before Visible is touched.
            If Me.View Is Nothing OrElse Not Me.View.IsHandleCreated Then
                Return False
            Else
                Return Me.View.Visible
            End If
        End Get
    End Property

    ''' <summary>
    ''' ユニット番号のプロパティ
    ''' </summary>
    Public ReadOnly Property SetupUnitNo() As Integer
        Get
            Return m_unitNo
        End Get
    End Property
    ''' <summary>
    ''' ユニットタイトル名のプロパティ
    ''' </summary>
    Public ReadOnly Property SetupUnitTitle() As String
        Get
            ' -1 is the value the constructor sets before any ShowForm call, so no title lookup is
            ' tried for it.
            If m_unitNo < 0 Then Return ""
            Return m_model.GetUnitTitle(m_unitNo)
        End Get
    End Property
    ''' <summary>
    ''' 設定中のユニット情報を返す. 面・サブ面は含まれない.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSetupUnitInfo() As Unit
        ' Returns the Unit loaded by ShowForm, or Nothing before the first call.
        Return m_unit
    End Function
    ''' <summary>
    ''' ユニットの最初の入力パラメータを返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetUnitFirstParam(ByVal unit As Unit) As UnitParam
        ' The first entry of InputParams may be a Group or SubGroup header rather than a plain
        ' parameter. Nothing covers a missing unit as well as a missing or empty list.
        If unit Is Nothing Then Return Nothing

        Dim params As List(Of UnitParam) = unit.InputParams
        If params IsNot Nothing AndAlso params.Count > 0 Then Return params(0)
        Return Nothing
    End Function
    ''' <summary>
    ''' 設定中の選択パラメータオブジェクトプロパティ
    ''' </summary>
    Public Property SetupUnitParam() As UnitParam
        Get
            Return m_selectedParam
        End Get
        Set(ByVal value As UnitParam)
            ' There is no equality check, so setting the same parameter again still raises
            ' SelectedUnitParam through the parent.
            m_selectedParam = value
            m_parent.RaiseUpdate(UpdateType.SelectedUnitParam)
        End Set
    End Property
    ''' <summary>
    ''' ユニット編集中プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property IsUnitEditing() As Boolean
        Get
            ' Edit mode belongs to the parent presenter. The dialog, assign, cut, copy, paste and
            ' delete methods below check it before doing anything.
            Return m_parent.IsUnitEditing
        End Get
    End Property
    ''' <summary>
    ''' 変数を表示するか否かのプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ShowVariable() As Boolean
        Get
            Return m_showVariable
        End Get
        Set(ByVal value As Boolean)
            ' The update is raised only on an actual change, so assigning the same value again
            ' causes no redraw.
            If m_showVariable <> value Then
                m_showVariable = value
                m_parent.RaiseUpdate(UpdateType.VariableVisible)
            End If
        End Set
    End Property

    ''' <summary>
    ''' 読み取り専用パラメータを含めて表示するか否か
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ShowReadOnlyParameters() As Boolean
        Get
            Return m_showReadOnly
        End Get
        Set(ByVal value As Boolean)
            ' Raises the same VariableVisible update as ShowVariable. The input row-mapping
            ' methods read m_showReadOnly, while the output ones always pass True, so this flag
            ' changes only the input grid.
            If m_showReadOnly <> value Then
                m_showReadOnly = value
                m_parent.RaiseUpdate(UpdateType.VariableVisible)
            End If
        End Set
    End Property

    ''' <summary>
    ''' IN選択パラメータカラム1の状態
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property InputColumn0Collapsed() As Boolean
        Get
            Return m_inputColumnCollapse0
        End Get
        Set(ByVal value As Boolean)
            ' Column 0 corresponds to Group headers. Collapsing sets IsExpand False on every input
            ' Group and expanding sets it True, overriding any per-group toggles made with
            ' ChangeInputGroupVisible. The loop reads m_unit.InputParams directly, so a unit must
            ' be loaded first.
            If m_inputColumnCollapse0 <> value Then
                m_inputColumnCollapse0 = value
                For Each param As VariableManager.UnitParam In m_unit.InputParams
                    If param.Type = UnitParam.ParamType.Group Then
                        param.IsExpand = Not value
                    End If
                Next
                m_parent.RaiseUpdate(UpdateType.VariableVisible)
            End If
        End Set
    End Property

    ''' <summary>
    ''' IN選択パラメータカラム2の状態
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property InputColumn1Collapsed() As Boolean
        Get
            Return m_inputColumnCollapse1
        End Get
        Set(ByVal value As Boolean)
            ' Same as column 0 but for SubGroup headers, whose IsExpand drives the local visible
            ' flag in the row walk. Rows under a collapsed Group stay hidden whatever this column
            ' says.
            If m_inputColumnCollapse1 <> value Then
                m_inputColumnCollapse1 = value
                For Each param As VariableManager.UnitParam In m_unit.InputParams
                    If param.Type = UnitParam.ParamType.SubGroup Then
                        param.IsExpand = Not value
                    End If
                Next
                m_parent.RaiseUpdate(UpdateType.VariableVisible)
            End If
        End Set
    End Property

    ''' <summary>
    ''' OUT選択パラメータカラム1の状態
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property OutputColumn0Collapsed() As Boolean
        Get
            Return m_outputColumnCollapse0
        End Get
        Set(ByVal value As Boolean)
            ' Output counterpart of InputColumn0Collapsed, applied to the Group entries of
            ' OutputParams.
            If m_outputColumnCollapse0 <> value Then
                m_outputColumnCollapse0 = value
                For Each param As VariableManager.UnitParam In m_unit.OutputParams
                    If param.Type = UnitParam.ParamType.Group Then
                        param.IsExpand = Not value
                    End If
                Next
                m_parent.RaiseUpdate(UpdateType.VariableVisible)
            End If
        End Set
    End Property

    ''' <summary>
    ''' OUT選択パラメータカラム2の状態
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property OutputColumn1Collapsed() As Boolean
        Get
            Return m_outputColumnCollapse1
        End Get
        Set(ByVal value As Boolean)
            ' Output counterpart of InputColumn1Collapsed, applied to the SubGroup entries of
            ' OutputParams.
            If m_outputColumnCollapse1 <> value Then
                m_outputColumnCollapse1 = value
                For Each param As VariableManager.UnitParam In m_unit.OutputParams
                    If param.Type = UnitParam.ParamType.SubGroup Then
                        param.IsExpand = Not value
                    End If
                Next
                m_parent.RaiseUpdate(UpdateType.VariableVisible)
            End If
        End Set
    End Property

    ''' <summary>
    ''' 設定から割り付けていて正しい割り付けかチェックする
    ''' </summary>
    ''' <param name="assignSetting">"共有数1,サブ番号2,ユニット番号3,パラメータIDX4"</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsCorrectAssignSetting(ByVal assignSetting As String) As Boolean
        ' Validation is left entirely to the parent; the expected text layout is the one given in
        ' the param tag above.
        Return m_parent.IsCorrectAssignSetting(assignSetting)
    End Function
    ''' <summary>
    ''' 入力パラメータがグループ(パラメータ群)かのチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsInputParamGroup(ByVal index As Integer) As Boolean
        ' GetInputParam returns Nothing for a negative or too-large index, or when no unit is
        ' loaded. An out-of-range index therefore answers False instead of throwing.
        Dim param As VariableManager.UnitParam = GetInputParam(index)
        If param Is Nothing Then Return False

        Return (param.Type = UnitParam.ParamType.Group)
    End Function
    ''' <summary>
    ''' 入力パラメータがサブグループ(パラメータ群)かのチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsInputParamSubGroup(ByVal index As Integer) As Boolean
        ' Same range handling as IsInputParamGroup; only the tested type differs.
        Dim param As VariableManager.UnitParam = GetInputParam(index)
        If param Is Nothing Then Return False

        Return (param.Type = UnitParam.ParamType.SubGroup)
    End Function
    ''' <summary>
    ''' 入力パラメータ値を設定
    ''' </summary>
    ''' <param name="index">設定するパラメータのindex</param>
    ''' <remarks></remarks>
    Public Sub SetInputValue(ByVal index As Integer)
        ' Group and SubGroup rows are headers, so their empty Case branches do nothing. Only a
        ' plain parameter gets a setting dialog, and only while the parent reports unit editing.
        Dim param As VariableManager.UnitParam = GetInputParam(index)
        If param Is Nothing Then Return

        Select Case param.Type
            Case UnitParam.ParamType.Group
            Case UnitParam.ParamType.SubGroup
            Case Else
                If Not Me.IsUnitEditing Then
                    ' ユニット編集中でない場合は設定できない
                    Return
                Else
                    Dim dialog As IProcItemDialog
                    ' Through mode on the parent is switched off before the dialog opens, and
                    ' nothing in this method switches it back on afterwards.
                    m_parent.ThroughMode = False

                    dialog = GetSettingDialog(param)
                    If dialog IsNot Nothing Then
                        ' The dialog is shown with the form as owner, and no result is read from
                        ' it. After it returns, the test-measure window is refreshed and Flush,
                        ' UnitInfo and Invalidate are raised together in one call.
                        dialog.ShowSettingDialog(Me.View)

                        m_parent.Update_TestMeasureWindow()

                        m_parent.RaiseUpdate(UpdateType.Flush Or
                                             UpdateType.UnitInfo Or
                                             UpdateType.Invalidate)
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' 出力パラメータ変数の割り付け設定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub AssignOutputVariable(ByVal index As Integer)
        Dim param As VariableManager.UnitParam = GetOutputParam(index)
        If param Is Nothing Then Return

        Select Case param.Type
            Case UnitParam.ParamType.Group
            Case UnitParam.ParamType.SubGroup
            Case Else
                If Not Me.IsUnitEditing Then
                    ' ユニット編集中でない場合は設定できない
                    Return
                End If
                ' The assign form starts from the parameter's current assignment and uses the
                ' parent's filter history and this presenter's toolbar icon size. Only an OK
                ' result writes back, and that write flushes at once through the default flush
                ' True.
                Using f As New VariableAssignForm(param.AssignedVariable, "*")
                    f.ToolStripImageSize = Me.m_toolStripIconSize
                    f.FilterHistory = m_parent.FilterHistory
                    If f.ShowDialog(Me.View) = Windows.Forms.DialogResult.OK Then
                        Me.SetOutputAssignVariable(param.Ident, f.AssignedVariable)

                        m_parent.RaiseUpdate(UpdateType.Variable Or
                                             UpdateType.Invalidate)
                    End If
                End Using
        End Select
    End Sub
    ''' <summary>
    ''' 入力パラメータ変数の割り付け設定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub AssignInputVariable(ByVal index As Integer)
        Dim param As VariableManager.UnitParam = GetInputParam(index)
        If param Is Nothing Then Return

        Select Case param.Type
            Case UnitParam.ParamType.Group
            Case UnitParam.ParamType.SubGroup
            Case Else
                If Not Me.IsUnitEditing Then
                    ' ユニット編集中でない場合は設定できない
                    Return
                End If
                ' The Ident is captured before the dialog opens, and that copy is the target of
                ' the write. Unlike the output method, a successful input assignment also
                ' refreshes the test-measure window.
                Dim identCopy As String = param.Ident
                Using f As New VariableAssignForm(param.AssignedVariable, "*")
                    f.ToolStripImageSize = Me.m_toolStripIconSize
                    f.FilterHistory = m_parent.FilterHistory
                    If f.ShowDialog(Me.View) = Windows.Forms.DialogResult.OK Then
                        Me.SetInputAssignVariable(identCopy, f.AssignedVariable)

                        m_parent.Update_TestMeasureWindow()

                        m_parent.RaiseUpdate(UpdateType.Variable Or
                                             UpdateType.Invalidate)
                    End If
                End Using
        End Select
    End Sub
    ''' <summary>
    ''' 出力パラメータがグループ(パラメータ群)かのチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsOutputParamGroup(ByVal index As Integer) As Boolean
        Dim param As VariableManager.UnitParam = GetOutputParam(index)
        If param Is Nothing Then Return False

        Return (param.Type = UnitParam.ParamType.Group)
    End Function
    ''' <summary>
    ''' 出力ラメータがサブグループ(パラメータ群)かのチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsOutputParamSubGroup(ByVal index As Integer) As Boolean
        Dim param As VariableManager.UnitParam = GetOutputParam(index)
        If param Is Nothing Then Return False

        Return (param.Type = UnitParam.ParamType.SubGroup)
    End Function
    ''' <summary>
    ''' コピーバッファに値がコピーされているかのチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsParamCopied() As Boolean
        Return m_parent.IsParamCopied
    End Function
    ''' <summary>
    ''' コピーバッファに値プロパティ
    ''' </summary>
    Public Property CopiedParamVar() As String
        Get
            Return m_parent.CopiedParamVar
        End Get
        Set(ByVal value As String)
            m_parent.CopiedParamVar = value
        End Set
    End Property
    ''' <summary>
    ''' 入力変数割り当てを切り取る
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub CutInputParam(ByVal index As Integer)
        ' A single cut stores the bare ident with no trailing CrLf, so a later paste splits it
        ' into exactly one line. The clear flushes at once through the default flush True.
        If Not Me.IsUnitEditing Then Return
        Dim param As VariableManager.UnitParam = GetInputParam(index)
        If param Is Nothing Then Return

        Me.CopiedParamVar = Me.GetInputAssignVariable(param.Ident)
        Me.SetInputAssignVariable(param.Ident, "")

        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub
    ''' <summary>
    ''' 入力変数割り当てを切り取る
    ''' </summary>
    ''' <param name="indexList"></param>
    ''' <remarks></remarks>
    Public Sub CutInputParam(ByVal indexList() As Integer)
        ' Each selected position adds one line followed by CrLf, in selection order. For example,
        ' cutting two rows assigned A and B leaves "A", CrLf, "B", CrLf in the buffer, which Split
        ' later turns into three lines with the last one empty.
        If Not Me.IsUnitEditing Then Return
        Dim format As String = ""

        For i As Integer = 0 To indexList.Length - 1
            Dim ident As String = ""
            ' An index with no parameter still adds an empty line, which keeps line positions
            ' aligned with the selected indexes.
            Dim param As VariableManager.UnitParam = GetInputParam(indexList(i))
            If param IsNot Nothing Then
                ident = param.Ident
            End If
            format &= Me.GetInputAssignVariable(ident) & ControlChars.CrLf
            ' flush False defers the write-through; the single FlushAssignInfo after the loop
            ' commits all cleared assignments together.
            Me.SetInputAssignVariable(ident, "", False)
        Next

        Me.FlushAssignInfo()

        ' Each value was read before its own clear, so the buffer holds the assignments as they
        ' were before the cut.
        Me.CopiedParamVar = format

        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub

    ''' <summary>
    ''' 入力パラメータをコピーする
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub CopyInputParam(ByVal index As Integer)
        ' Edit mode is required even though nothing in the unit changes. The buffer receives the
        ' bare ident with no CrLf.
        If Not Me.IsUnitEditing Then Return
        Dim param As VariableManager.UnitParam = GetInputParam(index)
        If param Is Nothing Then Return

        Me.CopiedParamVar = Me.GetInputAssignVariable(param.Ident)

        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub
    ''' <summary>
    ''' 入力パラメータをコピーする
    ''' </summary>
    ''' <param name="indexList"></param>
    ''' <remarks></remarks>
    Public Sub CopyInputParam(ByVal indexList() As Integer)
        ' Builds the same CrLf-terminated text as the cut overload but leaves every assignment
        ' untouched.
        If Not Me.IsUnitEditing Then Return
        Dim format As String = ""

        For i As Integer = 0 To indexList.Length - 1
            Dim ident As String = ""
            Dim param As VariableManager.UnitParam = GetInputParam(indexList(i))
            If param IsNot Nothing Then
                ident = param.Ident
            End If
            format &= Me.GetInputAssignVariable(ident) & ControlChars.CrLf
        Next

        Me.CopiedParamVar = format

        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub

    ''' <summary>
    ''' 出力パラメータを切り取る
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub CutOutputParam(ByVal index As Integer)
        ' Output counterpart of the single cut: the bare ident goes to the buffer, then the
        ' assignment is cleared and flushed at once.
        If Not Me.IsUnitEditing Then Return
        Dim param As VariableManager.UnitParam = GetOutputParam(index)
        If param Is Nothing Then Return

        Me.CopiedParamVar = Me.GetOutputAssignVariable(param.Ident)
        Me.SetOutputAssignVariable(param.Ident, "")

        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub
    ''' <summary>
    ''' 出力パラメータを切り取る
    ''' </summary>
    ''' <param name="indexList"></param>
    ''' <remarks></remarks>
    Public Sub CutOutputParam(ByVal indexList() As Integer)
        ' Reads AssignedVariable from the parameter directly rather than through
        ' GetOutputAssignVariable. Otherwise it uses the same line layout and deferred flush as
        ' the input cut.
        If Not Me.IsUnitEditing Then Return
        Dim format As String = ""

        For i As Integer = 0 To indexList.Length - 1
            Dim variable As String = ""
            Dim ident As String = ""
            Dim param As VariableManager.UnitParam = GetOutputParam(indexList(i))
            If param IsNot Nothing Then
                variable = param.AssignedVariable
                ident = param.Ident
            End If
            format &= variable & ControlChars.CrLf
            Me.SetOutputAssignVariable(ident, "", False)
        Next

        Me.FlushAssignInfo()

        Me.CopiedParamVar = format

        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub

    ''' <summary>
    ''' 出力パラメータをコピーする
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub CopyOutputParam(ByVal index As Integer)
        ' Copies the output parameter's AssignedVariable straight into the buffer, with no
        ' trailing CrLf.
        If Not Me.IsUnitEditing Then Return
        Dim param As VariableManager.UnitParam = GetOutputParam(index)
        If param Is Nothing Then Return

        Me.CopiedParamVar = param.AssignedVariable


        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub
    ''' <summary>
    ''' 出力パラメータをコピーする
    ''' </summary>
    ''' <param name="indexList"></param>
    ''' <remarks></remarks>
    Public Sub CopyOutputParam(ByVal indexList() As Integer)
        ' Same line-per-position layout as the output cut overload, without clearing anything.
        If Not Me.IsUnitEditing Then Return
        Dim format As String = ""

        For i As Integer = 0 To indexList.Length - 1
            Dim variable As String = ""
            Dim param As VariableManager.UnitParam = GetOutputParam(indexList(i))
            If param IsNot Nothing Then
                variable = param.AssignedVariable
            End If
            format &= variable & ControlChars.CrLf
        Next

        Me.CopiedParamVar = format

        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub

    ''' <summary>
    ''' コピー情報から複数の入力Paramに張り付ける
    ''' </summary>
    ''' <param name="index">張り付け基点となる入力パラメータ</param>
    ''' <remarks></remarks>
    Public Sub PasteInputParam(ByVal index As Integer)
        ' Line i of the buffer goes to list position index + i, so a three-line buffer pasted at 4
        ' fills positions 4, 5 and 6. Positions past the end of InputParams get Nothing from
        ' GetInputParam and are skipped.
        If Not Me.IsUnitEditing Then Return
        If Me.CopiedParamVar Is Nothing Then Return

        ' Split keeps a trailing empty element. A CrLf-terminated buffer from a multi copy
        ' therefore yields one extra empty line, which passes the parse check and writes the same
        ' empty value DeleteInputParam uses to the next position, if there is one.
        Dim lines() As String = Split(Me.CopiedParamVar, ControlChars.CrLf)

        For i As Integer = 0 To lines.Length - 1
            Dim variable As VariableManager.Variable = Nothing
            ' A parse exception and a Nothing result are treated alike. An empty line is allowed
            ' and clears its target, while a non-empty line that fails to parse shows the error
            ' and stops the loop, leaving earlier lines already assigned.
            Try
                variable = VariableManager.Variable.Parse(lines(i))
            Catch ex As Exception
                variable = Nothing
            End Try
            If variable Is Nothing AndAlso lines(i) <> "" Then
                MessageMgr.ShowErrorDialog(Me.View, "MessageErrorPasteVar", "ErrorTitle")
                Exit For
            End If

            Dim param As VariableManager.UnitParam = GetInputParam(index + i)
            If param IsNot Nothing Then
                Me.SetInputAssignVariable(param.Ident, lines(i), False)
            End If
        Next

        ' Runs even after an early Exit For, so the assignments made before a bad line are still
        ' committed and the update is still raised.
        Me.FlushAssignInfo()


        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub
    ''' <summary>
    ''' パラメータカラムにコピー情報を張り付ける
    ''' </summary>
    ''' <param name="indexList"></param>
    ''' <remarks></remarks>
    Public Sub PasteInputParam(ByVal indexList() As Integer)
        If Not Me.IsUnitEditing Then Return
        If Me.CopiedParamVar Is Nothing Then Return

        Dim lines() As String = Split(Me.CopiedParamVar, ControlChars.CrLf)

        ' Branch order decides the mode. One buffer line fills every selected position with that
        ' value, however many are selected. Several lines with one selected position fill
        ' consecutive positions from it, equal counts pair line i with the i-th selected index,
        ' and any other mix shows a warning and changes nothing.
        If lines.Length = 1 Then
            ' 複数のパラメータに同じ値を張り付ける場合
            Dim data As String = lines(0)

            Dim variable As VariableManager.Variable = Nothing
            Try
                ' A bad single line is rejected before any parameter is touched, unlike the
                ' multi-line branches, which can stop part way.
                variable = VariableManager.Variable.Parse(lines(0))
            Catch ex As Exception
                variable = Nothing
            End Try
            If variable Is Nothing AndAlso data <> "" Then
                MessageMgr.ShowErrorDialog(Me.View, "MessageErrorPasteVar", "ErrorTitle")
                Return
            End If

            For i As Integer = 0 To indexList.Length - 1
                Dim param As VariableManager.UnitParam = GetInputParam(indexList(i))
                If param IsNot Nothing Then
                    Me.SetInputAssignVariable(param.Ident, data, False)
                End If
            Next

            Me.FlushAssignInfo()
        ElseIf indexList.Length = 1 Then
            ' 1つのパラメータに複数の値を張り付ける場合
            For i As Integer = 0 To lines.Length - 1
                Dim variable As VariableManager.Variable = Nothing
                Try
                    variable = VariableManager.Variable.Parse(lines(i))
                Catch ex As Exception
                    variable = Nothing
                End Try
                If variable Is Nothing AndAlso lines(i) <> "" Then
                    MessageMgr.ShowErrorDialog(Me.View, "MessageErrorPasteVar", "ErrorTitle")
                    Exit For
                End If

                ' For example, three lines with only index 7 selected fill positions 7, 8 and 9,
                ' skipping any position beyond the list.
                Dim param As VariableManager.UnitParam = GetInputParam(indexList(0) + i)
                If param IsNot Nothing Then
                    Me.SetInputAssignVariable(param.Ident, lines(i), False)
                End If
            Next

            Me.FlushAssignInfo()
        ElseIf lines.Length = indexList.Length Then
            ' 複数のパラメータに異なる値を張り付ける場合
            ' 個数が一致していればどのIndexに張り付けても問題ない
            For i As Integer = 0 To lines.Length - 1
                Dim variable As VariableManager.Variable = Nothing
                Try
                    variable = VariableManager.Variable.Parse(lines(i))
                Catch ex As Exception
                    variable = Nothing
                End Try
                If variable Is Nothing AndAlso lines(i) <> "" Then
                    MessageMgr.ShowErrorDialog(Me.View, "MessageErrorPasteVar", "ErrorTitle")
                    Exit For
                End If

                Dim param As VariableManager.UnitParam = GetInputParam(indexList(i))
                If param IsNot Nothing Then
                    Me.SetInputAssignVariable(param.Ident, lines(i), False)
                End If
            Next

            Me.FlushAssignInfo()
        Else
            ' 張り付けるデータが複数だがパラメータは複数選択していない場合
            MessageMgr.ShowErrorDialog(Me.View, "MessageWarnningPasteVarMulti", "ErrorTitle")
            Return
        End If

        ' Reached only from the three paste branches; the warning branch has already returned
        ' without raising an update.
        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub
    ''' <summary>
    ''' パラメータカラムに連続データを張り付ける
    ''' </summary>
    ''' <param name="indexList"></param>
    ''' <remarks></remarks>
    Public Sub PasteSequentialInputParam(ByVal indexList() As Integer)
        ' Expands one copied variable ident into a numbered series across the selected input
        ' positions.
        If Not Me.IsUnitEditing Then Return
        If Me.CopiedParamVar Is Nothing Then Return

        Dim lines() As String = Split(Me.CopiedParamVar, ControlChars.CrLf)

        ' Only a single-line buffer can start a sequence; anything else shows the multi-paste
        ' warning and changes nothing.
        If lines.Length = 1 Then
            '連続データの張り付け
            Dim copyIdent As String = lines(0)

            Dim variable As VariableManager.Variable = Nothing
            Try
                variable = VariableManager.Variable.Parse(lines(0))
            Catch ex As Exception
                variable = Nothing
            End Try
            ' Unlike ordinary paste, an empty line is not accepted here, because the parsed
            ' variable is needed both for its type and for ScopedDataText.
            If variable Is Nothing Then
                MessageMgr.ShowErrorDialog(Me.View, "MessageErrorPasteVar", "ErrorTitle")
                Return
            End If

            Dim curValue As Integer = -1
            ' The variable's type turns the ident into comma-separated element text, and only
            ' those elements are varied. Each generated element text is then passed through the
            ' parsed variable's ScopedDataText before assignment.
            Dim tempVarElemInfoText As String = variable.Type.GetVarElemTextFromIdent(copyIdent)
            Dim varElems() As String = Split(tempVarElemInfoText, ",")

            'IDENTから変数の連続番号を見つける.
            Dim format As String = ""
            Dim checkNumber As Boolean = True
            ' Scans from the last element backwards and replaces only the last numeric element
            ' with {0}, rebuilding the others in order. For example, elements P, 3, 5 give
            ' curValue 5 and the format "P,3,{0}", so three selected rows receive P,3,5, then
            ' P,3,6, then P,3,7.
            For i As Integer = varElems.Length - 1 To 0 Step -1
                If format <> "" Then
                    format = "," & format
                End If
                If checkNumber AndAlso IsNumeric(varElems(i)) Then
                    curValue = CInt(varElems(i))
                    checkNumber = False
                    format = "{0}" & format
                Else
                    format = varElems(i) & format
                End If
            Next
            ' checkNumber still True means no element was numeric, so there is no number to count
            ' up from.
            If checkNumber Then
                '数字が含まれていない場合、エラーを表示
                MessageMgr.ShowErrorDialog(Me.View, "MessageErrorSeqPasteVar", "ErrorTitle")
                Return
            End If

            '張り付け位置を変えながら、IDENTを作成し値を張り付ける
            For i As Integer = 0 To indexList.Length - 1
                ' The number advances with the position in indexList, not with the parameter
                ' index. An index with no parameter still uses up a number, and gaps in the
                ' selection leave no gaps in the series.
                Dim param As VariableManager.UnitParam = GetInputParam(indexList(i))
                If param IsNot Nothing Then
                    Me.SetInputAssignVariable(param.Ident, variable.ScopedDataText(String.Format(format, curValue + i)), False)
                End If
            Next

            Me.FlushAssignInfo()
        Else
            '連続データでない場合は複数選択を無効とする.
            MessageMgr.ShowErrorDialog(Me.View, "MessageWarnningPasteVarMulti", "ErrorTitle")
            Return
        End If
        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                    UpdateType.Invalidate)
    End Sub
    ''' <summary>
    ''' 入力パラメータの割り当てを削除する
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub DeleteInputParam(ByVal index As Integer)
        ' Clears the assignment with an immediate flush; the list overload below defers the flush
        ' to one call after the loop.
        If Not Me.IsUnitEditing Then Return
        Dim param As VariableManager.UnitParam = GetInputParam(index)
        If param Is Nothing Then Return

        Me.SetInputAssignVariable(param.Ident, "")

        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub
    ''' <summary>
    ''' 入力パラメータの割り当てを削除する
    ''' </summary>
    ''' <param name="indexList"></param>
    ''' <remarks></remarks>
    Public Sub DeleteInputParam(ByVal indexList() As Integer)
        ' Each selected input position is cleared with flush False, and a single FlushAssignInfo
        ' then commits the whole batch.
        If Not Me.IsUnitEditing Then Return

        For i As Integer = 0 To indexList.Length - 1
            Dim param As VariableManager.UnitParam = GetInputParam(indexList(i))
            If param IsNot Nothing Then
                Me.SetInputAssignVariable(param.Ident, "", False)
            End If
        Next

        Me.FlushAssignInfo()

        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub
    ''' <summary>
    ''' 出力Paramに値を張り付ける
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub PasteOutputParam(ByVal index As Integer)
        ' Output counterpart of the single-index input paste. Line i goes to output position index
        ' + i and empty lines clear their target. A bad line stops the loop, and what was written
        ' before it is still flushed.
        If Not Me.IsUnitEditing Then Return
        If Me.CopiedParamVar Is Nothing Then Return

        Dim lines() As String = Split(Me.CopiedParamVar, ControlChars.CrLf)

        For i As Integer = 0 To lines.Length - 1
            Dim variable As VariableManager.Variable = Nothing
            Try
                variable = VariableManager.Variable.Parse(lines(i))
            Catch ex As Exception
                variable = Nothing
            End Try
            If variable Is Nothing AndAlso lines(i) <> "" Then
                MessageMgr.ShowErrorDialog(Me.View, "MessageErrorPasteVar", "ErrorTitle")
                Exit For
            End If

            Dim param As VariableManager.UnitParam = GetOutputParam(index + i)
            If param IsNot Nothing Then
                Me.SetOutputAssignVariable(param.Ident, lines(i), False)
            End If
        Next

        Me.FlushAssignInfo()


        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub
    ''' <summary>
    ''' 出力パラメータに値を張り付ける
    ''' </summary>
    ''' <param name="indexList"></param>
    ''' <remarks></remarks>
    Public Sub PasteOutputParam(ByVal indexList() As Integer)
        ' Same four-way branch order as the input list paste, applied to OutputParams. Unlike the
        ' input side, no test-measure window refresh happens here or in any output paste.
        If Not Me.IsUnitEditing Then Return
        If Me.CopiedParamVar Is Nothing Then Return

        Dim lines() As String = Split(Me.CopiedParamVar, ControlChars.CrLf)

        If lines.Length = 1 Then
            '複数のパラメータに同じ値を張り付ける.
            Dim data As String = lines(0)

            Dim variable As VariableManager.Variable = Nothing
            Try
                variable = VariableManager.Variable.Parse(lines(0))
            Catch ex As Exception
                variable = Nothing
            End Try
            If variable Is Nothing AndAlso data <> "" Then
                MessageMgr.ShowErrorDialog(Me.View, "MessageErrorPasteVar", "ErrorTitle")
                Return
            End If

            For i As Integer = 0 To indexList.Length - 1
                Dim param As VariableManager.UnitParam = GetOutputParam(indexList(i))
                If param IsNot Nothing Then
                    Me.SetOutputAssignVariable(param.Ident, data, False)
                End If
            Next

            Me.FlushAssignInfo()
        ElseIf indexList.Length = 1 Then
            '1つのパラメータに複数の値を張り付ける.
            For i As Integer = 0 To lines.Length - 1
                Dim variable As VariableManager.Variable = Nothing
                Try
                    variable = VariableManager.Variable.Parse(lines(i))
                Catch ex As Exception
                    variable = Nothing
                End Try
                If variable Is Nothing AndAlso lines(i) <> "" Then
                    MessageMgr.ShowErrorDialog(Me.View, "MessageErrorPasteVar", "ErrorTitle")
                    Exit For
                End If

                ' As on the input side, two lines with only output index 2 selected go to
                ' positions 2 and 3.
                Dim param As VariableManager.UnitParam = GetOutputParam(indexList(0) + i)
                If param IsNot Nothing Then
                    Me.SetOutputAssignVariable(param.Ident, lines(i), False)
                End If
            Next

            Me.FlushAssignInfo()
        ElseIf lines.Length = indexList.Length Then
            ' 複数のパラメータに異なる値を張り付ける場合
            For i As Integer = 0 To lines.Length - 1
                Dim variable As VariableManager.Variable = Nothing
                Try
                    variable = VariableManager.Variable.Parse(lines(i))
                Catch ex As Exception
                    variable = Nothing
                End Try
                If variable Is Nothing AndAlso lines(i) <> "" Then
                    MessageMgr.ShowErrorDialog(Me.View, "MessageErrorPasteVar", "ErrorTitle")
                    Exit For
                End If

                ' Line i pairs with indexList(i) in selection order; a mismatch in counts never
                ' reaches this branch.
                Dim param As VariableManager.UnitParam = GetOutputParam(indexList(i))
                If param IsNot Nothing Then
                    Me.SetOutputAssignVariable(param.Ident, lines(i), False)
                End If
            Next

            Me.FlushAssignInfo()
        Else
            ' 張り付けるデータが複数だがパラメータは複数選択していない場合
            MessageMgr.ShowErrorDialog(Me.View, "MessageWarnningPasteVarMulti", "ErrorTitle")
            Return
        End If

        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub
    ''' <summary>
    ''' パラメータカラムに連続データを張り付ける
    ''' </summary>
    ''' <param name="indexList"></param>
    ''' <remarks></remarks>
    Public Sub PasteSequentialOutputParam(ByVal indexList() As Integer)
        ' Output counterpart of PasteSequentialInputParam, with the same rules. It needs a single
        ' parseable line whose element text contains a numeric element, and that number counts up
        ' along indexList.
        If Not Me.IsUnitEditing Then Return
        If Me.CopiedParamVar Is Nothing Then Return

        Dim lines() As String = Split(Me.CopiedParamVar, ControlChars.CrLf)

        If lines.Length = 1 Then
            '連続データの張り付け
            Dim copyIdent As String = lines(0)

            Dim variable As VariableManager.Variable = Nothing
            Try
                variable = VariableManager.Variable.Parse(lines(0))
            Catch ex As Exception
                variable = Nothing
            End Try
            ' As on the input side, an empty or unparseable line cannot start a sequence.
            If variable Is Nothing Then
                MessageMgr.ShowErrorDialog(Me.View, "MessageErrorPasteVar", "ErrorTitle")
                Return
            End If

            Dim curValue As Integer = -1
            Dim tempVarElemInfoText As String = variable.Type.GetVarElemTextFromIdent(copyIdent)
            Dim varElems() As String = Split(tempVarElemInfoText, ",")

            'IDENTから変数の連続番号を見つける.
            Dim format As String = ""
            Dim checkNumber As Boolean = True
            ' The last numeric element becomes {0}. For example, elements A, 1, B give the format
            ' "A,{0},B" and a start value of 1.
            For i As Integer = varElems.Length - 1 To 0 Step -1
                If format <> "" Then
                    format = "," & format
                End If
                If checkNumber AndAlso IsNumeric(varElems(i)) Then
                    curValue = CInt(varElems(i))
                    checkNumber = False
                    format = "{0}" & format
                Else
                    format = varElems(i) & format
                End If
            Next
            If checkNumber Then
                '数字が含まれていない場合、エラーを表示
                MessageMgr.ShowErrorDialog(Me.View, "MessageErrorSeqPasteVar", "ErrorTitle")
                Return
            End If

            '張り付け位置を変えながら、IDENTを作成し値を張り付ける
            For i As Integer = 0 To indexList.Length - 1
                Dim param As VariableManager.UnitParam = GetOutputParam(indexList(i))
                If param IsNot Nothing Then
                    Me.SetOutputAssignVariable(param.Ident, variable.ScopedDataText(String.Format(format, curValue + i)), False)
                End If
            Next

            Me.FlushAssignInfo()
        Else
            '連続データでない場合は複数データ張り付けを無効とする.
            MessageMgr.ShowErrorDialog(Me.View, "MessageWarnningPasteVarMulti", "ErrorTitle")
            Return
        End If
        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                    UpdateType.Invalidate)
    End Sub
    ''' <summary>
    ''' 出力パラメータを削除する
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub DeleteOutputParam(ByVal index As Integer)
        ' Clears one output assignment with an immediate flush.
        If Not Me.IsUnitEditing Then Return
        Dim param As VariableManager.UnitParam = GetOutputParam(index)
        If param Is Nothing Then Return

        Me.SetOutputAssignVariable(param.Ident, "")

        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub
    ''' <summary>
    ''' 出力パラメータを削除する
    ''' </summary>
    ''' <param name="indexList"></param>
    ''' <remarks></remarks>
    Public Sub DeleteOutputParam(ByVal indexList() As Integer)
        ' Batch clear for outputs: each position is cleared with flush False, then FlushAssignInfo
        ' commits them together.
        If Not Me.IsUnitEditing Then Return

        For i As Integer = 0 To indexList.Length - 1
            Dim param As VariableManager.UnitParam = GetOutputParam(indexList(i))
            If param IsNot Nothing Then
                Me.SetOutputAssignVariable(param.Ident, "", False)
            End If
        Next

        Me.FlushAssignInfo()

        Me.m_parent.RaiseUpdate(UpdateType.Variable Or
                                UpdateType.Invalidate)
    End Sub

    ''' <summary>
    ''' 変数の値をフラッシュする
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ApplyVarValue()
        ' Commits pending assignment changes and raises only Flush, not the table or area updates
        ' that the edit methods raise.
        Me.FlushAssignInfo()
        m_parent.RaiseUpdate(UpdateType.Flush)
    End Sub
    ''' <summary>
    ''' ユニット編集終了Ok処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub EndEditUnitOk()
        ' The parent ends editing for the unit number recorded by ShowForm, not for the current
        ' parameter selection.
        m_parent.EndEditUnitOk(m_unitNo)
    End Sub
    ''' <summary>
    ''' ユニット編集終了Cancel処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub EndEditUnitCancel()
        ' Passes the same unit number as the OK path; what is discarded is decided by the parent.
        m_parent.EndEditUnitCancel(m_unitNo)
    End Sub

    ''' <summary>
    ''' 編集中のユニットのIdent値を返す
    ''' <remarks>単位行動を呼び出した時点で選択されていたユニット</remarks>
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetEditUnitIdent() As String
        ' Takes the unit number from the loaded Unit object rather than from m_unitNo, so m_unit
        ' must be loaded before this is called.
        Dim unitNo As Integer = GetSetupUnitInfo.UnitNo
        Return m_model.GetUnitItemIdent(unitNo)
    End Function

    ' -------------------------------------------
    ' パラメータグリッドの更新やセルの色設定用
    ' -------------------------------------------
    ''' <summary>
    ''' 指定した行番号に対応するパラメータインデックスを取得する.
    ''' </summary>
    ''' <param name="params">入力パラメータ一覧 or 出力パラメータ一覧</param>
    ''' <param name="rowNo">行番号</param>
    ''' <param name="showReadOnly">Readonlyパラメータを表示するか</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetParamIndexFromRowNo(ByVal params As List(Of UnitParam), ByVal rowNo As Integer, ByVal showReadOnly As Boolean) As Integer

        ' Each list entry adds at most one grid row, so a row number at or beyond Count cannot
        ' match any entry.
        If params.Count <= rowNo Then
            Return -1
        End If

        ' curRow counts the rows shown so far. beforeVisible follows the last Group's IsExpand,
        ' and visible follows the last Group's or SubGroup's. A plain parameter is shown only when
        ' both are True and it passes the read-only filter.
        Dim curRow As Integer = 0
        Dim beforeVisible As Boolean = True
        Dim visible As Boolean = True

        For i As Integer = 0 To params.Count - 1
            '▽処理行の情報を記録.
            Dim param As UnitParam = params(i)

            ' A header row is drawn only when GetChildParamCount finds at least one shown plain
            ' parameter before the next header. A Group followed directly by a SubGroup therefore
            ' takes no row of its own.
            If param.Type = UnitParam.ParamType.Group Then
                '◎グループの場合
                If GetChildParamCount(params, i, showReadOnly) > 0 Then
                    curRow += 1
                End If
                ' Both flags take this Group's state, so a collapse set by an earlier SubGroup
                ' does not carry into the next Group.
                beforeVisible = param.IsExpand
                visible = param.IsExpand

            ElseIf beforeVisible AndAlso _
                   param.Type = UnitParam.ParamType.SubGroup Then
                '◎サブグループの場合
                If GetChildParamCount(params, i, showReadOnly) > 0 Then
                    curRow += 1
                End If
                ' A SubGroup sets only visible; beforeVisible still holds the state of the
                ' enclosing Group.
                visible = param.IsExpand

            Else
                ' A SubGroup under a collapsed Group fails the ElseIf and lands here. Because
                ' beforeVisible is False, it is never counted as a row.
                If showReadOnly OrElse Not param.IsReadOnly Then
                    '◎その他のパラメータ
                    If beforeVisible Then
                        If visible Then
                            curRow += 1
                        End If
                    End If
                End If
            End If

            ' Rows are zero-based and curRow has already moved past the current entry, hence rowNo
            ' + 1. With an expanded Group G over p1 and p2, rows 0 to 2 are G, p1 and p2; for
            ' rowNo 2, curRow reaches 3 at p2 and p2.Index is returned, not the list position.
            If curRow = rowNo + 1 Then
                '次の行の先頭が指定行なら現在のパラメータIndexを返也.
                Return param.Index
            End If
        Next

        '該当するパラメータが見つからない場合には-1を返す.
        Return -1
    End Function
    ''' <summary>
    ''' パラメータグリッドの行数を求める.
    ''' </summary>
    ''' <param name="params">入力パラメータ一覧 or 出力パラメータ一覧</param>
    ''' <param name="showReadOnly">Readonlyパラメータを表示するか</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetParamRowCount(ByVal params As List(Of UnitParam), ByVal showReadOnly As Boolean) As Integer

        ' Same walk as GetParamIndexFromRowNo, counting every shown header and plain row. With G
        ' expanded over p1 and p2 and a collapsed H over p3, the count is 4: G, p1, p2 and H.
        Dim rowNo As Integer = 0
        Dim beforeVisible As Boolean = True
        Dim visible As Boolean = True

        For i As Integer = 0 To params.Count - 1
            '▽処理行の情報を記録.
            Dim param As UnitParam = params(i)

            If param.Type = UnitParam.ParamType.Group Then
                '◎グループの場合
                If GetChildParamCount(params, i, showReadOnly) > 0 Then
                    rowNo += 1
                End If
                beforeVisible = param.IsExpand
                visible = param.IsExpand

            ElseIf beforeVisible AndAlso _
                   param.Type = UnitParam.ParamType.SubGroup Then
                '◎サブグループの場合
                If GetChildParamCount(params, i, showReadOnly) > 0 Then
                    rowNo += 1
                End If
                visible = param.IsExpand

            Else
                '◎その他のパラメータ
                If beforeVisible Then
                    If visible Then
                        ' Here the read-only test is innermost, whereas GetParamIndexFromRowNo
                        ' tests it outermost. The result is the same because all three conditions
                        ' must hold.
                        If showReadOnly OrElse Not param.IsReadOnly Then
                            rowNo += 1
                        End If
                    End If
                End If
            End If

        Next

        '行数を返す.
        Return rowNo
    End Function
    ''' <summary>
    ''' 指定したインデックスのパラメータに対する行番号を返す.
    ''' </summary>
    ''' <param name="params">入力パラメータ一覧 or 出力パラメータ一覧</param>
    ''' <param name="index">行数を求めたいパラメータのインデックス</param>
    ''' <param name="showReadOnly">Readonlyパラメータを表示するか</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetParamRowNoFromIndex(ByVal params As List(Of UnitParam), ByVal index As Integer, ByVal showReadOnly As Boolean) As Integer

        ' Walks the list the same way but stops at the entry whose Index equals the argument and
        ' returns the rows counted before it, which is its zero-based row. In the example above,
        ' p2 gives 2 and H gives 3.
        Dim rowNo As Integer = 0
        Dim beforeVisible As Boolean = True
        Dim visible As Boolean = True

        For i As Integer = 0 To params.Count - 1
            '▽処理行の情報を記録.
            Dim param As UnitParam = params(i)

            If param.Type = UnitParam.ParamType.Group Then
                '◎グループの場合
                If index = param.Index Then
                    '該当パラメータが見つかった場合
                    If GetChildParamCount(params, i, showReadOnly) > 0 Then
                        ' A matched header returns its row only if it is drawn; a header with no
                        ' shown children yields -1.
                        Return rowNo
                    Else
                        Return -1
                    End If
                Else
                    '次のグループを発見
                    If GetChildParamCount(params, i, showReadOnly) > 0 Then
                        rowNo += 1
                    End If
                    beforeVisible = param.IsExpand
                    visible = param.IsExpand
                End If

            ElseIf beforeVisible AndAlso _
                   param.Type = UnitParam.ParamType.SubGroup Then
                '◎サブグループの場合
                If index = param.Index Then
                    '該当パラメータが見つかった場合
                    If GetChildParamCount(params, i, showReadOnly) > 0 Then
                        Return rowNo
                    Else
                        Return -1
                    End If
                Else
                    '次のグループを発見
                    If GetChildParamCount(params, i, showReadOnly) > 0 Then
                        ' A non-matching SubGroup advances the row only when it is drawn, and its
                        ' IsExpand then gates the plain rows that follow it.
                        rowNo += 1
                    End If
                    visible = param.IsExpand
                End If

            Else
                '◎その他のパラメータ
                If beforeVisible Then
                    If visible Then
                        If showReadOnly OrElse Not param.IsReadOnly Then
                            If index = param.Index Then
                                '該当パラメータが見つかった場合
                                Return rowNo
                            Else
                                rowNo += 1
                            End If
                        End If
                    End If
                End If

                ' A plain parameter that matched but is hidden, by a collapsed header or by the
                ' read-only filter, reaches this check and gets -1 without the walk going further.
                If index = param.Index Then
                    '該当パラメータが見つかった場合
                    Return -1
                End If
            End If

        Next

        '該当するパラメータが見つからない場合には-1を返す.
        Return -1
    End Function
    ''' <summary>
    ''' 指定したインデックスのパラメータの子パラメータ数を取得する.
    ''' </summary>
    ''' <param name="params">入力パラメータ一覧 or 出力パラメータ一覧</param>
    ''' <param name="parentIndex">親パラメータのインデックス</param>
    ''' <param name="showReadOnly">Readonlyパラメータを表示するか</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetChildParamCount(ByVal params As List(Of UnitParam), ByVal parentIndex As Integer, ByVal showReadOnly As Boolean) As Integer

        ' parentIndex is a list position, not a UnitParam.Index, and the callers pass their loop
        ' counter. Counting stops at the next Group or SubGroup, so a Group's count covers only
        ' the plain parameters before its first SubGroup. Read-only parameters count only when
        ' showReadOnly is True.
        Dim num As Integer = 0
        '現在のパラメータの後続パラメータをチェックする.
        For i As Integer = parentIndex + 1 To params.Count - 1
            If params.Item(i).Type = UnitParam.ParamType.Group OrElse _
               params.Item(i).Type = UnitParam.ParamType.SubGroup Then
                '次のグループが発見された場合処理終了.
                Return num
            Else
                If showReadOnly OrElse Not params.Item(i).IsReadOnly Then
                    '子パラメータと見なす.
                    num += 1
                End If
            End If
        Next

        Return num
    End Function


    ' -------------------------------------------
    ' 入力パラメータリスト操作
    ' -------------------------------------------
    ''' <summary>
    ''' 指定した行番号に対応する入力パラメータインデックスを取得する.
    ''' </summary>
    ''' <param name="rowNo">行番号</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetInputParamIndexFromRowNo(ByVal rowNo As Integer) As Integer
        ' Input rows honour m_showReadOnly. A negative row, or no loaded unit, gives -1 without
        ' walking the list.
        If rowNo < 0 Then Return -1
        If m_unit Is Nothing Then Return -1

        Return Me.GetParamIndexFromRowNo(m_unit.InputParams, rowNo, m_showReadOnly)
    End Function
    ''' <summary>
    ''' 入力パラメータグリッドの行数を求める.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetInputParamRowCount() As Integer
        ' Returns 0 when no unit is loaded, so callers see an empty input grid before ShowForm.
        If m_unit Is Nothing Then Return 0

        Return Me.GetParamRowCount(m_unit.InputParams, m_showReadOnly)
    End Function
    ''' <summary>
    ''' 指定したインデックスのパラメータに対する行番号を返す.
    ''' </summary>
    ''' <param name="index">行数を求めたいパラメータのインデックス</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetInputParamRowNoFromIndex(ByVal index As Integer) As Integer
        If index < 0 Then Return -1
        If m_unit Is Nothing Then Return -1

        Return Me.GetParamRowNoFromIndex(m_unit.InputParams, index, m_showReadOnly)
    End Function
    ''' <summary>
    ''' 選択インデックスのグループ(Param1)の表示状態を切り替える.
    ''' </summary>
    ''' <param name="index">パラメータのインデックス</param>
    ''' <remarks></remarks>
    Public Sub ChangeInputGroupVisible(ByVal index As Integer)
        ' IsInputParamGroup already rejects missing parameters, so the GetInputParam call below
        ' cannot return Nothing. The toggle changes only this Group's IsExpand, and
        ' InputColumn0Collapsed keeps its old value.
        If Not IsInputParamGroup(index) Then Return
        Dim param As VariableManager.UnitParam = GetInputParam(index)
        If param.Type = UnitParam.ParamType.Group Then
            param.IsExpand = Not param.IsExpand
        End If

        m_parent.RaiseUpdate(UpdateType.VariableVisible)
    End Sub
    ''' <summary>
    ''' 選択インデックスのサブグループ(Param2)の表示状態を切り替える.
    ''' </summary>
    ''' <param name="index">パラメータのインデックス</param>
    ''' <remarks></remarks>
    Public Sub ChangeInputSubGroupVisible(ByVal index As Integer)
        If Not IsInputParamSubGroup(index) Then Return
        Dim param As VariableManager.UnitParam = GetInputParam(index)
        If param.Type = UnitParam.ParamType.SubGroup Then
            param.IsExpand = Not param.IsExpand
        End If

        m_parent.RaiseUpdate(UpdateType.VariableVisible)
    End Sub
    ''' <summary>
    ''' 選択インデックスのグループ(Param1)の表示状態を返す.
    ''' </summary>
    ''' <param name="index">パラメータのインデックス</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetInputGroupVisible(ByVal index As Integer) As Boolean
        ' Non-Group indexes, including invalid ones, report True, so they are treated as expanded.
        If Not IsInputParamGroup(index) Then Return True

        Dim param As VariableManager.UnitParam = GetInputParam(index)
        Return param.IsExpand
    End Function
    ''' <summary>
    ''' 選択インデックスのグループ(Param2)の表示状態を返す.
    ''' </summary>
    ''' <param name="index">パラメータのインデックス</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetInputSubGroupVisible(ByVal index As Integer) As Boolean
        If Not IsInputParamSubGroup(index) Then Return True

        Dim param As VariableManager.UnitParam = GetInputParam(index)
        Return param.IsExpand
    End Function

    ' -------------------------------------------
    ' 出力パラメータリスト操作
    ' -------------------------------------------
    ''' <summary>
    ''' 指定した行番号に対応する出力パラメータインデックスを取得する.
    ''' </summary>
    ''' <param name="rowNo">行番号</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetOutputParamIndexFromRowNo(ByVal rowNo As Integer) As Integer
        ' The output mapping always passes True for showReadOnly, so ShowReadOnlyParameters has no
        ' effect on the output grid.
        If rowNo < 0 Then Return -1
        If m_unit Is Nothing Then Return -1

        Return Me.GetParamIndexFromRowNo(m_unit.OutputParams, rowNo, True)
    End Function
    ''' <summary>
    ''' 出力パラメータグリッドの行数を求める.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetOutputParamRowCount() As Integer
        If m_unit Is Nothing Then Return 0

        Return Me.GetParamRowCount(m_unit.OutputParams, True)
    End Function
    ''' <summary>
    ''' 指定したインデックスのパラメータに対する行番号を返す.
    ''' </summary>
    ''' <param name="index">行数を求めたいパラメータのインデックス</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetOutputParamRowNoFromIndex(ByVal index As Integer) As Integer
        If index < 0 Then Return -1
        If m_unit Is Nothing Then Return -1

        Return Me.GetParamRowNoFromIndex(m_unit.OutputParams, index, True)
    End Function
    ''' <summary>
    ''' 選択インデックスのグループ(Param1)の表示状態を切り替える.
    ''' </summary>
    ''' <param name="index">パラメータのインデックス</param>
    ''' <remarks></remarks>
    Public Sub ChangeOutputGroupVisible(ByVal index As Integer)
        ' Same single-Group toggle as ChangeInputGroupVisible, applied to OutputParams;
        ' OutputColumn0Collapsed is left unchanged.
        If Not IsOutputParamGroup(index) Then Return
        Dim param As VariableManager.UnitParam = GetOutputParam(index)
        If param.Type = UnitParam.ParamType.Group Then
            param.IsExpand = Not param.IsExpand
        End If

        m_parent.RaiseUpdate(UpdateType.VariableVisible)
    End Sub
    ''' <summary>
    ''' 選択インデックスのサブグループ(Param2)の表示状態を切り替える.
    ''' </summary>
    ''' <param name="index">パラメータのインデックス</param>
    ''' <remarks></remarks>
    Public Sub ChangeOutputSubGroupVisible(ByVal index As Integer)
        If Not IsOutputParamSubGroup(index) Then Return
        Dim param As VariableManager.UnitParam = GetOutputParam(index)
        If param.Type = UnitParam.ParamType.SubGroup Then
            param.IsExpand = Not param.IsExpand
        End If

        m_parent.RaiseUpdate(UpdateType.VariableVisible)
    End Sub
    ''' <summary>
    ''' 選択インデックスのグループ(Param1)の表示状態を返す.
    ''' </summary>
    ''' <param name="index">パラメータのインデックス</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetOutputGroupVisible(ByVal index As Integer) As Boolean
        If Not IsOutputParamGroup(index) Then Return True

        Dim param As VariableManager.UnitParam = GetOutputParam(index)
        Return param.IsExpand
    End Function

    ''' <summary>
    ''' ユニット情報を更新する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UpdateUnitInfo()
        ' Refreshes the loaded Unit object for m_unitNo. No update is raised from here.
        If m_unit Is Nothing Then Return

        m_unit.UpdateUnitInfo(m_unitNo)
    End Sub
    ''' <summary>
    ''' 指定した入力パラメータが有効(編集可能)かを返す.
    ''' </summary>
    ''' <param name="index">対象パラメータのindex</param>
    ''' <returns>有効ならTrue</returns>
    ''' <remarks></remarks>
    Public Function IsInputParamEnabled(ByVal index As Integer) As Boolean
        ' Reads IsEnable from the input parameter at that list position.
        Dim param As VariableManager.UnitParam = Me.GetInputParam(index)
        Return param.IsEnable
    End Function
    ''' <summary>
    ''' 指定した出力パラメータが有効(編集可能)かを返す.
    ''' </summary>
    ''' <param name="index">対象パラメータのindex</param>
    ''' <returns>有効ならTrue</returns>
    ''' <remarks></remarks>
    Public Function IsOutputParamEnabled(ByVal index As Integer) As Boolean
        Dim param As VariableManager.UnitParam = Me.GetOutputParam(index)
        Return param.IsEnable
    End Function


    ''' <summary>
    ''' 入力パラメータインスタンスを取得する.
    ''' </summary>
    ''' <param name="index">取得するパラメータインスタンスのindex</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetInputParam(ByVal index As Integer) As VariableManager.UnitParam
        ' Bounds are checked at both ends, which is what lets the paste loops step past the last
        ' parameter and simply skip it. index is a list position.
        If m_unit Is Nothing Then Return Nothing
        If m_unit.InputParams.Count <= index OrElse index < 0 Then Return Nothing

        Return m_unit.InputParams(index)
    End Function
    ''' <summary>
    ''' 出力パラメータインスタンスを取得する.
    ''' </summary>
    ''' <param name="index">取得するパラメータインスタンスのindex</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetOutputParam(ByVal index As Integer) As VariableManager.UnitParam
        If m_unit Is Nothing Then Return Nothing
        If m_unit.OutputParams.Count <= index OrElse index < 0 Then Return Nothing

        Return m_unit.OutputParams(index)
    End Function
    ''' <summary>
    ''' 設定ダイアログインスタンスを取得する.
    ''' </summary>
    ''' <param name="param">設定対象のパラメータ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSettingDialog(ByVal param As VariableManager.UnitParam) As ProcItemDialog.IProcItemDialog
        ' The dialog comes from the parameter itself; SetInputValue treats Nothing as no dialog to
        ' show.
        Return param.GetSettingDialog()
    End Function

    ''' <summary>
    ''' 入力パラメータに割り付けられている変数のIDENTを返す.
    ''' </summary>
    ''' <param name="paramIdent">パラメータのIdent</param>
    ''' <returns>パラメータに割り付けられている変数のIDENT</returns>
    ''' <remarks></remarks>
    Public Function GetInputAssignVariable(ByVal paramIdent As String) As String
        ' Matching is case-insensitive and returns the first parameter whose Ident matches. An
        ' unknown ident, or no loaded unit, gives an empty string, the same value the delete
        ' methods write to mean no assignment.
        If m_unit Is Nothing Then Return ""

        For Each param As VariableManager.UnitParam In m_unit.InputParams
            If String.Compare(param.Ident, paramIdent, True) = 0 Then
                Return param.AssignedVariable
            End If
        Next

        Return ""
    End Function
    ''' <summary>
    ''' 入力パラメータに変数を割り付ける.
    ''' </summary>
    ''' <param name="paramIdent">割り付けるパラメータIdent</param>
    ''' <param name="scopedVariableIdent">割り付ける変数IDENT</param>
    ''' <param name="flush">Trueの場合、内部で割り付け情報のフラッシュを行う. デフォルト:True</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetInputAssignVariable(ByVal paramIdent As String, ByVal scopedVariableIdent As String, _
                                           Optional ByVal flush As Boolean = True) As Boolean
        ' The assignment is always handed to the Unit. With flush False the result is True without
        ' any write-through, and the caller then calls FlushAssignInfo once after the batch, as
        ' the list cut, paste and delete methods do.
        If m_unit Is Nothing Then Return False
        m_unit.SetInputAssignVariable(paramIdent, scopedVariableIdent)
        Dim ret As Boolean = True

        If flush Then
            ' 割り付け情報をフラッシュする
            ret = m_unit.FlushAssignInfo
        End If

        Return ret
    End Function

    ''' <summary>
    ''' 割り付け情報をフラッシュする
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FlushAssignInfo() As Boolean
        ' Returns the Unit's flush result; the batch methods above call it without checking that
        ' result.
        Return m_unit.FlushAssignInfo
    End Function
    ''' <summary>
    ''' 出力パラメータに割り付けられている変数のIDENTを返す.
    ''' </summary>
    ''' <param name="paramIdent">パラメータのIdent</param>
    ''' <returns>パラメータに割り付けられている変数のIDENT</returns>
    ''' <remarks></remarks>
    Public Function GetOutputAssignVariable(ByVal paramIdent As String) As String
        If m_unit Is Nothing Then Return ""

        For Each param As VariableManager.UnitParam In m_unit.OutputParams
            If String.Compare(param.Ident, paramIdent, True) = 0 Then
                Return param.AssignedVariable
            End If
        Next

        Return ""
    End Function
    ''' <summary>
    ''' 出力パラメータに変数を割り付ける.
    ''' </summary>
    ''' <param name="paramIdent">割り付けるパラメータIdent</param>
    ''' <param name="scopedVariableIdent">割り付ける変数IDENT</param>
    ''' <param name="flush">Trueの場合、内部で割り付け情報のフラッシュを行う. デフォルト:True</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetOutputAssignVariable(ByVal paramIdent As String, ByVal scopedVariableIdent As String, _
                                            Optional ByVal flush As Boolean = True) As Boolean
        ' Mirror of SetInputAssignVariable for outputs, with the same deferred-flush rule when
        ' flush is False.
        If m_unit Is Nothing Then Return False
        m_unit.SetOutputAssignVariable(paramIdent, scopedVariableIdent)
        Dim ret As Boolean = True

        If flush Then
            ' 割り付け情報をフラッシュする
            ret = m_unit.FlushAssignInfo
        End If

        Return ret
    End Function
End Class
