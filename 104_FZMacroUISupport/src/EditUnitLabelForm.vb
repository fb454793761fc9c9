''' <summary>
''' The labels of the units of the current scene (a macro names a unit by its label): a row a unit. OK writes the labels that
''' changed, as the macro command SetSceneData "unitLabel:&lt;label&gt;",&lt;unit&gt; does (-1: the label names no unit); a
''' label may name one unit only.
''' </summary>
Public Class EditUnitLabelForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Private ReadOnly grdLabel As New DataGridView()
    Private WithEvents btnOk As New Button()
    Private WithEvents btnCancel As New Button()
    ''' <summary>
    ''' Maps a unit number, as text, to the label it had when the form loaded. OK compares each row
    ''' against this map so that only changed labels are written.
    ''' </summary>
    Private m_labels As Dictionary(Of String, String)

    Public Sub New()
        Me.AutoScaleMode = AutoScaleMode.None
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.StartPosition = FormStartPosition.Manual
        Me.ClientSize = New Size(480, 420)
        grdLabel.SetBounds(10, 10, 460, 360)
        grdLabel.AllowUserToAddRows = False
        grdLabel.AllowUserToDeleteRows = False
        grdLabel.RowHeadersVisible = False
        grdLabel.Columns.Add("colUnit", "")
        grdLabel.Columns.Add("colLabel", "")
        grdLabel.Columns(0).ReadOnly = True
        grdLabel.Columns(0).Width = 250
        grdLabel.Columns(1).Width = 200
        btnOk.SetBounds(290, 380, 85, 30)
        btnCancel.SetBounds(385, 380, 85, 30)
        btnOk.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnCancel.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        grdLabel.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Controls.AddRange(New Control() {grdLabel, btnOk, btnCancel})
        Me.CancelButton = btnCancel
    End Sub

    Private Sub EditUnitLabelForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        OpenTextData("FZ-MacroUISupport")
        Me.Text = GetText("tbpLabel")
        grdLabel.Columns(0).HeaderText = GetText("UnitName")
        grdLabel.Columns(1).HeaderText = GetText("LabelName")
        btnOk.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
        m_labels = FunctionInputForm.GetLabelList()
        ' Row i is unit i, shown as "i.title". TryGetValue leaves label as Nothing for a unit
        ' without one, and that row shows an empty cell.
        For i As Integer = 0 To GetUnitCount() - 1
            Dim label As String = ""
            m_labels.TryGetValue(i.ToString(), label)
            grdLabel.Rows.Add(i.ToString() & "." & GetUnitTitle(i), label)
        Next
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        ' Commits a cell still in edit mode so its text is read below.
        grdLabel.EndEdit()
        Dim labels(grdLabel.Rows.Count - 1) As String
        Dim used As New List(Of String)
        For i As Integer = 0 To labels.Length - 1
            ' An empty cell is Nothing and is read as "". Labels are trimmed, and duplicates are
            ' matched case-sensitively. A duplicate stops OK before anything is written, and the
            ' dialog stays open.
            labels(i) = CStr(If(grdLabel.Rows(i).Cells(1).Value, "")).Trim()
            If labels(i) = "" Then Continue For
            If used.Contains(labels(i)) Then
                FZ_CustomControl.MessageDialog.Show(GetText("ErrorLabelDuplicate"), GetText("ErrorTitle"))
                Return
            End If
            used.Add(labels(i))
        Next

        ' The scene's macroEnabled value is saved, set to "1" while the labels are written, then
        ' restored afterwards.
        Dim macroEnabled As String = ""
        GetSceneData("macroEnabled", macroEnabled)
        SetSceneData("macroEnabled", "1")
        ' Labels taken off first, so that a label moved to another unit ends on that unit.
        For i As Integer = 0 To labels.Length - 1
            Dim old As String = ""
            ' Clears an old label whose row now holds a different text or none. For example, if
            ' unit 2 changes from "A" to "", then "A" is sent with -1.
            If m_labels.TryGetValue(i.ToString(), old) AndAlso old <> labels(i) Then SetUnitLabel(old, -1)
        Next
        ' Example: "A" moves from unit 1 to unit 4. The loop above sends "A",-1 for unit 1, and
        ' this loop sends "A",4, so "A" ends on unit 4.
        For i As Integer = 0 To labels.Length - 1
            Dim old As String = ""
            m_labels.TryGetValue(i.ToString(), old)
            If labels(i) <> "" AndAlso labels(i) <> old Then SetUnitLabel(labels(i), i)
        Next
        SetSceneData("macroEnabled", macroEnabled)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Shared Sub SetUnitLabel(ByVal label As String, ByVal unitNo As Integer)
        ' Chr(&H22) is a double quote. Label "A" on unit 3 gives the command SetSceneData
        ' "unitLabel:A",3, passed under the key "direct".
        SetSceneData("direct", "SetSceneData " & Chr(&H22) & "unitLabel:" & label & Chr(&H22) & "," & unitNo.ToString())
    End Sub

    ''' <summary>
    ''' Nothing is written, so the scene keeps its labels.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
