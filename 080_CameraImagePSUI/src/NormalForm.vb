' Declares the child controls, constants and private state of a designer-generated form that
' inherits ProcItemForm.ProcItemForm. The controls are WithEvents fields, so event handlers bound
' with Handles attach to whatever instance each field holds. Two ReadOnly dictionaries link image
' window numbers to SetupImageWindow controls, and display-image kinds to per-window location
' settings. The other fields have no initializers: arrays, the dialog, the managers and the
' culture start as Nothing, and numeric fields start at zero.
Option Explicit On

Imports CameraImageSupport
Imports CameraImageSupport.TypeCommonMacro
Imports CameraImageSupport.TypeCommonMacro.ImageWindowSettingInfo
Imports CameraImageSupport.TypeSettings
Imports CameraImageSupport.TypeOutImageManager
Imports CameraImageSupport.TypeInImageManager
Imports CmnItemData

Imports CameraImageQDCol
Imports CameraImageFHV_Support.TypeCommonMacro
Imports System.Math

Imports ProcItemForm
Imports FZ_CustomControl
Imports FZ_CustomControl.LineControl
Imports FZ_CustomControl.SetupImageWindow
Imports FZ_CustomControl.FigureSetControl
Imports FZ_CustomControl.TypeDataFrameGridCtrl
Imports FZ_CustomControl.TypeDataPositionCtrlSet
Imports CameraImageFHV_Support

Imports FHV_LensSettingControl.FHV_LensSettingControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' When a new control is assigned to a WithEvents field, its Handles-bound handlers move to
    ''' that control. Assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents lblClipping2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblClipping1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblClipping3 As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    ''' <summary>
    ''' The name is qualified by namespace because CameraImageSupport and CameraImageFHV_Support are
    ''' both imported, and each supplies a CameraModelSelectBox (see CameraModelSelectBox2). An
    ''' unqualified name would be ambiguous.
    ''' </summary>
    Friend WithEvents CameraModelSelectBox1 As CameraImageSupport.CameraModelSelectBox
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents grpFocusModelSet As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbLensModel As FZ_CustomControl.ComboBoxEx
    Friend WithEvents FocusNonCont As FZ_CustomControl.LabelEx
    Friend WithEvents FocusSerial As FZ_CustomControl.LabelEx
    Friend WithEvents FocusType As FZ_CustomControl.LabelEx
    Friend WithEvents FocusTitel As FZ_CustomControl.LabelEx
    Friend WithEvents grpLightModelSet As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbInternalLightModel As FZ_CustomControl.ComboBoxEx
    Friend WithEvents LightSerialIn As FZ_CustomControl.LabelEx
    Friend WithEvents LightTypeIn As FZ_CustomControl.LabelEx
    Friend WithEvents LightTypeOut As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx5 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx4 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCameraSerial As FZ_CustomControl.LabelEx
    Friend WithEvents cmbCameraModel As FZ_CustomControl.ComboBoxEx
    Friend WithEvents CameraType As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx3 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx6 As FZ_CustomControl.LabelEx
    Friend WithEvents CameraModelSelectBox2 As CameraImageFHV_Support.CameraModelSelectBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents grpLightSelect As FZ_CustomControl.GroupPanel
    Friend WithEvents GroupPanel3 As FZ_CustomControl.GroupPanel
    Friend WithEvents grppnlImageSetF As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbBoxLightMode As FZ_CustomControl.ComboBoxEx
    Friend WithEvents ComboBoxEx1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents grpCameraModelSetFHV As FZ_CustomControl.GroupPanel
    Friend WithEvents grppnlFigureSetF As FZ_CustomControl.GroupPanel
    Friend WithEvents btnViewChange As System.Windows.Forms.Button
    Friend WithEvents btn1Shot As System.Windows.Forms.Button
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

#Region "Field Constant"

    'Help File
    Private Const HELPFILE As String = "img_hdr_image+.html"

    '分割処理_追加(2014/02/24)を行うなら有効にする変数．Trueであれば処理が走る

    Private startYMin As Integer
    ''' <summary>
    ''' Like startYMin, these Integer bounds read as zero and inputTimeUnitText reads as Nothing
    ''' until code assigns them. The declarations themselves do not tie each Min value to its Max.
    ''' </summary>
    Private startYMax As Integer
    Private endYMin As Integer
    Private endYMax As Integer
    Private minPartialWidth As Integer
    Private inputTimeUnitText As String

    ' Camera non
    Private Const MAX_POINT As Integer = 3          ' マクロ定数数
    Private Const MAX_CAMERA As Integer = 8         ' マクロ定数
    Private Const MAX_CAMERA_FHV As Integer = 1     ' マクロ定数
    Private Const IMAGE_MONOCHRO As Integer = 0     ' マクロ定数
    Private Const IMAGE_RGBCOLOR As Integer = 1     ' マクロ定数

    ''' <summary>
    ''' The four figure kinds use the distinct consecutive values 0 to 3, so each one can be stored
    ''' in a single Integer without colliding with another.
    ''' </summary>
    Private Const FIGURE_MODEL As Integer = 0
    Private Const FIGURE_REGION As Integer = 1
    Private Const FIGURE_ADJUST As Integer = 2
    Private Const FIGURE_FOCUSWHITE As Integer = 3

    ' Light mode
    Private Const INTERNAL_LIGHT As Integer = 1
    Private Const OUTSIDE_LIGHT As Integer = 0

#End Region

    Private Const ITEM_NAME As String = "CameraImagePS"

    ''' <summary>
    ''' This field stays Nothing until a PointSetting instance is assigned, so any access before
    ''' then must check for Nothing.
    ''' </summary>
    Private selectDlg As PointSetting

    ''' <summary>
    ''' Both manager references start as Nothing, because their declarations create no instance.
    ''' </summary>
    Private clsTypeOffsetManager As TypeOffsetManager
    Private clsTypeOutImageManager As TypeOutImageManager


    '表示画像,画像窓コントロールのマッピング
    Private ReadOnly ImageWindowMap As Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, FZ_CustomControl.SetupImageWindow)

    '表示画像種別,画像窓コントロール毎の表示場所設定情報一覧
    Private ReadOnly DispImageLocationMap As Dictionary(Of DispImageKind, Dictionary(Of ImageWindowNo, ImageWindowSettingInfo))
    ''' <summary>
    ''' This control is declared apart from the other WithEvents controls but is wired the same way:
    ''' Handles-bound handlers follow whichever lens-setting control the field holds.
    ''' </summary>
    Friend WithEvents ctrLensSetting As FHV_LensSettingControl.FHV_LensSettingControl

#Region "Private Members"
    ''' <summary>
    ''' These arrays are declared without bounds, so they are Nothing until they are sized with
    ''' ReDim or assigned. Indexing them before then throws a NullReferenceException.
    ''' </summary>
    Private bSetMagnification() As Boolean
    Private magnification() As Double
    Private pointOrigin() As Point
    ''' <summary>
    ''' The camera-number and count fields start at zero, so a zero value alone does not show that
    ''' they have been set. The same holds for ci, which is Nothing until assigned.
    ''' </summary>
    Private prevCameraNo As Integer         ' Add line for QD 20090506
    Private maxCameraCount As Integer       ' Add line for QD 20090506
    Private overCameraNo As Integer         ' Add line for QD 20090506
    Private _updateFlag As Integer
    Private ci As System.Globalization.CultureInfo

    ' カメラモデル変更中
    Private bIsCameraModelChanging As Boolean
#End Region
End Class
