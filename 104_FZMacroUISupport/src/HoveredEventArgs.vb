''' <summary>
''' Hoveredイベントのイベントデータを表します。
''' </summary>
Public Class HoveredEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' ホバーされた項目を取得します。
    ''' </summary>
    Public Property Item As IntellisenseItem
        Get
            Return m_item
        End Get
        Friend Set(value As IntellisenseItem)
            ' Only code in this assembly can set the item; event handlers elsewhere can only read
            ' it.
            m_item = value
        End Set
    End Property
    Private m_item As IntellisenseItem

End Class
