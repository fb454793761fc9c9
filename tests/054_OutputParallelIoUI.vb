Imports System.IO
Imports Xunit

Public Class T054_OutputParallelIoUI
    ''' <summary>
    ''' Takes any Control as the root so it can also search the dialogs; a missing name throws from
    ''' the index.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' The selection is cleared first so that only the requested row is selected when the edit,
    ''' insert or move buttons read it.
    ''' </summary>
    Private Shared Sub SelectRow(ByVal list As ListView, ByVal index As Integer)
        list.SelectedItems.Clear()
        list.Items(index).Selected = True
    End Sub

    ''' <summary>Judge lines as the unit data keeps them ("\r\n" between lines).</summary>
    Private Const JUDGE As String = "JDG,0\r\nSC.J0,0,5\r\nSC.J1,1,15\r\n,0,0\r\n,0,0\r\n,0,0\r\n,0,0\r\n,0,0\r\n,0,0\r\n,0,0\r\n,0,0\r\n,0,0\r\n,0,0\r\n,0,0\r\n,0,0\r\n,0,0\r\n,0,0"

    Private Shared Function Open() As OutputParallelIo_UI.NormalForm
        Prepare()
        Dim f As New OutputParallelIo_UI.NormalForm()
        f.Show()
        Return f
    End Function

    ''' <summary>Unit 0 with a digital switch, a judge and an empty row, and the screen's text data.</summary>
    Private Shared Sub Prepare()
        Dim dir As String = HostData.Fresh()
        ' outputBitString starts with 42, shown in the preview as 0x2a, binary 101010, across 16
        ' bit columns.
        HostData.Unit(0, "OutputParallelIo", "Parallel", "output000=INT,SC.A", "title000=Count", "output001=" & JUDGE, "title001=Judge A\r\nbit1",
                      "outputBitString=42,3", "wrongDataString=" & String.Join(",", Enumerable.Repeat("0", 8)))
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' DataTypes pairs each display name with its type key, "-" for none. ListValueOutputNo
        ' numbers rows from 1 as "#1", and BitOn and BitOff are the characters shown for set and
        ' clear bits.
        File.WriteAllLines(Path.Combine(dir, "text", "OutputParallelIo.txt"), {"DataTypes=-:None;Invalid:Invalid;Digital switch:DS_;Judge:JUDGE_",
                                                                                 "ListValueOutputNo=#{0}", "BitOn=1", "BitOff=.",
                                                                                 "ParallelPolarityOnAtNG=NG", "ParallelPolarityOnAtOK=OK"})
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("OutputParallelIo", 0)
    End Sub

    ''' <summary>
    ''' The click opens a modal dialog and does not return until it closes. A WinForms timer still
    ''' ticks inside the dialog's message loop, so every 100 ms it looks for a visible dialog of
    ''' type D, stops itself and runs the action. The action has to close the dialog, or the click
    ''' never returns.
    ''' </summary>
    Private Shared Sub WithDialog(Of D As Form)(ByVal click As Action, ByVal action As Action(Of D))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dlg As D = Application.OpenForms.OfType(Of D)().FirstOrDefault()
                                   If dlg Is Nothing OrElse Not dlg.Visible Then Return
                                   timer.Stop()
                                   action(dlg)
                               End Sub
        timer.Start()
        click()
        ' The timer is also stopped here in case no dialog ever appeared.
        timer.Stop()
    End Sub

    <Fact>
    Public Sub TheWordsAndTheirBitsShowAndAJudgeEditIsWrittenWithItsPolarity()
        Using f As OutputParallelIo_UI.NormalForm = Open()
            Dim list As ListView = Find(Of ListView)(f, "lstOutputData")
            ' Each row joins its number, type, data and title. The judge row lists its 16 bit
            ' values, and the empty third row shows "-" with blank data and title.
            Assert.Equal({"#1 Digital switch SC.A Count", "#2 Judge SC.J0,SC.J1,,,,,,,,,,,,,, Judge A", "#3 -  "},
                         list.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray())
            Dim preview As ListView = Find(Of ListView)(f, "lstParallelPreview")
            ' Columns 1 to 16 hold the bits, highest first, so 42 reads "..........1.1.1."; the
            ' hex value sits in column 18.
            Assert.Equal("..........1.1.1.", String.Concat(Enumerable.Range(1, 16).Select(Function(c) preview.Items(0).SubItems(c).Text)))
            Assert.Equal("2a", preview.Items(0).SubItems(17 + 1).Text)

            SelectRow(list, 1)
            WithDialog(Of OutputParallelIo_UI.OutputJudgeDataEditForm)(Sub() Find(Of Button)(f, "btnEdit").PerformClick(),
                Sub(dlg)
                    ' Bit rows are sorted by BitPos. Row 1 comes from the "SC.J1,1,15" line, with
                    ' "bit1" from the title's second line.
                    Dim rows As List(Of OutputParallelIo_UI.BitDataItem) = dlg.Controls.OfType(Of OutputParallelIo_UI.BitDataItem)().OrderBy(Function(b) b.BitPos).ToList()
                    Assert.Equal("SC.J1", rows(1).DataValue)
                    Assert.Equal(15.0, rows(1).UppValue)
                    Assert.Equal("bit1", rows(1).Comment)
                    rows(2).DataValue = "SC.J2"
                    rows(2).UppValue = 20
                    Find(Of ComboBox)(dlg, "cmbJudgePolarity").SelectedIndex = 1
                    Find(Of Button)(dlg, "btnOK").PerformClick()
                End Sub)
            ' Polarity index 1 turns the first line into JDG,1, the edited third bit line becomes
            ' "SC.J2,0,20", and every other line stays as it was.
            Assert.Equal(JUDGE.Replace("JDG,0", "JDG,1").Replace("SC.J1,1,15\r\n,0,0", "SC.J1,1,15\r\nSC.J2,0,20"), HostData.Value("scenes/0/unit0.txt", "d:output001"))
        End Using
    End Sub

    <Fact>
    Public Sub ADigitalSwitchAddedThroughTheTypeChoiceIsWrittenUnderThreeDigitKeys()
        Using f As OutputParallelIo_UI.NormalForm = Open()
            Dim list As ListView = Find(Of ListView)(f, "lstOutputData")
            SelectRow(list, 2)
            ' The dialogs nest: OK on the type choice opens the data edit form, which the inner
            ' WithDialog finds with its own timer.
            WithDialog(Of OutputParallelIo_UI.OutputDataSelectForm)(Sub() Find(Of Button)(f, "btnInsert").PerformClick(),
                Sub(dlg)
                    Dim type As ComboBox = Find(Of ComboBox)(dlg, "cmbDataType")
                    ' The digital switch entry is found by its type value rather than by its
                    ' position in the list.
                    type.SelectedIndex = type.Items.Cast(Of OutputDataSupport.ComboBoxData).ToList().FindIndex(Function(c) CInt(c.Value) = OutputDataSupport.OutputData.DataTypes.DS_)
                    WithDialog(Of OutputParallelIo_UI.OutputDataEditForm)(Sub() Find(Of Button)(dlg, "btnOK").PerformClick(),
                        Sub(edit)
                            Find(Of FZ_CustomControl.SoftKeyboard2)(edit, "skbDataValue").TextString = "SC.C"
                            Find(Of FZ_CustomControl.SoftKeyboard2)(edit, "skbTitle").TextString = "C"
                            Find(Of Button)(edit, "btnOK").PerformClick()
                        End Sub)
                End Sub)
            ' The row inserted at index 2 is written under output002 and title002, with its data
            ' prefixed "INT," as a digital switch; the list grows from 3 rows to 4.
            Assert.Equal("INT,SC.C", HostData.Value("scenes/0/unit0.txt", "d:output002"))
            Assert.Equal("C", HostData.Value("scenes/0/unit0.txt", "d:title002"))
            Assert.Equal(4, list.Items.Count)

            SelectRow(list, 2)
            ' Moving row 2 up swaps it with the judge row, so the keys output001 and output002
            ' trade their contents.
            Find(Of Button)(f, "btnUp").PerformClick()
            Assert.Equal("INT,SC.C", HostData.Value("scenes/0/unit0.txt", "d:output001"))
            Assert.Equal("JDG,0", HostData.Value("scenes/0/unit0.txt", "d:output002").Substring(0, 5))
            Assert.Equal("Digital switch", list.Items(1).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ShownByProcItemUIItsContainersOKKeepsAMovedRowAndCancelEndsWithExitModeZero()
        For Each result As DialogResult In {DialogResult.OK, DialogResult.Cancel}
            Prepare()
            ProcItemForm.Initialize.operateMode = ProcItemForm.Initialize.operateNormal
            ' The form is built the way ProcItem_UI builds it, and the OK and Cancel buttons are
            ' found by text matching the DialogResult name.
            Using form As Form = New DaltaRio.UnitPropertyPresenter2(New DaltaRio.Model(), Nothing, 0).CreateForm()
                form.Show()
                SelectRow(Find(Of ListView)(form, "lstOutputData"), 1)
                Find(Of Button)(form, "btnUp").PerformClick()
                ' The move is written to the unit at once, before either button is pressed.
                Assert.Equal("INT,SC.A", HostData.Value("scenes/0/unit0.txt", "d:output001"))
                form.Controls.OfType(Of Button)().Single(Function(b) b.Text = result.ToString()).PerformClick()
                Assert.True(form.IsDisposed)
            End Using
            ProcItemForm.Initialize.EndSetupUnit()
            ' After EndSetupUnit, setupExitMode is 1 for OK and 0 for Cancel.
            Assert.Equal(If(result = DialogResult.OK, "1", "0"), HostData.Value("state.txt", "setupExitMode"))
        Next
    End Sub

    <Fact>
    Public Sub AnInvalidJudgeSettingKeepsItsTitleWhenTheRowsAreMoved()
        Prepare()
        Dim unit As String = Path.Combine(HostData.Folder(), "scenes", "0", "unit0.txt")
        ' JDG,2 makes the judge setting invalid, and its title must still move with the row.
        File.WriteAllText(unit, File.ReadAllText(unit).Replace("JDG,0", "JDG,2"))
        Dim title As String = HostData.Value("scenes/0/unit0.txt", "d:title001")
        Using f As New OutputParallelIo_UI.NormalForm()
            f.Show()
            SelectRow(Find(Of ListView)(f, "lstOutputData"), 1)
            Find(Of Button)(f, "btnUp").PerformClick()
            Assert.Equal(title, HostData.Value("scenes/0/unit0.txt", "d:title000"))
        End Using
    End Sub

    <Fact>
    Public Sub AWrongFlagOrABadJudgeLineMakesTheSettingInvalid()
        ' The fourth argument is the wrong-data flag: "0" keeps the parsed type, while "1" makes
        ' the setting Invalid but keeps its title.
        Assert.Equal(OutputDataSupport.OutputData.DataTypes.Integer, New OutputParallelIo_UI.OutputParallelData(0, "INT,SC.A", "t", "0").DataType)
        Dim wrong As New OutputParallelIo_UI.OutputParallelData(0, "INT,SC.A", "t", "1")
        Assert.Equal(OutputDataSupport.OutputData.DataTypes.Invalid, wrong.DataType)
        Assert.Equal("t", wrong.Title)
        ' The constructor splits on real CRLF line breaks, so the escaped "\r\n" pairs are turned
        ' into vbCrLf first.
        Dim lines As String = JUDGE.Replace("\r\n", vbCrLf)
        Assert.Equal(OutputDataSupport.OutputData.DataTypes.Judge, New OutputParallelIo_UI.OutputParallelData(0, lines, "t").DataType)
        ' The setting becomes Invalid with a polarity of 2, with a bit line missing its two number
        ' fields, or with an unknown first line such as "OUT,1".
        For Each bad As String In {lines.Replace("JDG,0", "JDG,2"), lines.Replace("SC.J1,1,15", "SC.J1"), "OUT,1"}
            Assert.Equal(OutputDataSupport.OutputData.DataTypes.Invalid, New OutputParallelIo_UI.OutputParallelData(0, bad, "t").DataType)
        Next
    End Sub
End Class
