Imports System.IO
Imports Xunit

Public Class T023_FZManager
    Implements IDisposable

    ''' <summary>The toolbar hands itself to 065's shared event hooks; a closed one must not stay there for the next form of this process.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clears the shared private _userForm of both hook types. xUnit disposes the test class
        ' instance after each test, so a toolbar from one test is not reached by events in the
        ' next.
        For Each hook As Type In {GetType(FZ_PanDAForm.MeasureInit), GetType(FZ_PanDAForm.OptionEvent)}
            hook.GetField("_userForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
        Next
    End Sub

    ''' <summary>Host data of a controller with an LCD in offline combination mode (no PC) and the given number of lines.</summary>
    Private Shared Function Controller(ByVal lines As Integer) As String
        Dim dir As String = HostData.Fresh()
        ' captureDirectory is the relative name "capture". Its folder under fz is created here so
        ' it exists before a capture.
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"SystemInfo/OperatingMode=5", "SystemInfo/SystemType=0", "Measure/captureDirectory=capture"})
        ' coreRACount is the line count: 1, 2 or 3 in the tests below.
        File.WriteAllLines(Path.Combine(dir, "state.txt"), {"coreRACount=" & lines})
        Directory.CreateDirectory(Path.Combine(dir, "fz", "capture"))
        Return dir
    End Function

    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub CaptureSavesTheScreenIntoTheCaptureFolder()
        Dim dir As String = Controller(1)
        Using f As New FZ_Manager.FZ_AppMgrForm()
            f.Show()
            Find(Of Button)(f, "btnCapture").PerformClick()
        End Using
        ' Exactly one bitmap must appear; Assert.Single fails on none and on more than one.
        Assert.Single(Directory.GetFiles(Path.Combine(dir, "fz", "capture"), "*.bmp"))
    End Sub

    <Fact>
    Public Sub LineButtonSwitchesBetweenTwoLinesAndPublishesTheLine()
        Controller(2)
        Using f As New FZ_Manager.FZ_AppMgrForm()
            f.Show()
            ' With two lines the button is visible. Each press switches the line and writes the
            ' new number, 0 and then 1.
            Assert.True(Find(Of Button)(f, "btnLine").Visible)
            Find(Of Button)(f, "btnLine").PerformClick()
            Assert.Equal("0", HostData.Value("global.txt", "LineNoLocal_IoCommand"))
            Find(Of Button)(f, "btnLine").PerformClick()
            Assert.Equal("1", HostData.Value("global.txt", "LineNoLocal_IoCommand"))
        End Using
    End Sub

    <Fact>
    Public Sub LcdOffSwitchesTheBacklightOffUntilTheScreenIsTouched()
        Controller(1)
        Dim whileOff As String = Nothing
        ' A Windows Forms timer ticks on the UI thread while the modal forms opened by btnLcdOff
        ' pump messages. It can therefore answer them from inside PerformClick.
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' ToArray copies OpenForms first, because closing a form
                                   ' changes the live collection during the loop.
                                   For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                       ' Setting DialogResult on a modal form closes it, which
                                       ' accepts the power-off question.
                                       If TypeOf open Is FZ_CustomControl.PowerOffLDCForm Then open.DialogResult = DialogResult.OK
                                       ' While the backlight form is up, the backlight state is
                                       ' read first. Then a click on that form stands for a touch
                                       ' of the screen.
                                       If TypeOf open Is FZ_Manager.BackLightForm AndAlso open.Visible Then
                                           whileOff = HostData.Value("state.txt", "lcdBacklight")
                                           GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(open, {EventArgs.Empty})
                                       End If
                                   Next
                               End Sub
        Using f As New FZ_Manager.FZ_AppMgrForm()
            f.Show()
            timer.Start()
            Find(Of Button)(f, "btnLcdOff").PerformClick()
            ' Disposed once PerformClick returns, so no tick reaches later code.
            timer.Dispose()
        End Using
        ' The backlight reads 0 while its form was shown and 1 after the touch.
        Assert.Equal("0", whileOff)
        Assert.Equal("1", HostData.Value("state.txt", "lcdBacklight"))
    End Sub

    <Fact>
    Public Sub LayoutAlignmentTilesThreeLinesSideBySide()
        Controller(3)
        ' Both forms are in one Using; the layout form is owned by the toolbar.
        Using toolbar As New FZ_Manager.FZ_AppMgrForm(), f As New FZ_Manager.LayoutAlignmentForm()
            toolbar.Show()
            f.Show(toolbar)
            ' With three lines, the third mode is the default.
            Assert.True(Find(Of RadioButton)(f, "rdoMode2").Checked)
            Find(Of Button)(f, "btnLineup").PerformClick()
        End Using
        Dim screen As Rectangle = Windows.Forms.Screen.PrimaryScreen.Bounds
        ' Each line gets its strip; the host keeps one global data, so the last line's stays.
        Assert.Equal(String.Format("{0},0,{1},{2}", 2 * screen.Width / 3, screen.Width / 3, screen.Height), HostData.Value("global.txt", "Layout_Alignment"))
        ' No option event is left recorded after the lineup.
        Assert.Null(HostData.Value("state.txt", "lastOptionEvent"))
    End Sub
End Class
