' Partial class of a form deriving from ProcItemForm that sets up construction and disposal, the
' WithEvents control fields, constants, two native entry points, and per-camera display state. The
' constructor builds the controls before anything else runs. Arrays sized from MAX_CAMERA keep one
' slot per camera number, and prevCameraNo records which camera was selected before.
Imports System.Windows.Forms
Imports System.Threading
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports ProcItemForm
Imports FZ_CustomControl
Imports CameraImageSupport
Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' InitializeComponent runs first so the WithEvents control fields exist before any handler or
    ''' member uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on explicit disposal and only when it was created; on the
        ' finalizer path (disposing False) managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on every path, whichever branch above was taken.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnGetFeatureParam As FZ_CustomControl.ImageButton
    Friend WithEvents rxrFeaturePresentValue As FZ_CustomControl.TextBoxEx
    Friend WithEvents lblGetFeatureError As FZ_CustomControl.LabelEx
    Friend WithEvents lblFeatureTarget As FZ_CustomControl.LabelEx
    Friend WithEvents lblFeatureParam As FZ_CustomControl.LabelEx
    Friend WithEvents lblFeatureCurrentParam As FZ_CustomControl.LabelEx
    Friend WithEvents grpFeatureParam As FZ_CustomControl.GroupPanel
    Friend WithEvents grp_AddParam As FZ_CustomControl.GroupPanel
    Friend WithEvents txtFeatureTarget As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents txtFeatureParam As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents editorAddParam As System.Windows.Forms.TextBox
    Friend WithEvents btnEditCancel As FZ_CustomControl.ImageButton
    Friend WithEvents chkStopInput As FZ_CustomControl.CheckBoxEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

    Private Const HELPFILE As String = "img_image.html"

    Private Const CAMERA_SET_INDEX As Integer = 0
    Private Const CALIBRATION_INDEX As Integer = 1

    Private Const MAX_POINT As Integer = 3
    ''' <summary>
    ''' Arrays declared with bound MAX_CAMERA - 1 get 8 elements, since VB bounds are inclusive, so
    ''' valid camera indexes are 0 to 7.
    ''' </summary>
    Private Const MAX_CAMERA As Integer = 8

    Private Const CNT_ADDITIONALPARAM As Integer = 127
    ''' <summary>
    ''' A value matches when a run without '&gt;' or ':' is followed by '&gt;', a second such run,
    ''' then ':' and optional trailing text captured in group 1; "A&gt;B:10" gives "10", "A&gt;B:"
    ''' gives an empty group, and "A:B&gt;C" fails.
    ''' </summary>
    Private Const REGULAR_ADDPARAM As String = "^[^>:]+>[^>:]+:(.+)?$"

    Private Const ADDPARAM_IDENT As String = "additionalParam"

    ''' <summary>マクロ編集フォーム作成関数</summary>
    <DllImport("Macro_UI.dll", EntryPoint:="Macro_CreateMacro_UI", CharSet:=CharSet.Unicode)> _
    Private Shared Function Macro_CreateMacro_UI(ByVal coreRANo As Int32) As IntPtr
    End Function

    ''' <summary>マクロ直接実行関数</summary>
    <DllImport("Macro_UI.dll", EntryPoint:="Macro_DirectExecute", CharSet:=CharSet.Unicode)> _
    Private Shared Function Macro_DirectExecute(ByVal hMacro_UI As IntPtr, ByVal commandLine As String) As Int32
    End Function


    Public gpointX As Double = 0
    Public gpointY As Double = 0
    Public gActualX As Double = 0
    Public gActualY As Double = 0

    Private bInit As Boolean = False
    Private iSelectCanmeraNo As Int32 = 0

    ''' <summary>
    ''' Created at field initialisation, before the constructor body, and WithEvents lets Handles
    ''' clauses attach to its Tick event.
    ''' </summary>
    Friend WithEvents tmrCalibCursor As New System.Windows.Forms.Timer()
    Private selectDlg As PointSetting

    Private bAddParamEditMode As Boolean = False

    '倍率変更
    Private bSetMagnification(MAX_CAMERA - 1) As Boolean

    ''' <summary>カメラ毎の倍率</summary>
    Private magnification(MAX_CAMERA - 1) As Double

    ''' <summary>カメラ毎の原点</summary>
    Private pointOrigin(MAX_CAMERA - 1) As Point

    ''' <summary>前に選択していたカメラ</summary>
    Private prevCameraNo As Integer

    ''' <summary>カルチャー情報</summary>
    Private ci As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("ja-JP")

    ''' <summary>マーカー線位置編集用: 開始Y座標下限</summary>
    Private startYMin As Integer

    ''' <summary>マーカー線位置編集用: 開始Y座標上限</summary>
    Private startYMax As Integer

    ''' <summary>マーカー線編集用: 終了Y座標下限</summary>
    Private endYMin As Integer

    ''' <summary>マーカー線編集用: 終了Y座標上限</summary>
    Private endYMax As Integer

    ''' <summary>部分カメラ編集時の幅の下限</summary>
    Private minPartialWidth As Integer

    '追加2013/12/5
    ''' <summary>最大カメラ台数</summary>
    Private maxCameraCount As Integer

    ''' <summary>カメラ台数に対してオーバーしたカメラ番号</summary>
    Private overCameraNo As Integer

    ''' <summary>設定のはじかれ撮影速度設定</summary>
    Private shtSpdSmallChg As Integer

End Class
