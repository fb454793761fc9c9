Imports Xunit

Public Class T073_CentralizedManager
    ''' <summary>
    ''' Press takes ownership of the dialog and disposes it. It shows the dialog, clicks the named
    ''' button and returns the DialogResult the click left on the form.
    ''' </summary>
    Private Shared Function Press(ByVal dialog As Form, ByVal button As String) As DialogResult
        Using dialog
            dialog.Show()
            CType(dialog.Controls.Find(button, True)(0), Button).PerformClick()
            Return dialog.DialogResult
        End Using
    End Function

    <Fact>
    Public Sub RetrySkipAndStopGiveRetryCancelAndOK()
        HostData.Fresh()
        ' Retry maps to Retry and Skip to Cancel; Stop on the form without retry maps to OK.
        Assert.Equal(DialogResult.Retry, Press(New CentralizedManager.ConfirmForm(), "RtryBtn"))
        Assert.Equal(DialogResult.Cancel, Press(New CentralizedManager.ConfirmForm(), "SkipBtn"))
        Assert.Equal(DialogResult.OK, Press(New CentralizedManager.ConfirmForm_NoRetry(), "StopBtn"))
    End Sub
End Class
