' Stand-in for the controller SDK's control library (FZ_CustomControl): a list of the scene groups; SceneGroupNo is the chosen one.
Partial Public Class SceneGroupComboBox
    Inherits ComboBox

    ''' <summary>Lists the scene groups the host holds.</summary>
    Public Sub RefreshList()
        Dim keep As Integer = SceneGroupNo
        Me.Items.Clear()
        For i As Integer = 0 To FZ_PanDAGroups.Count() - 1
            Me.Items.Add(i.ToString() & "." & FZ_PanDAGroups.Title(i))
        Next
        SceneGroupNo = keep
    End Sub

    ''' <summary>Number of the chosen scene group (-1: none).</summary>
    Public Property SceneGroupNo As Integer
        Get
            Return Me.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            If value < Me.Items.Count Then Me.SelectedIndex = value
        End Set
    End Property
End Class
