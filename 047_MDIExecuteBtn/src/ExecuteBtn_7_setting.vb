''' <summary>
''' Adds no members of its own; all behavior comes from ExecuteBtn_setting.
''' </summary>
Public Class ExecuteBtn_7_setting
	Inherits ExecuteBtn_setting
End Class
