' Provides a dialog that edits the 16-bit parallel output judge data for one output item. The
' constructor builds one BitDataItem row per bit. On load, the dialog reads its localized texts
' from ParentProcItemForm. It then builds a JudgeDataManager from OutputData and hands that same
' manager to every row, so edits made in the rows all land in one place. On OK, the manager's
' trimmed values and the chosen polarity are written back into OutputData. ParentProcItemForm and
' OutputData must both be assigned before the form loads.
Imports OutputDataSupport.OutputData
Imports FZ_CustomControl
Imports JudgeDataSupport

Public Class OutputJudgeDataEditForm
    Inherits ProcItemForm.ProcItemForm
    ''' <summary>
    ''' Prefix joined with the zero-padded data index to form the polarity combo's DataIdent.
    ''' </summary>
    Public Const IDENT_OUTPUT As String = "output"

    ''' <summary>
    ''' Source of all localized texts through GetText; it is read in SetMessage during Load.
    ''' </summary>
    Private m_frmParentForm As ProcItemForm.ProcItemForm
#Region "プロパティ"
    Public Property ParentProcItemForm() As ProcItemForm.ProcItemForm
        Get
            Return Me.m_frmParentForm
        End Get
        Set(ByVal value As ProcItemForm.ProcItemForm)
            Me.m_frmParentForm = value
        End Set
    End Property
    Private m_clsOutputData As OutputParallelData = Nothing
    ''' <summary>
    ''' Output item being edited; SetControlData reads it and btnOK_Click writes back into it.
    ''' </summary>
    Public Property OutputData() As OutputParallelData
        Get
            Return Me.m_clsOutputData
        End Get
        Set(ByVal value As OutputParallelData)
            Me.m_clsOutputData = value
        End Set
    End Property
    ''' <summary>
    ''' Stored through this property but not read anywhere in this form.
    ''' </summary>
    Public Property DataTypeMessageMap() As Dictionary(Of Integer, String)
        Get
            Return Me.m_dicDataTypeMessageMap
        End Get
        Set(ByVal value As Dictionary(Of Integer, String))
            Me.m_dicDataTypeMessageMap = value
        End Set
    End Property
    Private m_dicDataTypeMessageMap As Dictionary(Of Integer, String) = Nothing

#End Region

    Private m_MsgBoxTitle As String = ""
    Private m_strErrorNoneSelectMsg As String = ""
    Private m_strErrorIncludingCommaMsg As String = ""

    ''' <summary>
    ''' Created in SetControlData and shared by reference with all 16 bit rows.
    ''' </summary>
    Private m_JudgeDataManager As JudgeDataManager
    Private BitDataItems() As BitDataItem
    Private m_dataId As Integer

    ''' <summary>
    ''' The index is kept for the rows and for the combo identifier, and it is passed to each
    ''' BitDataItem.
    ''' </summary>
    Public Sub New(ByVal index As Integer)

        Me.InitializeComponent()
        m_dataId = index
        ' Layout is suspended while the 16 rows are added, so the form does not recompute its
        ' layout after each Controls.Add.
        Me.SuspendLayout()

        ReDim BitDataItems(15)
        For i As Integer = 15 To 0 Step -1
            BitDataItems(i) = New BitDataItem(m_dataId)
            ' Rows are stacked 27 pixels apart below the header, with bit 0 at the top; for
            ' example, bit 2 sits at pnlHeader.Bottom + 54.
            BitDataItems(i).Location = New System.Drawing.Point(Me.pnlHeader.Left, pnlHeader.Bottom + i * 27)
            BitDataItems(i).BitPos = i
            Controls.Add(BitDataItems(i))
        Next

        Me.ResumeLayout(False)
    End Sub
    Private Sub OutputJudgeDataEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.InitControl()
        ' For example, a data index of 7 gives the identifier "output007".
        cmbJudgePolarity.DataIdent = IDENT_OUTPUT & m_dataId.ToString("D3")

        Me.SetControlData()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Moving focus to the button lets any leave or validation handlers of the control being
        ' edited run before the manager's values are read.
        btnOK.Focus()
        With Me.m_clsOutputData
            .UpdateOutputData(DataTypes.Parallel, m_JudgeDataManager.DataValue.TrimEnd(), m_JudgeDataManager.Title.TrimEnd(), m_JudgeDataManager.DataValuePreview.TrimEnd())
            ' The combo's selected index is passed on as the judge configuration value.
            .SetJudgeConfig(cmbJudgePolarity.SelectedIndex)
        End With

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub InitControl()
        cmbJudgePolarity.DropDownStyle = ComboBoxStyle.DropDownList
        Me.SetMessage()
    End Sub
    Private Sub SetControlData()
        If m_clsOutputData Is Nothing Then
            Exit Sub
        End If

        With m_clsOutputData
            m_JudgeDataManager = New JudgeDataManager(.DataValue, .Title)
            ' With no stored configuration, the first polarity entry is selected.
            If .JudgeCfg Is Nothing Then
                cmbJudgePolarity.SelectedIndex = 0
            Else
                ' Assumes that PolarityReversal matches the combo order set in SetMessage: 0 is ON
                ' at NG and 1 is ON at OK.
                cmbJudgePolarity.SelectedIndex = .JudgeCfg.PolarityReversal
            End If
        End With

        For index As Integer = 15 To 0 Step -1
            BitDataItems(index).JudgeDataManager = m_JudgeDataManager
        Next
    End Sub

    ''' <summary>
    ''' Must run before SetControlData, because that method selects one of the two polarity items
    ''' added here.
    ''' </summary>
    Private Sub SetMessage()
        With Me.m_frmParentForm
            m_MsgBoxTitle = .GetText("MsgboxTitle")
            m_strErrorNoneSelectMsg = .GetText("ErrorNoneSelect")
            m_strErrorIncludingCommaMsg = .GetText("ErrorIncludingComma")


            '--------------------------------------------
            ' 画面中のコントロールにテキストを設定
            '--------------------------------------------
            Me.Text = .GetText("OutputDataEditFormTitle")

            'ボタン
            btnOK.Text = .GetText("OK")
            btnCancel.Text = .GetText("Cancel")

            lblPolarity.Text = .GetText("OutputPolarity")
            cmbJudgePolarity.Items.Add(.GetText("ParallelPolarityOnAtNG"))
            cmbJudgePolarity.Items.Add(.GetText("ParallelPolarityOnAtOK"))
            cmbJudgePolarity.SelectedIndex = 0

            lblBitPos.Text = .GetText("JudgeDataBit")
            lblDataValue.Text = .GetText("JudgeDataDataValue")
            lblLimitLow.Text = .GetText("JudgeDataLowerLimit")
            lblLimitUpp.Text = .GetText("JudgeDataUpperLimit")
            lblComment.Text = .GetText("JudgeDataTitle")

        End With
    End Sub


End Class
