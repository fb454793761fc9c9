' Partial form class that derives from ProcItemForm and holds the designer-managed part of the
' screen: a constructor that builds the controls, a Dispose override that releases them, and the
' WithEvents control fields. It also holds a help file name, three Boolean state flags and a set
' of integer sub-number constants. The WithEvents fields let event handlers in the class attach
' with Handles clauses. Controls exist only after the constructor's InitializeComponent call, so
' anything that reads these fields has to run after construction.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' InitializeComponent has to run before any declared control is used; until then every
    ''' WithEvents field below is Nothing, and a Handles-bound event cannot fire.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed children are released only on an explicit Dispose (disposing = True); on the
        ' finalizer path (False) the step is skipped, because other managed objects may already be
        ' finalized.
        If disposing Then
            ' components stays Nothing when the designer added no non-visual components, so this
            ' check stops a NullReferenceException on forms that have none.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class must always be disposed, whatever the branch above did, so the controls
        ' and handles it owns are released as well.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets a method in this class bind to the control with a Handles clause;
    ''' assigning a new instance to a field moves those bindings to the new object.
    ''' </summary>
    Private WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Private WithEvents lblModelRegMes As FZ_CustomControl.LabelEx
    Private WithEvents btnDel As FZ_CustomControl.ImageButton
    Private WithEvents btnReRegist As FZ_CustomControl.ImageButton
    Private WithEvents btnModelDisp As FZ_CustomControl.ImageButton
    Private WithEvents btnReturn As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' The numbered pairs (ValueSetControl1/2, trkSeido1/2 with their lblSeido, lblAntei,
    ''' lblHighSpeed and lblStab labels) are separate control sets, so a change made to one set does
    ''' not reach the other.
    ''' </summary>
    Private WithEvents ValueSetControl2 As FZ_CustomControl.ValueSetControl
    Private WithEvents ValueSetControl1 As FZ_CustomControl.ValueSetControl
    Private WithEvents grpPanelPage1 As FZ_CustomControl.GroupPanel
    Private WithEvents btnSensitiveModelSetting As FZ_CustomControl.ImageButton
    Private WithEvents lblStabValue As FZ_CustomControl.LabelEx
    Private WithEvents trkSeido1 As FZ_CustomControl.SliderSet
    Private WithEvents lblStab As FZ_CustomControl.LabelEx
    Private WithEvents lblHighSpeed1A As FZ_CustomControl.LabelEx
    Private WithEvents lblHighSpeed1 As FZ_CustomControl.LabelEx
    Private WithEvents lblAntei1 As FZ_CustomControl.LabelEx
    Private WithEvents lblSeido1 As FZ_CustomControl.LabelEx
    Private WithEvents chkTurn1 As FZ_CustomControl.CheckBoxEx
    Private WithEvents grpTurn1 As FZ_CustomControl.GroupPanel
    Private WithEvents lblChopAngle As FZ_CustomControl.LabelEx
    Private WithEvents valRotdeg As FZ_CustomControl.ValueSetControl
    Private WithEvents lblTurnRange1 As FZ_CustomControl.LabelEx
    Private WithEvents limTurnRange1 As FZ_CustomControl.LimitBox
    Private WithEvents chkSerch As FZ_CustomControl.CheckBoxEx
    Private WithEvents figsetSetting As FZ_CustomControl.FigureSetControl
    Private WithEvents btnCancel As FZ_CustomControl.ImageButton
    Private WithEvents btnOK As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' tcNormal is the only standard WinForms control in the list; every other field uses a type
    ''' from FZ_CustomControl.
    ''' </summary>
    Private WithEvents tcNormal As System.Windows.Forms.TabControl
    Private WithEvents btnClearNotArea As FZ_CustomControl.ImageButton
    Private WithEvents limCount As FZ_CustomControl.LimitBox
    Private WithEvents lblCountVal As FZ_CustomControl.LabelEx
    Private WithEvents grpDisplaySetting As FZ_CustomControl.GroupPanel
    Private WithEvents rdoPosition As FZ_CustomControl.RadioButtonEx
    Private WithEvents rdoDeviation As FZ_CustomControl.RadioButtonEx
    Private WithEvents rdoCorrelation As FZ_CustomControl.RadioButtonEx
    Private WithEvents lblDisplayKind As FZ_CustomControl.LabelEx
    Private WithEvents grpSeparateArea As FZ_CustomControl.GroupPanel
    Private WithEvents lblRegionMargin As FZ_CustomControl.LabelEx
    Private WithEvents rdoAreaNum As FZ_CustomControl.RadioButtonEx
    Private WithEvents lblStabValue2 As FZ_CustomControl.LabelEx
    Private WithEvents trkSeido2 As FZ_CustomControl.SliderSet
    Private WithEvents lblStab2 As FZ_CustomControl.LabelEx
    Private WithEvents lblHighSpeed2A As FZ_CustomControl.LabelEx
    Private WithEvents lblHighSpeed2 As FZ_CustomControl.LabelEx
    Private WithEvents lblAntei2 As FZ_CustomControl.LabelEx
    Private WithEvents lblSeido2 As FZ_CustomControl.LabelEx
    Private WithEvents lblAreaCautionMes As FZ_CustomControl.LabelEx
    Private WithEvents grpOutputPosition As FZ_CustomControl.GroupPanel
    Private WithEvents lblMeasurePos As FZ_CustomControl.LabelEx
    Private WithEvents rdoDisp1 As FZ_CustomControl.RadioButtonEx
    Private WithEvents rdoNotDisp1 As FZ_CustomControl.RadioButtonEx
    Private WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Private WithEvents lblSubregionPos As FZ_CustomControl.LabelEx
    Private WithEvents rdoNotDisp2 As FZ_CustomControl.RadioButtonEx
    Private WithEvents rdoDisp2 As FZ_CustomControl.RadioButtonEx
    Private WithEvents chkDisableKeep As FZ_CustomControl.CheckBoxEx
    Private WithEvents grpDetUnit As FZ_CustomControl.GroupPanel
    Private WithEvents ucbDetUnit As FZ_CustomControl.UnitComboBox
    Private WithEvents grpDetType As FZ_CustomControl.GroupPanel
    Private WithEvents rdoDetUnitType As FZ_CustomControl.RadioButtonEx
    Private WithEvents rdoDetDirectType As FZ_CustomControl.RadioButtonEx
    Private WithEvents grpPos As FZ_CustomControl.GroupPanel
    Private WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Private WithEvents stdsetPos As FZ_CustomControl.StandardSet
    Private WithEvents grpRefUnit As FZ_CustomControl.GroupPanel
    Private WithEvents ucbRefUnit As FZ_CustomControl.UnitComboBox
    Private WithEvents chkRefDataSetting As FZ_CustomControl.CheckBoxEx
    Private WithEvents grpRefType As FZ_CustomControl.GroupPanel
    Private WithEvents rdoRefUnitType As FZ_CustomControl.RadioButtonEx
    Private WithEvents rdoRefDirectType As FZ_CustomControl.RadioButtonEx
    Private WithEvents btnMeasureRef As FZ_CustomControl.ImageButton
    Private WithEvents grpRefPos As FZ_CustomControl.GroupPanel
    Private WithEvents lblPosition As FZ_CustomControl.LabelEx
    Private WithEvents lblAngle As FZ_CustomControl.LabelEx
    Private WithEvents stdsetRefPos As FZ_CustomControl.StandardSet
    Private WithEvents grpOutPutValue As FZ_CustomControl.GroupPanel
    Private WithEvents chkOutPutCoordinate As FZ_CustomControl.CheckBoxEx
    Private WithEvents lblOutPutValueTH As FZ_CustomControl.LabelEx
    Private WithEvents lblOutPutValueY As FZ_CustomControl.LabelEx
    Private WithEvents lblOutPutValueX As FZ_CustomControl.LabelEx
    Private WithEvents lblTH As FZ_CustomControl.LabelEx
    Private WithEvents lblY As FZ_CustomControl.LabelEx
    Private WithEvents lblX As FZ_CustomControl.LabelEx
    Private WithEvents vscAngle As FZ_CustomControl.ValueSetControl
    ''' <summary>
    ''' This is the last designer-declared control; the fields after the region are hand-written
    ''' state and are not touched by the designer.
    ''' </summary>
    Private WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

#End Region

#Region "定数定義"

    ''' <summary> ヘルプ対応の為、ヘルプファイル名を定数化 </summary>
    Const HELPFILE As String = "msr_ssearch.html"

#End Region

#Region "変数定義"
    ''' <summary>【定型】初期画面オープン時 </summary>
    Private bInit As Boolean = False
    Private bColorVGA As Boolean = False
    ''' <summary> [Add 2013/10/02] 地点登録ができるようになったか </summary>
    Private bModelReg As Boolean = False

#End Region


#Region "設定値定数"
    ''' <summary> [Add 2013/10/04] サブ番号</summary>
    Private Const SUBNO_COMMON As Integer = 10000 '共通
    ''' <summary>
    ''' Values 10000, 10001, 10008, 10016 and 20000 sit in a separate range from the small values
    ''' below (4, 32, 1024, 2048, 4096), so the two groups cannot collide when compared for
    ''' equality.
    ''' </summary>
    Private Const SUBNO_COMMON_MODELIMAGE As Integer = 20000 '共通：モデル画像
    Private Const SUBNO_COMMON_REGION As Integer = 10001 '共通：処理領域
    Private Const SUBNO_COMMON_MODELFIGURE As Integer = 4 '共通：モデル画像
    Private Const SUBNO_COMMON_DETECTPOS As Integer = 10008 '共通：検出位置への移動
    Private Const SUBNO_COMMON_REFERENCEPOS As Integer = 10016 '共通：参照位置に移動
    ''' <summary>
    ''' 1024, 2048, 4096 and 32 are each a single distinct bit (2^10, 2^11, 2^12, 2^5), so they can
    ''' be combined with Or and tested with And without overlapping; for example, 1024 Or 4096 =
    ''' 5120, and 5120 And 2048 = 0.
    ''' </summary>
    Private Const SUBNO_COMMON_OUTPUT_CORR As Integer = 1024  '共通：サブ判定結果出力（相関値）
    Private Const SUBNO_COMMON_OUTPUT_DEV As Integer = 2048  '共通：サブ判定結果出力（偏差値）
    Private Const SUBNO_COMMON_OUTPUT_REGIONNO As Integer = 4096 '共通：判定領域番号出力
    Private Const SUBNO_COMMON_OUTPUT_RESULT As Integer = 32  '共通：サブ判定結果出力（総合判定）

    ''' <summary>
    ''' Starts as False at construction, like bInit, bColorVGA and bModelReg, so any code that reads
    ''' it before it is assigned sees False.
    ''' </summary>
    Private bEdigMode As Boolean = False

#End Region


End Class
