' Stand-in for the SDK's ProcItemDialog.ToolStripEx: the tool strip of the setting dialogs (a plain ToolStrip here).
Partial Public Class ToolStripEx
    Inherits ToolStrip

    Public Sub New()
        MyBase.New()
    End Sub
End Class
