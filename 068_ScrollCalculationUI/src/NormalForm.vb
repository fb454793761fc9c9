' Partial half of a form derived from ProcItemForm, holding the control fields the Windows Forms
' designer manages together with private constants and selection state for the rest of the class.
' The WithEvents controls cover current-axis calculation boxes plus limit boxes and moving/moved
' labels for X, Y, yaw, roll and pitch. Integer constants encode stage kinds, robot kinds, axis
' and direction choices, combo box heights and positions, and pose conventions.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any handler elsewhere that uses Handles on
    ''' them is attached automatically whenever the designer assigns the field.
    ''' </summary>
    Friend WithEvents calCurrentAxisX_XYZWPR As FZ_CustomControl.CalculationBox
    Friend WithEvents lblCurrentAxisRoll_XYZWPR As FZ_CustomControl.LabelEx
    Friend WithEvents calCurrentAxisRoll_XYZWPR As FZ_CustomControl.CalculationBox
    Friend WithEvents lblCurrentAxisPitch_XYZWPR As FZ_CustomControl.LabelEx
    Friend WithEvents calCurrentAxisPitch_XYZWPR As FZ_CustomControl.CalculationBox
    Friend WithEvents grpJudgeXYZWPR As FZ_CustomControl.GroupPanel
    ''' <summary>
    ''' Each axis has a LimitBox paired with a Moving label of the same axis suffix. X, Y, yaw and
    ''' pitch also have a Moved label.
    ''' </summary>
    Friend WithEvents lmtXYZWPRMoveYaw As FZ_CustomControl.LimitBox
    Friend WithEvents lmtXYZWPRMoveY As FZ_CustomControl.LimitBox
    Friend WithEvents lmtXYZWPRMoveX As FZ_CustomControl.LimitBox
    Friend WithEvents lblXYZWPRMovingYaw As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRMovingY As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRMovingX As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRMovedYaw As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRMovedY As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRMovedX As FZ_CustomControl.LabelEx
    Friend WithEvents lmtXYZWPRMoveRoll As FZ_CustomControl.LimitBox
    Friend WithEvents lblXYZWPRMovingRoll As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx79 As FZ_CustomControl.LabelEx
    Friend WithEvents lmtXYZWPRMovePitch As FZ_CustomControl.LimitBox
    Friend WithEvents lblXYZWPRMovingPitch As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRMovedPitch As FZ_CustomControl.LabelEx

    'スケール調整機のユニット数上限値
    Private Const UNITNUM_MAX As Integer = 10000

    'データファイル名
    Private Const STAGEDATA_NAME As String = "StageData"             'ステージ設定データファイル名
    Private Const ROBOTDATA_NAME As String = "RobotData"             'ロボット設定データファイル名

    'SceneData.dataに格納するStageの種類
    Private Const STAGE_XY As Integer = 0      'XY軸独立
    ''' <summary>
    ''' Codes 5 and 6 are declared further down as STAGE_XT and STAGE_TX, so the stage codes cover 0
    ''' through 7 with no gaps. A new stage code must avoid all eight values.
    ''' </summary>
    Private Const STAGE_XYT As Integer = 1     'XY軸直交＋θ軸独立(XYT)
    Private Const STAGE_TXY As Integer = 2     'θ軸－直交X・Y連続補正(TXY)
    Private Const STAGE_UVW As Integer = 3     'U軸V軸W軸
    Private Const STAGE_UVWR As Integer = 4     'UVWR
    Private Const STAGE_XORY As Integer = 7  '2軸姿勢補正X又はY軸

    'コンボボックスの縦幅
    Private Const HEIGHT_XY As Integer = 122
    ''' <summary>
    ''' HEIGHT_XORY is 50 pixels shorter than HEIGHT_XY. HEIGHT_XYT_DEF is 46 taller than
    ''' HEIGHT_XYT, close to the 45-pixel step between LOCATION_Y and LOCATION_T.
    ''' </summary>
    Private Const HEIGHT_XORY As Integer = 72
    Private Const HEIGHT_XYT As Integer = 122
    Private Const HEIGHT_XYT_DEF As Integer = 168

    'コンボボックスの位置
    Private Const LOCATION_X As Integer = 30
    ''' <summary>
    ''' Rows are spaced 40 then 45 pixels apart (30, 70, 115).
    ''' </summary>
    Private Const LOCATION_Y As Integer = 70
    Private Const LOCATION_T As Integer = 115

    ''' <summary>
    ''' Each limit-box row sits 14, 17 and 17 pixels below its matching combo row (44 vs 30, 87 vs
    ''' 70, 132 vs 115).
    ''' </summary>
    Private Const LOCATION_LMTX As Integer = 44
    Private Const LOCATION_LMTY As Integer = 87
    Private Const LOCATION_LMTT As Integer = 132

    'XT補正
    Private Const STAGE_XT As Integer = 5
    ''' <summary>
    ''' These sit outside the stage block above, but they still share its numbering.
    ''' </summary>
    Private Const STAGE_TX As Integer = 6

    '移動軸設定
    Private Const MOVEAXIS_X As Integer = 0        'X軸移動リストボックス(STAGE_MOVELISTX)の値
    Private Const MOVEAXIS_Y As Integer = 1        'Y軸移動リストボックス(STAGE_MOVELISTY)の値

    '座標系
    Private Const COORDINATE_L As Integer = 0
    Private Const COORDINATE_R As Integer = 1


    'grip correct、pick place　用
    Private Const ROBOT_XYZ As Integer = 0
    Private Const ROBOT_XYZR As Integer = 1
    Private Const ROBOT_XYZWPR As Integer = 2


    '回転方向combobox用
    Private Const ROT_POSITIVE As Integer = 1       '正方向(回転変換の大分類（ステージ、ロボット）＆座標系（直交座標、極座標）)
    ''' <summary>
    ''' Unlike the zero-based codes elsewhere in this class, the rotation values are the signs +1
    ''' and -1.
    ''' </summary>
    Private Const ROT_NEGATIVE As Integer = -1      '負方向(回転変換の大分類（ステージ、ロボット）＆座標系（直交座標、極座標）)

    '軸移動方向（スライダータイプのX軸Y軸のどっちに移動したか）
    Private Const X_POSITIVE As Integer = 0    'X軸正方向     
    ''' <summary>
    ''' The direction codes put X before Y and positive before negative, giving 0 through 3.
    ''' </summary>
    Private Const X_NEGATIVE As Integer = 1    'X軸負方向     
    Private Const Y_POSITIVE As Integer = 2    'Y軸正方向     
    Private Const Y_NEGATIVE As Integer = 3    'Y軸負方向     

    'アプリケーションコンボボックス用定数
    Private Const APP_GRIP_CORRECT As Integer = 0
    Private Const APP_PICK_PLACE As Integer = 1

    'カメラの取り付けコンボボックス用定数
    Private Const CAMERA_MOUNT_FIX As Integer = 0
    Private Const CAMERA_MOUNT_ONHAND As Integer = 1

    'XYZWPRのポーズの定義
    'XYZWPRのポーズ表現方法（オイラ角ZYX系かオイラ角ZYZ系か）
    Private Const POSE_EULER_ZYX As Integer = 0
    Private Const POSE_EULER_ZYZ As Integer = 1

    ''推定処理で使われている、処理点
    'スケール調整機のステージ上の位置調整テーブルの定位置（4点指定の場合）
    Private Const FIXED_POSITION As Integer = 0

    '計測テーブルの位置
    Private Const MEASURE_POSITION As Integer = 1


    '計測数の定数
    Private Const POINT_NUM As Integer = 5


    'コンボボックスの選択値
    Private selectIndex As Integer

    Private flagIndexChange As Boolean

    'パラメータ更新フラグ
    Dim updateFlag As Integer

End Class
