' Holds the state and constants of a form built on ProcItemForm, and its constructor only builds
' the controls. The fields cover drag drawing, initial loading, tab display and monochrome start.
' Integer status codes report image and size errors, and sub-number constants cover the registered
' image-processing content.
Imports ProcessItemFormBase
Imports ProcItemForm
Imports DialogResult = System.Windows.Forms.DialogResult
Imports DictionaryTable = System.Collections.Generic.Dictionary(Of Integer, FZ_FormBaseXP.MLDataTable)

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "変数宣言"

    Private Const HELPFILE As String = "msr_area.html"
    ''' <summary>
    ''' Starts at 0, which matches RGBCOLOR rather than MONOCHROME (1), so the form starts in color
    ''' unless this is changed.
    ''' </summary>
    Private MonoColor As Integer = 0  '白黒起動フラグ

    'ボタン識別フラグ
    Private dispAllTab As Boolean = False  'タブ表示フラグ

    ''' <summary>初期値ロード時</summary>
    ''' <remarks></remarks>
    Private bInit As Boolean = False

    ''' <summary>図形描画中フラグ</summary>
    ''' <remarks>ドラッグした際、図形を再描画した時はTrue</remarks>
    Private DrawFigureFlag As Boolean = False

    ''' <summary>描画操作中フラグ</summary>
    ''' <remarks>ドラッグ操作中はTrue</remarks>
    Private DrawFlag As Boolean = False

    ''' <summary>画像エラー検出用フラグ</summary>
    ''' <remarks></remarks>
    Private Const IMAGEERROR As Integer = -10
    ''' <summary>
    ''' NORMAL (0), SIZE_ERROR (-1) and IMAGEERROR (-10) have distinct values, so one integer can
    ''' hold any one of these states.
    ''' </summary>
    Private Const NORMAL As Integer = 0

    ''' <summary>その他マスク背景サイズエラー検出用フラグ</summary>
    ''' <remarks></remarks>
    Private Const SIZE_ERROR As Integer = -1
    ''' <summary>
    ''' Starts at SIZE_ERROR (-1), not NORMAL, so the state reads as a size error until code sets it
    ''' otherwise.
    ''' </summary>
    Private flag As Integer = SIZE_ERROR

    '画像処理登録内容

    '共通
    Private Const SUBNO_COMMON As Integer = 10000
    'マスク画像
    Private Const SUBNO_MASKIMG As Integer = 30000
    'マスク画像（2値）
    Private Const SUBNO_MASKIMG_BINARY As Integer = 256
    '抽出画像
    Private Const SUBNO_EXTRACTIMG As Integer = 50000
    '抽出画像（測定用）
    Private Const SUBNO_EXTRACTIMG_MEA As Integer = 256
    '抽出画像（マスク）
    Private Const SUBNO_EXTRACTIMG_MASK As Integer = 512
    'マスク図形
    Private Const SUBNO_MASKFIGURE As Integer = 2
    'リファレンス
    Private Const SUBNO_REF As Integer = 16
    '計測結果
    Private Const SUBNO_MEASURERESULT As Integer = 32

    '* カスタマイズコントロールの引数に使用

    ''' <summary>モノクロ画面サイズ</summary>
    ''' <remarks></remarks>
    Private Const MONOCHROME As Integer = 1

    ''' <summary>カラー画面サイズ</summary>
    ''' <remarks></remarks>
    Private Const RGBCOLOR As Integer = 0

#End Region

    ''' <summary>
    ''' InitializeComponent must run before any control on the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
