' Declares the designer-managed part of a settings form derived from ProcItemForm.ProcItemForm. It
' holds fields for custom radio buttons, sliders, limit boxes, a list view, picture boxes and a
' context menu, along with private flags, angle buffers and fixed index constants that the rest of
' the class relies on. The constructor calls InitializeComponent to build the controls. Dispose
' releases the components container before passing disposal on to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, Handles clauses elsewhere in this partial
    ''' class can bind to their events, and the bindings move to a new control whenever a field is
    ''' reassigned.
    ''' </summary>
    Friend WithEvents rdoOutToIn As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoInToOut As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblDirection As FZ_CustomControl.LabelEx
    Friend WithEvents grpRegionData As FZ_CustomControl.GroupPanel
    Friend WithEvents limReverse As FZ_CustomControl.LimitBox
    Friend WithEvents lblReverse As FZ_CustomControl.LabelEx
    Friend WithEvents btnReverse As FZ_CustomControl.ImageButton
    Friend WithEvents listIndex As System.Windows.Forms.ListView
    Friend WithEvents clmNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmOn As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmAngle As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmMeas As System.Windows.Forms.ColumnHeader
    Friend WithEvents picStartLine As System.Windows.Forms.PictureBox
    Friend WithEvents picLine1 As System.Windows.Forms.PictureBox
    Friend WithEvents grpMeasureAreaSet As FZ_CustomControl.GroupPanel
    Friend WithEvents chkMeasureArea As FZ_CustomControl.CheckBoxEx
    Friend WithEvents figsetMeasureArea As FZ_CustomControl.FigureSetControl
    Friend WithEvents grpBeforeMeasure As FZ_CustomControl.GroupPanel
    Friend WithEvents grpDisplay As FZ_CustomControl.GroupPanel
    Friend WithEvents chkTransImage As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkFixScanWidth As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cmbKind As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblWidthType As FZ_CustomControl.LabelEx
    Friend WithEvents rdoDispDir1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDispDir0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents SliderSet3 As FZ_CustomControl.SliderSet
    Friend WithEvents grpDiff As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoMonoDetectMode3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMonoDetectMode4 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMonoDetectMode5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpProj As FZ_CustomControl.GroupPanel
    Friend WithEvents limEdgeLevel As FZ_CustomControl.LimitSlider
    Friend WithEvents lblUpper As FZ_CustomControl.LabelEx
    Friend WithEvents lblLower As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents ContextAreaEnabled2 As System.Windows.Forms.ContextMenu
    Friend WithEvents paramName As System.Windows.Forms.MenuItem
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

    ''' <summary>
    ''' A VB array bound of 10 gives 11 slots, indices 0 through 10, and the comment says each index
    ''' is fixed by a constant.
    ''' </summary>
    Private SubNo(10) As Integer                                   '各項目の番号　添え字は、定数定義している

    Private IsFigFlag As Boolean = True     'フィギュア設定する時のフラグ
    Private IsLoadFlag As Boolean = False
    Private IsSortFlag As Boolean = True
    Private IsImgUpdataFlag As Boolean = True
    Private isFixScanLine As Boolean = True
    Private dPreCount As Double = 0
    Private dPreAngle As Double = 0
    ''' <summary>
    ''' A bound of 1800 gives 1801 Double entries, indices 0 through 1800, both here and in dAngle.
    ''' </summary>
    Private dAnglePush(1800) As Double
    Private dAngle(1800) As Double
    Const SMAX As Integer = 3600

    Const FIGURE_KIND_CIRCUMFERENCE As Integer = 256

    Const REGION_TAB As Integer = 0
    Const EDGECOLOR_TAB As Integer = 1
    Const MEASURECOLOR_TAB As Integer = 2
    Const MEASUREMONO_TAB As Integer = 3
    Const JUDGEMENT_TAB As Integer = 4

    Const SUBNO_COMMON As Integer = 10000
    Const SUBNO_COMMON_REGION As Integer = 10001
    Const SUBNO_COMMON_JUDGE As Integer = 10032
    Const SUBNO_MASKIMAGE As Integer = 30001
    Const SUBNO_ORIGINAL As Integer = 100001
    ''' <summary>編集対象のスキャン本数</summary>
    Private _editScannum As Integer = 0
    ''' <summary>編集対象のノッチ幅角度</summary>
    Private _editNotchangle As Integer = 0
    ''' <summary>2重呼び出し防止フラグ</summary>
    Private _updateFlag As Integer = 0
    ''' <summary>選択された機能</summary>
    Private _jumpIdent As String = ""

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent runs, so it comes first, before
    ''' any code that touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, where managed objects must not
        ' be touched. components can also be Nothing if no component was added to the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is reached on both paths, so it always gets to release its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
