' Stand-in for the controller SDK's control library (FZ_CustomControl): the figure editor of a unit figure (DataIdentNum_Figure): it holds the figure data (GetFigureData/SetFigureData), writes them to the unit figure when set and reads them in UpdateTargetData; the user draws them on its image window (FigureSetControl.Editor.vb).
Partial Public Class FigureSetControl
    Inherits UserControl

    ''' <summary>Ident of the unit data this control shows and edits ("" for none).</summary>
    Public Property DataIdent As String = ""
    Public Property DataType As DATATYPE
    ''' <summary>Unit of the data; -1 for the unit of the form the control sits on.</summary>
    Public Property UnitNo As Integer = -1
    ''' <summary>Ident of the form text that becomes the caption ("" for none).</summary>
    Public Property TextIdent As String = ""
    ''' <summary>Image window redrawn after the user changes the value.</summary>
    Public Property RefreshWindow As Control
    ''' <summary>True: reading the unit data in UpdateTargetData raises no change event.</summary>
    Public Property StopChangeEvent As Boolean = True
    Public Property TransparentBackground As Boolean

    ''' <summary>The figure shapes the editor offers.</summary>
    Public Enum Mode
        RECTANGLE
        CIRCLE
        ELLIPSE
        POLYGON
    End Enum

    ''' <summary>Number of the unit figure edited.</summary>
    Public Property DataIdentNum_Figure As Integer
    Public Property CautionMessage As String = ""
    Public Property CautionMessageFont As Font
    Public Property UnregisteredMessage As String = ""
    ''' <summary>True: no Delete button (the figure can't be removed).</summary>
    Public Property DeleteDisable As Boolean
        Get
            Return _deleteDisable
        End Get
        Set(ByVal value As Boolean)
            _deleteDisable = value
            btnDelete.Visible = Not value
        End Set
    End Property
    Public Property ExclusionMode As Boolean
    ''' <summary>Kinds the unit figure may take (FIG_TYPE.SHOW_* flags): the shapes the editor offers.</summary>
    Public Property FigureKind As Integer
        Get
            Return _figureKind
        End Get
        Set(ByVal value As Integer)
            _figureKind = value
            ShowShapes()
        End Set
    End Property
    Public Property FigureMax As Integer = 1
    Public Property LineArrowMode As Boolean
    Public Property NotOnlyFigureEnabled As Boolean
    Public Property OrNotEnabled As Boolean
    Public Property SelectedIndex As Integer
    ''' <summary>The image window the figures are drawn on.</summary>
    Public Property ImageWindow As SetupImageWindow
        Get
            Return _window
        End Get
        Set(ByVal value As SetupImageWindow)
            If _window IsNot Nothing Then _window.Invalidate()
            _window = value
            If _window IsNot Nothing Then _window.Invalidate()
        End Set
    End Property
    ''' <summary>Circle drawing mode; one value for all editors, as the files also read it through the class name.</summary>
    Public Shared Property CircleMode As Global.FZ_CustomControl.CircleMode

    Public Event FigureChanged As EventHandler
    Public Event FigureCanceled As EventHandler
    Public Event ModeChanged(ByVal sender As Object, ByVal e As FigEditModeEventArgs)

    Private _figure() As Integer = New Integer() {0}
    Private _editing As Boolean
    Private _figureKind As Integer
    Private _deleteDisable As Boolean
    Private WithEvents lblCaution As New Label()

    Public Sub New()
        lblCaution.Dock = DockStyle.Fill
        lblCaution.ForeColor = Color.Red
        Me.Controls.Add(lblCaution)
        ' Docked last, the caution fills what the buttons leave.
        lblCaution.BringToFront()
    End Sub

    ''' <summary>Number of figures in the figure data (the high word of its first word).</summary>
    Public ReadOnly Property FigCount As Integer
        Get
            If _figure Is Nothing OrElse _figure.Length = 0 Then Return 0
            Return (_figure(0) >> 16) And &HFFFF
        End Get
    End Property

    ''' <summary>Copies the figure data held.</summary>
    Public Sub GetFigureData(ByRef figure() As Integer)
        figure = CType(_figure.Clone(), Integer())
    End Sub

    ''' <summary>Takes new figure data, writes them to the unit figure and raises FigureChanged.</summary>
    Public Sub SetFigureData(ByVal figure() As Integer)
        If figure Is Nothing Then figure = New Integer() {0}
        _figure = CType(figure.Clone(), Integer())
        Dim u As Integer = ResolveUnitNo(Me, UnitNo)
        If u >= 0 Then FZ_FormBase.FZ_FormBase.SetUnitFigure(u, DataIdentNum_Figure, _figure)
        lblCaution.Text = ""
        RefreshAfterChange(If(RefreshWindow, ImageWindow))
        If Updating = 0 Then RaiseEvent FigureChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Reads the unit figure.</summary>
    Public Function UpdateTargetData() As Integer
        Dim u As Integer = ResolveUnitNo(Me, UnitNo)
        If u < 0 Then Return 0
        Dim figType As Integer
        Dim fig() As Integer = New Integer() {0}
        If FZ_FormBase.FZ_FormBase.GetUnitFigure(u, DataIdentNum_Figure, figType, fig) = 0 AndAlso fig IsNot Nothing Then _figure = fig
        RefreshAfterChange(ImageWindow)
        Return 0
    End Function

    ''' <summary>Shows the caution message (no figure yet).</summary>
    Public Sub Caution()
        lblCaution.Text = CautionMessage
    End Sub

    ''' <summary>Switches between viewing and editing the figure; raises ModeChanged. Leaving drops a figure half drawn.</summary>
    Public Sub SwitchEditMode()
        _editing = Not _editing
        If _editing Then
            _active = Me
        Else
            _drawing = Nothing
            If _active Is Me Then _active = Nothing
        End If
        RefreshAfterChange(ImageWindow)
        RaiseEvent ModeChanged(Me, New FigEditModeEventArgs(CType(If(_editing, 1, 0), FigEditMode)))
    End Sub
End Class
