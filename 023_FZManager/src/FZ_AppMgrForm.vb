' Shows a small topmost strip pinned to the bottom-right corner of the primary screen, with
' buttons for screen capture, turning off the LCD backlight, switching lines, memory info and line
' layout. Load reads the stored panel size, lays out the strip, loads the button captions and,
' when there are more than two lines, builds a drop-down of line numbers. Every line change,
' whether from the button, the drop-down or an option event, goes through ChangeLine, which
' records the number and publishes it to global data. Option events also carry memory-check
' results; a low-memory result sets a flag that a background polling thread turns into a warning
' dialog on the UI thread.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm
Imports FZ_PanDAForm.FZ_PanDAForm
Imports FZ_CustomControl
Imports System.Runtime.InteropServices

Public Class FZ_AppMgrForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "Const"
    ''' <summary>
    ''' Width of the expanded strip. The collapsed strip is only as wide as the size-toggle button.
    ''' </summary>
    Private Const APPMGR_WIDTH_MAX As Integer = 384
    ''' <summary>
    ''' Height shared by both panel sizes, so collapsing only changes the width.
    ''' </summary>
    Private Const APPMGR_HEIGHT As Integer = 40
    Private Const FZ_Manager As String = "LORLANIA-Manager"
#End Region

#Region "Windows API"

    ''' <summary>
    ''' Public wrapper that forwards to the private user32 declaration, so callers use the plain
    ''' name while the Declare stays private.
    ''' </summary>
    Public Shared Function SetWindowPos(ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal uFlags As UInteger) As Boolean
        Return SetWindowPos_XP(hWnd, hWndInsertAfter, X, Y, cx, cy, uFlags)
    End Function

#End Region

#Region "Enum"
    ''' <summary>
    ''' Compared as integers with the SystemType reading from GetSystemInfo; default numbering gives
    ''' LCD = 0 and BOX = 1.
    ''' </summary>
    Public Enum SYSTEM_TYPE
        LCD
        BOX
    End Enum

    Public Enum PNL_SIZE
        MIN
        MAX
    End Enum

#End Region

#Region "Field/Property"
    ''' <summary>
    ''' Tri-state cache in the shared _isPC field: 0 means not yet queried, 1 means PC and -1 means
    ''' not PC. An OperatingMode reading of 0 is taken as PC, and because the field is Shared the
    ''' query runs once per process.
    ''' </summary>
    Public Shared Shadows Function isPC() As Boolean
        If _isPC = 0 Then
            If GetSystemInfo(SystemInfoKind.OperatingMode) = 0 Then
                _isPC = 1
            Else
                _isPC = -1
            End If
        End If
        Return IIf(_isPC = 1, True, False)
    End Function

    ''' <summary>
    ''' Only an initial value, because Load replaces it from the stored setting before the first
    ''' layout.
    ''' </summary>
    Private m_PnlSize As PNL_SIZE = PNL_SIZE.MAX
    Private m_IsOpenErrorDlg As Boolean = False
    Private m_CurrentCoreRANo As Integer = -1
#End Region

#Region "LineControl"
    Private WithEvents _OptionEvent As OptionEvent
    Private WithEvents _ErrorProc As ErrorProc
    ''' <summary>
    ''' Raised by OptionEventProc when a bubble check result arrives and handled synchronously by
    ''' FZ_AppMgrForm_MemoryCheckEvent on the same thread.
    ''' </summary>
    Private Event MemoryCheckEvent()

#End Region

    Public Sub New()
        MyBase.New()

        '' フォーム デザイナ サポートのために必要です。
        InitializeComponent()

    End Sub

#Region "メイン"
    <STAThread()> _
    Public Shared Function Main(ByVal CmdArgs() As String) As Integer
        ' A result above 0 ends the process without creating the form; only 0 or less goes on to
        ' the message loop.
        If GetCoreRANo() > 0 Then
            Return 0
        End If
        Using frm As New FZ_AppMgrForm
            Application.Run(frm)
            Return 0
        End Using
    End Function
#End Region

    Private Sub FJ_AppMgrForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The polling thread starts only when not a PC and not Windows CE, the same two
            ' conditions under which IsOutOfMemory can return True. It loops forever, so
            ' IsBackground lets the process end when the message loop does.
            If Not isPC() Then
                If System.Environment.OSVersion.Platform <> PlatformID.WinCE Then
                    Dim thread As New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf DisplayOutOfMemoryWarning))
                    thread.IsBackground = True
                    thread.Start()
                End If
            End If

            ' A missing or non-numeric setting falls back to 1 and gives MAX, so only an explicit
            ' 0 starts the strip collapsed.
            If GetSystemDataInt("PanDA", "MeasureManagerState", 1) = 0 Then
                m_PnlSize = PNL_SIZE.MIN
            Else
                m_PnlSize = PNL_SIZE.MAX
            End If
            UpdatePnlLayout()

            ' Must run before the menu is built, because menu item texts are made from
            ' btnLine.Text and miLine_Click strips that same caption to recover the number.
            SetupMenuLabel()

            ' インラインモードの場合の処理
            If GetOperatingMode = OperatingMode.Offline_Combination_Inline Then
                m_CurrentCoreRANo = 0
            End If

            'ラインボタンの初期化
            If GetCoreRACount() > 2 Then
                Dim menu As New ContextMenu
                btnLine.ButtonStyle = ButtonStyle.MenuButton
                btnLine.DropDownMenu = menu
                For i As Integer = 0 To GetCoreRACount() - 1
                    Dim mi As New MenuItem
                    ' Item text is the caption followed by the index; a caption of "Line" gives
                    ' "Line0", "Line1" and so on.
                    mi.Text = btnLine.Text & i.ToString
                    AddHandler mi.Click, AddressOf miLine_Click
                    menu.MenuItems.Add(mi)
                Next
            End If

            ' Assigning the WithEvents field connects OptionEventProc to this object's events.
            _OptionEvent = New OptionEvent
            _OptionEvent.userForm = Me

            ' Makes the strip topmost without taking focus from the active window.
            Activate3()

        Catch ex As OutOfMemoryException
            ' Reporting and exiting are guarded themselves, so a second failure while handling low
            ' memory is swallowed instead of escaping.
            Try
                SharedClass.ExceptionOutOfMemory(ex, True)
                Application.Exit()
            Catch

            End Try
        End Try

    End Sub

#Region "ラベルセットアップ"
    Friend Sub SetupMenuLabel()
        ' Every GetText call in this class depends on this resource being open;
        ' FZ_AppMgrForm_Closed releases it.
        OpenTextData(FZ_AppMgrForm.FZ_Manager)

        btnCapture.Text = GetText("BtnCapture")
        btnLcdOff.Text = GetText("BtnLcdOff")
        ' In inline mode the button switches modes, so it gets a different caption from the line
        ' caption used elsewhere.
        If GetOperatingMode() = OperatingMode.Offline_Combination_Inline Then
            btnLine.Text = GetText("BtnMode")
        Else
            btnLine.Text = GetText("BtnLine")
        End If

        'レイアウトライン
        btnLineLayout.Text = GetText("LayoutAlignmentLineup")

    End Sub
#End Region

#Region "ライン番号切替え"
    Private Sub miLine_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim mi As MenuItem = CType(sender, MenuItem)
            Dim line As Integer = Integer.Parse(mi.Text.Replace(btnLine.Text, ""))
            ChangeLine(line)
        Catch

        End Try
    End Sub
#End Region

#Region "ボタン動作"
    Private Sub btnCapture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCapture.Click
        ' If access is denied the click does nothing and shows no message.
        If Not Security.CheckAccessFunction("\\ScreenCapture") Then
            Exit Sub
        End If

        ' Sleeps one second on the UI thread before capturing, so the strip does not respond
        ' during that time.
        System.Threading.Thread.Sleep(1000)

        ' The name includes milliseconds, so two captures within the same second still get
        ' different files.
        Dim CaptureFileName As String = DateTime.Now.ToString("yyyy-MM-dd_HH-mm-ss-fff") & ".bmp"
        Dim dir As String = ""
        GetSystemData("Measure", "captureDirectory", dir)
        ' The configured directory goes through GetAbsolutePath before the file name is combined
        ' onto it.
        dir = GetAbsolutePath(dir)
        Dim erCode As Integer = ScreenCapture(System.IO.Path.Combine(dir, CaptureFileName))
        ' Every nonzero result shows the same error dialog; the code value itself is not shown to
        ' the user.
        If erCode <> 0 Then
            Using dlg As New SubConfirmForm(GetText("CaptureErrorTitle"), SubConfirmForm.BUTTON_TYPE.OK)
                dlg.Message = GetText("CaptureError1") & vbCrLf & GetText("CaptureError2")
                dlg.ShowDialog()
                dlg.Dispose()
            End Using
        End If

    End Sub

    Private Sub btnLcdOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLcdOff.Click
        ' On a PC the button does nothing.
        If isPC() Then
            Exit Sub
        End If

        If Not Security.CheckAccessFunction("\\LcdOff") Then
            Exit Sub
        End If
        Using dlg As New PowerOffLDCForm
            ' The backlight is set to 0 only after the user confirms with OK, and BackLightForm is
            ' then shown modally.
            If dlg.ShowDialog = DialogResult.OK Then
                FZ_PanDAForm.FZ_PanDAForm.SetLcdBacklight(0)
                Using dlgOff As New BackLightForm
                    dlgOff.ShowDialog()
                    dlgOff.Dispose()
                End Using
            End If
            dlg.Dispose()
        End Using
    End Sub

    Private Sub btnLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLine.Click
        If btnLine.ButtonStyle = ButtonStyle.MenuButton Then Exit Sub     'ライン数が3つ以上の場合は、何もしない
        If m_CurrentCoreRANo = 0 Then
            m_CurrentCoreRANo = 1
        Else
            m_CurrentCoreRANo = 0
        End If
        ChangeLine(m_CurrentCoreRANo)
    End Sub

    Private Sub btnPnlSizeChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPnlSizeChange.Click
        Select Case m_PnlSize
            Case PNL_SIZE.MIN
                m_PnlSize = PNL_SIZE.MAX
            Case PNL_SIZE.MAX
                m_PnlSize = PNL_SIZE.MIN
        End Select
        ' Rebuilds the layout immediately; the same method also moves the strip back to the screen
        ' corner.
        UpdatePnlLayout()
    End Sub

    ''' <summary>
    ''' Sets sizes and visibility for the current panel size, then anchors the strip to the
    ''' bottom-right corner of the primary screen.
    ''' </summary>
    Private Sub UpdatePnlLayout()
        Select Case m_PnlSize
            Case PNL_SIZE.MIN
                '↑画面最小化したらパネルの大きさが変わります。
                Me.Width = btnPnlSizeChange.Width
                Me.Height = APPMGR_HEIGHT
                pnlForm.Width = btnPnlSizeChange.Width
                pnlForm.Height = APPMGR_HEIGHT
                btnPnlSizeChange.Text = "<"
                btnPnlSizeChange.Location = New Point(0, 0)
                btnCapture.Visible = False
                btnLcdOff.Visible = False
                btnLine.Visible = False
                btnMemoryInfo.Visible = False
                btnLineLayout.Visible = False
                ' Hidden buttons are parked at the origin, where they sit behind the visible
                ' toggle button.
                btnCapture.Location = New Point(0, 0)
                btnLcdOff.Location = New Point(0, 0)
                btnLine.Location = New Point(0, 0)
            Case PNL_SIZE.MAX
                Me.Width = APPMGR_WIDTH_MAX
                Me.Height = APPMGR_HEIGHT
                pnlForm.Width = APPMGR_WIDTH_MAX
                pnlForm.Height = APPMGR_HEIGHT
                btnPnlSizeChange.Text = ">"
                ' The toggle sits at the right edge. For a toggle 30 wide, x = 384 - 30 = 354.
                btnPnlSizeChange.Location = New Point(pnlForm.Width - btnPnlSizeChange.Width, 0)
                CangePnlLayout()
        End Select
        ' Anchors the strip's bottom-right corner to the screen's. On an 800x480 screen with the
        ' strip expanded, the location is (800-384, 480-40) = (416, 440).
        Dim rect As Rectangle = Screen.PrimaryScreen.Bounds
        Me.Location = New Point(rect.Right - Me.Width, rect.Bottom - Me.Height)

    End Sub

    ''' <summary>
    ''' Chooses visible buttons and positions from the operating mode and system type. btnMemoryInfo
    ''' and btnLineLayout keep their designer positions because only their visibility changes.
    ''' </summary>
    Private Sub CangePnlLayout()
        Dim mode As OperatingMode = GetOperatingMode()
        Dim systemType As Integer = GetSystemInfo(SystemInfoKind.SystemType)
        Select Case mode
            ' Only the two combination modes show the line button, and only the offline
            ' combination mode shows line layout.
            Case OperatingMode.Offline_Combination_Inline, OperatingMode.Offline_Combination_Offline
                If systemType = SYSTEM_TYPE.LCD Then
                    btnCapture.Visible = True
                    btnLcdOff.Visible = True
                    btnLine.Visible = True
                    btnMemoryInfo.Visible = True
                    If mode = OperatingMode.Offline_Combination_Offline Then
                        btnLineLayout.Visible = True
                    Else
                        btnLineLayout.Visible = False
                    End If

                    ' Three 80x30 buttons are placed right to left with 5-pixel gaps. With width
                    ' 384, LcdOff x = 279, Capture x = 384-80-80-30 = 194, ending at 274, and Line
                    ' x = 384-240-35 = 109, ending at 189.
                    btnLcdOff.Size = New Size(80, 30)
                    btnCapture.Size = New Size(80, 30)
                    btnLine.Size = New Size(80, 30)
                    btnLcdOff.Location = New Point(pnlForm.Width - btnCapture.Width - 25, 5)
                    btnCapture.Location = New Point(pnlForm.Width - btnCapture.Width - btnLcdOff.Width - 30, 5)
                    btnLine.Location = New Point(pnlForm.Width - btnCapture.Width - btnLcdOff.Width - btnLine.Width - 35, 5)

                Else
                    btnCapture.Visible = True
                    btnLcdOff.Visible = False
                    btnLine.Visible = True
                    btnMemoryInfo.Visible = True
                    If mode = OperatingMode.Offline_Combination_Offline Then
                        btnLineLayout.Visible = True
                    Else
                        btnLineLayout.Visible = False
                    End If

                    ' Sizes are not set in this branch, so the offsets use the buttons' current
                    ' widths.
                    btnCapture.Location = New Point(pnlForm.Width - btnLine.Width - 40, 5)
                    btnLine.Location = New Point(pnlForm.Width - btnCapture.Width - btnLine.Width - 70, 5)

                End If

            ' All other modes have no line switching, so the line and layout buttons are hidden.
            Case Else
                If systemType = SYSTEM_TYPE.LCD Then
                    btnCapture.Visible = True
                    btnLcdOff.Visible = True
                    btnLine.Visible = False
                    btnLineLayout.Visible = False
                    btnMemoryInfo.Visible = True
                    ' The LcdOff offset uses btnCapture.Width; with both buttons 80 wide, LcdOff x
                    ' = 384-80-40 = 264.
                    btnLcdOff.Location = New Point(pnlForm.Width - btnCapture.Width - 40, 5)
                    btnCapture.Location = New Point(pnlForm.Width - btnCapture.Width - btnLcdOff.Width - 70, 5)

                Else
                    btnCapture.Visible = True
                    btnLcdOff.Visible = False
                    btnLine.Visible = False

                    btnLineLayout.Visible = False
                    btnMemoryInfo.Visible = True
                    btnCapture.Location = New Point(pnlForm.Width - btnCapture.Width - 40, 5)
                End If
        End Select
    End Sub
#End Region

#Region "その他"
    Private Shared _isPC As Integer = 0
    ''' <summary>
    ''' Any failure while reading or parsing returns the string default converted with CInt; Load
    ''' passes "1" through the Integer parameter.
    ''' </summary>
    Private Function GetSystemDataInt(ByVal Category As String, ByVal key As String, ByVal def As String) As Integer
        Dim sValue As String = ""
        Try
            GetSystemData(Category, key, sValue)
            Return Integer.Parse(sValue)
        Catch
            Return CInt(def)
        End Try
    End Function

    ''' <summary>
    ''' Selects the line first, then records it locally, then writes it to either the local or the
    ''' remote global key, chosen by IsRemoteOperation. The other key is left unchanged.
    ''' </summary>
    Private Sub ChangeLine(ByVal lineno As Integer)
        SetCurrentCoreRA(lineno)
        m_CurrentCoreRANo = lineno
        If IsRemoteOperation() = 0 Then
            SetGlobalData("LineNoLocal_IoCommand", lineno.ToString)
        Else
            SetGlobalData("LineNoRemote_IoCommand", lineno.ToString)
        End If

    End Sub

#End Region

#Region "イベント処理"
    Private Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer) Handles _OptionEvent.OptionEvent
        Select Case eventNo
            ' All three task-change events carry the target line number in parameter.
            Case OptionEvent.EventNo.ChangeTask, _
                 OptionEvent.EventNo.ChangeTaskManage, _
                 OptionEvent.EventNo.ChangeTaskWatch
                ChangeLine(parameter)

            ' Re-raised as a private event so that the memory check runs in its own handler.
            Case OptionEvent.EventNo.BubbleCheckResult
                RaiseEvent MemoryCheckEvent()
        End Select
    End Sub
#End Region

#Region "アクティベート"
    ''' <summary>
    ''' Joining this thread's input state with the foreground window's thread lets Activate bring
    ''' the form forward from a thread that does not own the foreground.
    ''' </summary>
    Private Sub Activate2()
        Try
            Dim dwThreadIDAttach As Integer
            Dim CID As Integer
            '' フォーカスを持つウィンドウの属するスレッドの ID を取得する
            dwThreadIDAttach = GetWindowThreadProcessId(GetForegroundWindow, IntPtr.Zero.ToInt32)
            '' 本プロセス (control) のスレッドの ID を取得する
            CID = GetWindowThreadProcessId(Me.Handle, 0)
            '' フォーカスを持つウィンドウのスレッドと control のスレッドの
            '' 入力状態を結合する
            AttachThreadInput(CID, dwThreadIDAttach, True)
            '' 最前面に移動する
            Me.Activate()
            '' TopMost属性にする
            Me.TopMost = True
            '' フォーカスを持つウィンドウのスレッドと control のスレッドの
            '' 入力状態が結合されている状態を解除する
            AttachThreadInput(CID, dwThreadIDAttach, False)
        Catch ex As Exception
        Finally
            ' Runs even when an earlier call throws. Turning TopMost off and on again re-asserts
            ' the topmost z-order.
            Me.TopMost = False
            Me.TopMost = True
        End Try

    End Sub

    ''' <summary>
    ''' Each flag is a separate bit, so adding them gives the same value as Or: &amp;H10 + &amp;H2 +
    ''' &amp;H1 = &amp;H13.
    ''' </summary>
    Private Sub Activate3()
        Try
            ' With SWP_NOMOVE and SWP_NOSIZE the zero position and size are ignored. Failures are
            ' ignored.
            SetWindowPos(Me.Handle, New IntPtr(HWND_TOPMOST), 0, 0, 0, 0, SWP_NOACTIVATE + SWP_NOMOVE + SWP_NOSIZE)
        Catch
        End Try
    End Sub

    Private Sub FZ_AppMgrForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Releases the text resource that SetupMenuLabel opened.
        CloseTextData()
    End Sub
#End Region

#Region "Windows API"
    ''' <summary>
    ''' The Alias binds this private name to the user32 SetWindowPos export.
    ''' </summary>
    Private Declare Function SetWindowPos_XP Lib "user32.dll" Alias "SetWindowPos" _
        (ByVal hWnd As IntPtr, _
        ByVal hWndInsertAfter As IntPtr, _
        ByVal X As Integer, _
        ByVal Y As Integer, _
        ByVal cx As Integer, _
        ByVal cy As Integer, _
        ByVal uFlags As UInteger) _
        As Boolean

    <DllImport("LORLANIA-VBSupport2.dll", EntryPoint:="GetMemoryInfo", CharSet:=CharSet.Unicode)> _
    Private Shared Function GetMemoryInfo2(ByVal coreRANo As Integer, ByVal kind As Integer) As Integer
    End Function

    <DllImport("user32.dll", EntryPoint:="AttachThreadInput")> _
    Public Shared Function AttachThreadInput(ByVal idAttach As Integer, ByVal idAttachTo As Integer, ByVal fAttach As Boolean) As Boolean
    End Function

    <DllImport("user32.dll", EntryPoint:="GetForegroundWindow")> _
    Public Shared Function GetForegroundWindow() As IntPtr
    End Function

    ''' <summary>
    ''' Returns the thread id. The process id goes to the ByRef argument, which both callers
    ''' discard.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="GetWindowThreadProcessId")> _
    Public Shared Function GetWindowThreadProcessId(ByVal hwnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    End Function

    ''' <summary>
    ''' Native export used by RaiseDisplayWarning_OutOfMemory to send an option event to one line
    ''' number.
    ''' </summary>
    <DllImport("LORLANIA-VBSupport2.dll", EntryPoint:="RaiseOptionEvent", CharSet:=CharSet.Unicode)> _
    Private Shared Function RaiseOptionEvent2(ByVal coreRANo As Integer, ByVal eventNo As Integer, ByVal parameter As Integer) As Integer
    End Function

#End Region

    Public Const HWND_TOPMOST As Integer = -1
    Public Const SWP_NOSIZE = &H1
    Public Const SWP_NOMOVE = &H2
    Public Const SWP_NOACTIVATE = &H10

#Region "メモリー"
    ''' <summary>
    ''' Set on the UI thread by the memory check, polled every 500 ms by DisplayOutOfMemoryWarning,
    ''' and cleared by ShowOutOfMemoryWarningDialog after the dialog closes.
    ''' </summary>
    Dim showOutOfMemoryWarning As Boolean = False

    Private Sub FZ_AppMgrForm_MemoryCheckEvent() Handles Me.MemoryCheckEvent

        ' The flag is polled by the background thread and cleared on the UI thread. Setting it
        ' while the dialog is open is lost, because it is cleared after the dialog closes.
        If IsOutOfMemory Then
            ' Every line is notified first, then the flag is set for the local polling thread.
            RaiseDisplayWarning_OutOfMemory()
            showOutOfMemoryWarning = True
        End If

    End Sub

    ''' <summary>
    ''' Low memory means fewer than 500 free pages or fewer than 300 surplus pages. For example, 600
    ''' and 250 returns True, while 500 and 300 returns False.
    ''' </summary>
    Private Function IsOutOfMemory()
        If isPC() Then
            Return False
        End If
        If System.Environment.OSVersion.Platform = PlatformID.WinCE Then
            Return False
        End If
        Dim freePages As Integer = GetMemoryInfo(MemoryInfoKind.FreePages)
        Dim freePagesSurplus As Integer = GetMemoryInfo(MemoryInfoKind.FreePagesSurplus)
        If freePages >= 500 AndAlso freePagesSurplus >= 300 Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub DisplayOutOfMemoryWarning()
        Dim title As String = " "
        ' The message text is loaded once before the loop and its handle closed right away, so the
        ' loop needs no open resource.
        Dim hTextData As IntPtr = OpenTextData("LORLANIA-PanDASupport", 0)
        Dim msg As String = GetText(hTextData, "MemoryRemainErr") & vbCrLf
        msg &= GetText(hTextData, "MemoryRemainErr2") & vbCrLf
        msg &= GetText(hTextData, "MemoryRemainErr3")
        CloseTextData(hTextData)

        Do
            If showOutOfMemoryWarning Then
                ' Invoke runs the dialog on the UI thread and blocks this thread until it returns,
                ' so only one warning dialog can be open at a time.
                Me.Invoke(New Action(Of String, String)(AddressOf ShowOutOfMemoryWarningDialog), title, msg)
            End If

            System.Threading.Thread.Sleep(500)
        Loop
    End Sub


    Private Sub ShowOutOfMemoryWarningDialog(ByVal title As String, ByVal msg As String)
        ' Checks the flag again on the UI thread before showing anything.
        If Not showOutOfMemoryWarning Then Return
        Using dlg As New SubConfirmForm(title, SubConfirmForm.BUTTON_TYPE.OK)
            dlg.Message = msg
            dlg.Owner = Me
            dlg.TopMost = True
            dlg.ShowDialog()
        End Using
        showOutOfMemoryWarning = False
    End Sub

    Private Sub RaiseDisplayWarning_OutOfMemory()
        Dim coreRACount As Integer = GetCoreRACount()
        For i As Integer = 0 To coreRACount - 1
            ' Sends one event per line index from 0 to the count minus 1; with a count of 0
            ' nothing is sent.
            RaiseOptionEvent2(i, 765, 0)
        Next

    End Sub
#End Region

#Region "MemoryInfo"
    ''' <summary>
    ''' One shared dialog instance, created again whenever it is missing or has been disposed.
    ''' </summary>
    Private Shared _instance As MemoryInfoDialog
    Private Shared ReadOnly Property frmMemoryInfo() As MemoryInfoDialog
        Get
            If _instance Is Nothing OrElse _instance.IsDisposed Then
                _instance = New MemoryInfoDialog
                _instance.MinimizeBox = False
                _instance.MaximizeBox = False
                _instance.ControlBox = False
                _instance.TopMost = True
                ' Position (1,1) marks a dialog that has not been placed yet; btnMemoryInfo_Click
                ' looks for it.
                _instance.Location = New Point(1, 1)
            End If
            Return _instance
        End Get
    End Property

    Private Sub btnMemoryInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMemoryInfo.Click
        frmMemoryInfo.Show()
        ' A newly created dialog is placed right-aligned just above the strip. Any other position,
        ' such as one the user chose, is kept on later clicks.
        If frmMemoryInfo.Top = 1 And frmMemoryInfo.Left = 1 Then
            frmMemoryInfo.Location = New Point(Me.Right - frmMemoryInfo.Width, Me.Top - frmMemoryInfo.Height)
        End If
        frmMemoryInfo.Focus()
    End Sub
#End Region
    Private Sub btnLineLayout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLineLayout.Click
        Using Layoutfrm As New LayoutAlignmentForm
            ' Places the modal form right-aligned above the strip. With the strip at (416, 440)
            ' and 384 wide, a 300x200 form goes to (500, 240).
            Layoutfrm.Location = New Point(Me.Right - Layoutfrm.Width, Me.Top - Layoutfrm.Height)
            Layoutfrm.ShowDialog()
            Layoutfrm.Dispose()
        End Using
    End Sub

End Class
