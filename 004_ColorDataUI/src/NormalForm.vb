' A designer-generated partial form, derived from ProcItemForm.ProcItemForm, that declares the
' controls for a color mask settings screen: freehand edit radio buttons, image number setters,
' region color selection, error labels and an image toolbar. It also holds load-state flags and
' image status codes. The constructor builds the controls, and the Dispose override releases the
' component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents so that Handles clauses elsewhere in the partial class
    ''' can attach event handlers to it.
    ''' </summary>
    Friend WithEvents lblValFreeHandEdit As FZ_CustomControl.LabelEx
    Friend WithEvents rdoFreeHandEditNOT As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoFreeHandEditOR As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnFreeHandEditFinish As FZ_CustomControl.ImageButton '終了ボタン
    Friend WithEvents lblFreeHandEdit1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblFreeHandEdit2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblDynUnitNo As FZ_CustomControl.LabelEx
    Friend WithEvents ImageDisplay As FZ_CustomControl.LabelEx '動的マスクの表示する画像チェックラベル
    Friend WithEvents chkMaskSet As FZ_CustomControl.CheckBoxEx 'マスク作成チェックボックス
    Friend WithEvents vscDynImageNum As FZ_CustomControl.ValueSetControl '画像番号
    Friend WithEvents grpShowSet As FZ_CustomControl.GroupPanel
    Friend WithEvents lblSelectedRegionType As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdDeleteOR As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdDeleteNOT As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblRegion As FZ_CustomControl.LabelEx
    Friend WithEvents vscStaticImageNum As FZ_CustomControl.ValueSetControl '画像番号
    Friend WithEvents grpManualSet As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlFreeHandEdit As FZ_CustomControl.GroupPanel '抽出タブフリーハンド選択グループ設定
    Friend WithEvents chkchoose As FZ_CustomControl.ComboBoxEx '画内選択
    Friend WithEvents figSetMask As FZ_CustomControl.FigureSetControl
    Friend WithEvents cbRegionColor As FZ_CustomControl.ComboBoxEx 'マスク色
    Friend WithEvents lblRegionColor As FZ_CustomControl.LabelEx 'マスク色ラベル
    Friend WithEvents lblStaticErrorMes As FZ_CustomControl.LabelEx
    Friend WithEvents lblDynErrorMes As FZ_CustomControl.LabelEx
    Friend WithEvents lblMemoryError As FZ_CustomControl.LabelEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

#Region "定数・変数等"
    ''' <summary>
    ''' This constant holds the file name of the HTML help page for this screen.
    ''' </summary>
    Private Const HELPFILE As String = "msr_color.html"

    ''' <summary>
    ''' MonoColor is an Integer rather than a Boolean, so it can hold more than two states; it
    ''' starts at 0.
    ''' </summary>
    Private MonoColor As Integer = 0                'モノカラー切り替えフラグ
    Private dispAllTab As Boolean = False
    Private bInit As Boolean = False                'ロード完了しているかを判定するフラグ
    Private DrawFigureFlag As Boolean = False       '図形作成中かの判定フラグ
    Private DrawFlag As Boolean = False             '図形作成したかの判定フラグ

    ''' <summary>
    ''' These three status codes are distinct: 0 is normal, -1 is a size error and -10 is an image
    ''' error. A caller can therefore tell the two failures apart.
    ''' </summary>
    Private Const IMAGEERROR As Integer = -10       '画像異常
    Private Const NORMAL As Integer = 0                      '正常
    Private Const SIZE_ERROR As Integer = -1        '画像サイズエラー

    ''' <summary>
    ''' The flag starts at SIZE_ERROR (-1), so the image is treated as failed until code sets it to
    ''' NORMAL (0).
    ''' </summary>
    Private flag As Integer = SIZE_ERROR            '画像の読み込み異常判定

    ''' <summary>
    ''' 共通設定
    ''' </summary>
    Private Const SUBNO_COMMON As Integer = 10000

    ''' <summary>
    ''' 　共通設定　（形状設定）
    ''' </summary>
    Private Const SUBNO_COMMON_MASKFIG As Integer = 10002


    ''' <summary>
    ''' マスク画像切り替え
    ''' </summary>
    Private Const SUBNO_MASKIMG As Integer = 30000


    ''' <summary>
    ''' 　マスク画像切り替え　（形状設定）
    ''' </summary>
    Private Const SUBNO_MASKIMG_MASKFIG As Integer = 30002

    ''' <summary>
    ''' 　マスク画像切り替え　（測定結果）
    ''' </summary>
    Private Const SUBNO_MASKIMG_MEASURERESULT As Integer = 30032

    ''' <summary>
    ''' モノカラー対象と対象外切り替え
    ''' </summary>
    Private Const SUBNO_MASKTWOVALUEIMG As Integer = 30256

    ''' <summary>
    ''' マスク画像切り替え　（形状設定）
    ''' </summary>
    Private Const SUBNO_MASKTWOVALUEIMG_MASKFIG As Integer = 30258
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because the controls are not usable before it has been
    ''' called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing is True) and only
        ' when a container exists, so finalizer calls never touch them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's Dispose runs in every case, after this form's own cleanup.
        MyBase.Dispose(disposing)
    End Sub

End Class
