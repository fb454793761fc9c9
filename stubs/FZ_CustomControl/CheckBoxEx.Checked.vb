' Stand-in for the controller SDK's control library (FZ_CustomControl): CheckBoxEx.Checked as the screens use it.
Partial Public Class CheckBoxEx
    ''' <summary>Sets the check through CheckState, so that CheckStateChanged is raised as well as CheckedChanged
    ''' (Mono's CheckBox.Checked raises CheckedChanged alone; the screens handle CheckStateChanged).</summary>
    Public Shadows Property Checked As Boolean
        Get
            Return MyBase.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
        End Set
    End Property
End Class
