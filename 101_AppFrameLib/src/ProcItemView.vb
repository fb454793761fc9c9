' Base form for a view driven by a ProcItemPresenter. It holds the presenter reference, receives
' Update events through OnUpdate, and keeps the flag the presenter sets to block nested updates.
Imports FZ_FormBase
Imports FZ_PanDAForm

Public Class ProcItemView
    Inherits ProcItemForm.ProcItemForm

    Protected m_presenter As ProcItemPresenter = Nothing

    Public Overridable Sub SetPresenter(ByVal presenter As ProcItemPresenter)
        m_presenter = presenter
    End Sub

    Private m_stopChangeEvent As Boolean = False


    ''' <summary>
    ''' True while an update is running, or while no presenter is attached, so RaiseUpdate skips a
    ''' view that is not yet wired.
    ''' </summary>
    Public ReadOnly Property IsSuspend() As Boolean
        Get
            Dim ret As Boolean = False
            If m_stopChangeEvent = True Then
                ret = True
            End If
            If m_presenter Is Nothing Then
                ret = True
            End If
            Return ret
        End Get
    End Property


    Public Overridable Sub SuspendUpdateEvent()
        m_stopChangeEvent = True
    End Sub

    Public Overridable Sub ResumeUpdateEvent()
        m_stopChangeEvent = False
    End Sub
    '外部からの変更を受け取る
    Public Overridable Sub OnUpdate(ByVal sender As Object, ByVal type As Integer)
    End Sub

End Class
