' Holds the state and controls of a settings form built on ProcItemForm: fixed sub-number
' constants that key its common, mask and original-image data, flags that track area checks, mono
' color and edits, and the WithEvents control fields. Construction only runs InitializeComponent.
' Dispose releases the components container before passing disposal to the base form.
Imports FZ_CustomControl.FZ_Definition


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '********************************************************
    '   定数/変数
    '********************************************************
#Region "定数/変数"

    ''' <summary>
    ''' 共通データ（縦）（検査領域）
    ''' </summary>
    Private Const SUBNO_COMMON As Integer = 10000
    ''' <summary>
    ''' 共通データ（検査領域）
    ''' </summary>
    Private Const SUBNO_COMMON_REGION As Integer = 10001
    ''' <summary>
    ''' 共通データ（基準位置）
    ''' </summary>
    Private Const SUBNO_COMMON_REF As Integer = 10016
    ''' <summary>
    ''' 共通データ（判定）
    ''' </summary>
    Private Const SUBNO_COMMON_JUDGE As Integer = 10032
    ''' <summary>
    ''' マスク画像
    ''' </summary>
    Private Const SUBNO_MASKIMAGE As Integer = 30001
    ''' <summary>
    ''' 原画像
    ''' </summary>
    Private Const SUBNO_ORIGINAL As Integer = 100001

    Private Const SMAX As Integer = 100
    ''' <summary>
    ''' データ数
    ''' </summary>
    Private SubNo(10) As Integer

    ''' <summary>
    ''' エリア外⇔エリア内判定用フラグ
    ''' </summary>
    Private isFixScanLine As Boolean = True

    ''' <summary>
    ''' 前回のエリアチェックボックスの状態をもつ
    ''' </summary>
    Private isCheckState As Boolean = False

    ''' <summary>
    ''' 白黒処理のモノカラー　0:カラー 1:白 2:黒
    ''' </summary>
    Private MonoColor As Integer = 0

    ''' <summary>
    ''' 画面内で値を変更したかどうか
    ''' </summary>
    Private _updateFlag As Int32 = 0

#End Region

    ''' <summary>
    ''' Starts False when the form is created and is kept apart from _updateFlag, which is typed as
    ''' an Int32 rather than a Boolean.
    ''' </summary>
    Private now_edit As Boolean = False

    ''' <summary>
    ''' Only InitializeComponent runs here, so every field above keeps its initializer value after
    ''' construction: isFixScanLine True, isCheckState False, MonoColor 0 and _updateFlag 0.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call (disposing True) and only if
        ' it was created; on the finalizer path (disposing False) it is left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form's cleanup always follows the container's.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind these controls' events, and each field stays Nothing
    ''' until a control is assigned to it.
    ''' </summary>
    Friend WithEvents lblLowerMono As FZ_CustomControl.LabelEx
    Friend WithEvents grpRefType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoRefUnitType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoRefDirectType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpOutPutValue As FZ_CustomControl.GroupPanel
    Friend WithEvents chkOutPutCoordinate As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblOutPutValueY As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueX As FZ_CustomControl.LabelEx
    Friend WithEvents lblY As FZ_CustomControl.LabelEx
    Friend WithEvents lblX As FZ_CustomControl.LabelEx
    Friend WithEvents grpRefUnit As FZ_CustomControl.GroupPanel
    Friend WithEvents ucbRefUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents lblNoiseCancel As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx11 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx16 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx22 As FZ_CustomControl.LabelEx
    Friend WithEvents valBrusacInlierDist As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblBrusacInlierDist As FZ_CustomControl.LabelEx
    Friend WithEvents valBrusacInlierDistM As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblBrusacInlierDistM As FZ_CustomControl.LabelEx
    Friend WithEvents chkCompMode As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkCompModeM As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblWarningMessage1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblWarningMessage2 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' Like the other control fields it is declared Friend, so code anywhere in the same assembly
    ''' can reach it.
    ''' </summary>
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
End Class
