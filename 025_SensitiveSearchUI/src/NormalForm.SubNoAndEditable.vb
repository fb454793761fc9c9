' Sets the image control's subNo from a tab index and the checked output radio button, and checks
' whether a parameter identifier is listed in the unit's semicolon-separated editable data. Any
' output radio change recomputes subNo as for index 4.
Imports FZ_FormBase.FZ_FormBase

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "Local variable of this form"

    'Local constants for subNo

#End Region

    '//Private methods---------------------------------------------------------------------------

    Private Sub SetSubNo(ByVal index As Integer)

        ' Only indexes 4 and 5 touch subNo; any other index leaves it unchanged.
        If index <> 4 And index <> 5 Then Return

        Dim subno As Integer = SUBNO_COMMON
        subno += SUBNO_COMMON_OUTPUT_RESULT
        ' Index 5 keeps just the common and output-result values; index 4 adds one option value,
        ' and position adds none.
        If index = 4 Then
            If rdoCorrelation.Checked Then
                subno += SUBNO_COMMON_OUTPUT_CORR
            ElseIf rdoDeviation.Checked Then
                subno += SUBNO_COMMON_OUTPUT_DEV
            ElseIf rdoAreaNum.Checked Then
                subno += SUBNO_COMMON_OUTPUT_REGIONNO
            End If
        End If
        imgMain.subNo = subno

    End Sub

    '//Non-Designer created Event handlers-----------------------------------------------------------------------------------------------------

    Private Sub rdoPosition_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDeviation.CheckedChanged, rdoCorrelation.CheckedChanged, rdoPosition.CheckedChanged, rdoAreaNum.CheckedChanged
        ' This fires for both the radio being unchecked and the one being checked.
        SetSubNo(4)
    End Sub

    '//Private methods---------------------------------------------------------------------------

    Private Function isEditableParam(ByVal Ident As String) As Boolean

        Dim strEditableData As String = ""
        Dim sEditableData() As String

        GetUnitData(unitNo, "editableData", strEditableData)
        sEditableData = strEditableData.Split(";"c)

        ' Matches whole entries exactly, so a partial or differently cased identifier returns
        ' False.
        If sEditableData.Contains(Ident) Then
            Return True
        End If
        Return False

    End Function

End Class
