Namespace Control
''' <summary>
''' Dialog that chooses whether a figure adds to the region (OR) or cuts from it (NOT). Value holds
''' "OR" or "NOT".
''' </summary>
Public Class OrNotSettingForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' The OK and Cancel captions are looked up in this message file under the keys MenuOK and
    ''' MenuCancel.
    ''' </summary>
    Private Const MSGFILE As String = "VariableManager"

    ''' <summary>
    ''' Both radio buttons sit directly on the form, so they form one group and checking one clears
    ''' the other.
    ''' </summary>
    Friend WithEvents rdoOr As New System.Windows.Forms.RadioButton
    Friend WithEvents rdoNot As New System.Windows.Forms.RadioButton
    Friend WithEvents btnOk As New System.Windows.Forms.Button
    Friend WithEvents btnCancel As New System.Windows.Forms.Button

    Public Sub New()
        Me.Text = "OR/NOT"
        Me.ClientSize = New System.Drawing.Size(200, 112)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.rdoOr.SetBounds(16, 8, 168, 24)
        Me.rdoOr.Text = "OR"
        ' OR starts checked, so Value reads "OR" when it is never set.
        Me.rdoOr.Checked = True
        Me.rdoNot.SetBounds(16, 36, 168, 24)
        Me.rdoNot.Text = "NOT"
        Me.btnOk.SetBounds(24, 68, 80, 36)
        Me.btnOk.Text = AppFrameLib.MessageManager.GetText(MSGFILE, "MenuOK")
        ' The DialogResult on each button closes the dialog with OK or Cancel without a click
        ' handler.
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancel.SetBounds(112, 68, 80, 36)
        Me.btnCancel.Text = AppFrameLib.MessageManager.GetText(MSGFILE, "MenuCancel")
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoOr, Me.rdoNot, Me.btnOk, Me.btnCancel})
        Me.AcceptButton = Me.btnOk
        Me.CancelButton = Me.btnCancel
    End Sub

    ''' <summary>"OR" または "NOT"</summary>
    Public Property Value() As String
        Get
            ' Only rdoNot is tested, so any state in which it is not checked reads as "OR".
            If Me.rdoNot.Checked Then Return "NOT"
            Return "OR"
        End Get
        Set(ByVal value As String)
            ' The comparison ignores case, so "not" also selects NOT, and any other value, Nothing
            ' included, selects OR.
            Me.rdoNot.Checked = (String.Compare(value, "NOT", True) = 0)
            ' Unchecking rdoNot does not check rdoOr by itself, so this line keeps one button
            ' shown as checked.
            Me.rdoOr.Checked = Not Me.rdoNot.Checked
        End Set
    End Property
End Class
End Namespace
