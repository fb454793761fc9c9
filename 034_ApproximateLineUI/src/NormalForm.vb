' Declares the controls and constants of a settings form derived from ProcItemForm. The form holds
' two sets of up to eight X/Y point boxes, a single extra point, method and function choices,
' noise-cancel options and an image window. Every control sits in a WithEvents field, so Handles
' clauses bind to whatever instance the field currently holds. The constructor must run
' InitializeComponent before any field is read, since each is Nothing until then. calcBoxList is a
' 2 × 16 array with bounds 0–1 and 0–15, giving 32 slots, the same count as the X/Y boxes for
' points 0–7 and 100–107; it starts empty.
Imports FZ_CustomControl
Imports UsefulData_UI.MaxResourceData.USEFULDATA
Imports UsefulData_UI.UserConstantForm.ItemnameLangKey_UC
Imports MathCheck

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The tab pages are declared out of numeric order (tabMenu2 before tabMenu1). Field order has
    ''' no effect on layout or tab order, which come from the order controls are added to their
    ''' parents.
    ''' </summary>
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu2 As System.Windows.Forms.TabPage
    Friend WithEvents grpParamLine As FZ_CustomControl.GroupPanel
    ''' <summary>
    ''' Each first-set point row shares its index across lblP, lblX and lblY, for example lblP3,
    ''' lblX3 and lblY3. The rows run from 0 to 7, which is eight rows and matches MAX_POINTS.
    ''' </summary>
    Friend WithEvents lblY7 As FZ_CustomControl.LabelEx
    Friend WithEvents lblX7 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP7 As FZ_CustomControl.LabelEx
    Friend WithEvents lblY6 As FZ_CustomControl.LabelEx
    Friend WithEvents lblX6 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP6 As FZ_CustomControl.LabelEx
    Friend WithEvents lblY5 As FZ_CustomControl.LabelEx
    Friend WithEvents lblX5 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP5 As FZ_CustomControl.LabelEx
    Friend WithEvents lblY4 As FZ_CustomControl.LabelEx
    Friend WithEvents lblX4 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP4 As FZ_CustomControl.LabelEx
    Friend WithEvents lblY3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblX3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblY2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblX2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblY1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblX1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblY0 As FZ_CustomControl.LabelEx
    Friend WithEvents lblX0 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' Sixteen CalculationBox fields, one X and one Y box for each of points 0 to 7, with the same
    ''' index as the labels above.
    ''' </summary>
    Friend WithEvents calY2 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX2 As FZ_CustomControl.CalculationBox
    Friend WithEvents calY1 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX1 As FZ_CustomControl.CalculationBox
    Friend WithEvents calY0 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX0 As FZ_CustomControl.CalculationBox
    Friend WithEvents calY7 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX7 As FZ_CustomControl.CalculationBox
    Friend WithEvents calY6 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX6 As FZ_CustomControl.CalculationBox
    Friend WithEvents calY5 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX5 As FZ_CustomControl.CalculationBox
    Friend WithEvents calY4 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX4 As FZ_CustomControl.CalculationBox
    Friend WithEvents calY3 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX3 As FZ_CustomControl.CalculationBox
    Friend WithEvents lblP0 As FZ_CustomControl.LabelEx
    Friend WithEvents lblPoints As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' rdoCalc and rdoUnit are the first set's method options. The second set repeats them as
    ''' rdoCalc1 and rdoUnit1, with valPoints1 alongside valPoints.
    ''' </summary>
    Friend WithEvents rdoCalc As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoUnit As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpMethod As FZ_CustomControl.GroupPanel
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents tabMenu3 As System.Windows.Forms.TabPage
    Friend WithEvents tabMenu4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The second set uses suffix 1 for its groups and method controls and the 100 series for its
    ''' points, calX100–calX107 and calY100–calY107, again eight pairs. The generic LabelEx3 to
    ''' LabelEx25 fields follow the same two-labels-then-lblP pattern as lblY7, lblX7, lblP7 in the
    ''' first set, so they keep positional rather than descriptive names.
    ''' </summary>
    Friend WithEvents grpParamLine1 As FZ_CustomControl.GroupPanel
    Friend WithEvents GroupPanel2 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoUnit1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoCalc1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblMethod1 As FZ_CustomControl.LabelEx
    Friend WithEvents valPoints1 As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblPoints1 As FZ_CustomControl.LabelEx
    Friend WithEvents calY107 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX107 As FZ_CustomControl.CalculationBox
    Friend WithEvents calY106 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX106 As FZ_CustomControl.CalculationBox
    Friend WithEvents calY105 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX105 As FZ_CustomControl.CalculationBox
    Friend WithEvents calY104 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX104 As FZ_CustomControl.CalculationBox
    Friend WithEvents calY103 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX103 As FZ_CustomControl.CalculationBox
    Friend WithEvents calY102 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX102 As FZ_CustomControl.CalculationBox
    Friend WithEvents calY101 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX101 As FZ_CustomControl.CalculationBox
    Friend WithEvents calY100 As FZ_CustomControl.CalculationBox
    Friend WithEvents calX100 As FZ_CustomControl.CalculationBox
    Friend WithEvents LabelEx3 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx4 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP107 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx6 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx7 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP106 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx9 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx10 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP105 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx12 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx13 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP104 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx15 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx16 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP103 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx18 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx19 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP102 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx21 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx22 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP101 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx24 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx25 As FZ_CustomControl.LabelEx
    Friend WithEvents lblP100 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' Three mutually exclusive choices (rdoLine, rdoCrossAngle, rdoDistance) live in grpFunction.
    ''' grpParamPoint separately holds one point, calXP0 and calYP0, which is outside both
    ''' eight-point sets.
    ''' </summary>
    Friend WithEvents grpFunction As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoDistance As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoCrossAngle As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoLine As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpParamPoint As FZ_CustomControl.GroupPanel
    Friend WithEvents calYP0 As FZ_CustomControl.CalculationBox
    Friend WithEvents calXP0 As FZ_CustomControl.CalculationBox
    Friend WithEvents LabelEx28 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx29 As FZ_CustomControl.LabelEx
    Friend WithEvents tabMenu5 As System.Windows.Forms.TabPage
    Friend WithEvents coorsetpos As FZ_CustomControl.CoordinateSetControl
    ''' <summary>
    ''' There are two noise-cancel blocks. The first uses rdoFNC, rdoDoNot and valFncRata, and the
    ''' second uses the suffix 2 (rdoFNC2, rdoDoNot2, valFncRata2) rather than the suffix 1 used
    ''' elsewhere. Any code pairing the two sets must allow for this mismatch.
    ''' </summary>
    Friend WithEvents grpNoiseCancel As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoDoNot As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoFNC As FZ_CustomControl.RadioButtonEx
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblFncRate As FZ_CustomControl.LabelEx
    Friend WithEvents valFncRata As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblMethod As FZ_CustomControl.LabelEx
    Friend WithEvents valPoints As FZ_CustomControl.ValueSetControl
    Friend WithEvents GroupPanel7 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblFncRate1 As FZ_CustomControl.LabelEx
    Friend WithEvents valFncRata2 As FZ_CustomControl.ValueSetControl
    Friend WithEvents GroupPanel8 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoDoNot2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoFNC2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblNoiseCancel1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblNoiseCancel As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' The toolstrip is a separate field from imgMain, so linking the two depends on how they are
    ''' set up, not on the field declaration.
    ''' </summary>
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

#Region "定数"
    ''' <summary>
    ''' 最大ポイント数
    ''' </summary>
    ''' <remarks></remarks>
    Const MAX_POINTS As Integer = 8

    ''' <summary>
    ''' 10000 is not a power of two, so unlike the three values below it is not a single bit.
    ''' </summary>
    Private Const SUBNO_COMMON As Integer = 10000 '近似線・近似点共通

    ' 位置整合処理 共通引数追加
    Private Const SUBNO_COMMON_APPROLINE0 As Integer = 256 '近似線0　共通
    ''' <summary>
    ''' 256 and 512 are single bits (2^8 and 2^9), and 1024 below is 2^10. Any Or of these three
    ''' values keeps each one testable with And.
    ''' </summary>
    Private Const SUBNO_COMMON_APPROLINE1 As Integer = 512 '近似線1　共通

    Private Const SUBNO_COMMON_APPROPOINT As Integer = 1024 ' 近似点0
#End Region

#Region "A-30_HW 機能"
    ''前回から増えた必須設定の膜厚点リスト
    Private calcBoxList(1, 15) As CalculationBox
#End Region

    ''' <summary>
    ''' VB runs the implicit MyBase.New() of ProcItemForm before this body. InitializeComponent must
    ''' then run before anything touches the WithEvents fields, which are all Nothing until it
    ''' assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, so managed components are released
        ' only then and not on the finalizer path. components stays Nothing when no component
        ' needed a container, and the check avoids a NullReferenceException in that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths and comes last, so the base form's own cleanup happens
        ' after this class's components are released.
        MyBase.Dispose(disposing)
    End Sub

End Class
