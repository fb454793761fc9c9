' Stand-in for the controller SDK's control library (FZ_CustomControl): an entry (unit) of a UnitFlow.
Partial Public Class UnitFlowItem
    Inherits TreeNode

    Public Property UnitNo As Integer
    Public Property ItemIdent As String = ""
    Public Property Judge As Integer
    Public Property SubText As String = ""
    Public Property SubtextColor As Color

    Public Sub New(ByVal unitNo As Integer, ByVal itemIdent As String, ByVal title As String)
        Me.UnitNo = unitNo
        Me.ItemIdent = itemIdent
        Me.Title = title
    End Sub

    ''' <summary>The unit title; the entry shows "unitNo.title".</summary>
    Public Property Title As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = If(value, "")
            Me.Text = UnitNo.ToString() & "." & _title
        End Set
    End Property
    Private _title As String = ""

    ''' <summary>The title a unit of this item has by default: its item ident.</summary>
    Public Function GetDefaultTitle() As String
        Return ItemIdent
    End Function
End Class
