' Stand-in for the controller SDK's FZ_PanDASupport.ConfirmForm: a message dialog with the buttons of a BUTTON_TYPE.
Partial Public Class ConfirmForm
    Inherits Form

    ''' <summary>Button sets. Each spelling the callers use is a member; the extra spellings name the same sets.</summary>
    Public Enum BUTTON_TYPE
        OK
        OK_CANCEL
        YES_NO
        YES_NO_CANCEL
        YES_NO_ALL
        ALL_YES_NO_CANCEL
        CLOSE
        EXECUTE_CANCEL
        YESNO
        OKOnly = OK
        BTN_OK = OK
        BUTTON_OK = OK
        BUTTON_TYPE_OK = OK
        TYPE_OK = OK
        OK_BUTTON = OK
        btMsgOK = OK
        BUTTON1 = OK
        OK_CENCEL = OK_CANCEL
        CANCEL_BUTTON = OK_CANCEL
        YESNO_BUTTON = YES_NO
        Button3 = YES_NO_CANCEL
    End Enum

    Private ReadOnly lblMessage As New Label
    Private ReadOnly pnlButtons As New FlowLayoutPanel

    ''' <summary>Button captions come from the text data FZ-PanDASupport, in English when eng_mode is set or the text is missing.</summary>
    Public Sub New(ByVal title As String, ByVal type As BUTTON_TYPE, Optional ByVal eng_mode As Boolean = False)
        Me.Text = title
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        lblMessage.AutoSize = True
        lblMessage.MaximumSize = New Size(600, 0)
        lblMessage.Location = New Point(12, 12)
        pnlButtons.AutoSize = True
        pnlButtons.FlowDirection = FlowDirection.RightToLeft
        pnlButtons.Dock = DockStyle.Bottom
        Me.Controls.Add(lblMessage)
        Me.Controls.Add(pnlButtons)

        Dim handle As IntPtr = IntPtr.Zero
        If Not eng_mode Then handle = FZ_FormBase.FZ_FormBase.OpenTextData(FZ_SharedClass.IDENT_PANDASUPPORT, 0)
        Select Case type
            Case BUTTON_TYPE.OK_CANCEL
                AddButtons(handle, "OK", DialogResult.OK, "Cancel", DialogResult.Cancel)
            Case BUTTON_TYPE.YES_NO
                AddButtons(handle, "Yes", DialogResult.Yes, "No", DialogResult.No)
            Case BUTTON_TYPE.YESNO
                AddButtons(handle, "Yes", DialogResult.OK, "No", DialogResult.Cancel)
            Case BUTTON_TYPE.YES_NO_CANCEL
                AddButtons(handle, "Yes", DialogResult.Yes, "No", DialogResult.No, "Cancel", DialogResult.Cancel)
            Case BUTTON_TYPE.YES_NO_ALL
                AddButtons(handle, "Yes", DialogResult.Yes, "No", DialogResult.No, "All", DialogResult.Ignore)
            Case BUTTON_TYPE.ALL_YES_NO_CANCEL
                AddButtons(handle, "All", DialogResult.Ignore, "Yes", DialogResult.Yes, "No", DialogResult.No, "Cancel", DialogResult.Cancel)
            Case BUTTON_TYPE.CLOSE
                AddButtons(handle, "Close", DialogResult.Cancel)
            Case BUTTON_TYPE.EXECUTE_CANCEL
                AddButtons(handle, "Execute", DialogResult.OK, "Cancel", DialogResult.Cancel)
            Case Else
                AddButtons(handle, "OK", DialogResult.OK)
        End Select
        If handle <> IntPtr.Zero Then FZ_FormBase.FZ_FormBase.CloseTextData(handle)
    End Sub

    Public Property Message() As String
        Get
            Return lblMessage.Text
        End Get
        Set(ByVal value As String)
            lblMessage.Text = value
        End Set
    End Property

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Me.ClientSize = New Size(Math.Max(lblMessage.PreferredSize.Width, pnlButtons.PreferredSize.Width) + 24, _
                                 lblMessage.PreferredSize.Height + pnlButtons.PreferredSize.Height + 30)
    End Sub

    ''' <summary>Adds the buttons given as caption/result pairs, the first on the left; the last one also answers Esc.</summary>
    Private Sub AddButtons(ByVal handle As IntPtr, ByVal ParamArray captionsAndResults() As Object)
        For i As Integer = captionsAndResults.Length - 2 To 0 Step -2
            Dim caption As String = captionsAndResults(i)
            Dim text As String = ""
            If handle <> IntPtr.Zero Then text = FZ_FormBase.FZ_FormBase.GetText(handle, caption)
            Dim button As New Button
            button.Text = If(text = "", caption, text)
            button.DialogResult = CType(captionsAndResults(i + 1), DialogResult)
            pnlButtons.Controls.Add(button)
            If i = captionsAndResults.Length - 2 Then Me.CancelButton = button
        Next
        Me.AcceptButton = pnlButtons.Controls(pnlButtons.Controls.Count - 1)
    End Sub

End Class
