' Stand-in for the controller SDK's XP-style control library (FZ_CustomControlXP): the XP-style ComboBox.
Partial Public Class ComboBoxXP
    Inherits ComboBox
End Class
