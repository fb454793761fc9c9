''' <summary>
''' Adds no members of its own; all behavior comes from ExecuteBtn_setting.
''' </summary>
Public Class ExecuteBtn_35_setting
    Inherits ExecuteBtn_setting
End Class
