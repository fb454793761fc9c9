Imports ProcItemForm
Imports FZ_CustomControl
Imports CameraImageSupport
Imports CameraImageFHV_Support
Imports FHV_LensSettingControl
Imports FHV_LightSettingControl

Imports System.Globalization


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These are eight consecutive values, 0 through 7. Keep every one distinct, because two names
    ''' sharing a value could not be told apart.
    ''' </summary>
    Private Const CAMERA_SET_INDEX As Integer = 0
    Private Const HDR_INDEX As Integer = 1
    Private Const BRIGHTADJUST_INDEX As Integer = 2
    Private Const ADJUST_SET_INDEX As Integer = 3
    Private Const WHITEBALANCE_INDEX As Integer = 4
    Private Const CALIBRATION_INDEX As Integer = 5
    Private Const FOCUSADJ_INDEX As Integer = 6
    Private Const CAMERASELECT_INDEX As Integer = 7

    Private Const MAX_POINT As Integer = 3
    Private Const LENZ_INTEL As Integer = 1
    ''' <summary>
    ''' MAX_CAMERA is 8, while MAX_CAMERA_FHV below is 1, so the two limits are not interchangeable.
    ''' </summary>
    Private Const MAX_CAMERA As Integer = 8

    Private Const IMAGE_MONOCHRO As Integer = 0          '白黒画像
    Private Const IMAGE_RGBCOLOR As Integer = 1          'color画像

    ''' <summary>
    ''' The figure kinds 0 through 4 follow the same rule and must stay distinct.
    ''' </summary>
    Private Const FIGURE_MODEL As Integer = 0            'モデル図形
    Private Const FIGURE_REGION As Integer = 1           '領域図形
    Private Const FIGURE_ADJUST As Integer = 2           'キャリブ・Black・White図形
    Private Const FIGURE_FOCUSWHITE As Integer = 3       'カメラピント図形
    Private Const FIGURE_BRIGHT As Integer = 4       '輝度図形
    ''' <summary>
    ''' Figure 0 of an image input unit holds the standard figure kind (4, as the FHV camera item
    ''' sets it); the colour picked for the brightness range goes to the brightness figure.
    ''' </summary>
    Private Const UNIT_NUM_LINE As Integer = 4
    Private Const UNIT_NUM_COLORSET As Integer = FIGURE_BRIGHT
    '画像処理用変数

    '==============================================

    'モニタ用ウインドウ 最大表示数カメラNo  


    Private Const MAX_CAMERA_FHV As Integer = 1
    ''' <summary>
    ''' A newly created form has lightMode = 0, which equals OUTSIDE_LIGHT, until something assigns
    ''' it.
    ''' </summary>
    Private Const INTERNAL_LIGHT As Integer = 1
    Private Const OUTSIDE_LIGHT As Integer = 0
    Private Const ITEM_NAME As String = "CameraImageHDR"


    ''ズーム/フォーカスのマニュアル操作処理用 変化量
    Dim zoom_tmp As Double
    Dim focus_tmp As Double
    Dim ailis_tmp As Double
End Class
