''' <summary>
''' 画面制御クラス
''' 
''' [Note]
''' ・画面描画処理はプロシージャが起動したフォームに対して書き込みを行う
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Overrides the base form's disposal so that the designer's component container is released
    ''' along with the form. The DebuggerNonUserCode attribute keeps the debugger from stepping into
    ''' this routine.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call (disposing True), not during
        ' finalization. The Nothing check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last, so this form's own container is already released before
        ' ProcItemForm releases what it holds. Leaving this call out would leave the base class's
        ' resources undisposed.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Each control is declared WithEvents, so any method with a Handles clause for it is attached
    ''' automatically whenever the field is assigned. Friend makes the controls reachable from other
    ''' code in the same assembly.
    ''' </summary>
    Friend WithEvents MenuItemTitle As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemOff As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemOn As System.Windows.Forms.MenuItem
    Friend WithEvents numEdgeNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents picEdge As System.Windows.Forms.PictureBox
    Friend WithEvents lblEdgeLevel As FZ_CustomControl.LabelEx
    Friend WithEvents lblEdgeNo As FZ_CustomControl.LabelEx
    Friend WithEvents grpDisplay As FZ_CustomControl.GroupPanel
    Friend WithEvents chkTransImage As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpAreaSet As FZ_CustomControl.GroupPanel
    Friend WithEvents grpFilterSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblScanLine As FZ_CustomControl.LabelEx
    Friend WithEvents sldFilterStrength As FZ_CustomControl.SliderSet
    Friend WithEvents grpProj As FZ_CustomControl.GroupPanel
    Friend WithEvents grpDiff As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoMonoDetectMode3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMonoDetectMode4 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMonoDetectMode5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpNoiseCansel As FZ_CustomControl.GroupPanel
    Friend WithEvents valFncRata As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblFncRata As FZ_CustomControl.LabelEx
    Friend WithEvents rdoNoiseCutFNC As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoNoiseCutOFF As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblUpper As FZ_CustomControl.LabelEx
    Friend WithEvents limEdgeLevel As FZ_CustomControl.LimitSlider
    Friend WithEvents lblLower As FZ_CustomControl.LabelEx
    Friend WithEvents sldEdgeLevel As FZ_CustomControl.SliderSet
    Friend WithEvents chkOutPutCoordinate As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpOutPutValue As FZ_CustomControl.GroupPanel
    Friend WithEvents lblOutPutValueY As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueX As FZ_CustomControl.LabelEx
    Friend WithEvents lblY As FZ_CustomControl.LabelEx
    Friend WithEvents lblX As FZ_CustomControl.LabelEx
    Friend WithEvents grpRefUnit As FZ_CustomControl.GroupPanel
    Friend WithEvents ucbRefUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents grpRefType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoRefUnitType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoRefDirectType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblNoiseCancel As FZ_CustomControl.LabelEx
    Friend WithEvents lblBrusacInlierDist As FZ_CustomControl.LabelEx
    Friend WithEvents valBrusacInlierDist As FZ_CustomControl.ValueSetControl
    Friend WithEvents chkCompMode As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblWarningMessage1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblWarningMessage2 As FZ_CustomControl.LabelEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

#Region "定数宣言"
    '-----------------------------------------------------------------------
    ' ■ Menu Tab
    '-----------------------------------------------------------------------
    Const REGION_TAB As Integer = 0               '領域設定
    ''' <summary>
    ''' The tab indices run consecutively from 0 (REGION_TAB) through 5 (JUDGEMENT_TAB), and each
    ''' tab has its own distinct value.
    ''' </summary>
    Const EDGECOLOR_TAB As Integer = 1            'エッジ色設定
    Const STDSETTING_TAB As Integer = 2           '基準位置設定
    Const MEASURECOLOR_TAB As Integer = 3         '色模様設定
    Const MEASUREMONO_TAB As Integer = 4          '単色模様設定
    Const JUDGEMENT_TAB As Integer = 5            '判定
    '-----------------------------------------------------------------------
    ' ■ Sub NO
    '-----------------------------------------------------------------------
    Const SUBNO_COMMON As Integer = 10000

    ''' <summary>
    ''' The sub numbers are spaced 16 apart from SUBNO_COMMON. For example, 10000 + 16 = 10016 and
    ''' 10000 + 32 = 10032, which leaves 15 unused numbers between consecutive constants.
    ''' </summary>
    Const SUBNO_COMMON_REF As Integer = 10016
    Const SUBNO_COMMON_JUDGE As Integer = 10032
    '-----------------------------------------------------------------------
    ' ■ 図形描画No
    '-----------------------------------------------------------------------
    Const FIGURE_NO_AREA0 As Integer = 0      '四角(領域表示)
    ''' <summary>
    ''' Figure numbers come in pairs, with each rectangle (0, 2) followed by its point (1, 3). The
    ''' second pair is therefore the first pair's numbers plus 2.
    ''' </summary>
    Const FIGURE_NO_COLOR0 As Integer = 1     '点(領域表示)
    Const FIGURE_NO_AREA1 As Integer = 2      '四角(領域表示)
    Const FIGURE_NO_COLOR1 As Integer = 3     '点(領域表示)

#End Region

End Class
