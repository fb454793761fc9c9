' Shows error, warning and question dialogs, owned by the caller's window if one is passed or else
' by the most recently registered visible form. Initialize must run before any other member,
' because it creates the form list they all read. Callers keep that list current through
' AddVisibleForm and RemoveVisibleForm. The command-line flag decides whether an error also ends
' the process, and with which exit code.
Imports System.Windows.Forms

Module StatusManager
    Private m_IsCommandLineMode As Boolean

    Private m_VisibleFormList As List(Of Form)

    ''' <summary>
    ''' Replaces any existing list, so forms registered before a second call are forgotten.
    ''' </summary>
    Public Sub Initialize(ByVal isCommandLineMode As Boolean)
        m_VisibleFormList = New List(Of Form)
        m_IsCommandLineMode = isCommandLineMode
    End Sub

    Public Sub AddVisibleForm(ByVal form As Form)
        m_VisibleFormList.Add(form)
    End Sub

    Public Sub RemoveVisibleForm(ByVal form As Form)
        ' List.Remove drops only the first matching entry, so a form added twice stays listed
        ' after one removal; removing an unlisted form does nothing.
        m_VisibleFormList.Remove(form)
    End Sub

    Public Sub RemoteDisconnectError(Optional ByVal owner As IWin32Window = Nothing)
        Dim latestForm As Form = Nothing
        ' With an empty list the dialog gets no owner (Nothing) unless the caller passes one.
        If m_VisibleFormList.Count > 0 Then
            latestForm = m_VisibleFormList.Last
        End If
        If owner IsNot Nothing Then
            latestForm = owner
        End If

        ' Both modes end the process with exit code -1 below; only the message key differs.
        If m_IsCommandLineMode Then
            MessageMgr.ShowErrorDialog(latestForm, "MessageErrorDisconnect", "MessageErrorTitle")
        Else
            MessageMgr.ShowErrorDialog(latestForm, "MessageErrorNotContinue", "MessageErrorTitle")
        End If

        Environment.Exit(-1)
    End Sub


    Public Sub FileLoadError(ByVal str As String, Optional ByVal owner As IWin32Window = Nothing)
        Dim latestForm As Form = Nothing
        If m_VisibleFormList.Count > 0 Then
            latestForm = m_VisibleFormList.Last
        End If
        If owner IsNot Nothing Then
            latestForm = owner
        End If
        MessageMgr.ShowErrorDialog(latestForm, str, "MessageErrorTitle")

        ' In window mode control returns to the caller after the dialog; command-line runs exit
        ' with -2 (disconnect uses -1, NotContinueError -3).
        If m_IsCommandLineMode Then
            Environment.Exit(-2)
        End If
    End Sub

    Public Sub NotContinueError(ByVal str As String, Optional ByVal owner As IWin32Window = Nothing)
        Dim latestForm As Form = Nothing
        If m_VisibleFormList.Count > 0 Then
            latestForm = m_VisibleFormList.Last
        End If
        If owner IsNot Nothing Then
            latestForm = owner
        End If
        MessageMgr.ShowErrorDialog(latestForm, str, "MessageErrorTitle")
        ' Same as FileLoadError except the command-line exit code is -3.
        If m_IsCommandLineMode Then
            Environment.Exit(-3)
        End If
    End Sub

    ''' <summary>
    ''' Never exits, in either mode.
    ''' </summary>
    Public Sub ContinueError(ByVal str As String, Optional ByVal owner As IWin32Window = Nothing)
        Dim latestForm As Form = Nothing
        If m_VisibleFormList.Count > 0 Then
            latestForm = m_VisibleFormList.Last
        End If
        If owner IsNot Nothing Then
            latestForm = owner
        End If
        MessageMgr.ShowErrorDialog(latestForm, str, "MessageErrorTitle")
    End Sub

    Public Sub Cancel(ByVal str As String, Optional ByVal owner As IWin32Window = Nothing)
        Dim latestForm As Form = Nothing
        If m_VisibleFormList.Count > 0 Then
            latestForm = m_VisibleFormList.Last
        End If
        If owner IsNot Nothing Then
            latestForm = owner
        End If

        ' Uses the warning dialog instead of the error dialog, keeps the error title key, and
        ' never exits.
        MessageMgr.ShowWarnningDialog(latestForm, str, "MessageErrorTitle")
    End Sub


    Public Function OKCancelQuestion(ByVal str As String, Optional ByVal owner As IWin32Window = Nothing) As System.Windows.Forms.DialogResult
        Dim latestForm As Form = Nothing

        If m_VisibleFormList.Count > 0 Then
            latestForm = m_VisibleFormList.Last
        End If
        If owner IsNot Nothing Then
            latestForm = owner
        End If

        ' Calls MessageDialog directly, so the message key and the "Question" title key are
        ' resolved through ExternalLibAccessor.GetText here; the button result goes back to the
        ' caller unchanged.
        Dim ret As DialogResult = MessageDialog.ShowMessageDialog(latestForm, _
                                                                  ExternalLibAccessor.GetText(str), _
                                                                  ExternalLibAccessor.GetText("Question"), _
                                                                  MessageBoxButtons.OKCancel, _
                                                                  MessageBoxIcon.Exclamation)
        Return ret
    End Function

    Public ReadOnly Property IsRemote() As Boolean
        Get
            Return ExternalLibAccessor.IsRemote()
        End Get
    End Property

    Public ReadOnly Property IsCommandLineMode() As Boolean
        Get
            Return m_IsCommandLineMode
        End Get
    End Property

End Module
