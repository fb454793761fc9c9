' Entry point: Main runs a CalibSupportForm as the application's message loop on an STA thread and
' disposes it when the loop ends.
Partial Public Class FZ_CalibrationWizard

#Region "Desginerエントリポイント"

    ''' <summary>
    ''' フォームクラスのエントリーポイント
    ''' </summary>
    ''' <remarks></remarks>
    <System.STAThread()> _
    Public Shared Function Main(ByVal CmdArgs() As String) As Integer

        Using obj As New CalibSupportForm
            System.Windows.Forms.Application.Run(obj)
        End Using

    End Function

#End Region

End Class
