Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class T097_TrendMonitorUI
    ''' <summary>
    ''' Find takes any Control here, so the same lookup also works inside a composite box.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user types a number into a box and presses Enter.</summary>
    Private Shared Sub Type(ByVal box As Control, ByVal text As String)
        ' The number box is a composite control; its first inner TextBox receives the text.
        ' Invoking the protected OnKeyDown with Enter stands in for the key press that the tests
        ' expect to commit the value.
        Dim t As TextBox = box.Controls.OfType(Of TextBox)().First()
        t.Text = text
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(t, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>Answers the next dialog of type T while the code waits on it.</summary>
    Private Shared Function Answer(Of T As Form)(ByVal handle As Action(Of T)) As Timer
        ' A Windows Forms timer ticks on the UI thread, and a modal dialog's message loop keeps it
        ' ticking. That lets the handler act while the code under test is blocked in ShowDialog.
        ' The caller disposes the returned timer.
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim d As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   ' A dialog that has been created but is not yet visible is
                                   ' skipped until a later tick.
                                   If d Is Nothing OrElse Not d.Visible Then Return
                                   ' The timer stops before handle runs, so each Answer acts on
                                   ' one dialog at most. Two Answers for different dialog types
                                   ' can be armed at once.
                                   timer.Stop()
                                   handle(d)
                               End Sub
        timer.Start()
        Return timer
    End Function

    Private Shared Function Open(ByVal ParamArray data() As String) As TrendMonitor_UI.NormalForm
        Dim dir As String = HostData.Fresh()
        HostData.Unit(0, "TrendMonitor", "Trend", data)
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' DataSaveMessage supplies the text that the save test expects in the message dialog.
        File.WriteAllLines(Path.Combine(dir, "text", "TrendMonitor.txt"), {"DataSaveMessage=Saved.", "SaveFileFilt=CSV|*.csv"})
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("TrendMonitor", 0)
        Dim f As New TrendMonitor_UI.NormalForm()
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' The vertical display range 0..30 is what maps the limits onto the sliders' 0-100 scale.
    ''' upperWarn 16 is the bound the judgement limit is held against.
    ''' </summary>
    Private Shared ReadOnly Stats() As String = {"measurement=12.5", "max=20", "min=5", "average=11", "measureCount=42", "yield=95.2",
                                                 "maxVertical=30", "minVertical=0", "upperJudge=18", "lowerJudge=6", "upperWarn=16", "lowerWarn=8"}

    <Fact>
    Public Sub TheStatisticsAndLimitsAreShownAndATypedJudgementLimitIsWritten()
        Using f As TrendMonitor_UI.NormalForm = Open(Stats)
            Assert.Equal("12.5000", Find(Of Label)(f, "lblValue").Text)
            Assert.Equal("20.0000", Find(Of Label)(f, "lblMax").Text)
            Assert.Equal("42", Find(Of Label)(f, "lblMeasureCount").Text)
            Assert.Equal("95.2000", Find(Of Label)(f, "lblYield").Text)
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 2
            Dim judgeMax As FZ_CustomControl.NumericBox = Find(Of FZ_CustomControl.NumericBox)(f, "numJudgeMax")
            Assert.Equal(18.0, judgeMax.Value)
            ' The slider shows the limit on the 0-100 scale of the display range 0..30.
            Assert.Equal(60.0, Find(Of FZ_CustomControl.SliderSet)(f, "sldJudgeMax").Measurement)

            Type(judgeMax, "24")
            Assert.Equal("24", HostData.Value("scenes/0/unit0.txt", "d:upperJudge"))
            ' 24 on the range 0..30 is 24 / 30 × 100 = 80.
            Assert.Equal(80.0, Find(Of FZ_CustomControl.SliderSet)(f, "sldJudgeMax").Measurement)
            ' 24 is above the warning limit of 16, so no warning is shown.
            Assert.False(Find(Of Control)(f, "lblWarningMes3").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AJudgementLimitBelowTheWarningLimitIsPulledBackWithAMessage()
        Using f As TrendMonitor_UI.NormalForm = Open(Stats)
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 2
            Dim judgeMax As FZ_CustomControl.NumericBox = Find(Of FZ_CustomControl.NumericBox)(f, "numJudgeMax")
            Type(judgeMax, "10")
            ' 10 is below upperWarn 16, so the box is pulled back to 16. The unit file gets "16"
            ' rather than the typed value.
            Assert.Equal(16.0, judgeMax.Value)
            Assert.Equal("16", HostData.Value("scenes/0/unit0.txt", "d:upperJudge"))
            Assert.True(Find(Of Control)(f, "lblWarningMes3").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TheHistoryListShowsEachHeldResultOfThePage()
        ' holdMaxCount 3 gives three history rows. Row 2 carries the disp* values: judgement 1 as
        ' OK, count 7, the measurement with four decimals, and 120530 as 12:05:30. The form also
        ' writes dispIndex 2 and dispSelected 7.
        Using f As TrendMonitor_UI.NormalForm = Open("holdMaxCount=3", "dispJudge=1", "dispMeasureCount=7", "dispMeasurement=12.5", "dispTime=120530")
            Dim list As ListView = Find(Of ListView)(f, "lstvHistory")
            Assert.Equal(3, list.Items.Count)
            Assert.Equal({"OK", "7", "12.5000", "12:05:30"}, list.Items(2).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
            Assert.Equal("2", HostData.Value("scenes/0/unit0.txt", "d:dispIndex"))
            Assert.Equal("7", HostData.Value("scenes/0/unit0.txt", "d:dispSelected"))
            Assert.Equal("1 / 1", Find(Of Label)(f, "lblHistoryPage").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveDataHandsTheChosenCsvToTheControllerAndSaysSo()
        Using f As TrendMonitor_UI.NormalForm = Open(Stats)
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 4
            Dim said As String = Nothing
            ' Both answers are armed before the click, because PerformClick blocks until the file
            ' dialog and then the message dialog have closed.
            Dim pick As Timer = Answer(Of FZ_CustomControl.FileExplorer)(Sub(d)
                                                                            d.SelectedFile = "trend.csv"
                                                                            ' Setting DialogResult on a modal form closes it, so
                                                                            ' the save goes ahead with trend.csv.
                                                                            d.DialogResult = DialogResult.OK
                                                                        End Sub)
            Dim message As Timer = Answer(Of FZ_CustomControl.MessageDialog)(Sub(d)
                                                                                said = d.Controls.OfType(Of Label)().First().Text
                                                                                d.Close()
                                                                            End Sub)
            Find(Of Button)(f, "btnSaveData").PerformClick()
            ' Disposing the timers stops any that is still polling for a dialog that never
            ' appeared.
            pick.Dispose()
            message.Dispose()
            ' EndsWith is used because the path handed over may have a folder in front of the
            ' chosen file name.
            Assert.EndsWith("trend.csv", HostData.Value("scenes/0/unit0.txt", "d:saveData"))
            Assert.Equal("Saved.", said)
        End Using
    End Sub
End Class
