''' <summary>
''' Runs a comparison's loading work on a BackgroundWorker under a progress bar. The work reports
''' (percent, text) and sets e.Result; Result holds that DialogResult once the dialog has closed,
''' Cancel when the user stopped the work and Abort when it threw.
''' </summary>
Public Class ProgressDialog
    Inherits Form

    Private WithEvents m_worker As New System.ComponentModel.BackgroundWorker
    Private WithEvents btnCancel As New Button
    Private ReadOnly prgProgress As New ProgressBar
    Private ReadOnly lblProgress As New Label
    ''' <summary>
    ''' Starts as None and is set only in RunWorkerCompleted, so reading Result before the work has
    ''' finished gives None.
    ''' </summary>
    Private m_result As DialogResult = DialogResult.None

    Public Sub New(ByVal title As String, ByVal work As System.ComponentModel.DoWorkEventHandler, ByVal maximum As Integer)
        Me.Text = title
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.ClientSize = New Size(360, 96)
        lblProgress.SetBounds(12, 8, 336, 20)
        prgProgress.SetBounds(12, 30, 336, 20)
        ' Reported values are clamped into 0..maximum, so work that reports a percentage should
        ' pass 100 here.
        prgProgress.Maximum = maximum
        btnCancel.SetBounds(268, 60, 80, 28)
        btnCancel.Text = ExternalLibAccessor.GetText("Cancel")
        Me.Controls.AddRange(New Control() {lblProgress, prgProgress, btnCancel})
        m_worker.WorkerReportsProgress = True
        m_worker.WorkerSupportsCancellation = True
        ' The work runs on a pool thread, so it must report through ReportProgress and not touch
        ' controls; CancelAsync only raises CancellationPending, which the work has to check.
        AddHandler m_worker.DoWork, work
    End Sub

    Public ReadOnly Property Result() As DialogResult
        Get
            Return m_result
        End Get
    End Property

    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        MyBase.OnShown(e)
        ' The work starts only once the dialog is shown, so the completion handler that closes it
        ' cannot run before the modal loop exists.
        m_worker.RunWorkerAsync()
    End Sub

    Private Sub m_worker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles m_worker.ProgressChanged
        ' A report of 150 with Maximum 100 shows 100, and -5 shows 0, so ProgressBar.Value never
        ' gets an out-of-range value.
        prgProgress.Value = Math.Max(0, Math.Min(e.ProgressPercentage, prgProgress.Maximum))
        lblProgress.Text = CStr(e.UserState)
    End Sub

    Private Sub m_worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles m_worker.RunWorkerCompleted
        ' Error and Cancelled are checked before e.Result is read, because reading Result in those
        ' cases throws.
        If e.Error IsNot Nothing Then
            m_result = DialogResult.Abort
        ElseIf e.Cancelled Then
            m_result = DialogResult.Cancel
        Else
            ' The work must put a DialogResult into e.Result, because that value is cast and
            ' passed on unchanged.
            m_result = CType(e.Result, DialogResult)
        End If
        Me.DialogResult = m_result
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' Disabled at once so that repeated clicks send no further requests while the work winds
        ' down.
        btnCancel.Enabled = False
        m_worker.CancelAsync()
    End Sub
End Class
