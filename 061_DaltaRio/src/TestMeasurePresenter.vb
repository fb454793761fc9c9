''' <summary>
''' Test measurement pane of the main window: measures on a new image or steps through the
''' logging images, hands each result to the main presenter and keeps the controller's image
''' window on the pane.
''' </summary>
Public Class TestMeasurePresenter
    Inherits AppFrameLib.PanDAPresenter

    ''' <summary>
    ''' The values are bit flags that RaiseUpdate hands to the view, which tests each with And. ALL
    ''' is -1, with every bit set, so it matches Result, ToolBar and Region together.
    ''' </summary>
    <Flags()> _
    Public Enum UPDATE_TYPE
        Result = 1
        ToolBar = 2
        Region = 4
        ALL = -1
    End Enum

    Private m_model As Model
    Private m_parent As MainFormPresenter
    Private m_measureMgr As New MeasureManager
    Private m_throughMode As Boolean = False
    ''' <summary>
    ''' The unit sub number shown in the image window. LoadSetting and SaveSetting keep it under
    ''' section "TestMeasure", key "SubNo".
    ''' </summary>
    Private m_subNo As Integer = 0
    Private m_toolStripIconSize As Size

    Public Sub New(ByVal model As Model, ByVal parent As MainFormPresenter)
        m_model = model
        m_parent = parent
        SetView(New TestMeasureView())
    End Sub

    Public Sub LoadSetting()
        ' With nothing stored, the default "0" gives sub number 0. A stored text that is not a
        ' number makes CInt throw.
        m_subNo = CInt(m_model.GetSerializeParameter("TestMeasure", "SubNo", "0"))
    End Sub

    Public Sub SaveSetting()
        m_model.SetSerializeParameter("TestMeasure", "SubNo", m_subNo.ToString())
    End Sub

    Public Sub Measure()
        ' The main presenter receives the result before UpdateDisplay runs, so the view's Result
        ' read, which goes through m_parent.MeasureTime, sees the new measurement. Next and
        ' Previous keep the same order.
        m_parent.TestMeasure(m_measureMgr.Measure())
        UpdateDisplay()
    End Sub

    ''' <summary>
    ''' The name is bracketed because Next is a VB keyword.
    ''' </summary>
    Public Sub [Next]()
        m_parent.TestMeasure(m_measureMgr.MeasureNext())
        UpdateDisplay()
    End Sub

    Public Sub Previous()
        m_parent.TestMeasure(m_measureMgr.MeasurePrevious())
        UpdateDisplay()
    End Sub

    Public Sub UpdateDisplay()
        RaiseUpdate(UPDATE_TYPE.ALL)
    End Sub

    Public Sub UpdateRegion()
        RaiseUpdate(UPDATE_TYPE.Region)
    End Sub

    ''' <summary>
    ''' While set, the image window follows every new image of the camera.
    ''' </summary>
    Public Property ThroughMode() As Boolean
        Get
            Return m_throughMode
        End Get
        Set(ByVal value As Boolean)
            ' Assigning the current value raises no update.
            If m_throughMode = value Then Exit Property
            m_throughMode = value
            ' Through mode affects the check button and the through flag of the image window, so
            ' both ToolBar and Region are raised (2 Or 4 = 6).
            RaiseUpdate(UPDATE_TYPE.ToolBar Or UPDATE_TYPE.Region)
        End Set
    End Property

    Public Property ToolStripImageSize() As Size
        Get
            Return m_toolStripIconSize
        End Get
        Set(ByVal value As Size)
            If m_toolStripIconSize = value Then Exit Property
            m_toolStripIconSize = value
            RaiseUpdate(UPDATE_TYPE.ToolBar)
        End Set
    End Property

    Public ReadOnly Property Result() As TestMeasureResult
        Get
            ' The pane holds no result of its own; it shows whatever the main presenter last
            ' stored.
            Return m_parent.MeasureTime
        End Get
    End Property

    Public ReadOnly Property ImageIndex() As Integer
        Get
            ' A negative index makes the view leave out the "#n" prefix.
            Return m_measureMgr.ImageIndex
        End Get
    End Property

    Public ReadOnly Property DisplayUnitNo() As Integer
        Get
            Return m_parent.SelectedUnitNo
        End Get
    End Property

    Public ReadOnly Property SubNo() As Integer
        Get
            Return m_subNo
        End Get
    End Property

    Public ReadOnly Property IsUnitEditing() As Boolean
        Get
            Return m_parent.IsUnitEditing
        End Get
    End Property

End Class
