' Acts as the form side of a PanDAPresenter pair. PanDAPresenter.SetView calls SetPresenter and
' subscribes OnUpdate to the presenter's Update event. RaiseUpdate checks IsSuspend, then calls
' SuspendUpdateEvent, raises Update and calls ResumeUpdateEvent. A RaiseUpdate made from inside
' OnUpdate is therefore dropped rather than re-entered. Suspending also suspends form layout
' during the update.
Imports FZ_PanDAForm
Public Class PanDAView
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>データの一括変更中にイベントを発生させない変数 </summary>
    Private m_stopChangeEvent As Boolean = False

    ''' <summary>対となるData</summary>
    Protected m_presenter As PanDAPresenter = Nothing

    ''' <summary>
    ''' This is called from PanDAPresenter.SetView; until it runs, IsSuspend reports True and
    ''' updates are ignored.
    ''' </summary>
    Public Overridable Sub SetPresenter(ByVal presenter As PanDAPresenter)
        m_presenter = presenter
    End Sub
    ''' <summary>
    ''' 中断中かどうかを取得します
    ''' </summary>
    ''' <value></value>
    ''' <returns>m_presenterがNothing、またはSuspendフラグがTrueの場合、True。それ以外の場合はFalseを返します。</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property IsSuspend() As Boolean
        Get
            Dim ret As Boolean = False
            ' A missing presenter counts as suspended, so RaiseUpdate does nothing for a view with
            ' no presenter.
            If m_stopChangeEvent = True OrElse m_presenter Is Nothing Then
                ret = True
            End If
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' データ変更通知を一時停止します
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub SuspendUpdateEvent()
        m_stopChangeEvent = True
        ' The layout is suspended together with the flag, so controls changed in OnUpdate are laid
        ' out once, when the update is resumed.
        Me.SuspendLayout()
    End Sub

    ''' <summary>
    ''' データ変更通知の一時停止を解除します
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub ResumeUpdateEvent()
        ' The layout is resumed before the flag is cleared, which undoes the Suspend calls in
        ' reverse order.
        Me.ResumeLayout()
        m_stopChangeEvent = False
    End Sub

    'Updateイベント
    'typeはPanDAPresenter.UPDATE_XXX を利用してください
    Public Overridable Sub OnUpdate(ByVal sender As System.Object, ByVal type As Integer)

    End Sub
End Class
