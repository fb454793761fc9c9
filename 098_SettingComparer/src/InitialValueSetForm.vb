' Edits a single initial-value string for a VariableType. The constructor pre-fills the text box
' with the given value. OK accepts the text only if the type's CanParse accepts it, and stores it
' for the InitialValue property. After Cancel, InitialValue still returns the value passed in.
Imports FZ_FormBase
Imports FZ_CustomControl
Imports FZ_PanDAForm
Imports VariableManager
Public Class InitialValueSetForm
    Inherits FZ_PanDAForm.FZ_PanDAForm
    Implements IInitialValueSetForm

    Private m_type As VariableType = Nothing
    ''' <summary>
    ''' Holds the caller's value until OK succeeds.
    ''' </summary>
    Private m_initialValue As String = ""

    Public Sub New(ByVal type As VariableType, ByVal initialValue As String)
        InitializeComponent()
        ' Uses the same 4095-character limit as the value cells in ArrayValueSetForm.
        Me.skbValue.MaxLength = 4095

        m_type = type
        m_initialValue = initialValue
        Me.skbValue.TextString = initialValue


        ' Runs after m_type is assigned, because the title formats m_type.DisplayName.
        SetMessageText()
    End Sub


    Private Sub SetMessageText()
        Me.OpenTextData("SettingComparer")
        Me.Text = String.Format(Me.GetText("ValueInitSetTitle"), m_type.DisplayName)
        Me.lblValue.Text = Me.GetText("ValueInitSetLabel")
        Me.btnOk.Text = Me.GetText("MenuOK")
        Me.btnCancel.Text = Me.GetText("MenuCancel")
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' On a parse failure the dialog stays open and m_initialValue keeps its previous value.
        If Not(m_type.CanParse(Me.skbValue.TextString)) then
            MessageMgr.ShowWarnningDialog(Me, "MessageErrorParse", "MessageErrorTitle")
            return
        End IF
        m_initialValue = Me.skbValue.TextString
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Public Function ShowDialog() As System.Windows.Forms.DialogResult Implements IInitialValueSetForm.ShowDialog
        Return MyBase.ShowDialog()
    End Function

    Public ReadOnly Property InitialValue As String Implements IInitialValueSetForm.InitialValue
        Get
            Return m_initialValue
        End Get
    End Property
End Class
