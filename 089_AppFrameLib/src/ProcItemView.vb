' Acts as the form side of a ProcItemPresenter pair. ProcItemPresenter.SetView calls SetPresenter
' and subscribes OnUpdate. ProcItemPresenter.RaiseUpdate raises Update only when IsSuspend is
' False, and it sets the suspend flag around the event, so nested RaiseUpdate calls made during
' OnUpdate are ignored. Unlike PanDAView, suspending here does not touch form layout.
Imports ProcItemForm
Public Class ProcItemView
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>データの一括変更中にイベントを発生させない変数 </summary>
    Private m_stopChangeEvent As Boolean = False

    ''' <summary>対となるData</summary>
    Protected m_presenter As ProcItemPresenter = Nothing

    ''' <summary>
    ''' The presenter is assigned by ProcItemPresenter.SetView; while it is Nothing, IsSuspend stays
    ''' True.
    ''' </summary>
    Public Overridable Sub SetPresenter(ByVal presenter As ProcItemPresenter)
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
            ' Either a suspended flag or a missing presenter makes RaiseUpdate return without
            ' raising Update.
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
        ' Only the flag changes here; no layout suspension is done, unlike PanDAView.
        m_stopChangeEvent = True
    End Sub

    ''' <summary>
    ''' データ変更通知の一時停止を解除します
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub ResumeUpdateEvent()
        m_stopChangeEvent = False
    End Sub

    'Updateイベント
    'typeはProcItemPresenter.UPDATE_XXX を利用してください
    Public Overridable Sub OnUpdate(ByVal sender As System.Object, ByVal type As Integer)

    End Sub
End Class
