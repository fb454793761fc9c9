' Provides a dialog for editing a single entry of parallel output data: its variable value and its
' title. The constructor's index tags the two input boxes with data identifiers. On load the
' controls are cleared and captioned from the parent form's texts, then filled from OutputData. OK
' writes the trimmed text back into OutputData as variable output data and closes with OK. Cancel
' closes without touching OutputData. ParentProcItemForm and DataTypeMessageMap must be assigned
' before the form is shown, because loading reads both.
Imports FZ_CustomControl
Imports OutputDataSupport

''' <summary>
''' Form to edit each data in parallel data
''' </summary>
''' <remarks></remarks>
Public Class OutputDataEditForm

    Inherits ProcItemForm.ProcItemForm
    Public Const IDENT_OUTPUT As String = "output" '出力値のコントロールIDENT
    Public Const IDENT_TITLE As String = "title" 'タイトルのコントロールIDENT


    ''' <summary>
    ''' Supplies every caption through GetText. It is dereferenced during Load, so it must be set
    ''' before the form is shown.
    ''' </summary>
    Private m_frmParentForm As ProcItemForm.ProcItemForm
    Public Property ParentProcItemForm() As ProcItemForm.ProcItemForm
        Get
            Return m_frmParentForm
        End Get
        Set(ByVal value As ProcItemForm.ProcItemForm)
            m_frmParentForm = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the entry being edited. The OK handler changes it in place, so the caller sees the
    ''' edits through its own reference.
    ''' </summary>
    Private m_clsOutputData As OutputParallelData = Nothing
    Public Property OutputData() As OutputParallelData
        Get
            Return m_clsOutputData
        End Get
        Set(ByVal value As OutputParallelData)
            m_clsOutputData = value
        End Set
    End Property


    ''' <summary>
    ''' Maps data type codes to display names. It is iterated during Load, so it must be set first.
    ''' </summary>
    Private m_dicDataTypeMessageMap As Dictionary(Of Integer, String) = Nothing
    Public Property DataTypeMessageMap() As Dictionary(Of Integer, String)
        Get
            Return m_dicDataTypeMessageMap
        End Get
        Set(ByVal value As Dictionary(Of Integer, String))
            m_dicDataTypeMessageMap = value
        End Set
    End Property

    Private m_strErrorNoneSelectMsg As String = ""
    ''' <summary>
    ''' Index of the entry. It is formatted into the controls' data identifiers when the form loads.
    ''' </summary>
    Dim m_dataId As Integer
    Public Sub New(ByVal index As Integer)
        InitializeComponent()
        m_dataId = index
    End Sub

    Private Sub OutputDataEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '必須
        InitControl()

        ' "D3" pads the index to at least three digits, so index 7 gives "output007". An index of
        ' 1234 gives "output1234".
        skbDataValue.DataIdent = IDENT_OUTPUT & m_dataId.ToString("D3")
        skbTitle.DataIdent = IDENT_TITLE & m_dataId.ToString("D3")

        SetControlData()
    End Sub

    ''' <summary>
    ''' 変数参照ボタンのクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSelectVariableName_Click_1(sender As Object, e As EventArgs) Handles btnSelectVariableName.Click
        Dim strSelectedStateName As String = ""
        Dim result As DialogResult


        '変数参照ダイアログを表示する
        'あらかじめ現在選択中の変数名を設定しておく
        'あらかじめ現在選択中のデータタイプを設定しておく
        Dim strVariablePath As String = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), "VariableManager.dll")
        ' The current text is passed in as the preselected variable. The chosen name is returned
        ' through strSelectedStateName.
        result = VariableManagerFunction.ShowVariableAssignForm(strVariablePath, skbDataValue.TextString, "*", strSelectedStateName)

        ' Any result other than OK leaves the value box as it was.
        If result <> DialogResult.OK Then
            Exit Sub
        End If
        skbDataValue.TextString = strSelectedStateName
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        With Me.m_clsOutputData
            ' The data type is always VariableOutputData whatever it was before. Surrounding
            ' spaces are trimmed from both texts.
            Call .UpdateOutputData(OutputDataSupport.OutputData.DataTypes.VariableOutputData, _
                                   skbDataValue.TextString.Trim, _
                                   skbTitle.TextString.Trim)
            Call .SetIntegerConfig()
        End With
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Set Initial control
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        ' Clearing the boxes first means a missing OutputData leaves them empty rather than
        ' showing designer text.
        skbDataValue.TextString = ""
        skbTitle.TextString = ""

        'CE（タッチパネル）では動かないため非表示とする
        If System.Environment.OSVersion.Platform = PlatformID.WinCE Then
            btnSelectVariableName.Visible = False
        End If


        Call SetMessage()
    End Sub

    Private Sub SetControlData()
        If (Me.m_clsOutputData Is Nothing) Then
            Exit Sub
        End If
        With Me.m_clsOutputData
            skbDataValue.TextString = .DataValue
            skbTitle.TextString = .Title

            If (Me.m_clsOutputData.IntegerCfg Is Nothing) Then
            End If
        End With

    End Sub

    Private Sub SetMessage()

        Dim DataTypeMessageKey As String = ""
        Dim dataTypeDatasource As List(Of ComboBoxData)
        With Me.m_frmParentForm
            m_strErrorNoneSelectMsg = .GetText("ErrorNoneSelect")
            Me.Text = .GetText("OutputDataEditFormTitle")
            btnOK.Text = .GetText("OK")
            btnCancel.Text = .GetText("Cancel")
            dataTypeDatasource = New List(Of ComboBoxData)
            For Each messageInfo As KeyValuePair(Of Integer, String) In Me.m_dicDataTypeMessageMap
                ' Only types other than PIDSet, MeasurementValue and CurrentError are copied into
                ' the list.
                If (messageInfo.Key <> OutputDataSupport.OutputData.DataTypes.PIDSet) AndAlso _
                    (messageInfo.Key <> OutputDataSupport.OutputData.DataTypes.MeasurementValue) AndAlso _
                        (messageInfo.Key <> OutputDataSupport.OutputData.DataTypes.CurrentError) Then
                    dataTypeDatasource.Add(New ComboBoxData(messageInfo.Value, messageInfo.Key))
                End If
            Next

            lblDataValue.Text = .GetText("ListColumnDataValue")
            lblTitle.Text = .GetText("ListColumnTitle")
        End With

    End Sub


    Private Sub ShowInputErrorMessage(ByVal baseMessage As String, ByVal itemLabel As LabelEx)
        Dim title As String = itemLabel.Text
        ' Both full-width and ASCII colons are removed, so a label "Title：" yields "Title". That
        ' name fills placeholder {0} of baseMessage.
        title = title.Replace("：", "")
        title = title.Replace(":", "")
        MessageDialog.Show(Me, String.Format(baseMessage, title), True)

    End Sub

End Class
