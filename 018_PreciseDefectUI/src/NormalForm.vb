' Holds the Windows Forms designer half of NormalForm, a screen derived from
' ProcItemForm.ProcItemForm whose custom controls cover region display, masks, free-hand editing
' and display settings. The constructor runs InitializeComponent to build the controls. Dispose
' releases the shared components container before passing control to the base form. The constants
' define return codes and special-mask sub-numbers. The private flags start False, or at the
' size-error code, until other code changes them.
Imports FZ_CustomControl
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose call (disposing True); on the
        ' finalizer path, managed objects may already have been collected and must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the inherited form always frees its own resources,
        ' even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events, and reassigning
    ''' a field moves those handlers to the new control; Friend keeps the controls reachable from
    ''' other code in the assembly.
    ''' </summary>
    Friend WithEvents chkDispRegion As FZ_CustomControl.CheckBoxEx
    Friend WithEvents rdoDispRegionHigh As FZ_CustomControl.RadioButtonEx
    Friend WithEvents tabMask As System.Windows.Forms.TabPage
    Friend WithEvents grpMaskSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents btnFreeHandEdit As FZ_CustomControl.ImageButton
    Friend WithEvents sliDilateErosion As FZ_CustomControl.SliderSet
    Friend WithEvents chkMaskReverse As FZ_CustomControl.CheckBoxEx
    Friend WithEvents btnMaskClear As FZ_CustomControl.ImageButton
    Friend WithEvents figSetMask As FZ_CustomControl.FigureSetControl
    Friend WithEvents grpShowSet As FZ_CustomControl.GroupPanel
    Friend WithEvents cbRegionColor As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblRegionColor As FZ_CustomControl.LabelEx
    Friend WithEvents chkchoose As FZ_CustomControl.ComboBoxEx
    Friend WithEvents ImageDisplay As FZ_CustomControl.LabelEx
    Friend WithEvents pnlFreeHandEdit As FZ_CustomControl.GroupPanel
    Friend WithEvents lblFreeHandEdit2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblFreeHandEdit1 As FZ_CustomControl.LabelEx
    Friend WithEvents grpFreeHandEdit As FZ_CustomControl.GroupPanel
    Friend WithEvents ValSetFreeHandEdit As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblValFreeHandEdit As FZ_CustomControl.LabelEx
    Friend WithEvents rdoFreeHandEditNOT As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoFreeHandEditOR As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnFreeHandEditFinish As FZ_CustomControl.ImageButton
    Friend WithEvents grpStaticMask As FZ_CustomControl.GroupPanel
    Friend WithEvents grpManualSet As FZ_CustomControl.GroupPanel
    Friend WithEvents lblSelectedRegionType As FZ_CustomControl.LabelEx
    Friend WithEvents lblRegion As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel4 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdDeleteOR As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdDeleteNOT As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnMaskUndo As FZ_CustomControl.ImageButton
    Friend WithEvents btnMaskEdit As FZ_CustomControl.ImageButton
    Friend WithEvents grpStaticImgMask As FZ_CustomControl.GroupPanel
    Friend WithEvents lblStaticErrorMes As FZ_CustomControl.LabelEx
    Friend WithEvents vscStaticImageNum As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblStaticUnitNo As FZ_CustomControl.LabelEx
    Friend WithEvents ucbStaticMaskUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents lalStaticImgNo As FZ_CustomControl.LabelEx
    Friend WithEvents rdImgMask As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdAnyMask As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpMask As FZ_CustomControl.GroupPanel
    Friend WithEvents chkMaskSet As FZ_CustomControl.CheckBoxEx
    Friend WithEvents rdStaticMask As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdDynamicMask As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpDynMask As FZ_CustomControl.GroupPanel
    Friend WithEvents lblDynErrorMes As FZ_CustomControl.LabelEx
    Friend WithEvents vscDynImageNum As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblDynUnitNo As FZ_CustomControl.LabelEx
    Friend WithEvents lalDynImgNo As FZ_CustomControl.LabelEx
    Friend WithEvents ucbDynMaskUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents colorsetMaskMake As FZ_CustomControl.ColorSetControl
    Friend WithEvents LabelEx10 As FZ_CustomControl.LabelEx
    Friend WithEvents lblLowerAreaValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblMakeMaskCaution As FZ_CustomControl.LabelEx
    Friend WithEvents lblMemoryError As FZ_CustomControl.LabelEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

    '定数定義
    Private Const HELPFILE As String = "msr_hiper_defect.html"

    Private DrawFigureFlag As Boolean = False        '図形描画フラグ
    Private DrawFlag As Boolean = False
    Private bInit As Boolean = False

    '戻り値定数
    Private Const IMAGEERROR As Integer = -10        '例外発生
    Private Const NORMAL As Integer = 0              '正常
    Private Const SIZE_ERROR As Integer = -1         'パラメータサイズエラー

    ''' <summary>
    ''' Starts at SIZE_ERROR (-1), so it reports a parameter size error until code sets it to NORMAL
    ''' (0) or IMAGEERROR (-10).
    ''' </summary>
    Private flag As Integer = SIZE_ERROR             'エラーフラグ
    '特殊マスク用サブNo(SubNo:SUBNO_COMMON+区分+機能)
    Private Const SUBNO_COMMON As Integer = 10000                       '汎用
    ''' <summary>
    ''' Sub-numbers follow the scheme in the comment above: SUBNO_COMMON plus a category plus a
    ''' function, so SUBNO_MASKIMAGE is 10000 + 20000 = 30000.
    ''' </summary>
    Private Const SUBNO_MASKIMAGE As Integer = SUBNO_COMMON + 20000     '特殊マスク
    Private Const SUBNO_MASKIMAGE_REGION As Integer = 2                 '領域
    ''' <summary>
    ''' The binarization category adds 256 to the mask base, giving 30256.
    ''' </summary>
    Private Const SUBNO_MASKIMAGE_BIN As Integer = SUBNO_MASKIMAGE + 256 '二値化
    ''' <summary>
    ''' The function values 2, 32, 512, 1024, 2048 and 4096 are distinct powers of two, so any sum
    ''' of them alone is unique; for example, 512 + 4096 = 4608 can only mean measurement range plus
    ''' defect.
    ''' </summary>
    Private Const SUBNO_MASKIMAGE_RESULT As Integer = 32                '結果
    Private Const SUBNO_MASKIMAGE_MEASAREA As Integer = 512             '測定範囲
    Private Const SUBNO_MASKIMAGE_COLORDIFF As Integer = 1024           '色差
    Private Const SUBNO_MASKIMAGE_ELEM As Integer = 2048                '要素
    Private Const SUBNO_MASKIMAGE_DEFECT As Integer = 4096              '欠陥

    ''' <summary>
    ''' InitializeComponent runs first so that every control field is assigned before the form is
    ''' used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
