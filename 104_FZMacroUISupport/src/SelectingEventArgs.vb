''' <summary>
''' Selectingイベントのイベントデータを表します。
''' </summary>
Public Class SelectingEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' 選択が行われた項目を取得します。
    ''' </summary>
    Public Property Item As IntellisenseItem
        Get
            Return m_item
        End Get
        Friend Set(value As IntellisenseItem)
            ' Only code inside this assembly sets the item being selected.
            m_item = value
        End Set
    End Property
    Private m_item As IntellisenseItem

    Public Property Cancel As Boolean
        Get
            Return m_cancel
        End Get
        Set(value As Boolean)
            ' Cancel, SelectedIndex and Handled all have public setters, so a handler can write
            ' back its decision for the raising code to read afterwards.
            m_cancel = value
        End Set
    End Property
    Private m_cancel As Boolean

    Public Property SelectedIndex As Integer
        Get
            Return m_selectedIndex
        End Get
        Set(value As Integer)
            m_selectedIndex = value
        End Set
    End Property
    Private m_selectedIndex As Integer

    Public Property Handled As Boolean
        Get
            Return m_handled
        End Get
        Set(value As Boolean)
            m_handled = value
        End Set
    End Property
    Private m_handled As Boolean

End Class
