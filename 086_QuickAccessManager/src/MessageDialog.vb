''' <summary>
''' Modal replacement for a message box. The two shared functions build the private form, show it
''' modally under the owner and dispose it, returning the DialogResult set by the clicked button.
''' The constructor localizes button captions through MessageMgr.GetText, maps the MessageBoxButtons
''' and MessageBoxIcon values onto fixed controls, and sizes the client area from the layout panels'
''' preferred sizes. The check variant round-trips the checkbox state through its ByRef argument
''' using the Checked property.
''' </summary>
Public Class MessageDialog

    Public Shared Function ShowMessageDialog(owner As IWin32Window, message As String, title As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
        Dim result As DialogResult = DialogResult.None

        Using dialog As New MessageDialog(message, title, buttons, icon)
            result = dialog.ShowDialog(owner)
        End Using

        Return result
    End Function

    Public Shared Function ShowMessageDialogCheck(owner As IWin32Window, message As String, title As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, ByRef check As Boolean) As DialogResult
        Dim result As DialogResult = DialogResult.None

        Using dialog As New MessageDialog(message, title, buttons, icon, True)
            ' Seeds the checkbox with the caller's value, so the ByRef argument is both input and
            ' output.
            dialog.Checked = check
            result = dialog.ShowDialog(owner)
            ' Read before End Using disposes the form; closing a modal form leaves its controls
            ' usable.
            check = dialog.Checked
        End Using

        Return result
    End Function

    ''' <summary>
    ''' Private, so instances come only from the shared functions; useCheck defaults to False for
    ''' the plain variant.
    ''' </summary>
    Private Sub New(ByVal message As String, ByVal title As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, Optional useCheck As Boolean = False)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        btnYes.Text = MessageMgr.GetText("YES")
        btnNo.Text = MessageMgr.GetText("NO")
        btnOk.Text = MessageMgr.GetText("OK")
        btnCancel.Text = MessageMgr.GetText("Cancel")
        chkAllWrite.Text = MessageMgr.GetText("FILE_AllUpDateCheck")

        Me.Text = title
        lblMessage.Text = message

        pnlCheckBoxArea.Visible = useCheck
        pnlCheckBoxArea.Enabled = useCheck

        Select Case buttons
            Case MessageBoxButtons.OK
                btnOk.Visible = True
                btnCancel.Visible = False
                btnYes.Visible = False
                btnNo.Visible = False
            ' RetryCancel reuses OK and Cancel, so choosing the first button returns OK.
            Case MessageBoxButtons.OKCancel, MessageBoxButtons.RetryCancel
                btnOk.Visible = True
                btnCancel.Visible = True
                btnYes.Visible = False
                btnNo.Visible = False
            Case MessageBoxButtons.YesNo
                btnOk.Visible = False
                btnCancel.Visible = False
                btnYes.Visible = True
                btnNo.Visible = True
            ' AbortRetryIgnore reuses Yes, No and Cancel, so its answers come back as those three
            ' results.
            Case MessageBoxButtons.YesNoCancel, MessageBoxButtons.AbortRetryIgnore
                btnOk.Visible = False
                btnCancel.Visible = True
                btnYes.Visible = True
                btnNo.Visible = True
        End Select

        ' Hand and Stop equal Error, Asterisk equals Information and Exclamation equals Warning,
        ' so every MessageBoxIcon member matches a case.
        Select Case icon
            Case MessageBoxIcon.Error
                picIcon.Image = My.Resources._error
            Case MessageBoxIcon.Information
                picIcon.Image = My.Resources.info
            Case MessageBoxIcon.Warning
                picIcon.Image = My.Resources.Warning
            Case MessageBoxIcon.Question
                picIcon.Image = My.Resources.question_005
            Case MessageBoxIcon.None
                pnlIcon.Visible = False
                pnlIcon.Enabled = False
        End Select

        Dim clientHeight As Integer = pnlButtonArea.Height + layoutMessage.PreferredSize.Height
        Dim clientWidth As Integer = layoutMessage.PreferredSize.Width
        ' The checkbox panel's width sits beside the buttons when the panel is enabled, otherwise
        ' an 8-pixel margin is used; IIf returns Object, hence CInt.
        Dim clientWidth2 As Integer = CInt(IIf(pnlCheckBoxArea.Enabled, pnlCheckBoxArea.Width, 8)) + layoutButton.PreferredSize.Width
        ' Width is the wider row: a 300-pixel message versus 150 for the checkbox panel plus 170
        ' for the buttons gives 320.
        Me.ClientSize = New Size(Math.Max(clientWidth, clientWidth2), clientHeight)
    End Sub

    Public Property Checked As Boolean
        Get
            Return chkAllWrite.Checked
        End Get
        Set(value As Boolean)
            chkAllWrite.Checked = value
        End Set
    End Property


    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Each handler sets the value ShowDialog returns; closing with the title bar instead
        ' yields Cancel.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnYes_Click(sender As Object, e As EventArgs) Handles btnYes.Click
        Me.DialogResult = DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
        Me.DialogResult = DialogResult.No
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
