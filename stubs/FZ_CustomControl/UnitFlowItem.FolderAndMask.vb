' Stand-in for the controller SDK's control library (FZ_CustomControl): the members of a flow entry that 102 FZ-Flow uses (selectable, folder type, disable mask).
Imports System.Runtime.InteropServices

Partial Public Class UnitFlowItem

    <DllImport("FZ-VBSupport.dll", EntryPoint:="DisableUnit")>
    Private Shared Function Host_DisableUnit(ByVal unitNo As Integer, ByVal disabled As Integer) As Integer
    End Function

    ''' <summary>True when the entry is shown: every entry holding it is expanded.</summary>
    Public ReadOnly Property CanSelectable As Boolean
        Get
            Dim p As TreeNode = Me.Parent
            While p IsNot Nothing
                If Not p.IsExpanded Then Return False
                p = p.Parent
            End While
            Return True
        End Get
    End Property

    ''' <summary>1 for a folder unit, 0 for any other unit.</summary>
    Public ReadOnly Property UnitType As Integer
        Get
            Return If(ItemIdent = "Folder" OrElse ItemIdent = "FolderStart", 1, 0)
        End Get
    End Property

    ''' <summary>Sets the unit's disable flag on the controller (1: disabled, 0: enabled).</summary>
    Public Sub ChangeMask(ByVal value As Integer)
        Host_DisableUnit(UnitNo, value)
    End Sub

End Class
