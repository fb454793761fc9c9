' Declares part of a partial form class derived from ProcItemForm.ProcItemForm. It holds label,
' group-panel and calculation-box fields for robot and axis settings, plus integer codes for
' stage, robot, direction, position, application, camera-mount and pose-rotation choices. Because
' the class is Partial, every declaration of NormalForm shares these fields, constants and the two
' integer flags at the end.
Imports System.Windows.Forms
Imports System.Drawing
Imports FZ.Common.Utilities
Imports FZ.ResourceManager
Imports FZ.DatabaseUtility
Imports FZ_CustomControl
Imports FZ.CommandManager

''' <summary>
''' 通常時のフォーム
''' </summary>
''' <remarks></remarks>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Holds the form's non-control components so they can be disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class bind to these controls' events with Handles clauses,
    ''' and assigning a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents lblRobotType2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotPolarVal6 As FZ_CustomControl.LabelEx
    Friend WithEvents lblRobotXYZR As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotXYZR As FZ_CustomControl.LabelEx
    Friend WithEvents grpGripCorrectParamXYZR As FZ_CustomControl.GroupPanel
    Friend WithEvents lblCamMoveXYZR As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveAxisXYZR As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZRGripRobotApplicationSetting As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZRGripRobotApplication As FZ_CustomControl.LabelEx
    Friend WithEvents lblRobotCtrlSetting As FZ_CustomControl.LabelEx
    Friend WithEvents lblRobotCtrl As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' The calculation boxes in this group pair by axis (X3, Y3, Roll, Pitch, Yaw) with the Dest
    ''' boxes in the next group, and each box sits beside its own label.
    ''' </summary>
    Friend WithEvents grpbfAmendXYZWPR As FZ_CustomControl.GroupPanel
    Friend WithEvents calBoxSrcAxisYaw As FZ_CustomControl.CalculationBox
    Friend WithEvents lblBFAxisYaw As FZ_CustomControl.LabelEx
    Friend WithEvents calBoxSrcAxisY3 As FZ_CustomControl.CalculationBox
    Friend WithEvents lblBFAxisY3 As FZ_CustomControl.LabelEx
    Friend WithEvents calBoxSrcAxisX3 As FZ_CustomControl.CalculationBox
    Friend WithEvents lblBFAxisX3 As FZ_CustomControl.LabelEx
    Friend WithEvents calBoxSrcAxisRoll As FZ_CustomControl.CalculationBox
    Friend WithEvents lblBFAxisRoll As FZ_CustomControl.LabelEx
    Friend WithEvents calBoxSrcAxisPitch As FZ_CustomControl.CalculationBox
    Friend WithEvents lblBFAxisPitch As FZ_CustomControl.LabelEx
    Friend WithEvents grpafAmendXYZWPR As FZ_CustomControl.GroupPanel
    Friend WithEvents calBoxDestAxisRoll As FZ_CustomControl.CalculationBox
    Friend WithEvents lblAFAxisRoll As FZ_CustomControl.LabelEx
    Friend WithEvents calBoxDestAxisPitch As FZ_CustomControl.CalculationBox
    Friend WithEvents lblAFAxisPitch As FZ_CustomControl.LabelEx
    Friend WithEvents calBoxDestAxisYaw As FZ_CustomControl.CalculationBox
    Friend WithEvents lblAFAxisYaw As FZ_CustomControl.LabelEx
    Friend WithEvents calBoxDestAxisY3 As FZ_CustomControl.CalculationBox
    Friend WithEvents lblAFAxisY3 As FZ_CustomControl.LabelEx
    Friend WithEvents calBoxDestAxisX3 As FZ_CustomControl.CalculationBox
    Friend WithEvents lblAFAxisX3 As FZ_CustomControl.LabelEx


#Region "定数宣言"

    '-------------------------------------------------------------------
    ' ユーザーサポートのヘルプファイルのパス
    '  ※ヘルプファイルが未作成の場合には、下記のような形式でファイル名を
    '     定数宣言しておいてください。
    '  ※ヘルプファイルは、ユーザーサポートツールにより作成します。
    '-------------------------------------------------------------------
    Private Const HELPFILE As String = ""

    '-------------------------------------------------------------------
    ' 定数定義
    '-------------------------------------------------------------------
    Const UNITNO_MAX As Integer = 9999                                  ' UnitNo最大値
    ''' <summary>
    ''' Kept as constants so every reference to the stage and robot tables uses the same string.
    ''' </summary>
    Const STAGEDATA_NAME As String = "StageData"                        ' テーブル名
    Const ROBOTDATA_NAME As String = "RobotData"                        ' テーブル名

	' StageType
	Const STAGE_XY As Integer = 0
	''' <summary>
	''' Stage type codes run 0 through 6 in order and STAGE_XORY takes 7, so any added stage code
	''' must not reuse 0 to 7.
	''' </summary>
	Const STAGE_XYT As Integer = 1
	Const STAGE_TXY As Integer = 2
	Const STAGE_UVW As Integer = 3
	Const STAGE_UVWR As Integer = 4
	Const STAGE_XT As Integer = 5
    Const STAGE_TX As Integer = 6
	''' <summary>
	''' Axis and coordinate selectors reuse 0 and 1 from other code sets, so a value means something
	''' only together with the setting it belongs to.
	''' </summary>
	Const MOVEAXIS_X As Integer = 0
    Const MOVEAXIS_Y As Integer = 1
    Const COORDINATE_L As Integer = 0
    Const COORDINATE_R As Integer = 1
    Const STAGE_XORY As Integer = 7

	' RobotType
	Const ROBOT_XYZ As Integer = 0
	''' <summary>
	''' Robot type codes are 0 to 2.
	''' </summary>
	Const ROBOT_XYZR As Integer = 1
	Const ROBOT_XYZWPR As Integer = 2

	''' <summary>
	''' Holding +1 and -1 lets a value be multiplied by the direction directly, for example 30 *
	''' ROT_NEGATIVE gives -30.
	''' </summary>
	Const ROT_POSITIVE As Integer = 1
	Const ROT_NEGATIVE As Integer = -1
	' CCD方向
	Const X_POSITIVE As Integer = 0			' X軸正[-]
	''' <summary>
	''' The four CCD direction codes are 0 to 3, and the bracketed sign in each note is the opposite
	''' of the axis direction in its name.
	''' </summary>
	Const X_NEGATIVE As Integer = 1			' X軸負[+]
	Const Y_POSITIVE As Integer = 2			' Y軸正[-]
	Const Y_NEGATIVE As Integer = 3			' Y軸負[+]

	Const FIXED_POSITION As Integer = 0		' 固定位置
	Const MEASURE_POSITION As Integer = 1	' 測定位置

	' XYZRタブ
	Const APP_GRIP_CORRECT As Integer = 0
	Const APP_PICK_PLACE As Integer = 1
	Const CAMERA_MOUNT_FIX As Integer = 0
	Const CAMERA_MOUNT_ONHAND As Integer = 1

	' Pose回転方法
	Const POSE_EULER_ZYX As Integer = 0
	Const POSE_EULER_ZYZ As Integer = 1


#End Region

	''' <summary>
	''' Form-level integers, so their values persist between calls on the same form instance.
	''' </summary>
	Private updateFlag As Integer
	Private activateFlag As Integer

End Class
