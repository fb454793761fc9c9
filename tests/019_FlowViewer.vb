Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class T019_FlowViewer
    ''' <summary>
    ''' Public and non-public instance members are covered, so the helpers reach the viewer's
    ''' private methods and fields. GetMethod by name needs that name to be unique.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>
    ''' Returns the invoked method's result boxed, or Nothing for a Sub.
    ''' </summary>
    Private Shared Function Run(ByVal f As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return f.GetType().GetMethod(name, Flags).Invoke(f, args)
    End Function

    Private Shared Function Field(ByVal f As Object, ByVal name As String) As Object
        Return f.GetType().GetField(name, Flags).GetValue(f)
    End Function

    Private Shared Sub SetField(ByVal f As Object, ByVal name As String, ByVal value As Object)
        f.GetType().GetField(name, Flags).SetValue(f, value)
    End Sub

    Private Shared Function Units(ByVal f As Object) As List(Of FlowViewer.Unit_Base)
        Return CType(Field(f, "m_AllUnitList"), List(Of FlowViewer.Unit_Base))
    End Function

    Private Shared Function View(ByVal f As Form) As PictureBox
        Return CType(f.Controls.Find("pbFlowView", True)(0), PictureBox)
    End Function

    ''' <summary>
    ''' Reads a unit's itemIdent. The delete test expects Nothing once no unit with that number
    ''' remains.
    ''' </summary>
    Private Shared Function Ident(ByVal unitNo As Integer) As String
        Return HostData.Value("scenes/0/unit" & unitNo & ".txt", "itemIdent")
    End Function

    ''' <summary>Scene 0: camera, search, folder(edge, folder end) expanded, output; the viewer started on it.</summary>
    Private Shared Function Start() As FlowViewer.FlowViewerForm
        Dim dir As String = HostData.Fresh()
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' Lists the idents that open and close blocks. FolderStart and Loop are block starts;
        ' FolderEnd and LoopEnd are block ends. The delete test relies on a LoopEnd not closing a
        ' FolderStart alone.
        File.WriteAllLines(Path.Combine(dir, "text", "FlowViewer.txt"), {"BlockStart=FolderStart;Loop", "BlockEnd=FolderEnd;LoopEnd",
                           "BlockUnit=Parallelize;If", "BlockTask=ParallelizeTask;IfElse", "BlockUnitEnd=ParallelizeEnd;IfEnd"})
        File.WriteAllLines(Path.Combine(dir, "items.txt"), {"CameraImage,1", "Search,0", "FolderStart,3", "FolderEnd,3", "SwitchBranch,4", "DataOutput,5"})
        HostData.Unit(0, "CameraImage", "Camera")
        HostData.Unit(1, "Search", "Search")
        HostData.Unit(2, "FolderStart", "Folder")
        ' n:1=1 on the folder unit; the fold test expects it to become 0 once the folder is
        ' folded.
        File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit2.txt"), "n:1=1" & vbLf)
        HostData.Unit(3, "Search", "Edge")
        HostData.Unit(4, "FolderEnd", "Folder end")
        HostData.Unit(5, "DataOutput", "Output")
        Dim f As New FlowViewer.FlowViewerForm()
        ' FlowViewerFormInitialize is private and is expected to return True. The form is never
        ' shown, so the tests work only through its methods and fields.
        Assert.True(CBool(Run(f, "FlowViewerFormInitialize")))
        Return f
    End Function

    <Fact>
    Public Sub FlowIsLaidOutFromTheSceneUnits()
        Using f As FlowViewer.FlowViewerForm = Start()
            Dim list As List(Of FlowViewer.Unit_Base) = Units(f)
            ' Six units give seven list entries: entry 6 is an end entry of TYPE_END after the
            ' output unit.
            Assert.Equal(7, list.Count)
            Assert.Equal(FlowViewer.Unit_Base.UNIT_TYPE.TYPE_FOLDER, list(2).UnitType)
            ' Folder 2 ends at unit 4. Unit 3 inside it has level 1 and senior folder 2, and it is
            ' laid out further right.
            Assert.Equal(4, list(2).FolderEndNo)
            Assert.Equal(1, list(3).UnitLevel)
            Assert.Equal(2, list(3).SeniorFolderNo)
            Assert.True(list(3).PositionX > list(2).PositionX)
            Assert.Equal(FlowViewer.Unit_Base.UNIT_TYPE.TYPE_END, list(6).UnitType)
            Assert.True(f.connecterList.Count > 0)
            Assert.NotNull(View(f).Image)
        End Using
    End Sub

    <Fact>
    Public Sub InsertedUnitGoesBeforeTheGivenUnit()
        Using f As FlowViewer.FlowViewerForm = Start()
            ' Inserting before unit 1 shifts every later unit up by one: Search moves from 1 to 2,
            ' and the output unit from 5 to 6.
            f.InsertUnitProcPrev(1, "DataOutput")
            Assert.Equal("DataOutput", Ident(1))
            Assert.Equal("Search", Ident(2))
            Assert.Equal("DataOutput", Ident(6))
        End Using
    End Sub

    <Fact>
    Public Sub CopiedUnitIsPastedBeforeTheTarget()
        Using f As FlowViewer.FlowViewerForm = Start()
            ' Copying unit 5 and pasting it before unit 1 gives the same shift, and the unit count
            ' grows from 6 to 7.
            Run(f, "CopySelectedUnit", 5)
            Run(f, "PasteCopiedUnit", 1)
            Assert.Equal("DataOutput", Ident(1))
            Assert.Equal("DataOutput", Ident(6))
            Assert.Equal(7, FZ_FormBase.FZ_FormBase.GetUnitCount())
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAFolderDeletesItsUnits()
        Using f As FlowViewer.FlowViewerForm = Start()
            ' Deleting folder 2 takes units 2 to 4 with it. The output unit moves from 5 to 2, and
            ' no unit 3 remains.
            f.DeleteUnitProc(2)
            Assert.Equal("DataOutput", Ident(2))
            Assert.Null(Ident(3))
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAFolderStartClosedByAnotherBlockEndDeletesItAlone()
        Using f As FlowViewer.FlowViewerForm = Start()
            ' Unit 4 becomes a LoopEnd, and the layout is rebuilt with UpdateFlow. Deleting unit 2
            ' now removes only that unit, so units 3, 4 and 5 each move down by one.
            HostData.Unit(4, "LoopEnd", "Loop end")
            Assert.True(CBool(Run(f, "UpdateFlow", False)))
            f.DeleteUnitProc(2)
            Assert.Equal("Search", Ident(2))
            Assert.Equal("LoopEnd", Ident(3))
            Assert.Equal("DataOutput", Ident(4))
        End Using
    End Sub

    <Fact>
    Public Sub DraggingAUnitOntoAnotherMovesItThere()
        Using f As FlowViewer.FlowViewerForm = Start()
            Dim fromUnit As FlowViewer.Unit_Base = Units(f)(5)
            Dim toUnit As FlowViewer.Unit_Base = Units(f)(1)
            ' The offsets (+80, +13) fall inside a unit's box. Pressing on unit 5 and releasing on
            ' unit 1 moves the output unit before Search.
            Run(f, "Panel_MouseDown", View(f), New MouseEventArgs(MouseButtons.Left, 1, fromUnit.PositionX + 80, fromUnit.PositionY + 13, 0))
            Run(f, "Panel_MouseUp", View(f), New MouseEventArgs(MouseButtons.Left, 1, toUnit.PositionX + 80, toUnit.PositionY + 13, 0))
            Assert.Equal("DataOutput", Ident(1))
            Assert.Equal("Search", Ident(2))
        End Using
    End Sub

    <Fact>
    Public Sub ClickOnTheExpandMarkFoldsTheFolder()
        Using f As FlowViewer.FlowViewerForm = Start()
            Dim folder As FlowViewer.Unit_Base = Units(f)(2)
            ' The offsets (+127, +17) hit the folder's expand mark. A press and release there
            ' folds the folder, storing n:1=0 and ExpandFlag 0.
            Run(f, "Panel_MouseDown", View(f), New MouseEventArgs(MouseButtons.Left, 1, folder.PositionX + 127, folder.PositionY + 17, 0))
            Run(f, "Panel_MouseUp", View(f), New MouseEventArgs(MouseButtons.Left, 1, folder.PositionX + 127, folder.PositionY + 17, 0))
            Assert.Equal("0", HostData.Value("scenes/0/unit2.txt", "n:1"))
            Assert.Equal(0, Units(f)(2).ExpandFlag)
        End Using
    End Sub

    <Fact>
    Public Sub SavedUnitFileLoadsBackAsNewUnits()
        Using f As FlowViewer.FlowViewerForm = Start()
            Dim file As String = Path.Combine(HostData.Folder(), "S0_U2_FolderStart.unt")
            ' The save covers three units starting at unit 2: the folder, the edge and the folder
            ' end. checkRet is OK before each process.
            SetField(f, "saveSceneNo", 0)
            SetField(f, "saveUnitNo", 2)
            SetField(f, "saveUnitCount", 3)
            SetField(f, "SaveFileName", file)
            SetField(f, "checkRet", CInt(DialogResult.OK))
            Assert.Equal(0, Run(f, "FileSaveProcess"))
            Assert.True(IO.File.Exists(file))

            ' Loading at unit 0 inserts the three saved units before the camera. The folder start
            ' lands at 0, the folder end at 2, and the camera moves to 3.
            SetField(f, "saveUnitNo", 0)
            SetField(f, "LoadFileName", file)
            SetField(f, "checkRet", CInt(DialogResult.OK))
            Assert.Equal(0, Run(f, "FileLoadProcess"))
            Assert.Equal("FolderStart", Ident(0))
            Assert.Equal("FolderEnd", Ident(2))
            Assert.Equal("CameraImage", Ident(3))
        End Using
    End Sub

    <Fact>
    Public Sub FlowChartIsSavedAsAnImageOfTheWholeFlow()
        Using f As FlowViewer.FlowViewerForm = Start()
            Dim file As String = Path.Combine(HostData.Folder(), "Scene0Flow.JPG")
            SetField(f, "SaveFileName", file)
            SetField(f, "checkRet", CInt(DialogResult.OK))
            Assert.Equal(0, Run(f, "ImageSaveProcess"))
            Using bmp As New Bitmap(file)
                ' The saved picture is expected to be 2 * 180 + 20 = 380 pixels wide.
                Assert.Equal(2 * 180 + 20, bmp.Width)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub BranchTargetsOnTheMovedUnitAreRewritten()
        Using f As FlowViewer.FlowViewerForm = Start()
            HostData.Unit(1, "SwitchBranch", "Switch", "jumpUnitNo0=3", "jumpUnitNo1=5")
            ' SetBranch(3, 2) rewrites the jump that pointed at 3 to 2 and leaves the one pointing
            ' at 5 alone. SetBranch(5, 9) then sets the jump to 5 to -1, not 9.
            Run(f, "SetBranch", 3, 2)
            Assert.Equal("2", HostData.Value("scenes/0/unit1.txt", "d:jumpUnitNo0"))
            Assert.Equal("5", HostData.Value("scenes/0/unit1.txt", "d:jumpUnitNo1"))
            Run(f, "SetBranch", 5, 9)
            Assert.Equal("-1", HostData.Value("scenes/0/unit1.txt", "d:jumpUnitNo1"))
        End Using
    End Sub

    <Fact>
    Public Sub DropTargetsInsideTheDraggedFolderOrAfterItselfAreRefused()
        Using f As FlowViewer.FlowViewerForm = Start()
            Dim list As List(Of FlowViewer.Unit_Base) = Units(f)
            ' Expected results: dragging folder 2 onto its inner unit 4 gives -2. Unit 1 onto unit
            ' 2 gives -1, and so does the end entry onto unit 1. Unit 5 onto unit 1 is accepted
            ' with 0.
            Assert.Equal(-2, Run(f, "CheckDragDestination", list(2), 4))
            Assert.Equal(-1, Run(f, "CheckDragDestination", list(1), 2))
            Assert.Equal(-1, Run(f, "CheckDragDestination", list(6), 1))
            Assert.Equal(0, Run(f, "CheckDragDestination", list(5), 1))
        End Using
    End Sub
End Class
