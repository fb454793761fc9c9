' Stand-in for the controller SDK's FZ_PanDASupport.ProcItemIdent: one processing item of the controller (number, ident, icon).
Partial Public Class ProcItemIdent

    Private ReadOnly m_itemNo As Integer
    Private ReadOnly m_itemImage As String
    Private ReadOnly m_itemIdent As String

    Public Sub New(ByVal itemNo As Integer, ByVal itemImage As String, ByVal itemIdent As String)
        m_itemNo = itemNo
        m_itemImage = itemImage
        m_itemIdent = itemIdent
    End Sub

    ''' <summary>Position of the item in its ProcItemIdentManager, which is also its image index there.</summary>
    Public ReadOnly Property ItemNo() As Integer
        Get
            Return m_itemNo
        End Get
    End Property

    Public ReadOnly Property ItemIdent() As String
        Get
            Return m_itemIdent
        End Get
    End Property

    ''' <summary>The item's text as the controller lists it, which the host gives as the ident.</summary>
    Public ReadOnly Property ItemTitle() As String
        Get
            Return m_itemIdent
        End Get
    End Property

    ''' <summary>Icon file of the item (a path, or a name in the folder ICON\OK of the core RA path).</summary>
    Public ReadOnly Property ItemImage() As String
        Get
            Return m_itemImage
        End Get
    End Property

End Class
