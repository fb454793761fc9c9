' Stand-in for the controller SDK's control library (FZ_CustomControl): a message box: shows a message with its buttons and returns the DialogResult the user chose.
Partial Public Class MessageDialog
    Inherits Form

    Private ReadOnly lblMessage As New Label()
    Private ReadOnly pnlButtons As New FlowLayoutPanel()

    ''' <summary>The "apply to all" check box that the overload with applyToAll offers.</summary>
    Private ReadOnly chkAll As New CheckBox() With {.Text = "Apply to all", .AutoSize = True}

    Public Sub New()
        Me.New("", "", MessageBoxButtons.OK, False)
    End Sub

    Public Sub New(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal withApplyToAll As Boolean)
        Me.Text = If(caption, "")
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        Me.ShowInTaskbar = False
        Me.AutoSize = True
        Me.AutoSizeMode = AutoSizeMode.GrowAndShrink
        lblMessage.Text = If(text, "")
        lblMessage.AutoSize = True
        lblMessage.MaximumSize = New Size(600, 0)
        lblMessage.Padding = New Padding(12)
        lblMessage.Dock = DockStyle.Top
        pnlButtons.FlowDirection = FlowDirection.RightToLeft
        pnlButtons.AutoSize = True
        pnlButtons.Dock = DockStyle.Bottom
        Me.Controls.Add(lblMessage)
        Me.Controls.Add(pnlButtons)
        Dim results As New List(Of DialogResult)
        Select Case buttons
            Case MessageBoxButtons.OKCancel : results.AddRange({DialogResult.OK, DialogResult.Cancel})
            Case MessageBoxButtons.YesNo : results.AddRange({DialogResult.Yes, DialogResult.No})
            Case MessageBoxButtons.YesNoCancel : results.AddRange({DialogResult.Yes, DialogResult.No, DialogResult.Cancel})
            Case MessageBoxButtons.RetryCancel : results.AddRange({DialogResult.Retry, DialogResult.Cancel})
            Case MessageBoxButtons.AbortRetryIgnore : results.AddRange({DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore})
            Case Else : results.Add(DialogResult.OK)
        End Select
        results.Reverse()
        For Each r As DialogResult In results
            Dim b As New Button()
            b.Text = r.ToString()
            b.DialogResult = r
            pnlButtons.Controls.Add(b)
            If r = DialogResult.Cancel OrElse r = DialogResult.No Then Me.CancelButton = b
        Next
        Me.AcceptButton = CType(pnlButtons.Controls(pnlButtons.Controls.Count - 1), IButtonControl)
        If withApplyToAll Then pnlButtons.Controls.Add(chkAll)
    End Sub

    Public Overloads Shared Function Show(ByVal text As String) As DialogResult
        Return Show(text, "", MessageBoxButtons.OK)
    End Function

    Public Overloads Shared Function Show(ByVal text As String, ByVal caption As String) As DialogResult
        Return Show(text, caption, MessageBoxButtons.OK)
    End Function

    Public Overloads Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons) As DialogResult
        Using dlg As New MessageDialog(text, caption, buttons, False)
            Return dlg.ShowDialog()
        End Using
    End Function

    ''' <summary>Also offers an "apply to all" check box: applyToAll comes back checked or not, beside the button chosen.</summary>
    Public Overloads Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByRef applyToAll As Boolean) As DialogResult
        Using dlg As New MessageDialog(text, caption, buttons, True)
            dlg.chkAll.Checked = applyToAll
            Dim result As DialogResult = dlg.ShowDialog()
            applyToAll = dlg.chkAll.Checked
            Return result
        End Using
    End Function

    ''' <summary>Shows the message over its owner; isError titles it as an error.</summary>
    Public Overloads Shared Function Show(ByVal owner As IWin32Window, ByVal text As String, ByVal isError As Boolean) As DialogResult
        Using dlg As New MessageDialog(text, If(isError, "Error", ""), MessageBoxButtons.OK, False)
            Return dlg.ShowDialog(owner)
        End Using
    End Function
End Class
