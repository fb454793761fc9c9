' Edits one bit's judge entry. The control reads the entry at BitPos from a shared
' JudgeDataManager dictionary into its value, limit and comment inputs, and each input's change
' event writes its field back into that same entry. BitPos must be set before JudgeDataManager is
' assigned, because assigning the manager runs RefreshData, which indexes the dictionary by the
' current bit position. The constructor index only names the inputs' data idents.
Imports OutputDataSupport

Public Class BitDataItem
    Public Const IDENT_OUTPUT As String = "output"
    Public Const IDENT_TITLE As String = "title"
    Private m_dataId As Integer
    ''' <summary>
    ''' This is the dictionary key of the entry this control edits; a value of -1 makes RefreshData
    ''' skip loading.
    ''' </summary>
    Private m_bitPos As Integer = 0
    Private m_JudgeDataManager As JudgeDataManager

#Region "Event Defined"
    Public Event ErrorIncludingComma As EventHandler
#End Region
    ''' <summary>
    ''' Setting this also updates the bit label, but it does not reload the entry, so reassign
    ''' JudgeDataManager afterwards to load the new position.
    ''' </summary>
    Public Property BitPos As Integer
        Get
            Return m_bitPos
        End Get
        Set(value As Integer)
            m_bitPos = value
            Me.lblBitPos.Text = m_bitPos
        End Set
    End Property

    Public Property DataValue As String
        Get
            Return Me.skbDataValue.TextString
        End Get
        Set(value As String)
            Me.skbDataValue.TextString = value
        End Set
    End Property

    Public Property LowValue As Double
        Get
            Return Me.limitValue.LowValue
        End Get
        Set(value As Double)
            Me.limitValue.LowValue = value
        End Set
    End Property

    Public Property UppValue As Double
        Get
            Return Me.limitValue.UppValue
        End Get
        Set(value As Double)
            Me.limitValue.UppValue = value
        End Set
    End Property

    Public Property Comment As String
        Get
            Return Me.skbComment.TextString
        End Get
        Set(value As String)
            Me.skbComment.TextString = value
        End Set
    End Property

    Public Property JudgeDataManager As JudgeDataManager
        Get
            Return m_JudgeDataManager
        End Get
        Set(value As JudgeDataManager)
            m_JudgeDataManager = value
            RefreshData()
        End Set
    End Property

    Private Sub RefreshData()
        If Me.m_bitPos = -1 Then
            Return
        End If

        If m_JudgeDataManager Is Nothing Then
            Return
        End If

        ' The idents carry the constructor index padded to three digits: for example, index 7
        ' gives output007 for the value and both limits, and title007 for the comment.
        Me.skbDataValue.DataIdent = IDENT_OUTPUT & m_dataId.ToString("D3")
        Me.limitValue.DataIdentLow = IDENT_OUTPUT & m_dataId.ToString("D3")
        Me.limitValue.DataIdentUpp = IDENT_OUTPUT & m_dataId.ToString("D3")
        Me.skbComment.DataIdent = IDENT_TITLE & m_dataId.ToString("D3")

        Me.skbDataValue.TextString = m_JudgeDataManager.JudgeDataValues(m_bitPos).DataValue
        Me.LowValue = m_JudgeDataManager.JudgeDataValues(m_bitPos).LowerLimit
        Me.UppValue = m_JudgeDataManager.JudgeDataValues(m_bitPos).UpperLimit
        Me.Comment = m_JudgeDataManager.JudgeDataValues(m_bitPos).Title
    End Sub

    Private Sub btnSelectVariableName_Click(sender As Object, e As EventArgs) Handles btnSelectVariableName.Click
        Dim result As DialogResult
        Dim dllPath As String
        Dim selectedVariableName As String

        ' The variable dialog is loaded from a library in the core path and is given the current
        ' text; the box changes only when the dialog closes with OK.
        dllPath = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath, "VariableManager.dll")
        selectedVariableName = ""
        result = VariableManagerFunction.ShowVariableAssignForm(
            dllPath,
            Me.skbDataValue.TextString,
            "*", selectedVariableName)

        If result <> DialogResult.OK Then
            Return
        End If

        Me.skbDataValue.TextString = selectedVariableName
    End Sub

    Private Sub skbDataValue_ValueChanged(sender As Object, e As EventArgs) Handles skbDataValue.ValueChanged
        Dim dataPos As Integer
        Dim item As JudgeDataManager.JudgeData

        ' JudgeData is a structure, so the dictionary returns a copy that must be stored back or
        ' the edit is lost. The value is trimmed at both ends.
        dataPos = Me.BitPos
        item = m_JudgeDataManager.JudgeDataValues(dataPos)
        item.DataValue = Me.skbDataValue.TextString.Trim
        m_JudgeDataManager.JudgeDataValues(dataPos) = item
    End Sub

    Private Sub skbComment_ValueChanged(sender As Object, e As EventArgs) Handles skbComment.ValueChanged
        Dim dataPos As Integer
        Dim item As JudgeDataManager.JudgeData

        dataPos = Me.BitPos
        item = m_JudgeDataManager.JudgeDataValues(dataPos)
        ' Only trailing blanks are dropped from the title; leading blanks are kept.
        item.Title = Me.skbComment.TextString.TrimEnd()
        m_JudgeDataManager.JudgeDataValues(dataPos) = item
    End Sub

    Private Sub limitValue_ValueChangedLow(sender As Object, e As EventArgs) Handles limitValue.ValueChangedLow
        Dim dataPos As Integer
        Dim item As JudgeDataManager.JudgeData

        ' The entry is copied, changed and stored back as for the value, here for the lower limit.
        dataPos = Me.BitPos
        item = m_JudgeDataManager.JudgeDataValues(dataPos)
        item.LowerLimit = Me.limitValue.LowValue
        m_JudgeDataManager.JudgeDataValues(dataPos) = item
    End Sub

    Private Sub limitValue_ValueChangedUpp(sender As Object, e As EventArgs) Handles limitValue.ValueChangedUpp
        Dim dataPos As Integer
        Dim item As JudgeDataManager.JudgeData

        dataPos = Me.BitPos
        item = m_JudgeDataManager.JudgeDataValues(dataPos)
        item.UpperLimit = Me.limitValue.UppValue
        m_JudgeDataManager.JudgeDataValues(dataPos) = item
    End Sub

    Private Sub BitDataItem_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
        ' On Windows CE the variable selection button is hidden; this is checked each time the
        ' control gets a parent.
        If System.Environment.OSVersion.Platform = PlatformID.WinCE Then
            Me.btnSelectVariableName.Visible = False
        End If
    End Sub

    Public Sub New(index As Integer)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        Me.lblBitPos.Text = m_bitPos
        m_dataId = index

    End Sub
End Class
