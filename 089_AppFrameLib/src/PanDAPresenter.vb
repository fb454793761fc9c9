''' <summary>
''' Owns its paired view. SetView wires Update to the view's OnUpdate, and Dispose also disposes the
''' view.
''' </summary>
Public Class PanDAPresenter
    Implements IDisposable

    Private m_view As PanDAView = Nothing

    '更新通知のyた目のイベントハンドラの定義
    '通常データの変更時はサブクラスで追加でtypeを持たせて更新の細分化をすること
    Public Delegate Sub UpdateEventHandler(ByVal sender As Object, type As Integer)

    ''' <summary>
    ''' データに変更があった場合に発生するイベントです
    ''' </summary>
    ''' <remarks></remarks>
    Public Event Update As UpdateEventHandler

    ''' <summary>
    ''' 対となるVIewを定義します
    ''' </summary>
    ''' <param name="view"></param>
    ''' <remarks></remarks>
    Public Sub SetView(ByVal view As PanDAView)
        If Not m_view Is Nothing Then
            ' The old view is unhooked before it is replaced, so it stops receiving Update after a
            ' new view is set.
            RemoveHandler Update, AddressOf m_view.OnUpdate
        End If
        m_view = view
        ' Passing Nothing detaches the view. After that RaiseUpdate does nothing until another
        ' view is set.
        If view Is Nothing Then Exit Sub

        view.SetPresenter(Me)
        AddHandler Update, AddressOf view.OnUpdate
        OnViewSet(view)
    End Sub
    ''' <summary>
    ''' 対となるViewを取得します
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property View() As PanDAView
        Get
            Return m_view
        End Get
    End Property
    ''' <summary>
    ''' ViewがセットされたときにOnViewSetがコールバックされます
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub OnViewSet(ByVal view As PanDAView)

    End Sub


    ''' <summary>
    ''' Updateイベントを発生させます
    ''' </summary>
    ''' <param name="type"></param>
    ''' <remarks></remarks>
    Public Sub RaiseUpdate(ByVal type As Integer)
        If m_view Is Nothing Then Exit Sub
        If m_view.IsSuspend = True Then
            Exit Sub
        End If


        ' The view is marked suspended before handlers run. A handler that calls RaiseUpdate again
        ' sees IsSuspend True and returns, so updates cannot recurse.
        m_view.SuspendUpdateEvent()

        RaiseEvent Update(Me, type)

        ' A handler may have set the view to Nothing, so it is checked again before resuming.
        If Not m_view Is Nothing Then
            m_view.ResumeUpdateEvent()
        End If
    End Sub

#Region "Dispose"
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' disposed 除去済みかどうかを調べる
        If Not Me.disposedValue Then
            ' 管理されたオブジェクトを解放する場合は disposing が true
            If disposing Then
                ' Disposing the presenter also disposes its view.
                If Not m_view Is Nothing Then
                    m_view.Dispose()
                    m_view = Nothing
                End If
            End If
            ' アンマネージ リソースを開放
        End If
        ' The flag makes a second Dispose call do nothing.
        Me.disposedValue = True
    End Sub

    ' このコードは、破棄可能なパターンを正しく実装できるようにするために Visual Basic によって追加されました。
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' Visual Basic によって追加されたコードです。破棄可能なパターンを正しく実装できるようにするためです。
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
