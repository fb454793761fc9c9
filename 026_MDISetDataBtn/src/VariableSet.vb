' Lets a user pick a variable, showing its scope-qualified name in the text box while storing the
' bare name. Context must be set before a non-empty Variable is assigned or the button is clicked,
' since both read its ScopeIdent. Only an OK from the dialog raises ValueChanged; setting Variable
' in code does not.
Imports VariableManager.Control
Imports VariableManager

Public Class VariableSet
    Public Event ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private m_api As VariableManager.IVariableAPI = Nothing
    Private m_variable As String = ""
    Public Property Context() As VariableManager.IVariableAPI
        Get
            Return m_api
        End Get
        Set(ByVal value As VariableManager.IVariableAPI)
            m_api = value
        End Set
    End Property
    Public Property Variable() As String
        Get
            Return m_variable
        End Get
        Set(ByVal value As String)
            m_variable = value
            ' An empty name clears the box without reading Context, so it works even before
            ' Context is set.
            If m_variable <> "" Then
                txtVariable.Text = m_api.ScopeIdent & "." & value
            Else
                txtVariable.Text = ""
            End If
        End Set
    End Property

    Private Sub btnVariableSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVariableSet.Click
        Using frm As New VariableAssignForm( _
                txtVariable.Text, _
                m_api.ScopeIdent & "*")

            If frm.ShowDialog(Nothing) = DialogResult.OK Then

                ' The box keeps the full name the dialog returned, while m_variable keeps it with
                ' the scope removed.
                txtVariable.Text = frm.AssignedVariable
                m_variable = VariableManager.Variable.RemoveScopeIdent(frm.AssignedVariable)

                RaiseEvent ValueChanged(Me, New EventArgs)
            End If
        End Using

    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
