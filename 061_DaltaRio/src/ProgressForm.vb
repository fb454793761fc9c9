''' <summary>
''' Progress window that drives a BackgroundWorker. Once shown, it starts the worker with the
''' constructor's argument and moves its bar on each reported percentage. On completion it stores
''' the worker's Result, maps its flag to DialogResult OK or Cancel, detaches from the worker and
''' closes. WokerResult holds that result after completion has run.
''' </summary>
Public Class ProgressForm

    ''' <summary>
    ''' Payload the worker is expected to return in e.Result; h alone decides between OK and Cancel.
    ''' </summary>
    Public Class Result
        Public h As Boolean = False
        Public ResultData As Object = Nothing

        ''' <summary>
        ''' The workers set h under the names Result, Success and bRet.
        ''' </summary>
        Public Property Result() As Boolean
            Get
                Return h
            End Get
            Set(ByVal value As Boolean)
                h = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return h
            End Get
            Set(ByVal value As Boolean)
                h = value
            End Set
        End Property

        Public Property bRet() As Boolean
            Get
                Return h
            End Get
            Set(ByVal value As Boolean)
                h = value
            End Set
        End Property
    End Class

    Private m_args As Object
    Private m_result As Result = Nothing

    Public Sub New(ByVal worker As System.ComponentModel.BackgroundWorker, ByVal args As Object)
        Me.InitializeComponent()
        m_background = worker
        m_background.WorkerReportsProgress = True

        Me.m_args = args

        If m_background IsNot Nothing Then
            ' These handlers are removed again in m_background_RunWorkerCompleted, so this form
            ' stops receiving the worker's events once it closes.
            AddHandler m_background.ProgressChanged, AddressOf m_background_ProgressChanged
            AddHandler m_background.RunWorkerCompleted, AddressOf m_background_RunWorkerCompleted
        End If
    End Sub


    Private Sub ProgressForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If m_fixedSize <> Size.Empty Then
            Me.Size = m_fixedSize
        End If
        ' Work starts only on Shown, after any fixed size is applied, so the window is already
        ' visible when progress arrives. For example, FixedSize = New Size(300, 80) resizes the
        ' form to 300 by 80 first.
        Me.m_background.RunWorkerAsync(Me.m_args)
    End Sub

    Public Property ProgressValue() As Integer
        Set(ByVal value As Integer)
            ' ProgressBar throws for values outside its Minimum to Maximum range, so the reported
            ' percentages must fit that range.
            Me.ProgressBar1.Value = value
        End Set
        Get
            Return Me.ProgressBar1.Value
        End Get
    End Property

    Public ReadOnly Property WokerResult() As Result
        Get
            Return Me.m_result
        End Get
    End Property

    Private m_fixedSize As Size = Size.Empty

    Public WriteOnly Property FixedSize() As Size
        Set(ByVal value As Size)
            m_fixedSize = value
        End Set
    End Property

    ''' <summary>
    ''' Lets the window appear without taking focus from the active window.
    ''' </summary>
    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property

    Private Sub m_background_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        Me.ProgressValue = e.ProgressPercentage
    End Sub

    Private Sub m_background_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        ' e.Result is read only when there was no error or cancellation, because reading it
        ' otherwise throws. In those cases m_result stays Nothing and the form ends with Cancel; a
        ' worker that returns h = False also gives Cancel.
        If e.Error Is Nothing AndAlso Not e.Cancelled Then
            Me.m_result = e.Result
        End If

        If Me.m_result IsNot Nothing AndAlso Me.m_result.h Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If

        RemoveHandler m_background.ProgressChanged, AddressOf m_background_ProgressChanged
        RemoveHandler m_background.RunWorkerCompleted, AddressOf m_background_RunWorkerCompleted

        Me.Close()
    End Sub

End Class
