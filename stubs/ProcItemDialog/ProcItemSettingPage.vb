' Stand-in for the SDK's ProcItemDialog.ProcItemSettingPage: one page (tab) of a unit's setting screen.
Partial Public Class ProcItemSettingPage
    Inherits UserControl

    Public Event StateChanged(ByVal sender As Object, ByVal e As EventArgs)

    Public Property Title() As String = ""
    Public Property TemplateMode() As Boolean
    Public Property AutoScrollState() As Boolean
    ''' <summary>The result the screen closes with, set before ClosingProc.</summary>
    Public Property DialogResult() As DialogResult = DialogResult.None
    Public Overridable Property ShowReadOnlyParameters() As Boolean

    Public Overridable ReadOnly Property IsEmpty() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overridable ReadOnly Property IsFixedSize() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overridable ReadOnly Property DefaultFormSize() As Size
        Get
            Return Size.Empty
        End Get
    End Property

    Public Overridable ReadOnly Property State() As SettingState
        Get
            Return SettingState.normal
        End Get
    End Property

    Public Overridable ReadOnly Property SupportReadOnlyViewMode() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overridable Sub SetUserRank(ByVal rank As Integer)
    End Sub

    Public Overridable Sub GotFocusProc()
    End Sub

    Public Overridable Sub LostFocusProc()
    End Sub

    ''' <summary>The unit's data changed elsewhere: show it again.</summary>
    Public Overridable Sub ValueUpdatedProc()
    End Sub

    Public Overridable Function ContainParameter(ByVal ident As String) As Boolean
        Return False
    End Function

    Public Overridable Sub SelectParameter(ByVal ident As String)
    End Sub

    Public Overridable Function GetParameterName(ByVal ident As String) As String
        Return ""
    End Function

    ''' <summary>The screen closes with DialogResult; setting e.Cancel keeps it open.</summary>
    Public Overridable Sub ClosingProc(ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Protected Sub OnStateChanged()
        RaiseEvent StateChanged(Me, EventArgs.Empty)
    End Sub
End Class
