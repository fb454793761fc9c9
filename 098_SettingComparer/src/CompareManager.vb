''' <summary>
''' Holds a source and destination TargetData with one or two grids and forwards comparison and
''' search calls to the source. Initialize must run first, because Update, SearchUp and SearchDown
''' use m_src, which starts as Nothing.
''' </summary>
Public Class CompareManager
    Dim m_src As TargetData
    Dim m_dst As TargetData

    Dim m_dataGrid As DataGridView
    Dim m_dataGrid2 As DataGridView

    Public Sub New()
    End Sub

    Public Sub Initialize(ByVal src As TargetData, ByVal dst As TargetData, ByVal dataGrid As DataGridView, Optional ByVal dataGrid2 As DataGridView = Nothing)
        ' On re-initialization, the previous source is reset with the previous grids before those
        ' fields are overwritten.
        If Not m_src Is Nothing Then
            m_src.Reset(m_dataGrid, m_dataGrid2)
        End If
        m_src = src
        m_dst = dst

        m_dataGrid = dataGrid
        m_dataGrid2 = dataGrid2

        m_src.Initialize(m_dataGrid, m_dataGrid2)
    End Sub

    Public Sub Update()
        m_src.Compare(m_dst, m_dataGrid, m_dataGrid2)
    End Sub

    Public Sub SearchUp(Optional ByVal tabIndex As Integer = 0)
        m_src.SearchUp(m_dataGrid, m_dataGrid2, tabIndex)
    End Sub

    Public Sub SearchDown(Optional ByVal tabIndex As Integer = 0)
        m_src.SearchDown(m_dataGrid, m_dataGrid2, tabIndex)
    End Sub

End Class
