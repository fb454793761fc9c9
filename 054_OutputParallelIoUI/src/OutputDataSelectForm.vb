' Provides a modal dialog where the user picks an output data type from a combo box and is then
' sent to the matching edit dialog. The caller constructs it with a data ID and must set
' ParentProcItemForm, OutputData and DataTypeMessageMap before showing it, because loading reads
' captions and list entries through them. Load fills the combo from the map, leaving out several
' types, and tags the combo and OK button with an identifier built from the ID. OK validates the
' choice and opens the digital-switch or judge editor, handing it the same ID and the same three
' objects. This dialog closes with OK only after that editor returns OK.
Imports ProcItemForm
Imports FZ_CustomControl
Imports OutputDataSupport

Public Class OutputDataSelectForm

#Region "定数"
    ''' <summary>
    ''' データ識別子(出力)
    ''' </summary>
    ''' <remarks></remarks>
    Public Const IDENT_OUTPUT As String = "output"
#End Region

#Region "変数"
    ''' <summary>
    ''' 親画面
    ''' </summary>
    ''' <remarks></remarks>
    Private m_frmParentForm As ProcItemForm.ProcItemForm
    ''' <summary>
    ''' 出力並列データクラス
    ''' </summary>
    ''' <remarks></remarks>
    Private m_clsOutputData As OutputParallelData = Nothing
    ''' <summary>
    ''' データタイプ(key)とメッセージ(tag)のMapデータ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_dicDataTypeMessageMap As Dictionary(Of Integer, String) = Nothing
    ''' <summary>
    ''' 未選択エラーメッセージ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_strErrorNoneSelectMsg As String = ""
    ''' <summary>
    ''' 設定するデータのID
    ''' </summary>
    ''' <remarks></remarks>
    Private m_dataId As Integer
#End Region

#Region "プロパティメソッド"
    ''' <summary>
    ''' 親画面
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ParentProcItemForm() As ProcItemForm.ProcItemForm
        Get
            Return m_frmParentForm
        End Get
        Set(ByVal Value As ProcItemForm.ProcItemForm)
            m_frmParentForm = Value
        End Set
    End Property
    ''' <summary>
    ''' 出力並列データクラス
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property OutputData() As OutputParallelData
        Get
            Return m_clsOutputData
        End Get
        Set(ByVal Value As OutputParallelData)
            m_clsOutputData = Value
        End Set
    End Property
    ''' <summary>
    ''' データタイプ(key)とメッセージ(tag)のMapデータ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DataTypeMessageMap() As Dictionary(Of Integer, String)
        Get
            Return m_dicDataTypeMessageMap
        End Get
        Set(ByVal Value As Dictionary(Of Integer, String))
            m_dicDataTypeMessageMap = Value
        End Set
    End Property
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' The index is kept as the data ID, which feeds the DataIdent tags and the constructor of
    ''' whichever editor OK opens.
    ''' </summary>
    Public Sub New(ByVal index As Integer)
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        Me.InitializeComponent()
        'データID
        m_dataId = index
    End Sub
#End Region

#Region "'formイベント"
    Private Sub OutputDataSelectForm_Load(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles Me.Load
        'コントロール初期化
        InitControl()

        '出力のデータは決まっている場合、識別子を設定
        'コンボボックス
        Me.cmbDataType.DataIdent = IDENT_OUTPUT & m_dataId.ToString("D3")
        'OKボタン
        Me.btnOK.DataIdent = IDENT_OUTPUT & m_dataId.ToString("D3")
    End Sub
#End Region

#Region "画面初期化処理"
    ''' <summary>
    ''' 画面初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        'Control Initialize
        ' ParentProcItemForm must be set before the form loads, because every caption here is read
        ' through its GetText.
        SetMessage()
        ' Binding a DataSource normally selects the first item, so the index is reset to -1
        ' afterwards; with nothing preselected, CheckInputControl makes the user choose
        ' explicitly.
        Me.cmbDataType.SelectedIndex = -1
    End Sub
#End Region

#Region "メッセージを設定する"
    ''' <summary>
    ''' メッセージを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetMessage()
        Dim commandName As String = ""
        'メッセージデータ取得クラス
        With m_frmParentForm
            'エラーメッセージ
            m_strErrorNoneSelectMsg = .GetText("ErrorNoneSelect")

            'フォームタイトル
            Me.Text = .GetText("OutputDataEditFormTitle")

            'OKボタン
            Me.btnOK.Text = .GetText("OK")

            'キャンセルボタン
            Me.btnCancel.Text = .GetText("Cancel")

            '■データタイプ■
            'コンボボックス
            Dim bindingDataList As List(Of ComboBoxData)
            'DropDownStyleをDropDownListに
            Me.cmbDataType.DropDownStyle = ComboBoxStyle.DropDownList
            Me.cmbDataType.DataSource = Nothing
            bindingDataList = New List(Of ComboBoxData)
            ' DataTypeMessageMap must be assigned before Load, because enumerating Nothing here
            ' would throw. The items appear in the dictionary's enumeration order, minus the keys
            ' skipped below.
            For Each currentKvp As KeyValuePair(Of Integer, String) In m_dicDataTypeMessageMap
                'SW、AI、スケジューラ、Eventを選択できないようにする
                If (currentKvp.Key = OutputDataSupport.OutputData.DataTypes.SW_) OrElse _
                   (currentKvp.Key = OutputDataSupport.OutputData.DataTypes.AI_) OrElse _
                   (currentKvp.Key = OutputDataSupport.OutputData.DataTypes.SENSER_) OrElse _
                   (currentKvp.Key = OutputDataSupport.OutputData.DataTypes.SI_) OrElse _
                   (currentKvp.Key = OutputDataSupport.OutputData.DataTypes.EVENT_) Then
                    Continue For
                End If
                ' Each entry pairs the map's message text with its integer key. The combo reads
                ' these through the "Value" and "Name" members set after binding.
                Dim cbd As New ComboBoxData(currentKvp.Value, currentKvp.Key)
                bindingDataList.Add(cbd)
            Next
            ' A fresh list is bound each time. The DataSource was cleared above so the combo drops
            ' any earlier binding before this one is attached.
            Me.cmbDataType.DataSource = bindingDataList
            Me.cmbDataType.ValueMember = "Value"
            Me.cmbDataType.DisplayMember = "Name"
            Me.lblDataType.Text = .GetText("ListColumnDataType")
        End With
    End Sub
#End Region

#Region "入力エラーの場合エラーメッセージを表示する"
    Private Sub ShowInputErrorMessage(ByVal baseMessage As String, _
                                      ByVal itemLabel As FZ_CustomControl.LabelEx)
        ' Both full-width and ASCII colons are removed, so a label such as "データ種類：" becomes
        ' "データ種類" before it is put into the message's {0} placeholder.
        Dim labelStr As String = itemLabel.Text.Replace("：", "")
        labelStr = labelStr.Replace(":", "")
        FZ_CustomControl.MessageDialog.Show(Me, _
                                            String.Format(baseMessage, labelStr), _
                                            True)
    End Sub
#End Region

#Region "入力チェック"
    Private Function CheckInputControl() As Boolean
        'データ種類
        If Me.cmbDataType.SelectedIndex = -1 Then
            Me.cmbDataType.Focus()
            ShowInputErrorMessage(m_strErrorNoneSelectMsg, lblDataType)
            Return False
        End If

        Return True
    End Function
#End Region

#Region "'buttonイベント"
    ''' <summary>
    ''' OKボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '入力チェック
        If CheckInputControl() = False Then
            Exit Sub
        End If

        ' SelectedValue is the bound key as an Object. The comparisons below match it against the
        ' DataTypes values.
        Dim selectedValue As Object = Me.cmbDataType.SelectedValue
        'データタイプ=「デジタルスイッチ」の場合
        If selectedValue = OutputDataSupport.OutputData.DataTypes.DS_ Then
            '出力設定画面を表示
            Using frmOutput As New OutputDataEditForm(m_dataId)
                frmOutput.Owner = Me
                frmOutput.ParentProcItemForm = ParentProcItemForm
                frmOutput.OutputData = OutputData
                frmOutput.DataTypeMessageMap = DataTypeMessageMap
                ' If the editor is cancelled, Exit Sub leaves the Using block, which disposes the
                ' editor. This selector then stays open so the user can choose again.
                If Not (frmOutput.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    Exit Sub
                End If
            End Using

            '終了する
            DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
            Exit Sub
        End If

        'データタイプ=「出力JUDGE」の場合
        If selectedValue = OutputDataSupport.OutputData.DataTypes.JUDGE_ Then
            '出力設定画面を表示
            Using frmOutput As New OutputJudgeDataEditForm(m_dataId)
                frmOutput.Owner = Me
                frmOutput.ParentProcItemForm = ParentProcItemForm
                frmOutput.OutputData = OutputData
                frmOutput.DataTypeMessageMap = DataTypeMessageMap
                If Not (frmOutput.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    Exit Sub
                End If
            End Using

            '終了する
            DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' キャンセルボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel is reported to the caller without opening any editor.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

End Class
