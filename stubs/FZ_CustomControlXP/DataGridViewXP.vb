' Stand-in for the controller SDK's XP-style control library (FZ_CustomControlXP): the XP-style DataGridView.
Partial Public Class DataGridViewXP
    Inherits DataGridView
End Class
