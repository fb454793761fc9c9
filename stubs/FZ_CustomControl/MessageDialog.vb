' Stand-in for the controller SDK's control library (FZ_CustomControl): a message box: shows a message with its buttons and returns the DialogResult the user chose.
Partial Public Class MessageDialog
    Inherits Form

    Private ReadOnly lblMessage As New Label()
    Private ReadOnly pnlButtons As New FlowLayoutPanel()

    ''' <summary>Result of the extra "all" button (Yes to all).</summary>
    Public Const ResultAll As DialogResult = DialogResult.Ignore

    Public Sub New()
        Me.New("", "", MessageBoxButtons.OK, False)
    End Sub

    Public Sub New(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal allButton As Boolean)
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
        If allButton Then results.Insert(1, ResultAll)
        results.Reverse()
        For Each r As DialogResult In results
            Dim b As New Button()
            b.Text = If(r = ResultAll AndAlso allButton, "Yes to all", r.ToString())
            b.DialogResult = r
            pnlButtons.Controls.Add(b)
            If r = DialogResult.Cancel OrElse r = DialogResult.No Then Me.CancelButton = b
        Next
        Me.AcceptButton = CType(pnlButtons.Controls(pnlButtons.Controls.Count - 1), IButtonControl)
    End Sub

    Public Overloads Shared Function Show(ByVal text As String) As DialogResult
        Return Show(text, "", MessageBoxButtons.OK, False)
    End Function

    Public Overloads Shared Function Show(ByVal text As String, ByVal caption As String) As DialogResult
        Return Show(text, caption, MessageBoxButtons.OK, False)
    End Function

    Public Overloads Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons) As DialogResult
        Return Show(text, caption, buttons, False)
    End Function

    ''' <summary>With allButton an extra "Yes to all" button returns ResultAll.</summary>
    Public Overloads Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal allButton As Boolean) As DialogResult
        Using dlg As New MessageDialog(text, caption, buttons, allButton)
            Return dlg.ShowDialog()
        End Using
    End Function

    ''' <summary>Shows the message over its owner; isError titles it as an error.</summary>
    Public Overloads Shared Function Show(ByVal owner As IWin32Window, ByVal text As String, ByVal isError As Boolean) As DialogResult
        Using dlg As New MessageDialog(text, If(isError, "Error", ""), MessageBoxButtons.OK, False)
            Return dlg.ShowDialog(owner)
        End Using
    End Function
End Class
