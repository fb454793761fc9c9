Imports System.IO
Imports System.Reflection
Imports Xunit
Imports FZ_MacroUISupport

Public Class T104_FZMacroUISupport

    ''' <summary>Scene 0: units 0-2 (2 has upper=120), label Judge on unit 2, reference Limit@ to it; returns the macro file.</summary>
    Private Shared Function Scene(ByVal macro As String, ByVal ParamArray sceneData() As String) As String
        ' Unit 1 is a unit macro with two references of its own; unit 2 carries upper=120, which
        ' the references point at.
        HostData.Fresh()
        HostData.Unit(0, "CameraImage", "Camera")
        HostData.Unit(1, "Macro", "Unit macro", "refVar:Th@=G.threshold", "refVar:Lim@=U2.upper")
        HostData.Unit(2, "Calculation", "Calc", "upper=120")
        ' Scene data is appended after the units are written: macros enabled, label Judge on unit
        ' 2, the reference Limit@, then any extra lines the test passes.
        File.AppendAllLines(Path.Combine(HostData.Folder(), "scenes", "0", "scene.txt"),
                            New String() {"macroEnabled=1", "unitLabel:Judge=2", "refVar:Limit@=U2.upper"}.Concat(sceneData))
        Dim macroFile As String = Path.Combine(HostData.Folder(), "macro.mcr")
        ' The macro text is written exactly as given, with no line end added.
        IO.File.WriteAllText(macroFile, macro)
        Return macroFile
    End Function

    ''' <summary>The editor as the macro host opens it, shown (its Load has run).</summary>
    Private Shared Function Editor(ByVal macroFile As String, ByVal unitNo As Integer, ByVal ident As String) As FunctionInputForm
        ' The ident picks the kind of macro, and unit -1 goes with the scene macro. MaxCharNum 40
        ' is the limit that the long-comment case exceeds.
        Dim f As New FunctionInputForm(ident) With {.MacroTempFile = macroFile, .UnitNo = unitNo, .MaxCharNum = 40}
        f.Show()
        ' DoEvents lets messages posted while the form loads run before the test looks at its
        ' controls.
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        ' DirectCast throws when the control found is of another type.
        Return DirectCast(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Runs action; each dialog it opens is handed to answer (or closed) from a timer.</summary>
    Private Shared Sub WithDialogs(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing)
        ' Forms open beforehand are remembered so they are never answered.
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim answered As New List(Of Form)
        ' The ticks only run while action's modal loop pumps messages; Using disposes the timer
        ' even when action throws.
        Using timer As New Timer With {.Interval = 300}
            AddHandler timer.Tick, Sub()
                                       For Each dlg As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           ' Only new modal forms are answered. The answered list
                                           ' stops a dialog that does not close at once from being
                                           ' handed to answer twice.
                                           If before.Contains(dlg) OrElse answered.Contains(dlg) OrElse Not dlg.Modal Then Continue For
                                           answered.Add(dlg)
                                           If answer Is Nothing Then dlg.Close() Else answer(dlg)
                                       Next
                                   End Sub
            timer.Start()
            action()
            timer.Stop()
        End Using
    End Sub

    Private Shared Sub Invoke(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        ' GetMethod is given the name and the flags only; each On method used here has a single
        ' overload, so the lookup is not ambiguous.
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub

    <Fact>
    Public Sub OkWritesTheSceneMacroAndItsReferencesAndHandsTheCodeToTheHost()
        Dim macroFile As String = Scene("A& = 1")
        Dim validated As String = Nothing
        Using f As FunctionInputForm = Editor(macroFile, -1, "SceneMacro")
            ' The handler only records the code and leaves the ByRef result as it is.
            AddHandler f.SceneMacroCodeValidate, Sub(code As String, ByRef result As Boolean, enabled As Boolean) validated = code
            Dim txt As RichTextEditor = Find(Of RichTextEditor)(f, "txtMacro")
            Assert.Equal("A& = 1", txt.Text)
            ' Only the scene's Limit@ is listed for a scene macro; unit 1's references are not
            ' included.
            Assert.Equal(1, Find(Of ListView)(f, "RefValueListView").Items.Count)
            ' The new line is joined with LF, but the validated code and the saved file hold CRLF,
            ' so the line ends are normalised before the code is handed on.
            txt.Text &= vbLf & "B& = 2"
            Find(Of Button)(f, "btnOk").PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Assert.Equal("A& = 1" & vbCrLf & "B& = 2", validated)
        Assert.Equal(validated, IO.File.ReadAllText(macroFile))
        Assert.Equal("U2.upper", HostData.Value("scenes/0/scene.txt", "refVar:Limit@"))
    End Sub

    <Fact>
    Public Sub OkRefusesTooLongTextAndTheMarksTheMacroCannotHold()
        ' Three inputs, each refused by OK: a comment over 40 bytes, a comment starting with '!,
        ' and a tab. Each case gets a fresh scene and expects exactly one message, the editor
        ' still open, and an empty macro file.
        For Each code As String In {"' a comment far longer than the forty bytes allowed", "A& = 1 '! note", "A& =" & vbTab & "1"}
            Dim macroFile As String = Scene("")
            Dim shown As Integer = 0
            Using f As FunctionInputForm = Editor(macroFile, -1, "SceneMacro")
                Find(Of RichTextEditor)(f, "txtMacro").Text = code
                WithDialogs(Sub() Find(Of Button)(f, "btnOk").PerformClick(), Sub(dlg)
                                                                                shown += 1
                                                                                dlg.Close()
                                                                            End Sub)
                Assert.Equal(1, shown)
                Assert.True(f.Visible)
            End Using
            Assert.Equal("", IO.File.ReadAllText(macroFile))
        Next
    End Sub

    <Fact>
    Public Sub DeletedReferenceValueOfAUnitMacroIsBlankedOnOk()
        Dim macroFile As String = Scene("X& = 1")
        Using f As FunctionInputForm = Editor(macroFile, 1, "Macro")
            ' Switching to tab 1 and pumping messages fills the reference list from unit 1, giving
            ' Th@ then Lim@.
            Find(Of TabControl)(f, "tcSupport").SelectedIndex = 1
            Application.DoEvents()
            Dim list As ListView = Find(Of ListView)(f, "RefValueListView")
            Assert.Equal({"Th@", "Lim@"}, list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
            list.Items(0).Selected = True
            ' Deleting Th@ blanks its value in the unit file on OK, while Lim@ keeps U2.upper.
            Find(Of Button)(f, "DelRefValueBtn").PerformClick()
            Find(Of Button)(f, "btnOk").PerformClick()
        End Using
        Assert.Equal("", HostData.Value("scenes/0/unit1.txt", "d:refVar:Th@"))
        Assert.Equal("U2.upper", HostData.Value("scenes/0/unit1.txt", "d:refVar:Lim@"))
    End Sub

    <Fact>
    Public Sub LabelsAreListedAndCancelPutsBackTheLabelsItFound()
        Dim macroFile As String = Scene("")
        Using f As FunctionInputForm = Editor(macroFile, -1, "SceneMacro")
            ' The first label row shows Judge and its unit as "2.Calc", the number followed by the
            ' title.
            Dim row As ListViewItem = Find(Of ListView)(f, "lstLabel").Items(0)
            Assert.Equal({"Judge", "2.Calc"}, {row.Text, row.SubItems(1).Text})
            ' The label is moved to unit 0 behind the editor's back; Cancel then writes back the 2
            ' it found when it opened.
            FZ_FormBase.FZ_FormBase.SetSceneData("direct", "SetSceneData ""unitLabel:Judge"",0")
            Find(Of Button)(f, "btnCancel").PerformClick()
            Assert.Equal(DialogResult.Cancel, f.DialogResult)
        End Using
        Assert.Equal("2", HostData.Value("scenes/0/scene.txt", "unitLabel:Judge"))
    End Sub

    <Fact>
    Public Sub LabelEditorMovesALabelToAnotherUnit()
        Scene("")
        Using f As New EditUnitLabelForm()
            f.Show()
            Dim grid As DataGridView = f.Controls.OfType(Of DataGridView)().Single()
            ' The row index is the unit number, as the asserts show: Judge is moved to unit 1 and
            ' Check is added on unit 2. The first button then applies the change.
            grid.Rows(1).Cells(1).Value = "Judge"
            grid.Rows(2).Cells(1).Value = "Check"
            f.Controls.OfType(Of Button)().First().PerformClick()
        End Using
        Assert.Equal("1", HostData.Value("scenes/0/scene.txt", "unitLabel:Judge"))
        Assert.Equal("2", HostData.Value("scenes/0/scene.txt", "unitLabel:Check"))
    End Sub

    <Fact>
    Public Sub IntellisenseReplacesTheTypedWordAndPutsTheCaretInTheBrackets()
        Dim macroFile As String = Scene("")
        Using f As FunctionInputForm = Editor(macroFile, -1, "SceneMacro")
            Dim txt As RichTextEditor = Find(Of RichTextEditor)(f, "txtMacro")
            txt.Text = "B& = ab"
            ' The caret sits at 7, the end of "ab". The completion replaces "ab" with "Abs()" and
            ' leaves the caret at 9, between the brackets of "B& = Abs()".
            txt.Select(7, 0)
            Invoke(txt, "OnKeyPress", New KeyPressEventArgs("b"c))
            Invoke(txt, "OnKeyUp", New KeyEventArgs(Keys.B))
            Invoke(txt, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal("B& = Abs()", txt.Text)
            Assert.Equal(9, txt.SelectionStart)
            Assert.Equal(0, txt.SelectionLength)
        End Using
    End Sub

    <Fact>
    Public Sub TypingOverTheWholeMacroReplacesItsLines()
        Dim macroFile As String = Scene("A& = 1" & vbCrLf & "B& = 2" & vbCrLf & "C& = 3" & vbCrLf)
        Using f As FunctionInputForm = Editor(macroFile, -1, "SceneMacro")
            Dim txt As RichTextEditor = Find(Of RichTextEditor)(f, "txtMacro")
            ' PaintScreen is called before each character, as a repaint would be between
            ' keystrokes, on a bitmap the same size as the editor.
            Dim paint As MethodInfo = GetType(RichTextEditor).GetMethod("PaintScreen", BindingFlags.NonPublic Or BindingFlags.Instance)
            ' Select all first, so the first typed character replaces all three lines.
            txt.SelectAll()
            Using bmp As New Bitmap(txt.Width, txt.Height), g As Graphics = Graphics.FromImage(bmp)
                For Each c As Char In "X& = 9"
                    paint.Invoke(txt, New Object() {g})
                    ' Each character goes straight to the editor's WndProc as message 0x102, with
                    ' the character code in the wParam.
                    txt.WndProc(txt.Handle, &H102UI, New IntPtr(AscW(c)), IntPtr.Zero)
                Next
            End Using
            Assert.Equal("X& = 9", txt.Text)
            Find(Of Button)(f, "btnOk").PerformClick()
        End Using
        Assert.Equal("X& = 9", IO.File.ReadAllText(macroFile))
    End Sub

    <Fact>
    Public Sub ReplaceAllReplacesEveryMatchOfAnyCase()
        ' The two lines hold ABS and abs, so a single replace-all has to match both cases.
        Dim macroFile As String = Scene("A& = ABS(1)" & vbCrLf & "B& = abs(2)")
        Using f As FunctionInputForm = Editor(macroFile, -1, "SceneMacro")
            Dim txt As RichTextEditor = Find(Of RichTextEditor)(f, "txtMacro")
            Using search As New SearchForm(txt, SearchForm.FORM_KIND.RRPLACEMENT_FORM, "Abs")
                search.Show()
                Find(Of TextBox)(search, "txtReplacement").Text = "Sqr"
                Find(Of Button)(search, "btnReplacementAll").PerformClick()
            End Using
            Assert.Equal("A& = Sqr(1)" & vbCrLf & "B& = Sqr(2)", txt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReadLoadsAMacroFileIntoTheEditor()
        Dim macroFile As String = Scene("")
        Dim folder As String = Path.Combine(HostData.Folder(), "usb")
        Directory.CreateDirectory(folder)
        IO.File.WriteAllText(Path.Combine(folder, "saved.mcr"), "C& = 3" & vbCrLf)
        Using f As FunctionInputForm = Editor(macroFile, -1, "SceneMacro")
            WithDialogs(Sub() Find(Of Button)(f, "btnRead").PerformClick(), Sub(dlg)
                                                                               ' The file explorer is told the folder and the file,
                                                                               ' and setting DialogResult to OK closes it.
                                                                               Dim fe As FZ_CustomControl.FileExplorer = DirectCast(dlg, FZ_CustomControl.FileExplorer)
                                                                               fe.SelectedFolder = folder
                                                                               fe.SelectedFile = "saved.mcr"
                                                                               fe.DialogResult = DialogResult.OK
                                                                           End Sub)
            Assert.Equal("C& = 3" & vbCrLf, Find(Of RichTextEditor)(f, "txtMacro").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TemplateLocksTheUnitMacroThroughTheEditableState()
        Dim macroFile As String = Scene("X& = 1")
        ' A state line is appended to the host state file before the editor opens; the
        ' editable-state dialog reads it.
        File.AppendAllText(Path.Combine(HostData.Folder(), "state.txt"), "coreRANo=512" & vbLf)
        Using f As FunctionInputForm = Editor(macroFile, 1, "Macro")
            WithDialogs(Sub() Find(Of Button)(f, "btnSetEditableState").PerformClick(), Sub(dlg)
                                                                                            ' The last radio button is chosen and the first
                                                                                            ' button confirms; OK then records "load;save" in
                                                                                            ' both the scene and the unit file.
                                                                                            dlg.Controls.OfType(Of RadioButton)().Last().Checked = True
                                                                                            dlg.Controls.OfType(Of Button)().First().PerformClick()
                                                                                        End Sub)
            Find(Of Button)(f, "btnOk").PerformClick()
        End Using
        Assert.Equal("load;save", HostData.Value("scenes/0/scene.txt", "editabledata:1"))
        Assert.Equal("load;save", HostData.Value("scenes/0/unit1.txt", "d:editabledata"))
    End Sub

    <Fact>
    Public Sub NoGuideIsShownInACommentThatStartsTheLine()
        Dim macroFile As String = Scene("")
        Using f As FunctionInputForm = Editor(macroFile, -1, "SceneMacro")
            Dim txt As RichTextEditor = Find(Of RichTextEditor)(f, "txtMacro")
            Dim guide As Label = Find(Of Label)(f, "lblGuide")
            ' Sets the text, puts the caret at its end and sends a key-up, so the guide is
            ' recomputed from the text before the caret.
            Dim typed As Action(Of String) = Sub(code As String)
                                                 txt.Text = code
                                                 txt.Select(code.Length, 0)
                                                 Invoke(txt, "OnKeyUp", New KeyEventArgs(Keys.D9))
                                             End Sub
            typed("A& = Abs(")
            Assert.True(guide.Visible)
            typed("' Abs(")
            Assert.False(guide.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AStoredReferenceListWhoseValuesAreAllMissingOpensEmpty()
        ' The stored reference list names Gone@, which has no value in the scene, so the list
        ' opens with no entries.
        Dim macroFile As String = Scene("A& = 1", "refVar=Gone@")
        Dim thrown As Exception = Nothing
        ' Any exception routed to the thread-exception event while the editor is open is recorded,
        ' and the test expects none.
        Dim onThrow As New Threading.ThreadExceptionEventHandler(Sub(s, e) thrown = e.Exception)
        AddHandler Application.ThreadException, onThrow
        Try
            ' The whole life of the editor runs inside WithDialogs, so any dialog raised while it
            ' loads is closed instead of blocking the test.
            WithDialogs(Sub()
                            Using f As FunctionInputForm = Editor(macroFile, -1, "SceneMacro")
                                Assert.Equal(0, Find(Of ListView)(f, "RefValueListView").Items.Count)
                                Find(Of Button)(f, "btnOk").PerformClick()
                                Assert.Equal(DialogResult.OK, f.DialogResult)
                            End Using
                        End Sub)
        Finally
            RemoveHandler Application.ThreadException, onThrow
        End Try
        Assert.Null(thrown)
        Assert.Equal("A& = 1", IO.File.ReadAllText(macroFile))
    End Sub

    <Fact>
    Public Sub AReferenceFileWithAnEntryThatDoesNotParseLeavesTheListAsItWas()
        Dim macroFile As String = Scene("")
        Dim folder As String = Path.Combine(HostData.Folder(), "usb")
        Directory.CreateDirectory(folder)
        ' The file holds a valid Th@ entry and a Sys@ entry that does not parse; the whole file is
        ' rejected, so the list keeps only Limit@.
        IO.File.WriteAllText(Path.Combine(folder, "refs.xml"), "<Reference><RefVariable><Th name=""Th@"" refIdent=""U2.upper"" /><Sys name=""Sys@"" refIdent=""S.short"" /></RefVariable></Reference>")
        Using f As FunctionInputForm = Editor(macroFile, -1, "SceneMacro")
            Find(Of TabControl)(f, "tcSupport").SelectedIndex = 1
            Application.DoEvents()
            WithDialogs(Sub() Find(Of Button)(f, "btnParaLoad").PerformClick(), Sub(dlg)
                                                                                   ' The file explorer gets the folder and the file;
                                                                                   ' any other dialog, such as the message about the
                                                                                   ' bad entry, is closed.
                                                                                   If TypeOf dlg Is FZ_CustomControl.FileExplorer Then
                                                                                       Dim fe As FZ_CustomControl.FileExplorer = DirectCast(dlg, FZ_CustomControl.FileExplorer)
                                                                                       fe.SelectedFolder = folder
                                                                                       fe.SelectedFile = "refs.xml"
                                                                                       fe.DialogResult = DialogResult.OK
                                                                                   Else
                                                                                       dlg.Close()
                                                                                   End If
                                                                               End Sub)
            Assert.Equal({"Limit@"}, Find(Of ListView)(f, "RefValueListView").Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
            Find(Of Button)(f, "btnOk").PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        ' OK leaves the scene's Limit@ reference as it was, since nothing from the file was taken.
        Assert.Equal("U2.upper", HostData.Value("scenes/0/scene.txt", "refVar:Limit@"))
    End Sub
End Class
