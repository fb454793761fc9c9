' Stand-in for the controller SDK's FZ_PanDASupport.SaveProgressForm: runs a save or load step by step under a progress bar.
Partial Public Class SaveProgressForm
    Inherits Form

    ''' <summary>One step: 0 done, 1 suspended by the user, other values failed.</summary>
    Public Delegate Function ProcessFunction() As Integer

    Private ReadOnly m_process As ProcessFunction
    Private ReadOnly m_count As Integer
    Private ReadOnly prgProgress As New ProgressBar
    Private m_error As System.Runtime.ExceptionServices.ExceptionDispatchInfo

    ''' <summary>
    ''' process runs count times once the form is shown; the dialog then ends with OK, with Cancel when a step is
    ''' suspended, or with Abort when a step fails or throws (ShowDialog then raises that exception). param is not
    ''' used (every caller passes Nothing); mode names the work in the title: 0 save, 2 load.
    ''' </summary>
    Public Sub New(ByVal process As ProcessFunction, ByVal param As Object, ByVal count As Integer, ByVal mode As Integer)
        m_process = process
        m_count = count
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ControlBox = False
        Me.ClientSize = New Size(320, 50)
        prgProgress.SetBounds(10, 14, 300, 22)
        prgProgress.Maximum = Math.Max(count, 1)
        Me.Controls.Add(prgProgress)
        Dim handle As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData(FZ_SharedClass.IDENT_PANDASUPPORT, 0)
        Me.Text = FZ_FormBase.FZ_FormBase.GetText(handle, If(mode = 2, "LoadProgressTitle", "SaveProgressTitle"))
        FZ_FormBase.FZ_FormBase.CloseTextData(handle)
    End Sub

    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        MyBase.OnShown(e)
        Application.DoEvents()
        Dim result As DialogResult = DialogResult.OK
        For i As Integer = 1 To m_count
            Dim status As Integer
            Try
                status = m_process()
            Catch ex As Exception
                m_error = System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                status = -1
            End Try
            If status = 1 Then
                result = DialogResult.Cancel
                Exit For
            ElseIf status <> 0 Then
                result = DialogResult.Abort
                Exit For
            End If
            prgProgress.Value = i
            Application.DoEvents()
        Next
        Me.DialogResult = result
    End Sub

    ''' <summary>Shows the dialog until the process ends; an exception of the process is raised to the caller once the dialog is closed.</summary>
    Public Shadows Function ShowDialog() As DialogResult
        Dim result As DialogResult = MyBase.ShowDialog()
        If m_error IsNot Nothing Then m_error.Throw()
        Return result
    End Function

End Class
