''' <summary>
''' Subclasses MDI_DataGrid.DataGrid with no added behavior; its shadowing DefaultSetting simply
''' returns DataGrid.DefaultSetting unchanged.
''' </summary>
Public Class DataGrid_1
    Inherits MDI_DataGrid.DataGrid

    Public Sub New()
    End Sub

    Public Shared Shadows ReadOnly Property DefaultSetting As String
        Get
            Return DataGrid.DefaultSetting
        End Get
    End Property
End Class
