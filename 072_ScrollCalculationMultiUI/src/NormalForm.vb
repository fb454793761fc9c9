' Declares the controls of a form derived from ProcItemForm.ProcItemForm, together with integer
' codes that select stage types, robot types, axes, directions and layout sizes. With Option
' Strict Off, implicit narrowing conversions and late-bound calls compile anywhere in this class.
Option Strict Off

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '必要なコンポーネントデザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Friend WithEvents, so a Handles clause in the class can bind to it.
    ''' Assigning a new control to a field moves those event bindings to the new instance.
    ''' </summary>
    Friend WithEvents lblThetaKindXT As FZ_CustomControl.LabelEx
    Friend WithEvents lblStageType8 As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotPolarVal8 As FZ_CustomControl.LabelEx
    Friend WithEvents lblStageXT As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotXT As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveXT As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveAxis8 As FZ_CustomControl.LabelEx
    Friend WithEvents grpCurrentSettingXT As FZ_CustomControl.GroupPanel
    Friend WithEvents lblCurrentSettingY8 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCurrentSettingX8 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' CalculationBox fields sit beside LabelEx captions of matching suffix, such as
    ''' calCurrentAxisY8 with lblCurrentSettingY8.
    ''' </summary>
    Friend WithEvents calCurrentAxisY8 As FZ_CustomControl.CalculationBox
    Friend WithEvents calCurrentAxisX8 As FZ_CustomControl.CalculationBox
    Friend WithEvents lblCurrentSettingTheta8 As FZ_CustomControl.LabelEx
    Friend WithEvents calCurrentAxisTheta8 As FZ_CustomControl.CalculationBox
    Friend WithEvents grpDataXorY As FZ_CustomControl.GroupPanel
    Friend WithEvents lblMoveAxis9 As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveXorY As FZ_CustomControl.LabelEx
    Friend WithEvents lblStageType9 As FZ_CustomControl.LabelEx
    Friend WithEvents lblStageXorY As FZ_CustomControl.LabelEx
    Friend WithEvents grpCurrentSettingXorY As FZ_CustomControl.GroupPanel
    Friend WithEvents lblCurrentSettingY9 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCurrentSettingX9 As FZ_CustomControl.LabelEx
    Friend WithEvents calCurrentAxisY9 As FZ_CustomControl.CalculationBox
    Friend WithEvents calCurrentAxisX9 As FZ_CustomControl.CalculationBox
    Friend WithEvents lblXorYCoordinate As FZ_CustomControl.LabelEx
    Friend WithEvents lblXorYCoordinateValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblXthCoordinate As FZ_CustomControl.LabelEx
    Friend WithEvents lblXthCoordinateValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblXLCoordinate As FZ_CustomControl.LabelEx
    Friend WithEvents lblXLCoordinateValue As FZ_CustomControl.LabelEx
    Friend WithEvents grpPickPlaceParamXYZR As FZ_CustomControl.GroupPanel
    Friend WithEvents lblXYZRPPRobotApplicationSetting As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZRPPRobotApplication As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZRPPCameraMountSetting As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZRPPCameraMount As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZRGripRobotApplicationSetting As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZRGripRobotApplication As FZ_CustomControl.LabelEx
    Friend WithEvents grpDataXYZWPR As FZ_CustomControl.GroupPanel
    Friend WithEvents lblXYZWPRRobotType As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRRotPolarVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRRobot As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRRot As FZ_CustomControl.LabelEx
    Friend WithEvents grpParamXYZWPR As FZ_CustomControl.GroupPanel
    Friend WithEvents lblXYZWPRPoseRotationType As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRPoseRotationTypeSetting As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRCameraMountSetting As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRCameraMount As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' lblRobotWarn is the only label here without a stage or robot type in its name.
    ''' </summary>
    Friend WithEvents lblRobotWarn As FZ_CustomControl.LabelEx

    '機種ごとの定数

    '単位番号の最大値
    'xxx:機種名、xxx_UNITNUM_MAXを大幅に上回る値を設定する
    Private Const UNITNUM_MAX As Integer = 10000
    ''' <summary>
    ''' Both names are kept as constants, so every place that looks them up uses the same spelling.
    ''' </summary>
    Private Const STAGEDATA_NAME As String = "StageData" '操作パネル表示用に確保
    Private Const ROBOTDATA_NAME As String = "RobotData" '操作パネル表示用に確保

    ''' <summary>
    ''' Stage codes run 0 to 6 without gaps, and STAGE_XORY continues at 7, so all eight stage codes
    ''' are distinct. They share values with the robot and axis codes, so a stored number alone does
    ''' not show which set it belongs to.
    ''' </summary>
    Private Const STAGE_XY As Integer = 0 'XYクロス指定
    Private Const STAGE_XYT As Integer = 1 'XYT指定（XY-Z-θタイプのXY軸とθ軸を組合せて指定）
    Private Const STAGE_TXY As Integer = 2 'TXY指定（Z-θ-XY軸の順の組合せで指定）
    Private Const STAGE_UVW As Integer = 3 'UVW指定（δ-θ-Z軸の順の組合せで指定）
    Private Const STAGE_UVWR As Integer = 4 'UVWR指定(δ-Z-θ軸の順の組合せで指定)
    Private Const STAGE_XT As Integer = 5 'XT（スライドθタイプのX軸とθ軸を組合せて指定）
    Private Const STAGE_TX As Integer = 6 'TX指定（X-θ軸の順の組合せで指定）
    ''' <summary>
    ''' MOVEAXIS and COORDINATE codes both use 0 and 1, so the context of use decides their meaning.
    ''' </summary>
    Private Const MOVEAXIS_X As Integer = 0 'X軸指定
    Private Const MOVEAXIS_Y As Integer = 1 'Y軸指定
    Private Const COORDINATE_L As Integer = 0  '左手系座標
    Private Const COORDINATE_R As Integer = 1  '右手系座標
    Private Const STAGE_XORY As Integer = 7 'XorY軸指定のとき追加

    ''' <summary>
    ''' Robot codes 0 to 2 repeat values of STAGE_XY to STAGE_TXY, so stage and robot selections
    ''' must be kept in separate settings.
    ''' </summary>
    Private Const ROBOT_XYZ As Integer = 0           'XYZロボット
    Private Const ROBOT_XYZR As Integer = 1          'XYZRロボット
    Private Const ROBOT_XYZWPR As Integer = 2   'XYZWPRロボット

    '基板(ワーク）回転方向　正逆
    Private Const ROT_POSITIVE As Integer = 1
    ''' <summary>
    ''' Unlike the other 0-based codes, the rotation direction is a sign pair of +1 and -1.
    ''' </summary>
    Private Const ROT_NEGATIVE As Integer = -1

    ''' <summary>
    ''' Each axis takes two consecutive codes, even for positive and odd for negative. For example,
    ''' Y_NEGATIVE is 3, which is odd.
    ''' </summary>
    Private Const X_POSITIVE As Integer = 0
    Private Const X_NEGATIVE As Integer = 1
    Private Const Y_POSITIVE As Integer = 2
    Private Const Y_NEGATIVE As Integer = 3

    '移動後計測、固定位置計測切り替え
    Private Const FIXED_POSITION As Integer = 0
    ''' <summary>
    ''' FIXED_POSITION and MEASURE_POSITION, like the application, camera-mount and pose codes
    ''' below, are two-value 0/1 choices.
    ''' </summary>
    Private Const MEASURE_POSITION As Integer = 1

    'アプリケーション選択
    Private Const APP_GRIP_CORRECT As Integer = 0
    Private Const APP_PICK_PLACE As Integer = 1

    'カメラ取り付け方法
    Private Const CAMERA_MOUNT_FIX As Integer = 0
    Private Const CAMERA_MOUNT_ONHAND As Integer = 1

    Private Const POSE_EULER_ZYX As Integer = 0
    Private Const POSE_EULER_ZYZ As Integer = 1

    ''' <summary>
    ''' The AXIS codes follow the same layout as the direction codes, with X taking 0 and 1 and Y
    ''' taking 2 and 3.
    ''' </summary>
    Private Const AXIS_X0 As Integer = 0
    Private Const AXIS_X1 As Integer = 1
    Private Const AXIS_Y0 As Integer = 2
    Private Const AXIS_Y1 As Integer = 3

    'インデックスアップダウンボタンで変更している場合True

    '各機種ごとのtabMenuの高さ
    Private Const HEIGHT_XY As Integer = 122
    ''' <summary>
    ''' Each M height adds to its base value: 122 to 162 adds 40, 168 to 216 adds 48, and 212 to 260
    ''' adds 48. HEIGHT_XORY, at 116, is the smallest height.
    ''' </summary>
    Private Const HEIGHT_XYM As Integer = 162
    Private Const HEIGHT_XYT As Integer = 168
    Private Const HEIGHT_XYTM As Integer = 216
    Private Const HEIGHT_UVWR As Integer = 212
    Private Const HEIGHT_UVWRM As Integer = 260
    Private Const HEIGHT_XORY As Integer = 116
    '各機種ごとの位置設定グループボックスの位置移動
    Private Const LOCATION_X As Integer = 30
    ''' <summary>
    ''' The position offsets rise in steps of 40, 45 and 45, from 30 through 160.
    ''' </summary>
    Private Const LOCATION_Y As Integer = 70
    Private Const LOCATION_T As Integer = 115
    Private Const LOCATION_M As Integer = 160
    '各機種ごとのジャッジグループボックスの位置移動
    Private Const LOCATION_LMTX As Integer = 44
    ''' <summary>
    ''' Each judge offset lies 14 to 18 units past the matching position offset. For example,
    ''' LOCATION_LMTY at 87 is 17 more than LOCATION_Y at 70.
    ''' </summary>
    Private Const LOCATION_LMTY As Integer = 87
    Private Const LOCATION_LMTT As Integer = 132
    Private Const LOCATION_LMTM As Integer = 178

End Class
