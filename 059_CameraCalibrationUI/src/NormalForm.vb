' Declares the controls, constants and starting state of a calibration setup form that inherits
' ProcItemForm.ProcItemForm. The form has point, width and sampling groups of radio buttons, image
' buttons for model and region points, unit combo boxes and an image-window tool strip. The
' constructor runs InitializeComponent, which creates the WithEvents controls so that handlers
' bound with Handles can attach to them. Integer constants give fixed indexes for setting slots
' and figures, along with numeric sub-numbers whose larger values are built from smaller bases.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports ProcItemForm
Imports FZ_CustomControl

Imports System.Runtime.CompilerServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses, and each
    ''' field stays Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents rioDimModePoint As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rioDimModeWidth As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnRegionPoint2 As FZ_CustomControl.ImageButton
    Friend WithEvents btnModelPoint2 As FZ_CustomControl.ImageButton
    Friend WithEvents btnRegionPoint1 As FZ_CustomControl.ImageButton
    Friend WithEvents btnModelPoint1 As FZ_CustomControl.ImageButton
    Friend WithEvents numDimLength As FZ_CustomControl.NumericBox
    Friend WithEvents lblDimLength As FZ_CustomControl.LabelEx
    Friend WithEvents btnClearPoint As FZ_CustomControl.ImageButton
    Friend WithEvents btnClearSampling As FZ_CustomControl.ImageButton
    Friend WithEvents cmbUnitSelectX As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbUnitSelectY As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblSamplingMemo As FZ_CustomControl.LabelEx
    Friend WithEvents grpDispSetSampling As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoYRefUnit As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoXRefUnit As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoInputImage0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpDispSetWidth As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoWidthRefUnit As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoInputImage1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpDispSetPoint As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoPointRefUnit2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPointRefUnit1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoInputImage2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

#Region " 初期宣言 "

    Private Const HELPFILE As String = "img_image.html"

    ''' <summary>
    ''' Consecutive indexes 0 to 4, so together they address five slots in order.
    ''' </summary>
    Private Const POINT_SET_INDEX As Integer = 0
    Private Const VALUE_SET_INDEX As Integer = 1
    Private Const SAMPLING_SET_INDEX As Integer = 2
    Private Const DIMENSION_SET_INDEX As Integer = 3
    Private Const RESULT_INDEX As Integer = 4

    Private Const MAX_POINT As Integer = 100
    Private Const UNITNUM_MAX As Integer = 10000

    ''' <summary>
    ''' Nine consecutive figure indexes 0 to 8; each X or Y reference point and each of points 1 and
    ''' 2 has a model entry followed by its region entry.
    ''' </summary>
    Private Const FIGURE_MODEL_X As Integer = 0                 '基準点（モデルＸ座標）
    Private Const FIGURE_REGION_X As Integer = 1                '基準点（領域Ｘ座標）
    Private Const FIGURE_MODEL_Y As Integer = 2                 '基準点（モデルＹ座標）
    Private Const FIGURE_REGION_Y As Integer = 3                '基準点（領域Ｙ座標）
    Private Const FIGURE_REGION_WIDTH As Integer = 4            '計測幅（領域）
    Private Const FIGURE_MODEL_POINT1 As Integer = 5            '錘1のモデルポイント座標
    Private Const FIGURE_REGION_POINT1 As Integer = 6           '錘1の領域座標
    Private Const FIGURE_MODEL_POINT2 As Integer = 7            '錘2のモデルポイント座標
    Private Const FIGURE_REGION_POINT2 As Integer = 8           '錘2の領域座標
    ''測定点計測
    Public gpointX As Double = 0
    Public gpointY As Double = 0
    Public gActualX As Double = 0
    Public gActualY As Double = 0

#End Region

    Private bInit As Boolean = False
    ''' <summary>
    ''' Starts at the point-setup sub-number; VB allows a constant to be used above its declaration,
    ''' so the later declaration still applies.
    ''' </summary>
    Private subNo As Integer = SUBNO_POINTSETUP
    Private thrFrzDisp As Boolean = False
    ''' <summary>
    ''' Holds -1 until assigned, a value outside any zero-based index.
    ''' </summary>
    Private makeCalibMethod As Integer = -1

    ''' <summary>
    ''' VB runs field initializers before the constructor body, so this timer exists before
    ''' InitializeComponent runs.
    ''' </summary>
    Friend WithEvents tmrCalibCursor As New Timer

    Private selectDlg As PointSetting
    Public selectDlgFlag As Boolean

    ''' <summary>
    ''' A fixed ja-JP culture object, independent of the machine's current culture.
    ''' </summary>
    Private ci As New System.Globalization.CultureInfo("ja-JP")
    Private Const CAMERACALIBREF As String = "CAMERACALIBREF"
    ''' <summary>
    ''' Symmetric bounds of plus or minus 99999.999999 with six decimals, while POS_MAX allows four.
    ''' </summary>
    Private Const CALIBPARA_MAX As Double = 99999.999999
    Private Const CALIBPARA_MIN As Double = -99999.999999
    Private Const POS_MAX As Double = 99999.9999

    Private Const SUBNO_POINTSETUP As Integer = 10256   'ポイントセットアップダイアログ

    Private Const SUBNO_MEASUREIMAGE As Integer = 10000
    Private Const SUBNO_SAMPMEASURE As Integer = 10512
    ''' <summary>
    ''' Offsets repeat across bases: 100512 is SUBNO_UNITIMAGEX 100000 plus the 512 in
    ''' SUBNO_SAMPMEASURE, which is 10000 + 512.
    ''' </summary>
    Private Const SUBNO_SAMPUNITIMAGEX As Integer = 100512
    Private Const SUBNO_SAMPUNITIMAGEY As Integer = 110512

    ''' <summary>
    ''' The same pattern with 1024 gives 121024 = 120000 + 1024 and 11024 = 10000 + 1024; the point
    ''' sub-numbers add 2048 to bases 130000 and 140000.
    ''' </summary>
    Private Const SUBNO_SETWIDTHDISP As Integer = 121024
    Private Const SUBNO_SETWIDTHIMPT As Integer = 11024

    Private Const SUBNO_SETPOINTDISP1 As Integer = 132048
    Private Const SUBNO_SETPOINTIMPT1 As Integer = 12048

    Private Const SUBNO_SETPOINTDISP2 As Integer = 142048
    Private Const SUBNO_SETPOINTIMPT2 As Integer = 12048

    Private Const SUBNO_UNITIMAGEX As Integer = 100000
    Private Const SUBNO_UNITIMAGEY As Integer = 110000
    Private Const SUBNO_UNITIMAGEWIDTH As Integer = 120000
    Private Const SUBNO_UNITIMAGEPOINT1 As Integer = 130000
    Private Const SUBNO_UNITIMAGEPOINT2 As Integer = 140000

    ''' <summary>
    ''' The field initializers have already run when InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
