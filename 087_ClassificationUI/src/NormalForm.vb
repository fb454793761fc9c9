' Declares the state and controls for a designer-built settings form based on ProcItemForm. The
' constructor runs the base constructor and then InitializeComponent, and Dispose releases the
' designer's component container. The fields hold index and model numbers, paging and display
' flags, fonts, event numbering constants and a set of custom controls: groups, labels, value
' boxes, radio buttons, an image window with its tool strip, and page navigation buttons.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Drawing
Imports FZ_Form_XP
Imports FZ_CustomControl
Imports FZ_SpecificControl
Imports FZ_SpecificControl.Common
Imports FZ_SpecificControl.SetupImgWindow
Imports VB = Microsoft.VisualBasic
Imports ProcItemForm


<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '-----------------------------------------------------------------------------------------
    '   定数定義
    '-----------------------------------------------------------------------------------------
    Private Const HELPFILE As String = "msr_class.html"

    ''' <summary>
    ''' VB runs instance field initializers in the order they are declared, so these values are set
    ''' before the two flag arrays below. With 200 and 5, each array's upper bound is 200*5-1 = 999,
    ''' which gives 1000 entries. If the arrays were moved above these fields, they would be sized
    ''' while both values are still zero, giving a bound of -1 and empty arrays.
    ''' </summary>
    Private NumIndex As Integer = 200
    Private NumModel As Integer = 5

    'インデックス番号
    Private indexNo As Integer = 0
    'モデル番号
    Private modelNo As Integer = 0
    'モデル状態番号
    Private modelStateNo As Integer = 11000

    Private bInit As Boolean = False
    Private bRegist As Boolean = False

    'インデックス表示用
    Private bFigureCheck(NumIndex * NumModel - 1) As Boolean
    'モデル一覧表示用
    Private bModelCheck(NumIndex * NumModel - 1) As Boolean
    ''' <summary>
    ''' Both page-change flags start False.
    ''' </summary>
    Private pageChangeFlg As Boolean = False
    Private indexNoPageChangeFlg As Boolean = False

    Private bColorVGA As Boolean = False

    'フォント
    Private fontRegular As New Font("ＭＳ ゴシック", 10, FontStyle.Regular)
    ''' <summary>
    ''' Shares the face and 10-point size of fontRegular and differs only in weight.
    ''' </summary>
    Private fontBold As New Font("ＭＳ ゴシック", 10, FontStyle.Bold)

    ' イベント識別番号 10000の位
    Const SUBNO_EVENTDIVISION As Integer = 10000    'イベント識別番号
    ''' <summary>
    ''' SUBNO_COMMON has the same value as SUBNO_EVENTDIVISION, 10000. REGION (10001) and JUDGE
    ''' (10032) fall within that ten-thousands band, while SUBNO_MODELMAGE (100000) is ten times the
    ''' division value.
    ''' </summary>
    Const SUBNO_COMMON As Integer = 10000           'Commonコンポーネント
    Const SUBNO_COMMON_REGION As Integer = 10001
    Const SUBNO_COMMON_JUDGE As Integer = 10032
    Const SUBNO_MODELMAGE As Integer = 100000       'モデル画像番号

    Const SELECTMODEL_DIVISION As Integer = 100     'インデックス選択

    ''' <summary>
    ''' 標準シーンを作成した時存在しないモデルの更新フラグは１とする
    ''' </summary>
    ''' <remarks></remarks>
    Private _updateFlag As Integer = 0

#Region "Windows フォーム デザイナで生成されたコード "

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    Public Sub New()
        ' The base ProcItemForm constructor and the field initializers run before
        ' InitializeComponent creates the child controls.
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加

    End Sub

    'フォームは Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on explicit disposal and only if one was created. The
        ' base Dispose runs in every case, so ProcItemForm can release its own resources.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents grpTurn2 As FZ_CustomControl.GroupPanel
    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events as soon as each
    ''' field is assigned.
    ''' </summary>
    Friend WithEvents lblTurnRange2 As FZ_CustomControl.LabelEx
    Friend WithEvents limTurnRange2 As FZ_CustomControl.LimitBox
    Friend WithEvents GroupPanel6 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblSearchMode2 As FZ_CustomControl.LabelEx
    Friend WithEvents rdoSou2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoKei2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents GroupPanel3 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblCandidateLv As FZ_CustomControl.LabelEx
    Friend WithEvents valCandidateLv As FZ_CustomControl.ValueSetControl
    Friend WithEvents chkSubPix As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblChopAngle As FZ_CustomControl.LabelEx
    Friend WithEvents valRotdeg As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblStabValue2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblSeidoValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblStabValue As FZ_CustomControl.LabelEx
    Friend WithEvents imgModel As FZ_CustomControl.SetupImageWindow
    Friend WithEvents grpPage As FZ_CustomControl.GroupPanel
    Friend WithEvents numPageNo As FZ_CustomControl.NumericBox
    Friend WithEvents lblMaxPageCount As FZ_CustomControl.LabelEx
    Friend WithEvents lblModelPage As FZ_CustomControl.LabelEx
    Friend WithEvents btnRR As FZ_CustomControl.ImageButton
    Friend WithEvents btnR As FZ_CustomControl.ImageButton
    Friend WithEvents btnL As FZ_CustomControl.ImageButton
    Friend WithEvents btnLL As FZ_CustomControl.ImageButton
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
#End Region

End Class
