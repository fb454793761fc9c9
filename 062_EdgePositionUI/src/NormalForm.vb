' A designer-generated partial Windows Forms screen built on ProcItemForm, declaring the
' WithEvents custom controls it shows, several with a paired "Mono" counterpart. The constructor
' builds those controls, and Dispose releases the designer's component container before handing
' off to the base form. Private fields hold a help page name, integer sub-number constants, and
' flag and counter state that start as 0 or False.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' The WithEvents control fields start as Nothing, so InitializeComponent has to run here
    ''' before any handler or other code reads them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is False when the call comes from the finalizer, and other managed
        ' objects must not be touched then. The components field can also still be Nothing, so
        ' both checks guard the call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs in both the True and the False case, so the form's own resources
        ' are freed even when the container was skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these with WithEvents lets Handles clauses attach to them, and reassigning one of
    ''' them moves its handlers to the new control.
    ''' </summary>
    Friend WithEvents numEdgeNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents numEdgeNoMono As FZ_CustomControl.ValueSetControl
    Friend WithEvents picBtnBG1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnMeassure As FZ_CustomControl.ImageButton
    Friend WithEvents lblMeassurement As FZ_CustomControl.LabelEx
    Friend WithEvents btnMeassureMono As FZ_CustomControl.ImageButton
    Friend WithEvents lblMeassurementMono As FZ_CustomControl.LabelEx
    Friend WithEvents grpAreaPara As FZ_CustomControl.GroupPanel
    Friend WithEvents chkCounterclockwise As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblMeasureMode As FZ_CustomControl.LabelEx
    Friend WithEvents grpMeasureType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoDiff As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoProj As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMonoDetectMode3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMonoDetectMode5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMonoDetectMode4 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpDiff As FZ_CustomControl.GroupPanel
    Friend WithEvents grpProj As FZ_CustomControl.GroupPanel
    Friend WithEvents lblFilterStrengthMono As FZ_CustomControl.LabelEx
    Friend WithEvents sldfilterStrength As FZ_CustomControl.SliderSet
    Friend WithEvents LabelEx13 As FZ_CustomControl.LabelEx
    Friend WithEvents sldfilterStrengthMono As FZ_CustomControl.SliderSet
    Friend WithEvents limEdgeLevel As FZ_CustomControl.LimitSlider
    Friend WithEvents lblUpper As FZ_CustomControl.LabelEx
    Friend WithEvents lblLower As FZ_CustomControl.LabelEx
    Friend WithEvents limEdgeLevelMono As FZ_CustomControl.LimitSlider
    Friend WithEvents lblUpperMono As FZ_CustomControl.LabelEx
    Friend WithEvents lblLowerMono As FZ_CustomControl.LabelEx
    Friend WithEvents picBtnBG2 As System.Windows.Forms.PictureBox
    Friend WithEvents grpOutPutValue As FZ_CustomControl.GroupPanel
    Friend WithEvents chkOutPutCoordinate As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblOutPutValueY As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueX As FZ_CustomControl.LabelEx
    Friend WithEvents lblY As FZ_CustomControl.LabelEx
    Friend WithEvents lblX As FZ_CustomControl.LabelEx
    Friend WithEvents grpRefUnit As FZ_CustomControl.GroupPanel
    Friend WithEvents ucbRefUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents grpRefType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoRefUnitType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoRefDirectType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnMeasureRef As FZ_CustomControl.ImageButton
    Friend WithEvents grpReference As FZ_CustomControl.GroupPanel
    Friend WithEvents lblPosition As FZ_CustomControl.LabelEx
    Friend WithEvents stdsetReference As FZ_CustomControl.StandardSet
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

    ''' <summary>
    ''' Only this constant names the help page, so the page name changes in one place.
    ''' </summary>
    Private Const HELPFILE As String = "msr_pos.html"

    Private MonoColor As Integer = 0
    Private dispAllTab As Boolean = False

    Private bBackGFlg As Boolean = False
    Private bBackGFlgOnOff As Boolean = False

    ''' <summary>
    ''' These four sub numbers are fixed at compile time. SUBNO_COMMON and SUBNO_REFPOINT_UNIT
    ''' differ by 16, and SUBNO_ORIGINAL and SUBNO_MEASUREPARAM differ by 1.
    ''' </summary>
    Private Const SUBNO_COMMON As Integer = 10000
    Private Const SUBNO_ORIGINAL As Integer = 100000
    Private Const SUBNO_REFPOINT_UNIT As Integer = 10016
    Private Const SUBNO_MEASUREPARAM As Integer = 100001

    Private _updateFlag As Integer = 0
End Class
