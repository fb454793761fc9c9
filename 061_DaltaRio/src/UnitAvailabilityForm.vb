' Dialog for one unit that chooses between making every parameter editable and making only
' selected parameters editable, with separate input- and output-variable switches. All state lives
' in a ParamAvailabilityTable built from the unit number. Each control handler writes its value
' into that table and then calls OnUpdate, which redraws every control from the table. While
' OnUpdate sets the controls, the m_isSuspend flag stops the resulting CheckedChanged events from
' writing back into the table. OK calls ApplySetting on the table before closing; Cancel closes
' without it.
Option Explicit On
Option Strict On
Imports VariableManager
Public Class UnitAvailabilityForm

    Private m_unitNo As Integer         'ユニット番号
    ''' <summary>
    ''' Starts True so that CheckedChanged events raised during InitializeComponent, before
    ''' m_dataTable exists, are ignored; OnUpdate clears it at its end.
    ''' </summary>
    Private m_isSuspend As Boolean = True  'チェックボック操作の連鎖処理を阻止するフラグ
    Private m_dataTable As ParamAvailabilityTable = Nothing 'データテーブル
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="unitNo">ユニット番号</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal unitNo As Integer)
        MyBase.New()
        InitializeComponent()
        'データテーブルの生成
        m_dataTable = ParamAvailabilityTable.CreateParamAvailableTable(unitNo)
        ' The grid is bound here, but OnUpdate unbinds it again if the table reports all
        ' parameters editable.
        dgvMain.DataTable = m_dataTable
        'テキストの設定
        Me.Text = String.Concat(MessageMgr.GetText("UnitAvailabilityTitle"), " (", unitNo.ToString, ".", GetUnitTitle(unitNo), ")")
        btnOk.Text = MessageMgr.GetText("MenuOK")
        btnCancel.Text = MessageMgr.GetText("MenuCancel")
        grpUnitEditable.Text = MessageMgr.GetText("grpUnitEditable")
        grpSetEditableParam.Text = MessageMgr.GetText("grpSetEditableParam")
        rdoAllEditable.Text = MessageMgr.GetText("chkAllEditable")
        rdoSetEditableParam.Text = MessageMgr.GetText("rdoSetEditableParam")
        chkInputVariable.Text = MessageMgr.GetText("chkInputVarAvailable")
        chkOutputVariable.Text = MessageMgr.GetText("chkOutputVarAvailable")
        '更新
        OnUpdate()
    End Sub
    ''' <summary>
    ''' 更新する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub OnUpdate()
        ' Setting Checked below raises the handlers; the flag makes them return, otherwise each
        ' would write to the table and recurse into OnUpdate.
        m_isSuspend = True
        ' In all-editable mode both checkboxes are only shown checked and locked; the table's
        ' CanEdit flags are not written, so switching back restores their stored values.
        If (m_dataTable.IsAllEditable) Then
            dgvMain.DataTable = Nothing
            rdoAllEditable.Checked = True
            rdoSetEditableParam.Checked = False
            chkInputVariable.Checked = True
            chkInputVariable.Enabled = False
            chkOutputVariable.Checked = True
            chkOutputVariable.Enabled = False
        Else
            dgvMain.DataTable = m_dataTable
            rdoAllEditable.Checked = False
            rdoSetEditableParam.Checked = True
            chkInputVariable.Checked = m_dataTable.CanEditInputVariable
            chkInputVariable.Enabled = True
            chkOutputVariable.Checked = m_dataTable.CanEditOutputVariable
            chkOutputVariable.Enabled = True
        End If
        m_isSuspend = False
    End Sub
    ''' <summary>
    ''' input variableの値を変更する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkInputVariable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInputVariable.CheckedChanged
        ' Ignores events caused by OnUpdate itself.
        If m_isSuspend Then Return
        m_dataTable.CanEditInputVariable = chkInputVariable.Checked
        OnUpdate()
    End Sub
    ''' <summary>
    ''' output variableの値を変更する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkOutputVariable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutputVariable.CheckedChanged
        If m_isSuspend Then Return
        m_dataTable.CanEditOutputVariable = chkOutputVariable.Checked
        OnUpdate()
    End Sub
    ''' <summary>
    ''' 全パラメータ編集可能フラグを変更する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoAllEditable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAllEditable.CheckedChanged, rdoSetEditableParam.CheckedChanged
        ' Both radio buttons raise this handler, but it reads only rdoAllEditable.Checked, so
        ' either event stores the same value.
        If m_isSuspend Then Return
        m_dataTable.IsAllEditable = rdoAllEditable.Checked
        OnUpdate()
    End Sub
    ''' <summary>
    ''' OKボタンイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        'データをバインドに反映する
        m_dataTable.ApplySetting()
        ' ApplySetting runs before Close, so the table's changes are applied first.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Cancelボタンイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without ApplySetting, so edits held in m_dataTable are not applied.
        Me.Close()
    End Sub
End Class
