' Dialog that lets the user pick an output target and writes the choice into the parent form's
' UnitDataS entry ioIdent. ParentProcItemForm must be set before the form loads, because loading
' reads that entry and gets all captions and the target list through the parent's GetText. OK
' stores the selected item's Value and closes with OK; Cancel closes without touching the parent.
Option Explicit On
Option Strict On

Imports OutputDataSupport

''' <summary>
''' 出力設定選択フォーム
''' </summary>
Public Class OutputSelectForm
  Inherits ProcItemForm.ProcItemForm

#Region "定数定義"

#End Region

#Region "インスタンス変数"

  ''' <summary>フォーム</summary>
  Private m_frmParentForm As ProcItemForm.ProcItemForm

#End Region

#Region "プロパティ定義"

  ''' <summary>
  ''' 親フォームのプロパティ
  ''' </summary>
  Public Property ParentProcItemForm() As ProcItemForm.ProcItemForm
    Get
      Return Me.m_frmParentForm
    End Get
    Set(ByVal value As ProcItemForm.ProcItemForm)
      Me.m_frmParentForm = value
    End Set
  End Property

#End Region

#Region "イベント処理"

  ''' <summary>
  ''' フォームロード
  ''' </summary>
  Private Sub OutputSelectForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    Me.InitControl()

    ' 設定値を格納するフィールド名を決定
    Dim strTargetField As String = ""

    strTargetField = Me.m_frmParentForm.UnitDataS("ioIdent")

    ComboBoxData.FindValueIndex(Me.cmbOutputTarget, strTargetField, True)

    ' 判定
    If Me.cmbOutputTarget.SelectedIndex < 0 Then
      ' If FindValueIndex leaves nothing selected, as for an unknown stored value, the first
      ' target is preselected; this needs at least one item in the list.
      Me.cmbOutputTarget.SelectedIndex = 0
    End If

  End Sub

  ''' <summary>
  ''' OKボタンのイベント処理
  ''' </summary>
  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

    ' 出力データタイプを判定
    Dim clsComboBoxDat As ComboBoxData

    clsComboBoxDat = CType(Me.cmbOutputTarget.SelectedItem(), ComboBoxData)

    ' 選択データをセットして、OKを返す
    If clsComboBoxDat IsNot Nothing Then
      ' Value is converted to String with CType; with no selection the entry is left unchanged,
      ' but the dialog still returns OK.
      Me.m_frmParentForm.UnitDataS("ioIdent") = CType(clsComboBoxDat.Value, String)
    End If

    Me.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.Close()

  End Sub

  ''' <summary>
  ''' キャンセルボタンのイベント処理
  ''' </summary>
  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Close()

  End Sub


#End Region

#Region "プライベートメソッド定義"

  ''' <summary>
  ''' コントロールの初期化
  ''' </summary>
  Private Sub InitControl()

    Me.cmbOutputTarget.SelectedIndex = -1

    ' ラベルセット
    Me.SetMessage()

  End Sub

  ''' <summary>
  ''' メッセージ設定
  ''' </summary>
  Private Sub SetMessage()

    Me.Text = Me.m_frmParentForm.GetText("SettingOutput")
    Me.btnOK.Text = Me.m_frmParentForm.GetText("OK")
    Me.btnCancel.Text = Me.m_frmParentForm.GetText("Cancel")
    Me.lblOutputTarget.Text = Me.m_frmParentForm.GetText("OutputTargetTitle")

    Me.cmbOutputTarget.DropDownStyle = ComboBoxStyle.DropDownList
    Me.cmbOutputTarget.DataSource = Nothing

    Dim strOutputTargets As String = Me.m_frmParentForm.GetText("OutputTargetIOModules")

    Dim strOutputTargetsEach() As String = strOutputTargets.Split(New Char() {";"c})

    Dim clsDataLists As List(Of ComboBoxData)
    Dim strOutputTarget As String
    Dim strOutputTargetEach() As String

    With Me.cmbOutputTarget

      clsDataLists = New List(Of ComboBoxData)

      For Each strOutputTarget In strOutputTargetsEach
        ' Each semicolon-separated entry must contain a colon; its two parts become one
        ' ComboBoxData, and an entry without a colon makes index 1 out of range and throws during
        ' load.
        strOutputTargetEach = strOutputTarget.Split(New Char() {":"c})

        clsDataLists.Add(New ComboBoxData(strOutputTargetEach(0), strOutputTargetEach(1)))
      Next

      '
      ' アイテムセット
      '
      .DataSource = clsDataLists
      ' Binding uses the ComboBoxData Value property as the identifier written back to the parent
      ' and Name as the shown text.
      .ValueMember = "Value"
      .DisplayMember = "Name"

    End With

  End Sub

#End Region

End Class
