' Connects a ProcItemView to its owner and sends change codes to it. SetView wires the two objects
' in both directions, and RaiseUpdate raises the Update event, which reaches the view's OnUpdate.
' While each event is being raised, the view's suspend flag stays set, so an update started from
' inside a handler is dropped. Disposing the presenter also disposes the attached view.
Imports FZ_FormBase
Imports FZ_PanDAForm

Public Class ProcItemPresenter
    Implements IDisposable

    Private m_view As ProcItemView = Nothing

    Public Event Update(ByVal sender As Object, ByVal type As Integer)

    ''' <summary>
    ''' Passing Nothing detaches the current view and registers no handler, so later RaiseUpdate
    ''' calls return at once.
    ''' </summary>
    Public Sub SetView(ByVal view As ProcItemView)
        '古い方のイベント登録を排除
        If m_view IsNot Nothing Then
            RemoveHandler Update, AddressOf m_view.OnUpdate
        End If
        'イベント登録
        m_view = view
        If view Is Nothing Then
            Return
        End If
        ' The view gets its presenter before the handler is added, because IsSuspend reports True
        ' while the view has no presenter.
        view.SetPresenter(Me)
        AddHandler Update, AddressOf view.OnUpdate

        OnViewSet(view)
    End Sub

    Public ReadOnly Property View() As ProcItemView
        Get
            Return m_view
        End Get
    End Property

    ''' <summary>
    ''' Hook for subclasses, called only after the view is fully wired; it is not called when the
    ''' view is cleared.
    ''' </summary>
    Protected Overridable Sub OnViewSet(ByVal view As ProcItemView)
    End Sub


    Public Sub RaiseUpdate(ByVal type As Integer)
        If m_view Is Nothing Then
            Return
        End If
        If m_view.IsSuspend = True Then
            Return
        End If
        ' If OnUpdate calls RaiseUpdate again, that call sees IsSuspend and returns instead of
        ' recursing.
        m_view.SuspendUpdateEvent()
        RaiseEvent Update(Me, type)
        ' A handler may clear or dispose the view, so m_view is checked again before the flag is
        ' released.
        If m_view Is Nothing Then
            Return
        End If
        m_view.ResumeUpdateEvent()
    End Sub

#Region " Dispose "
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If m_view IsNot Nothing Then
                    ' The presenter owns the attached view and disposes it along with itself.
                    m_view.Dispose()
                    m_view = Nothing
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
