Imports AppFrameLib

''' <summary>
''' Dialog that asks for one line of text. OK raises TextValidating with the entered text; the dialog
''' closes with OK only when no handler cancels it, and TextString then holds the text.
''' </summary>
Public Class StringSetForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Private Const MSGFILE As String = "VariableManager"

    ''' <summary>
    ''' Raised by btnOk_Click before the dialog closes; a handler sets e.Cancel to reject the text
    ''' and keep the dialog open.
    ''' </summary>
    Public Event TextValidating(ByVal sender As Object, ByVal e As ValueChangeEventArgs)

    ''' <summary>
    ''' Holds the initial text until OK is accepted, then the accepted text; typing alone does not
    ''' change it.
    ''' </summary>
    Private m_textString As String = ""
    ''' <summary>
    ''' The controls are Protected so a subclass can move or hide them, as VariableAddForm hides
    ''' lblDescription.
    ''' </summary>
    Protected WithEvents lblLabel As New Label
    Protected WithEvents txtString As New TextBox
    Protected WithEvents lblDescription As New Label
    Protected WithEvents btnOk As New Button
    Protected WithEvents btnCancel As New Button

    Public Sub New(ByVal title As String, ByVal label As String, ByVal description As String, ByVal text As String)
        Me.Text = title
        Me.ClientSize = New Size(400, 168)
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.lblLabel.SetBounds(8, 8, 384, 16)
        Me.lblLabel.Text = label
        Me.txtString.SetBounds(8, 28, 384, 24)
        Me.txtString.Text = text
        Me.lblDescription.SetBounds(8, 60, 384, 56)
        Me.lblDescription.Text = description
        Me.btnOk.SetBounds(224, 124, 80, 36)
        Me.btnOk.Text = MessageManager.GetText(MSGFILE, "MenuOK")
        Me.btnCancel.SetBounds(312, 124, 80, 36)
        Me.btnCancel.Text = MessageManager.GetText(MSGFILE, "MenuCancel")
        ' Only Cancel carries a DialogResult; OK closes through btnOk_Click so that a handler can
        ' keep the dialog open.
        Me.btnCancel.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblLabel, Me.txtString, Me.lblDescription, Me.btnOk, Me.btnCancel})
        Me.AcceptButton = Me.btnOk
        Me.CancelButton = Me.btnCancel
        ' Seeding the field with the initial text makes TextString return that text after Cancel.
        Me.m_textString = text
    End Sub

    ''' <summary>入力された文字列</summary>
    Public ReadOnly Property TextString() As String
        Get
            Return m_textString
        End Get
    End Property

    ''' <summary>入力できる最大文字数</summary>
    Public Property MaxLength() As Integer
        Get
            Return Me.txtString.MaxLength
        End Get
        Set(ByVal value As Integer)
            Me.txtString.MaxLength = value
        End Set
    End Property

    ''' <summary>入力候補を設定する</summary>
    Public Sub SetAutoComplate(ByVal candidates As String())
        ' Candidates are added to the existing list, so calling this twice offers both sets.
        Me.txtString.AutoCompleteCustomSource.AddRange(candidates)
        Me.txtString.AutoCompleteSource = AutoCompleteSource.CustomSource
        Me.txtString.AutoCompleteMode = AutoCompleteMode.SuggestAppend
    End Sub

    ''' <summary>TextValidating の Tag に渡す値</summary>
    Protected Overridable Function ValidatingTag() As Object
        ' Nothing here; a subclass overrides this to pass extra data in the event's Tag, as
        ' VariableAddForm passes the chosen type.
        Return Nothing
    End Function

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        ' Handlers receive the text box content, not m_textString, which still holds the earlier
        ' value.
        Dim args As New ValueChangeEventArgs(Me.txtString.Text, ValidatingTag())
        RaiseEvent TextValidating(Me, args)
        ' A cancelling handler leaves TextString unchanged; with no handler attached the text is
        ' always accepted.
        If args.Cancel Then Return
        m_textString = Me.txtString.Text
        ' DialogResult is set before Close so that ShowDialog returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
