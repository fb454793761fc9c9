''' <summary>
''' Display options of the macro editor (TextMacro): ruler, row numbers, marks of invisible characters and keyword colours.
''' OK applies them, Cancel leaves them.
''' </summary>
Public Class DispOptionForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Set this before showing the form. Load reads the editor's four settings from it and OK
    ''' writes them back, so both handlers dereference it.
    ''' </summary>
    Public Property TextMacro As RichTextEditor

    Private ReadOnly chkRuler As New CheckBox()
    Private ReadOnly chkRowHeader As New CheckBox()
    Private ReadOnly chkInvisibleChar As New CheckBox()
    Private ReadOnly chkHighLight As New CheckBox()
    Private WithEvents btnOk As New Button()
    Private WithEvents btnCancel As New Button()

    Public Sub New()
        Me.AutoScaleMode = AutoScaleMode.None
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.StartPosition = FormStartPosition.Manual
        Me.ClientSize = New Size(300, 170)
        Dim y As Integer = 10
        ' The check boxes are stacked 28 pixels apart from y = 10, giving tops of 10, 38, 66 and
        ' 94. The last one ends at 118, above the buttons at 130.
        For Each chk As CheckBox In New CheckBox() {chkRuler, chkRowHeader, chkInvisibleChar, chkHighLight}
            chk.SetBounds(15, y, 270, 24)
            y += 28
        Next
        btnOk.SetBounds(110, 130, 85, 30)
        btnCancel.SetBounds(205, 130, 85, 30)
        btnOk.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnCancel.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Me.Controls.AddRange(New Control() {chkRuler, chkRowHeader, chkInvisibleChar, chkHighLight, btnOk, btnCancel})
        ' Enter runs btnOk_Click and Esc runs btnCancel_Click.
        Me.AcceptButton = btnOk
        Me.CancelButton = btnCancel
    End Sub

    ''' <summary>
    ''' Captions come from the FZ-MacroUISupport text data. Each box starts from the editor's
    ''' current value, so OK with nothing touched writes the same values back.
    ''' </summary>
    Private Sub DispOptionForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        OpenTextData("FZ-MacroUISupport")
        Me.Text = GetText("BtnDisp")
        chkRuler.Text = GetText("DispRuler")
        chkRowHeader.Text = GetText("DispRowHeader")
        chkInvisibleChar.Text = GetText("DispInvisibleChar")
        chkHighLight.Text = GetText("DispHighLight")
        btnOk.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
        chkRuler.Checked = TextMacro.ShowRuler
        chkRowHeader.Checked = TextMacro.ShowRowHeader
        chkInvisibleChar.Checked = TextMacro.ShowInvisibleChar
        chkHighLight.Checked = TextMacro.ShowHightInfo
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        TextMacro.ShowRuler = chkRuler.Checked
        TextMacro.ShowRowHeader = chkRowHeader.Checked
        TextMacro.ShowInvisibleChar = chkInvisibleChar.Checked
        TextMacro.ShowHightInfo = chkHighLight.Checked
        ' The editor is redrawn after all four flags are set, so the new options show at once.
        TextMacro.InvalidateEx(False)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Nothing is written back to TextMacro, so the editor keeps its settings.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
