''' <summary>
''' Shows a modal message box built as a form, with localized button captions, an icon picture and
''' an optional check box panel. Each shared helper builds the private form, sets taskbar visibility
''' and the initial check state before ShowDialog, reads the check state back afterwards, and
''' disposes the form through Using. The constructor turns the MessageBoxButtons and MessageBoxIcon
''' values into visible buttons and an image. Each button handler stores its DialogResult and closes
''' the form, and the label's Resize handler fits the client area around the message and the button
''' row.
''' </summary>
Public Class MessageDialog
    Public Shared Function ShowMessageDialog(ByVal owner As IWin32Window, ByVal message As String, ByVal title As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        ' None is returned only if ShowDialog never assigns a result; closing with the window's
        ' close box yields Cancel.
        Dim res As DialogResult = Windows.Forms.DialogResult.None
        Using dlg As New MessageDialog(message, title, buttons, icon)
            res = dlg.ShowDialog(owner)
        End Using
        Return res
    End Function

    Public Shared Function ShowMessageDialogCheck(ByVal owner As IWin32Window, ByVal message As String, ByVal title As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByRef check As Boolean) As DialogResult
        Dim res As DialogResult = Windows.Forms.DialogResult.None
        Using dlg As New MessageDialog(message, title, buttons, icon, True)
            ' The check state goes in before ShowDialog so the box opens with the caller's value,
            ' and comes back out through the ByRef argument.
            dlg.Checked = check
            res = dlg.ShowDialog(owner)
            ' This read must stay inside the Using block, because the check box is disposed at End
            ' Using.
            check = dlg.Checked
        End Using
        Return res
    End Function

    Public Shared Function ShowMessageDialog(ByVal owner As IWin32Window, ByVal message As String, ByVal title As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal showInTaskbar As Boolean) As DialogResult
        Dim res As DialogResult = Windows.Forms.DialogResult.None
        Using dlg As New MessageDialog(message, title, buttons, icon)
            ' ShowInTaskbar is set before ShowDialog so it applies while the form is on screen.
            dlg.ShowInTaskbar = showInTaskbar
            res = dlg.ShowDialog(owner)
        End Using
        Return res
    End Function

    Public Shared Function ShowMessageDialogCheck(ByVal owner As IWin32Window, ByVal message As String, ByVal title As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal showInTaskbar As Boolean, ByRef check As Boolean) As DialogResult
        Dim res As DialogResult = Windows.Forms.DialogResult.None
        Using dlg As New MessageDialog(message, title, buttons, icon, True)
            dlg.ShowInTaskbar = showInTaskbar
            dlg.Checked = check
            res = dlg.ShowDialog(owner)
            check = dlg.Checked
        End Using
        Return res
    End Function

    Private Sub New(ByVal message As String, ByVal title As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, Optional ByVal useCheck As Boolean = False)
        Me.InitializeComponent()

        Me.btnYes.Text = MessageMgr.GetText("MenuYes")
        Me.btnNo.Text = MessageMgr.GetText("MenuNo")
        Me.btnOk.Text = MessageMgr.GetText("MenuOK")
        Me.btnCancel.Text = MessageMgr.GetText("MenuCancel")
        Me.chkAllWrite.Text = MessageMgr.GetText("FILE_AllUpDateCheck")

        ' The check box panel is both hidden and disabled, because lblMessage_Resize uses Enabled
        ' to decide whether the panel's width counts.
        Me.pnlCheckBoxArea.Visible = useCheck
        Me.pnlCheckBoxArea.Enabled = useCheck

        Select Case buttons
            Case MessageBoxButtons.OK
                Me.btnOk.Visible = True
                Me.btnCancel.Visible = False
                Me.btnYes.Visible = False
                Me.btnNo.Visible = False

            ' RetryCancel reuses the OK and Cancel buttons, so choosing the first button returns
            ' OK, not Retry.
            Case MessageBoxButtons.OKCancel, MessageBoxButtons.RetryCancel
                Me.btnOk.Visible = True
                Me.btnCancel.Visible = True
                Me.btnYes.Visible = False
                Me.btnNo.Visible = False

            Case MessageBoxButtons.YesNo
                Me.btnOk.Visible = False
                Me.btnCancel.Visible = False
                Me.btnYes.Visible = True
                Me.btnNo.Visible = True

            ' AbortRetryIgnore reuses Yes, No and Cancel, so the caller gets Yes, No or Cancel
            ' back.
            Case MessageBoxButtons.AbortRetryIgnore, MessageBoxButtons.YesNoCancel
                Me.btnOk.Visible = False
                Me.btnCancel.Visible = True
                Me.btnYes.Visible = True
                Me.btnNo.Visible = True

        End Select

        ' Error, Stop and Hand share one enum value, as do Warning with Exclamation and
        ' Information with Asterisk, so the first matching Case decides the image.
        Select Case icon
            Case MessageBoxIcon.Error, MessageBoxIcon.Stop
                Me.picIcon.Image = My.Resources._error

            Case MessageBoxIcon.Information, MessageBoxIcon.Asterisk
                Me.picIcon.Image = My.Resources.info

            Case MessageBoxIcon.Warning, MessageBoxIcon.Exclamation, MessageBoxIcon.Stop
                Me.picIcon.Image = My.Resources.Warning

            Case MessageBoxIcon.Question
                Me.picIcon.Image = My.Resources.question_005

            ' With no icon, the icon panel is hidden and disabled so it takes no room.
            Case MessageBoxIcon.None
                Me.pnlIcon.Visible = False
                Me.pnlIcon.Enabled = False
        End Select

        Me.Text = title
        Me.lblMessage.Text = message
    End Sub

    ''' <summary>
    ''' Gives the helpers access to the check box state before and after the dialog is shown.
    ''' </summary>
    Public Property Checked() As Boolean
        Get
            Return Me.chkAllWrite.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkAllWrite.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Setting DialogResult before Close makes ShowDialog return this value.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Height is the button area plus the message layout's preferred height. Width is the larger of
    ''' the message width and the button row width. For example, a 40-high button area and a 300x60
    ''' message give a height of 100. With the check box panel disabled, the button row is 8 plus a
    ''' 170-wide button layout, or 178, so the width is 300 and the client size becomes 300x100.
    ''' </summary>
    Private Sub lblMessage_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMessage.Resize
        Dim height As Integer = Me.pnlButtonArea.Height + Me.layoutMessage.PreferredSize.Height
        Dim messageWidth As Integer = Me.layoutMessage.PreferredSize.Width
        ' When the check box panel is in use, its width replaces the fixed 8-pixel margin in front
        ' of the buttons.
        Dim buttonWidth As Integer = IIf(Me.pnlCheckBoxArea.Enabled, Me.pnlCheckBoxArea.Width, 8) + Me.layoutButton.PreferredSize.Width
        Dim width As Integer = Math.Max(messageWidth, buttonWidth)

        Me.ClientSize = New Size(width, height)
    End Sub
End Class
