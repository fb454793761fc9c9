''' <summary>
''' Selectedイベントのイベントデータを表します。
''' </summary>
Public Class SelectedEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' 選択が行われた項目を取得します。
    ''' </summary>
    Public Property Item As IntellisenseItem
        Get
            Return m_item
        End Get
        Friend Set(value As IntellisenseItem)
            ' Only code in this assembly sets the item, whereas Control below has a public setter.
            m_item = value
        End Set
    End Property
    Private m_item As IntellisenseItem

    ''' <summary>
    ''' 選択動作の対象となったコントロールを取得します。
    ''' </summary>
    Public Property Control As Control
        Get
            Return m_control
        End Get
        Set(value As Control)
            ' Any handler may replace the target control.
            m_control = value
        End Set
    End Property
    Private m_control As Control

End Class
