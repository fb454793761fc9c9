' Stand-in for the controller SDK's control library (FZ_CustomControl): the members of a flow entry that 061 DaltaRio reads (block end, disable flag, row height).
Partial Public Class UnitFlowItem

    ''' <summary>Number of the last unit this entry holds: its own number, or that of its last entry's last unit.</summary>
    Public ReadOnly Property last_unitno As Integer
        Get
            If Me.Nodes.Count = 0 Then Return UnitNo
            Return CType(Me.Nodes(Me.Nodes.Count - 1), UnitFlowItem).last_unitno
        End Get
    End Property

    ''' <summary>The unit's disable flag as the controller holds it (1: disabled).</summary>
    Public Function Disabled() As Integer
        Return FZ_FormBase.FZ_FormBase.GetUnitInfo(UnitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.unitMask)
    End Function

    ''' <summary>Height of the entry's row in its flow.</summary>
    Public ReadOnly Property Height As Integer
        Get
            If Me.TreeView Is Nothing Then Return 0
            Return Me.TreeView.ItemHeight
        End Get
    End Property

End Class
