' User control that shows a variable name in a text box and lets the user pick another one through
' VariableAssignForm. ScopeFilter or the Context scope limits the picker. A confirmed pick updates
' the text and the stored value and then raises ValueChanged.
Imports FZ_CustomControl

Namespace Control
    Public Class VariableSet

        Private m_variable As String = ""
        ''' <summary>
        ''' The default "*" is passed to the picker whenever Context is not set.
        ''' </summary>
        Private m_scopeFilter As String = "*"
        Public Event ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

        Public Property Variable() As String
            Get
                Return m_variable
            End Get
            Set(ByVal value As String)
                ' Setting Variable from code updates the text box but raises no ValueChanged; only
                ' a confirmed pick in the picker does.
                m_variable = value

                Me.txtVariable.Text = m_variable
            End Set
        End Property

        ''' <summary>Scene or system variables only: the picker lists that scope and Variable holds the name without it.</summary>
        Public Property Context() As IVariableAPI

        Public Property ScopeFilter() As String
            Get
                Return m_scopeFilter
            End Get
            Set(ByVal value As String)
                m_scopeFilter = value
            End Set
        End Property

        Private Sub btnVariableSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVariableSet.Click

            Using variableSelectForm As New VariableAssignForm(m_variable, If(Context Is Nothing, m_scopeFilter, Context.ScopeIdent & "*"))
                ' Shown modally with no owner; any result other than OK leaves both the text and
                ' the stored value unchanged.
                Dim result As DialogResult = variableSelectForm.ShowDialog(Nothing)

                If (result = Windows.Forms.DialogResult.OK) Then
                    ' The text box shows the full name returned by the picker, even when the
                    ' stored value has its scope removed.
                    Me.txtVariable.Text = variableSelectForm.AssignedVariable
                    m_variable = If(Context Is Nothing, variableSelectForm.AssignedVariable, Global.VariableManager.Variable.RemoveScopeIdent(variableSelectForm.AssignedVariable))

                    RaiseEvent ValueChanged(Me, New EventArgs)
                End If
            End Using
        End Sub
    End Class
End Namespace
