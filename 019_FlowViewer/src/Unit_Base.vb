''' <summary>
''' Models one unit of the flow: its number, type, title, nesting level, enclosing folder, successor
''' unit numbers, child units, and its grid area and layer. Setting UnitTitle or UnitType rebuilds
''' the truncated UnitString from the current number, type and title, while setting UnitNo does not.
''' Set UnitNo before the title or type, or the string keeps the old number. Drawing and region
''' updates are no-op overridables for derived unit kinds, and every instance must be built with its
''' parent form.
''' </summary>
Public Class Unit_Base
    Protected Const NORMAL_TITLE_LEFT As Integer = 27
    Protected Const NORMAL_TITLE_TOP As Integer = 6

    Protected Const BRUNCH_TITLE_LEFT As Integer = 27
    Protected Const BRUNCH_TITLE_TOP As Integer = 14

    ''' <summary>
    ''' Display-width budgets passed to GetSeparateSubString: 18 for most units, 15 for folder-like
    ''' units, and 3 held back for "...".
    ''' </summary>
    Protected Const NORMAL_STRING_LENGTH As Integer = 18

    Protected Const FOLDER_STRING_LENGTH As Integer = 15

    Protected Const ELLIPSIS_STRING_LENGTH As Integer = 3

    ''' <summary>
    ''' DrawMaskIcon draws its disc with a diameter of MASK_RADIUS/2, that is 12.5 pixels.
    ''' </summary>
    Protected Const MASK_RADIUS As Integer = 25

    'unit type
    Public Enum UNIT_TYPE
        TYPE_NORMAL
        TYPE_BRANCH
        TYPE_FOLDER
        TYPE_FOLDER_ED
        TYPE_PARALLELIZE
        TYPE_PARALLELIZE_ED
        TYPE_PARALLELIZETASK
        TYPE_END
        ''' <summary>
        ''' Set explicitly to 99; the other members run 0 to 7 in declaration order.
        ''' </summary>
        TYPE_OTHER = 99
    End Enum

    'UnitDiable
    Public Const DISABLED_FLAG As Integer = 1

    Private _unitNo As Integer
    Property UnitNo() As Integer
        Get
            Return _unitNo
        End Get
        Set(ByVal Value As Integer)
            _unitNo = Value
        End Set
    End Property

    Private _unitIdent As String
    Property UnitIdent() As String
        Get
            Return _unitIdent
        End Get
        Set(ByVal Value As String)
            _unitIdent = Value
        End Set
    End Property

    Private _unitTitle As String
    Property UnitTitle() As String
        Get
            Return _unitTitle
        End Get
        Set(ByVal Value As String)
            _unitTitle = Value

            ' Rebuilds the display text at once, using whatever _unitNo and _unitType hold right
            ' now.
            UpdateUnitString()
        End Set
    End Property

    Private _unitJudge As Integer
    Property UnitJudge() As Integer
        Get
            Return _unitJudge
        End Get
        Set(ByVal Value As Integer)
            _unitJudge = Value
        End Set
    End Property

    Private _unitType As UNIT_TYPE
    Property UnitType() As UNIT_TYPE
        Get
            Return _unitType
        End Get
        Set(ByVal Value As UNIT_TYPE)
            _unitType = Value

            UpdateUnitString()
        End Set
    End Property

    Private _iconImage As Image = Nothing
    Property IconImage() As Image
        Get
            Return _iconImage
        End Get
        Set(ByVal Value As Image)
            _iconImage = Value
        End Set
    End Property

    Private _selected As Boolean = False
    Property Selected() As Boolean
        Get
            Return _selected
        End Get
        Set(ByVal Value As Boolean)
            _selected = Value
        End Set
    End Property

    Private _unitLevel As Integer
    Property UnitLevel() As Integer
        Get
            Return _unitLevel
        End Get
        Set(ByVal Value As Integer)
            _unitLevel = Value
        End Set
    End Property

    Private _nextUnitNo As New List(Of Integer)
    ''' <summary>
    ''' Successor unit numbers. The setter swaps in a new list instance, and AddNextUnitNo appends
    ''' to whichever list is current.
    ''' </summary>
    Property NextUnitNo() As List(Of Integer)
        Get
            Return _nextUnitNo
        End Get
        Set(ByVal Value As List(Of Integer))
            _nextUnitNo = Value
        End Set
    End Property
    Sub AddNextUnitNo(ByVal value As Integer)
        _nextUnitNo.Add(value)
    End Sub

    'The property only uses in case of Unit_Branch
    Private _branchCount As Integer
    Property BranchCount() As Integer
        Get
            Return _branchCount
        End Get
        Set(ByVal Value As Integer)
            _branchCount = Value
        End Set
    End Property

    ''' <summary>
    ''' From Judge_End, set the Folder_No of senior Folder
    ''' Used to determine if an unit is in a folder
    ''' </summary>
    ''' <remarks></remarks>
    Private _seniorFolderNo As Integer
    ''' <summary>
    ''' GetSpecifyLvlFolderNo follows this number upward one level per step.
    ''' </summary>
    Property SeniorFolderNo() As Integer
        Get
            Return _seniorFolderNo
        End Get
        Set(ByVal Value As Integer)
            _seniorFolderNo = Value
        End Set
    End Property

    Private _unitAreaNo As Integer
    Property UnitAreaNo() As Integer
        Get
            Return _unitAreaNo
        End Get
        Set(ByVal Value As Integer)
            _unitAreaNo = Value
        End Set
    End Property

    Private _unitLayerNo As Integer
    Property UnitLayerNo() As Integer
        Get
            Return _unitLayerNo
        End Get
        Set(ByVal Value As Integer)
            _unitLayerNo = Value
        End Set
    End Property

    Private _unitWidth As Integer
    Property UnitWidth() As Integer
        Get
            Return _unitWidth
        End Get
        Set(ByVal Value As Integer)
            _unitWidth = Value
        End Set
    End Property

    Private _unitHeight As Integer
    Property UnitHeight() As Integer
        Get
            Return _unitHeight
        End Get
        Set(ByVal Value As Integer)
            _unitHeight = Value
        End Set
    End Property

    Private _unitEnable As Boolean
    Property UnitEnable() As Boolean
        Get
            Return _unitEnable
        End Get
        Set(ByVal Value As Boolean)
            _unitEnable = Value
        End Set
    End Property

    Private _positionX As Integer
    Property PositionX() As Integer
        Get
            Return _positionX
        End Get
        Set(ByVal Value As Integer)
            _positionX = Value
        End Set
    End Property

    Private _positionY As Integer
    Property PositionY() As Integer
        Get
            Return _positionY
        End Get
        Set(ByVal Value As Integer)
            _positionY = Value
        End Set
    End Property

    Private _unitDisabled As Integer
    Property UnitDisabled() As Integer
        Get
            Return _unitDisabled
        End Get
        Set(ByVal Value As Integer)
            _unitDisabled = Value
        End Set
    End Property

    Private _unitAreaEndNo As Integer
    Property UnitAreaEndNo() As Integer
        Get
            Return _unitAreaEndNo
        End Get
        Set(ByVal Value As Integer)
            _unitAreaEndNo = Value
        End Set
    End Property

    Private _unitLayerEndNo As Integer
    Property UnitLayerEndNo() As Integer
        Get
            Return _unitLayerEndNo
        End Get
        Set(ByVal Value As Integer)
            _unitLayerEndNo = Value
        End Set
    End Property

    Private _folderEndNo As Integer
    Property FolderEndNo() As Integer
        Get
            Return _folderEndNo
        End Get
        Set(ByVal Value As Integer)
            _folderEndNo = Value
        End Set
    End Property

    Private _expandFlag As Integer
    Property ExpandFlag() As Integer
        Get
            Return _expandFlag
        End Get
        Set(ByVal Value As Integer)
            _expandFlag = Value
        End Set
    End Property

    Private _unitList As New List(Of Unit_Base)
    Property UnitList() As List(Of Unit_Base)
        Get
            Return _unitList
        End Get
        Set(ByVal Value As List(Of Unit_Base))
            _unitList = Value
        End Set
    End Property
    Sub AddUnitList(ByVal value As Unit_Base)
        _unitList.Add(value)
    End Sub

    Private _expandArea As Integer
    Property ExpandArea() As Integer
        Get
            Return _expandArea
        End Get
        Set(ByVal Value As Integer)
            ' Only grows: values not larger than the stored one are ignored. Setting 3 then 2
            ' leaves 3, until ClearExpandData resets it to 0.
            If Value > _expandArea Then
                _expandArea = Value
            End If
        End Set
    End Property

    Private _expandLayer As Integer
    Property ExpandLayer() As Integer
        Get
            Return _expandLayer
        End Get
        Set(ByVal Value As Integer)
            ' Same keep-the-maximum rule as ExpandArea.
            If Value > _expandLayer Then
                _expandLayer = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only way to lower ExpandArea and ExpandLayer, because their setters never decrease them.
    ''' </summary>
    Sub ClearExpandData()   'Nanckaga minus data 
        _expandArea = 0
        _expandLayer = 0
    End Sub

    Protected UnitString As String

#Region "Constructor"
    ''' <summary>
    ''' Private, so every instance, including derived ones, must be built through New(parentForm).
    ''' </summary>
    Private Sub New()
    End Sub

    Protected m_parentForm As FlowViewerForm = Nothing
    Sub New(ByVal parentForm As FlowViewerForm)
        m_parentForm = parentForm
    End Sub
#End Region

    ''' <summary>
    ''' No drawing here; derived unit kinds supply their own.
    ''' </summary>
    Overridable Sub DrawUnit(ByRef graphic As Graphics, ByVal location As Point, Optional ByVal pnlWidth As Integer = 0 _
                             , Optional ByVal pnlHeight As Integer = 0)

    End Sub
    Sub UpdateUnitString()

        If _unitNo = -1 Then ''''''''''Start_Endの-1を対応
            ' No number prefix is added, so the title alone gets the normal width of 18.
            UnitString = GetSeparateSubString(_unitTitle, NORMAL_STRING_LENGTH, ELLIPSIS_STRING_LENGTH)
            Exit Sub
        End If

        ' Folder, parallelize and parallelize-task units get 15 instead of 18. Example: unit 12
        ' titled "Measure temperature" gives "12.Measure temperature", 22 wide, which becomes
        ' "12.Measure temp..." under the 18 budget.
        If _unitType = UNIT_TYPE.TYPE_FOLDER Or _
            _unitType = UNIT_TYPE.TYPE_PARALLELIZE Or _
            _unitType = UNIT_TYPE.TYPE_PARALLELIZETASK Then
            UnitString = GetSeparateSubString(_unitNo.ToString & "." & _unitTitle, FOLDER_STRING_LENGTH, ELLIPSIS_STRING_LENGTH)
        Else
            UnitString = GetSeparateSubString(_unitNo.ToString & "." & _unitTitle, NORMAL_STRING_LENGTH, ELLIPSIS_STRING_LENGTH)
        End If
    End Sub

    ''' <summary>
    ''' Draws a gray disc with a white X over it. Note the order of the arguments: top comes before
    ''' left, while drawing uses left as x and top as y.
    ''' </summary>
    Sub DrawMaskIcon(ByRef graphic As Graphics, ByVal top As Integer, ByVal left As Integer)
        '---Evllipse
        Dim myBrush As New SolidBrush(Color.Gray)
        graphic.FillEllipse(myBrush, left, top, CSng(MASK_RADIUS / 2), CSng(MASK_RADIUS / 2))

        '---cross
        Dim myPen As New Pen(Color.White)
        ' 25/10 = 2.5, which becomes 2 on conversion to Integer because VB rounds halves to even.
        ' Both cross strokes are inset 2 pixels inside the disc's 12.5-pixel box.
        Dim lineWidth As Integer = MASK_RADIUS / 10
        myPen.Width = lineWidth
        graphic.DrawLine(myPen, left + lineWidth, top + lineWidth, CSng(left + MASK_RADIUS / 2 - lineWidth), CSng(top + MASK_RADIUS / 2 - lineWidth))
        graphic.DrawLine(myPen, left + lineWidth, CSng(top + MASK_RADIUS / 2 - lineWidth), CSng(left + MASK_RADIUS / 2 - lineWidth), top + lineWidth)
        myPen.Dispose()
        myBrush.Dispose()
    End Sub

    ''' <summary>
    ''' No-op in the base; derived units may recompute their region here.
    ''' </summary>
    Overridable Sub UpdateUnitRegion()

    End Sub

End Class
