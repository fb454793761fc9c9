' A partial form class, derived from ProcItemForm, that declares its custom controls, registration
' limits, property-sheet SubNo constants, default four-point region coordinates and flags. It also
' imports the SipShowIM function from coredll for the soft keyboard. The constructor runs
' InitializeComponent first, so the WithEvents controls exist before any other code touches them.
Imports ProcItemForm
Imports FZ_CustomControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose; on the finalizer path
        ' (disposing False) managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on both paths, after the components.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses on other members of this partial class attach to these
    ''' controls' events.
    ''' </summary>
    Friend WithEvents lblCmpStrCount As FZ_CustomControl.LabelEx
    Friend WithEvents btnJudgeCompStr As FZ_CustomControl.ImageButton
    Friend WithEvents btnResultCompString As FZ_CustomControl.ImageButton
    Friend WithEvents txbReadStr As FZ_CustomControl.TextBoxEx
    Friend WithEvents txbJudgeCompStr As FZ_CustomControl.TextBoxEx
    Friend WithEvents btnShowKeyBord As FZ_CustomControl.ImageButton
    Friend WithEvents chkDMRE_Reading As FZ_CustomControl.CheckBoxEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

  ''' <summary>
  ''' indexNo starts at 0, and indexMax caps registrations at 36.
  ''' </summary>
  Private Const indexMax As Integer = 36 ''最大登録数は適当決定（広げるのはOK）
  Private indexNo As Integer = 0

#Region "モジュールレベル変数定義"

  '' 個別条件設定ﬂag
  Private isDetailSetting As Boolean = False
  ''' <summary>
  ''' Both setting flags start False.
  ''' </summary>
  Private isJudgeCompStr As Boolean = False

  ' 4pt領域情報用定数
  Private squareMax As Integer = 24
  Private rectangleMax As Integer = 24

#End Region

#Region "SubNo定義定数リスト"
  '----------------------------------------------------
  '　テイーチング用プロパティシートSubNo定義定数リスト
  '----------------------------------------------------
  ''共通
  Private Const SUBNO_COMMON As Integer = 10000
  ''（４ポイント）
  Private Const SUBNO_POINT As Integer = 10016
  ''計測パラメータのギャラリー
  Private Const SUBNO_MEASUREPARAM As Integer = 10032

  ''４ポイント領域形状定数（理論上はSUBNO_POINTREGION*(1～22-1)/2+1）
  Private Const SUBNO_POINTREGION As Integer = 10512
  '' 4ポイント出力データファイルMax数
  Private Const MAX_POINT_NUM As Integer = 4
#End Region

    ''' <summary>
    ''' 指定位置を表す図形オブジェクト
    ''' </summary>
    ''' <remarks></remarks>
    Private referenceFigure As New Figure(FIG_TYPE.CROSS, DRAW_MODE.XOR_SET, Color.Green)

    '' レグションのデフォルト値
    '固定 座標
    Private Const DEF_AREA_X1 As Double = 100
    ''' <summary>
    ''' The defaults give corners (100,100), (100,300), (300,300) and (300,100), a 200-by-200 square
    ''' taken corner by corner.
    ''' </summary>
    Private Const DEF_AREA_Y1 As Double = 100
    Private Const DEF_AREA_X2 As Double = 100
    Private Const DEF_AREA_Y2 As Double = 300
    Private Const DEF_AREA_X3 As Double = 300
    Private Const DEF_AREA_Y3 As Double = 300
    Private Const DEF_AREA_X4 As Double = 300
    Private Const DEF_AREA_Y4 As Double = 100

    '''テキストボックスにフォーカスした時にソフトキーボードを表示する
    Private _keyBord As Boolean = False

    Private mouseFlag As Boolean = False
    Private oldPoint As Point

    ''' <summary>
    ''' The Integer flags are passed to SipShowIM, which coredll exports on Windows CE for the soft
    ''' input panel.
    ''' </summary>
    Public Declare Ansi Function SipShowIM Lib "coredll" Alias "SipShowIM" (ByVal flags As Integer) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
