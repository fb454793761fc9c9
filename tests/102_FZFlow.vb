Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class T102_FZFlow
    ''' <summary>
    ''' Instance members of any visibility are matched, so the tests can reach the form's Private
    ''' handlers and fields as well as public ones.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>
    ''' Looks the method up by name alone and passes args through unchanged, so they must match the
    ''' handler's parameter list (for example sender and EventArgs); a name that is not found makes
    ''' GetMethod return Nothing, and the Invoke call then throws.
    ''' </summary>
    Private Shared Function Run(ByVal f As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return f.GetType().GetMethod(name, Flags).Invoke(f, args)
    End Function

    Private Shared Sub SetField(ByVal f As Object, ByVal name As String, ByVal value As Object)
        Dim fi As FieldInfo = f.GetType().GetField(name, Flags)
        ' FieldInfo.SetValue does not convert an Integer into an enum field, so an enum-typed
        ' field first gets the boxed number turned into its own enum type; this is what lets the
        ' tests pass CInt(DialogResult.OK) for checkRet.
        If fi.FieldType.IsEnum Then value = [Enum].ToObject(fi.FieldType, value)
        fi.SetValue(f, value)
    End Sub

    Private Shared Function Flow(ByVal f As Form, Optional ByVal name As String = "UnitFlow1") As FZ_CustomControl.UnitFlow
        ' Find with searchAllChildren True also searches nested containers; indexing (0) throws
        ' when no control has that name. UnitFlow1 is the default; the other-scene test passes
        ' UnitFlow2.
        Return CType(f.Controls.Find(name, True)(0), FZ_CustomControl.UnitFlow)
    End Function

    Private Shared Function Title(ByVal unitNo As Integer) As String
        ' Reads the title key of scene 0's unit file; a unit number past the last unit gives
        ' Nothing, which DeleteRemovesTheSelectedUnit asserts.
        Return HostData.Value("scenes/0/unit" & unitNo & ".txt", "title")
    End Function

    ''' <summary>Answers the next confirmation with its button that gives result (closes it if it has none) while the code waits on it.</summary>
    Private Shared Function Answer(ByVal result As DialogResult) As Timer
        ' The WinForms timer ticks on the UI thread, and a modal dialog's own message loop keeps
        ' pumping it, so the tick runs while the code under test is still inside its ShowDialog
        ' call.
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim f As Form = Application.OpenForms.OfType(Of FZ_PanDASupport.ConfirmForm)().FirstOrDefault()
                                   ' Ticks that arrive before the confirmation is up return
                                   ' without doing anything, so the timer keeps polling every 50
                                   ' ms until the confirmation appears.
                                   If f Is Nothing OrElse Not f.Visible Then Return
                                   ' Stopping before the click means one timer answers one
                                   ' confirmation only, even if the click leads to another dialog
                                   ' while this tick is still running.
                                   timer.Stop()
                                   ' Only grandchildren of the form are searched: the buttons of
                                   ' the confirmation's top-level containers, not buttons placed
                                   ' directly on the form. With no match, Close dismisses the
                                   ' modal form, which then returns Cancel.
                                   Dim b As Button = f.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)()).OfType(Of Button)().FirstOrDefault(Function(x) x.DialogResult = result)
                                   If b Is Nothing Then f.Close() Else b.PerformClick()
                               End Sub
        ' The caller wraps the returned timer in Using, so it is disposed after the call even when
        ' no confirmation appeared, and it cannot answer a dialog from a later step.
        timer.Start()
        Return timer
    End Function

    ''' <summary>Scene 0: camera, search A, search B, output; the flow editor shown with unit selectNo selected.</summary>
    Private Shared Function Start(ByVal selectNo As Integer) As FZ_Flow.FZ_FlowForm
        Dim dir As String = HostData.Fresh()
        ' Written before the form is created, so it is already on disk when the form loads.
        File.WriteAllLines(Path.Combine(dir, "items.txt"), {"Search,0", "CameraImage,1", "DataOutput,5"})
        ' Units 0 to 3 are Camera, A, B and Output; every assertion below is traced against this
        ' order.
        HostData.Unit(0, "CameraImage", "Camera")
        HostData.Unit(1, "Search", "A")
        HostData.Unit(2, "Search", "B")
        HostData.Unit(3, "DataOutput", "Output")
        Dim f As New FZ_Flow.FZ_FlowForm()
        ' Show runs the form's Load and creates handles, so row bounds and selection are valid
        ' before UnitSelect.
        f.Show()
        Flow(f).UnitSelect(selectNo)
        Return f
    End Function

    <Fact>
    Public Sub InsertPutsTheTreeItemBeforeTheSelectedUnit()
        Using f As FZ_Flow.FZ_FlowForm = Start(2)
            Assert.Equal(4, Flow(f).UnitCount)
            ' The handler is invoked directly with the form as sender, without going through the
            ' button.
            Run(f, "btnInsert_Click", f, EventArgs.Empty)
            ' With unit 2 selected, the inserted Search unit takes index 2, B shifts to 3, and the
            ' count grows from 4 to 5.
            Assert.Equal("Search", Title(2))
            Assert.Equal("B", Title(3))
            Assert.Equal(5, Flow(f).UnitCount)
        End Using
    End Sub

    <Fact>
    Public Sub MoveUpAndDownSwapTheSelectedUnitWithItsNeighbour()
        Using f As FZ_Flow.FZ_FlowForm = Start(2)
            ' Moving B up from 2 puts it at 1, and the selection follows to 1. Move down then
            ' swaps it back, so A returns to 1 and B to 2.
            Run(f, "btnMoveUp_Click", f, EventArgs.Empty)
            Assert.Equal("B", Title(1))
            Assert.Equal(1, Flow(f).SelectUnitNo)
            Run(f, "btnMoveDown_Click", f, EventArgs.Empty)
            Assert.Equal("A", Title(1))
            Assert.Equal("B", Title(2))
        End Using
    End Sub

    <Fact>
    Public Sub OneClickOnARowSetsTheButtonsForItSoMoveUpMovesIt()
        Using f As FZ_Flow.FZ_FlowForm = Start(0)
            ' Starting on unit 0 means the buttons are first set for the camera row. The click
            ' then lands at the centre of row 2, in the flow's client coordinates.
            Dim row As Rectangle = Flow(f).GetUnitFlowItem(2).Bounds
            Dim click As New MouseEventArgs(MouseButtons.Left, 1, row.X + row.Width \ 2, row.Y + row.Height \ 2, 0)
            ' The protected Control handlers are called directly in press-then-release order with
            ' a click count of 1, which gives a single click without a real mouse.
            For Each m As String In {"OnMouseDown", "OnMouseUp"}
                GetType(Control).GetMethod(m, Flags).Invoke(Flow(f), {click})
            Next
            Dim moveUp As Button = CType(f.Controls.Find("btnMoveUp", True)(0), Button)
            Assert.True(moveUp.Enabled)
            ' PerformClick goes through the button's Click event, so this also checks that the
            ' button is wired to its handler and is enabled for row 2.
            moveUp.PerformClick()
            Assert.Equal("B", Title(1))
        End Using
    End Sub

    <Fact>
    Public Sub MovingAUnitAheadOfTheCameraAsksAndOnlyYesMovesIt()
        Using f As FZ_Flow.FZ_FlowForm = Start(1)
            ' An extra line is appended to the camera unit's file after the form has loaded; with
            ' it in place, moving A above unit 0 raises a question instead of moving straight
            ' away.
            File.AppendAllText(Path.Combine(HostData.Folder(), "scenes", "0", "unit0.txt"), "i:7=1" & vbLf)
            ' The question's Yes and No buttons answer OK and Cancel.
            Using Answer(DialogResult.Cancel)
                ' Answering Cancel leaves Camera at 0; answering OK on the second try puts A at 0.
                Run(f, "btnMoveUp_Click", f, EventArgs.Empty)
            End Using
            Assert.Equal("Camera", Title(0))
            Using Answer(DialogResult.OK)
                Run(f, "btnMoveUp_Click", f, EventArgs.Empty)
            End Using
            Assert.Equal("A", Title(0))
        End Using
    End Sub

    <Fact>
    Public Sub DroppedUnitMovesBeforeTheUnitDroppedOn()
        Using f As FZ_Flow.FZ_FlowForm = Start(3)
            ' The dragged row (unit 3) is passed as sender and the target row (unit 1) as the
            ' second argument. Output lands at 1, and A and B shift to 2 and 3.
            Run(f, "UnitFlow1_ItemDragDrop", Flow(f).GetUnitFlowItem(3), Flow(f).GetUnitFlowItem(1))
            Assert.Equal("Output", Title(1))
            Assert.Equal("B", Title(3))
        End Using
    End Sub

    <Fact>
    Public Sub CopiedUnitIsPastedAtTheSelectedUnit()
        Using f As FZ_Flow.FZ_FlowForm = Start(3)
            ' Output (unit 3) is copied, then unit 1 is selected. The paste inserts at 1, A shifts
            ' to 2, and the original Output moves from 3 to 4.
            Run(f, "btnCopy_Click", f, EventArgs.Empty)
            Flow(f).UnitSelect(1)
            Run(f, "btnPaste_Click", f, EventArgs.Empty)
            Assert.Equal("Output", Title(1))
            Assert.Equal("A", Title(2))
            Assert.Equal("Output", Title(4))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedUnit()
        Using f As FZ_Flow.FZ_FlowForm = Start(1)
            ' The selection is gathered first, and RemoveItemArray works after it. Removing A
            ' shifts B down to 1 and leaves only three units, so unit 3 has no title.
            Run(f, "SetSelectedItemArray")
            Run(f, "RemoveItemArray", True)
            Assert.Equal("B", Title(1))
            Assert.Null(Title(3))
        End Using
    End Sub

    <Fact>
    Public Sub RenameAndDisableReachTheUnit()
        Using f As FZ_Flow.FZ_FlowForm = Start(2)
            ' Arguments are the new name, then the unit number.
            Run(f, "UnitRename", "Renamed", 2)
            Assert.Equal("Renamed", Title(2))
            ' Each call toggles the unit mask of the selected unit 2: the first call gives 1, the
            ' second gives 0.
            Run(f, "DisableItemArray")
            Assert.Equal(1, FZ_FormBase.FZ_FormBase.GetUnitInfo(2, FZ_FormBase.FZ_FormBase.UnitInfoKind.unitMask))
            Run(f, "DisableItemArray")
            Assert.Equal(0, FZ_FormBase.FZ_FormBase.GetUnitInfo(2, FZ_FormBase.FZ_FormBase.UnitInfoKind.unitMask))
        End Using
    End Sub

    <Fact>
    Public Sub SavedUnitFileLoadsBackAtTheSelectedUnit()
        Using f As FZ_Flow.FZ_FlowForm = Start(1)
            Dim file As String = Path.Combine(HostData.Folder(), "S0_U1_Search.unt")
            ' These fields hold the state that the file dialog step would otherwise fill, so the
            ' second-stage process can run on its own. unitCount 1 saves only unit 1 (A).
            SetField(f, "sceneNo", 0)
            SetField(f, "unitNo", 1)
            SetField(f, "unitCount", 1)
            SetField(f, "SaveFileName", file)
            ' checkRet is given as an Integer; SetField converts it when the field is an enum.
            SetField(f, "checkRet", CInt(DialogResult.OK))
            Assert.Equal(0, Run(f, "FileSaveProcess2"))
            Assert.True(IO.File.Exists(file))

            ' Loading at unit 3 inserts the saved A there, which pushes Output to 4.
            SetField(f, "unitNo", 3)
            SetField(f, "LoadFileName", file)
            SetField(f, "checkRet", CInt(DialogResult.OK))
            Assert.Equal(0, Run(f, "FileLoadProcess2"))
            Assert.Equal("A", Title(3))
            Assert.Equal("Output", Title(4))
        End Using
    End Sub

    <Fact>
    Public Sub SavingOverAnExistingUnitFileAsksAndOnlyYesOverwritesIt()
        Using f As FZ_Flow.FZ_FlowForm = Start(1)
            Dim file As String = Path.Combine(HostData.Folder(), "S0_U1_Search.unt")
            ' A file that already exists makes the save ask before overwriting it. No keeps "old";
            ' Yes writes the unit, whose text contains title=A.
            IO.File.WriteAllText(file, "old")
            SetField(f, "sceneNo", 0)
            SetField(f, "unitNo", 1)
            SetField(f, "unitCount", 1)
            SetField(f, "SaveFileName", file)
            SetField(f, "checkRet", CInt(DialogResult.OK))
            ' This question's buttons carry No and Yes, unlike the move question, whose buttons
            ' answer OK and Cancel.
            Using Answer(DialogResult.No)
                Assert.Equal(0, Run(f, "FileSaveProcess2"))
            End Using
            Assert.Equal("old", IO.File.ReadAllText(file))
            Using Answer(DialogResult.Yes)
                Assert.Equal(0, Run(f, "FileSaveProcess2"))
            End Using
            Assert.Contains("title=A", IO.File.ReadAllText(file))
        End Using
    End Sub

    ''' <summary>
    ''' Presses on an entry of a list and releases over a row of the flow, as Mono reports a release left of the list: with
    ''' its Y -1, and the pointer at the release.
    ''' </summary>
    Private Shared Sub DragOntoRow(ByVal f As Form, ByVal list As TreeView, ByVal entry As TreeNode, ByVal unitNo As Integer)
        ' Press point is the centre of the entry, in the list's client coordinates.
        Dim press As New Point(entry.Bounds.X + entry.Bounds.Width \ 2, entry.Bounds.Y + entry.Bounds.Height \ 2)
        GetType(Control).GetMethod("OnMouseDown", Flags).Invoke(list, {New MouseEventArgs(MouseButtons.Left, 1, press.X, press.Y, 0)})
        Dim row As Rectangle = Flow(f).GetUnitFlowItem(unitNo).Bounds
        ' The real system cursor is moved to the row centre in screen coordinates, because the
        ' release handler is given the pointer position through Cursor.Position rather than
        ' through the event arguments.
        Cursor.Position = Flow(f).PointToScreen(New Point(row.X + row.Width \ 2, row.Y + row.Height \ 2))
        GetType(Control).GetMethod("OnMouseUp", Flags).Invoke(list, {New MouseEventArgs(MouseButtons.Left, 1, list.PointToClient(Cursor.Position).X, -1, 0)})
    End Sub

    <Fact>
    Public Sub APaletteItemPressedAndDroppedOnARowIsInsertedThere()
        Using f As FZ_Flow.FZ_FlowForm = Start(0)
            Dim palette As TreeView = CType(f.Controls.Find("tvwItemList", True)(0), TreeView)
            palette.SelectedNode = palette.Nodes(1)
            ' The first child of the palette's first node is dropped on row 2. Search lands at 2
            ' and B shifts to 3.
            DragOntoRow(f, palette, palette.Nodes(0).Nodes(0), 2)
            Assert.Equal("Search", Title(2))
            Assert.Equal("B", Title(3))
        End Using
    End Sub

    <Fact>
    Public Sub AUnitOfAnotherSceneDroppedOnARowIsCopiedThere()
        Using f As FZ_Flow.FZ_FlowForm = Start(0)
            ' Scene 1 is written directly as two Search units, X at 0 and Y at 1.
            Directory.CreateDirectory(Path.Combine(HostData.Folder(), "scenes", "1"))
            File.WriteAllLines(Path.Combine(HostData.Folder(), "scenes", "1", "unit0.txt"), {"itemIdent=Search", "title=X"})
            File.WriteAllLines(Path.Combine(HostData.Folder(), "scenes", "1", "unit1.txt"), {"itemIdent=Search", "title=Y"})
            ' The form's scene field is set to 1 and UnitFlow2 is filled from scene 1; checking
            ' the box turns on the other-scene list as a drag source.
            SetField(f, "SelectSceneNo", 1)
            Flow(f, "UnitFlow2").MakeUnitFlow(1)
            CType(f.Controls.Find("chkUseOtherScene", True)(0), CheckBox).Checked = True
            ' OK answers the confirmation that copying across scenes raises.
            Using Answer(DialogResult.OK)
                ' Y (unit 1 of scene 1) is dropped on row 2, so Y becomes unit 2 of scene 0 and B
                ' shifts to 3.
                DragOntoRow(f, Flow(f, "UnitFlow2"), Flow(f, "UnitFlow2").GetUnitFlowItem(1), 2)
            End Using
            Assert.Equal("Y", Title(2))
            Assert.Equal("B", Title(3))
        End Using
    End Sub
End Class
