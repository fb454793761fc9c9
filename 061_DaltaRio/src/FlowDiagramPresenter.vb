' Presents the flow-diagram window. It creates a FlowDiagramView, shows and hides it, and requests
' partial refreshes chosen by UPDATE_TYPE bit flags. Unit operations, selection, multi-select and
' drag state are passed straight through to the parent MainFormPresenter. The Update* methods
' return early while the view has no handle or is hidden. ShowForm then requests a full update, so
' changes made while hidden still reach the view. Locally it keeps only note visibility and
' toolstrip icon size, and it saves screen captures as PNG.
Imports AppFrameLib

Public Class FlowDiagramPresenter
    Inherits PanDAPresenter

    ''' <summary>
    ''' Each named value is a separate bit, so values can be combined with Or. For example,
    ''' UnitSelect Or ToolMenu gives 2 + 4 = 6. ALL is -1, which has every bit set.
    ''' </summary>
    <Flags()> _
    Public Enum UPDATE_TYPE
        UnitFlow = 1
        UnitSelect = 2
        ToolMenu = 4
        UnitTimeJudge = 8
        ALL = -1
    End Enum

    Private m_model As Model
    Private m_parent As MainFormPresenter
    Private m_noteVisible As Boolean

    Private m_toolStripIconSize As Size

    ''' <summary>
    ''' Note visibility starts on. The toolstrip size keeps the Size default of 0 by 0 until the
    ''' setter assigns it.
    ''' </summary>
    Public Sub New(ByVal model As Model, ByVal parent As MainFormPresenter)
        m_model = model
        m_parent = parent
        m_noteVisible = True
        SetView(New FlowDiagramView())
    End Sub

    ''' <summary>
    ''' Showing always ends with a full refresh, because updates requested while the view was hidden
    ''' were dropped.
    ''' </summary>
    Public Sub ShowForm(owner As Form)
        'Ăüö˛»
        't~ë˛»Ưℓ§ö~[
        If View.IsHandleCreated Then
            ' Once a handle exists, the form is re-shown by setting Visible, so the owner is
            ' passed only on the first Show.
            View.Visible = True
        Else
            View.Show(owner)
        End If
        View.BringToFront()
        'ã©Ã´ãŐ»Ăü
        RaiseUpdate(-1)
    End Sub

    Public Sub HideForm()
        'ëě°Ü´ãŐ»Ăü
        If View.IsHandleCreated Then
            View.Hide()
        End If
    End Sub

    ''' <summary>
    ''' A view whose handle has not been created counts as hidden, even before Visible is checked.
    ''' </summary>
    Private ReadOnly Property IsVisible As Boolean
        Get
            If Not View.IsHandleCreated OrElse _
               Not View.Visible Then
                Return False
            End If
            Return True
        End Get
    End Property

    Public ReadOnly Property IsUnitEditing As Boolean
        Get
            Return m_parent.IsUnitEditing
        End Get
    End Property

    Public ReadOnly Property IsCopied As Boolean
        Get
            Return m_parent.IsCopied()
        End Get
    End Property

    Public ReadOnly Property UnitCount As Integer
        Get
            Return m_parent.UnitCount
        End Get
    End Property

    Public ReadOnly Property IsTerminationUnit As Boolean
        Get
            Return m_parent.IsTerminationUnit
        End Get
    End Property

    ''' <summary>
    ''' The Update* methods differ only in the flags they pass, and each does nothing while
    ''' IsVisible is False.
    ''' </summary>
    Public Sub UpdateEditMode()
        If IsVisible = False Then Return
        RaiseUpdate(UPDATE_TYPE.ToolMenu)
    End Sub

    Public Sub UpdateFlow()
        If IsVisible = False Then Return
        ' The four named flags give 1 + 2 + 4 + 8 = 15, which covers every named area but is not
        ' the same value as ALL.
        RaiseUpdate(UPDATE_TYPE.UnitFlow Or UPDATE_TYPE.UnitSelect Or UPDATE_TYPE.ToolMenu Or UPDATE_TYPE.UnitTimeJudge)
    End Sub

    Public Sub UpdateTools()
        If IsVisible = False Then Return
        RaiseUpdate(UPDATE_TYPE.ToolMenu)
    End Sub

    Public Sub UpdateSelectedUnit()
        If IsVisible = False Then Return
        RaiseUpdate(UPDATE_TYPE.UnitSelect Or UPDATE_TYPE.ToolMenu)
    End Sub

    Public Sub UpdateUnitMeasureTime()
        If IsVisible = False Then Return
        RaiseUpdate(UPDATE_TYPE.UnitTimeJudge)
    End Sub

    Public Sub ItemExpandChanged(unitNo As Integer)
        m_parent.ToggleItemExpand(unitNo)
    End Sub

    Public Property NoteVisible As Boolean
        Set(value As Boolean)
            ' An update is raised only on a real change, and it is raised whether or not the view
            ' is visible.
            If m_noteVisible <> value Then
                m_noteVisible = value
                RaiseUpdate(UPDATE_TYPE.ToolMenu)
            End If
        End Set
        Get
            Return m_noteVisible
        End Get
    End Property

    Private WithEvents m_worker As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' The selection is not stored here, so the view and the parent always read the same unit
    ''' number.
    ''' </summary>
    Public Property SelectedUnitNo As Integer
        Get
            Return m_parent.SelectedUnitNo
        End Get
        Set(value As Integer)
            m_parent.SelectedUnitNo = value
        End Set
    End Property

    Public Property IsMultiSelect As Boolean
        Get
            Return m_parent.IsMultiSelect
        End Get
        Set(value As Boolean)
            m_parent.IsMultiSelect = value
        End Set
    End Property

    Public Sub MoveUnit(before As Integer, after As Integer)
        m_parent.MoveUnit(before, after)
    End Sub

    Public Sub DeleteUnit()
        m_parent.DeleteUnit()
    End Sub

    Public Sub ChangeUnitEnable()
        m_parent.ChangeUnitEnable()
    End Sub

    Public Sub MoveUpUnit()
        m_parent.MoveUpUnit()
    End Sub

    Public Sub MoveDownUnit()
        m_parent.MoveDownUnit()
    End Sub

    Public Sub RenameUnit()
        m_parent.RenameUnit()
    End Sub

    Public Sub CopyUnit()
        m_parent.CopyUnit()
    End Sub

    Public Sub PasteUnit()
        m_parent.PasteUnit()
    End Sub

    Public Sub InsertUnit(itemIdent As String, position As Integer)
        m_parent.InsertUnit(itemIdent, position)
    End Sub

    Public Sub InsertUnit(srcScene As Integer, srcUnit As Integer, position As Integer)
        m_parent.InsertUnit(srcScene, srcUnit, position)
    End Sub

    Public Sub SetupUnit()
        m_parent.SetupUnit()
    End Sub

    Public Sub SetupUnit(unitNo As Integer)
        m_parent.SetupUnit(unitNo)
    End Sub

    Public ReadOnly Property MeasureTime As TestMeasureResult
        Get
            Return m_parent.MeasureTime
        End Get
    End Property

    ''' <summary>
    ''' Changing the icon size triggers a tool-menu refresh so the strip can be rebuilt at the new
    ''' size, while setting the same size again does nothing.
    ''' </summary>
    Public Property ToolStripImageSize As Size
        Get
            Return m_toolStripIconSize
        End Get
        Set(value As Size)
            If m_toolStripIconSize <> value Then
                m_toolStripIconSize = value
                RaiseUpdate(UPDATE_TYPE.ToolMenu)
            End If

        End Set
    End Property

    Public Sub InsertFolder()
        m_parent.InsertFolder()
    End Sub

    Public Sub LoadUnit()
        m_parent.LoadUnit()
    End Sub

    Public Sub SaveUnit()
        m_parent.SaveUnit()
    End Sub

    ''' <summary>
    ''' The user picks a folder and file in a file-explorer dialog that starts at the user-data
    ''' folder. The parent confirms any overwrite, and then the bitmap is written as PNG whatever
    ''' extension the chosen name has.
    ''' </summary>
    Public Sub SaveCapture(captureImage As Bitmap)

        ' íˇʬ÷Ï»
        Dim filePath As String = ""
        Dim sceneNo As Integer = m_model.GetSceneNo()
        Using f As New FZ_CustomControl.FileExplorer()
            f.Filter = MessageMgr.GetText("ImageFile")
            f.FilterIndex = 0
            f.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Root)
            f.SelectedFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.UserData)
            f.ExSupportFolder = New String() {"RAMDISK"}
            ' On cancel the method returns before the overwrite check, and nothing is written.
            If f.ShowDialog(View) <> DialogResult.OK Then
                Return
            End If
            filePath = IO.Path.Combine(f.SelectedFolder, f.SelectedFile)
        End Using

        ' »īăŐ­¢
        If m_parent.CheckFileOverWrite(filePath) = False Then
            Return
        End If

        ' »ăÛé»
        captureImage.Save(filePath, Imaging.ImageFormat.Png)

    End Sub

    ''' <summary>
    ''' The unit number is not forwarded on enter; the parent receives only the event arguments,
    ''' unlike drag-over and drop.
    ''' </summary>
    Public Sub UnitFlowDragEnter(unitNo As Integer, e As DragEventArgs)
        m_parent.UnitFlowDragEnter(e)
    End Sub

    Public Sub UnitFlowDragDrop(unitNo As Integer, e As DragEventArgs)
        m_parent.UnitFlowDragDrop(unitNo, e)
    End Sub

    Public Sub UnitFlowDragOver(unitNo As Integer, e As DragEventArgs)
        m_parent.UnitFlowDragOver(unitNo, e)
    End Sub

    Public Property IsDragging As Boolean
        Get
            Return m_parent.IsDragging
        End Get
        Set(value As Boolean)
            ' The parent is written only when the value differs, so setting the same drag state
            ' twice leaves the parent untouched.
            If m_parent.IsDragging <> value Then
                m_parent.IsDragging = value
            End If
        End Set
    End Property

End Class
