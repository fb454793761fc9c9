' Partial form for a model dictionary screen, built on ProcItemForm. It holds the state for a grid
' of NumIndex index positions by NumModel model positions, with per-cell flag arrays sized from
' those two counts. It also declares the fonts, the auto-modeling mode fields and the designer
' controls. Disposal releases the designer container first, then the base form, then the two fonts
' this part creates.
Imports CommonItems
Imports Partial_data
Imports ExtendedVariables
Imports FZ_CustomControl
Imports FZ_CustomControl.AutoTaskBar

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "変数宣言"


#Region " メンバー変数 "
    '=============================================================================
    '　定数
    '=============================================================================
    Private Const SUBNO_COMMON As Integer = 10000
    ''' <summary>
    ''' SUBNO_MODELIMAGE is ten times SUBNO_COMMON (100000 against 10000).
    ''' </summary>
    Private Const SUBNO_MODELIMAGE As Integer = 100000
    ''' <summary>
    ''' Evaluates to 12304, which is SUBNO_AUTOMODEL plus 768, so the two constants stay 768 apart
    ''' if the base value changes.
    ''' </summary>
    Private Const SUBNO_AUTREGION As Integer = 11536 + 768
    Private Const SUBNO_AUTOMODEL As Integer = 11536 'Chg 2007.02.02 自動モデリング用
    '=======================================================================================
    '　モデル辞書処理　現在表示しているモデルインデックスの画面上の位置番号
    '           Integer    0   to  NumIndex - 1
    '=======================================================================================
    Dim NumIndex As Integer = 36
    ''' <summary>
    ''' Instance field initializers run in declaration order, so bFigureCheck and bModelCheck are
    ''' sized from these values: upper bound 36 * 5 - 1 = 179, giving 180 elements each. Changing
    ''' NumIndex or NumModel after construction does not resize those arrays, so any index built
    ''' from the new counts can run past them.
    ''' </summary>
    Dim NumModel As Integer = 5
    '=======================================================================================
    '　モデル辞書処理　現在表示しているモデルの画面上の位置番号
    '           Integer    0   to  NumModel - 1
    '=======================================================================================
    Private indexNo As Integer = 0
    '=======================================================================================
    '　モデル辞書処理　現在登録処理をしているモデルインデックスの位置番号
    '           Integer    0   to  NumIndex - 1
    '=======================================================================================
    Private modelNo As Integer = 0
    Private bInit As Boolean = False
    '=======================================================================================
    '　モデル辞書処理　現在登録処理をしているモデルの位置番号
    '           Integer    0   to  NumModel - 1
    '=======================================================================================
    Private modelStateNo As Integer = 11000
    '=======================================================================================
    '　モデル辞書処理　現在のモデル登録状態
    '           bool     true, false
    '=======================================================================================
    Private bRegist As Boolean = False
    '=======================================================================================
    '　モデル辞書処理　図形用　表示状態
    '           bool     true, false
    '           bFigureCheck : 全図形に対しての選択処理確認用
    '=======================================================================================
    Private bFigureCheck((NumIndex * NumModel) - 1) As Boolean
    '=======================================================================================
    '　モデル辞書処理　モデル用　表示状態
    '           bool     true, false
    '           bModelCheck : モデル用表示状態
    '=======================================================================================
    Private bModelCheck((NumIndex * NumModel) - 1) As Boolean
    '=======================================================================================
    '　High-colorの時、ImageButton背景色の白黒処理用
    'White123 , Gray178 , Gray222
    '=======================================================================================

    Private bColorVGA As Boolean = False

    ''' <summary>
    ''' Each form instance owns its own Font objects, and Dispose releases them, so they must not be
    ''' handed to controls that outlive the form.
    ''' </summary>
    Private fontRegular As New Drawing.Font("ＭＳ ゴシック", 10, FontStyle.Regular)
    Private fontBold As New Drawing.Font("ＭＳ ゴシック", 10, FontStyle.Bold)
    Private StringLength As Integer = 12
    Private paramIndex As Integer = 0

    '=============================================================================
    '　Chg 2007.02.02 自動モデリング用
    '   autoNo：自動モデリングのモデルモード（0:通常、1:リージョン、2:自動モデリング）
    '   editMode：処理中の項目
    '       0:連結数
    '       1:後退量
    '       2:前進量
    '=============================================================================
    Private autoNo As Integer = 0
    Private editMode As Integer = 0
    ''' <summary>
    ''' Starts False for every new form instance.
    ''' </summary>
    Private autoModelChanged As Boolean = False

#End Region


#End Region

#Region " クラス変数宣言 "
    ' 更新処理
    Private _updateFlag As Integer = 0
    Private _actibateFlag As Integer = 0
#End Region

    ''' <summary>
    ''' The WithEvents control fields below stay Nothing until InitializeComponent assigns them, so
    ''' nothing may touch those controls before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is only assigned when the designer needs a container, so the Nothing check
        ' avoids a NullReferenceException on forms without one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed before the fonts, so base cleanup still runs even though the
        ' fonts are released afterwards.
        MyBase.Dispose(disposing)
        ' Fonts are released only on an explicit Dispose and not on the finalizer path (disposing
        ' False), where other managed objects may already have been finalized.
        If disposing Then
            fontRegular.Dispose()
            fontBold.Dispose()
        End If
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The WithEvents declarations let Handles clauses on these fields bind event handlers
    ''' automatically whenever a control instance is assigned.
    ''' </summary>
    Friend WithEvents btnAutoModel As FZ_CustomControl.ImageButton
    Friend WithEvents btnAutoRegion As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' The context menu has 36 items (MenuItem1 to MenuItem36), the same count as NumIndex.
    ''' </summary>
    Friend WithEvents menuIndex As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem30 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem31 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem32 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem33 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem34 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem35 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem36 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Like the other controls here, this field is Nothing until InitializeComponent runs.
    ''' </summary>
    Friend WithEvents btnClearModel As FZ_CustomControl.ImageButton
    Friend WithEvents imgModel As FZ_CustomControl.SetupImageWindow
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

End Class
