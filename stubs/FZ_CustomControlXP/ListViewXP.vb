' Stand-in for the controller SDK's XP-style control library (FZ_CustomControlXP): the XP-style ListView.
Partial Public Class ListViewXP
    Inherits ListView
End Class
