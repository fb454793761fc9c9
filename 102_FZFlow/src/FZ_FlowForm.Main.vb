Partial Public Class FZ_FlowForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' FZ-Flow.exe の起動（FlowViewer が CoreRA パスから起動する）
    ''' </summary>
    <STAThread()>
    Public Shared Sub Main()
        Application.Run(New FZ_FlowForm)
    End Sub

End Class
