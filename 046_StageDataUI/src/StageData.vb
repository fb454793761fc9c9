''' <summary>
''' Values of the StageData unit data that NormalForm compares against: machineType in the order of
''' the cmbStageType items, moveDirection* (the positive radios' Value), moveAxis and coordinate (the
''' X and left-system radios' Value). The separate-Z stage types share the layouts of the XYθ and
''' θXY stages that they are handled with.
''' </summary>
Public Class StageData
    Public Const MACHINE_TYPE_LINEAR_STAGE_XY As Integer = 0
    Public Const MACHINE_TYPE_LINEAR_STAGE_XYL As Integer = 1
    Public Const MACHINE_TYPE_SEP_Z_XYLT_STAGE_XY As Integer = MACHINE_TYPE_LINEAR_STAGE_XYL
    Public Const MACHINE_TYPE_LINEAR_STAGE_THXY As Integer = 2
    Public Const MACHINE_TYPE_SEP_Z_LTTH_STAGE_XY As Integer = MACHINE_TYPE_LINEAR_STAGE_THXY
    Public Const MACHINE_TYPE_3_ROOMUVW As Integer = 3
    Public Const MACHINE_TYPE_4_ROOMUVWR As Integer = 4
    Public Const MACHINE_TYPE_X_TH_STAGE As Integer = 5
    Public Const MACHINE_TYPE_TH_X_STAGE As Integer = 6
    Public Const MACHINE_TYPE_X_Y_STAGE As Integer = 7

    Public Const MOVE_DIRECTION_X_PLUS As Integer = 0
    Public Const MOVE_DIRECTION_Y_PLUS As Integer = 0
    Public Const MOVE_DIRECTION_T_PLUS As Integer = 0
    Public Const MOVE_DIRECTION_TH_PLUS As Integer = 0
    Public Const MOVE_DIRECTION_U_PLUS As Integer = 0
    Public Const MOVE_DIRECTION_V_PLUS As Integer = 0
    Public Const MOVE_DIRECTION_W_PLUS As Integer = 0

    Public Const MOVE_AXIS_X As Integer = 0
    Public Const COORDINATE_LEFT As Integer = 0
End Class
