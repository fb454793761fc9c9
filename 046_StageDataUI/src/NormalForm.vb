' Declares the controls of a stage-settings form as Friend WithEvents fields, together with
' private constants, as one partial part of NormalForm, which derives from
' ProcItemForm.ProcItemForm. The controls fall into families marked by name prefixes and numeric
' suffixes: move-range limit boxes, per-axis resolution numeric boxes with Positive/Negative radio
' pairs, theta-kind, move-axis and coordinate choices, each family under its own group panel, plus
' one detail-settings tab page. Integer constants give stage-type codes 0 to 7 and axis codes 0 to
' 4, and ROT_POSITIVE and ROT_NEGATIVE hold 1 and -1. Because the class is partial, every other
' part of NormalForm shares these fields and constants directly.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' lblThetaKind, numCenterPosDist and lblCenterPosDist carry no suffix, while lblThetaKind3,
    ''' numCenterPosDist3 and lblCenterPosDist3 further down are a separate set, so a change meant
    ''' for both must be made to both. Being WithEvents, each field here rebinds any Handles clause
    ''' of the class to the new instance whenever it is assigned, and assigning Nothing detaches
    ''' those handlers.
    ''' </summary>
    Friend WithEvents lblThetaKind As FZ_CustomControl.LabelEx
    Friend WithEvents numCenterPosDist As FZ_CustomControl.NumericBox
    Friend WithEvents lblCenterPosDist As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' The MoveRange2 limit boxes cover X, Y and T, while the MoveRange1 set below covers only X
    ''' and Y. The shared suffix, not the field order, ties each limit box to its label, as
    ''' lmtXMoveRange2 goes with lblXMoveRange2.
    ''' </summary>
    Friend WithEvents lmtTMoveRange2 As FZ_CustomControl.LimitBox
    Friend WithEvents lmtYMoveRange2 As FZ_CustomControl.LimitBox
    Friend WithEvents lmtXMoveRange2 As FZ_CustomControl.LimitBox
    Friend WithEvents lblTMoveRange2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblYMoveRange2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblXMoveRange2 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' grpXYStage is declared between the MoveRange2 and MoveRange1 fields, but declaration order
    ''' carries no layout meaning; what a panel holds depends on the container each control is added
    ''' to.
    ''' </summary>
    Friend WithEvents grpXYStage As FZ_CustomControl.GroupPanel
    Friend WithEvents lmtYMoveRange1 As FZ_CustomControl.LimitBox
    Friend WithEvents lmtXMoveRange1 As FZ_CustomControl.LimitBox
    Friend WithEvents lblYMoveRange1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblXMoveRange1 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' tabDetailSetting is the only System.Windows.Forms type among these fields; all the others
    ''' are FZ_CustomControl types. A TabPage is shown only inside a TabControl.
    ''' </summary>
    Friend WithEvents tabDetailSetting As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Each grpBacklash panel gathers one family of per-axis settings, and most axes in a family
    ''' have a resolution NumericBox, an axis label and a grpAxis panel holding a Positive/Negative
    ''' radio pair, so adding an axis means declaring each of these with the family's suffix.
    ''' </summary>
    Friend WithEvents grpBacklashXY As FZ_CustomControl.GroupPanel
    Friend WithEvents grpAxisY1 As FZ_CustomControl.GroupPanel
    ''' <summary>
    ''' The Y1 direction is kept as two separate fields rather than one value, so reading it means
    ''' checking which of the pair is selected.
    ''' </summary>
    Friend WithEvents rdoNegativeY1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveY1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpAxisX1 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeX1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveX1 As FZ_CustomControl.RadioButtonEx
    ''' <summary>
    ''' lblGearResolution1 and lblMoveDirection1 label the resolution and direction settings of this
    ''' family; the resolution boxes are NumericBox fields, one per axis.
    ''' </summary>
    Friend WithEvents numResolutionX1 As FZ_CustomControl.NumericBox
    Friend WithEvents numResolutionY1 As FZ_CustomControl.NumericBox
    Friend WithEvents lblAxisY1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblGearResolution1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveDirection1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisX1 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' In this family X and Y use suffix 2 but the T axis fields (grpAxisT, numResolutionT,
    ''' lblAxisT, rdoPositiveT, rdoNegativeT) have no suffix.
    ''' </summary>
    Friend WithEvents grpBacklashXYT As FZ_CustomControl.GroupPanel
    Friend WithEvents grpAxisT As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeT As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveT As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpAxisY2 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeY2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveY2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpAxisX2 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeX2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveX2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents numResolutionX2 As FZ_CustomControl.NumericBox
    Friend WithEvents numResolutionT As FZ_CustomControl.NumericBox
    Friend WithEvents numResolutionY2 As FZ_CustomControl.NumericBox
    Friend WithEvents lblAxisT As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisY2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblGearResolution2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveDirection2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisX2 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' The UVW family uses suffix 1 on U, V and W, while the UVWR family below uses suffix 2 on the
    ''' same axis letters.
    ''' </summary>
    Friend WithEvents grpBacklashUVW As FZ_CustomControl.GroupPanel
    Friend WithEvents grpAxisW1 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeW1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveW1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpAxisV1 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeV1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveV1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpAxisU1 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeU1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveU1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents numResolutionU1 As FZ_CustomControl.NumericBox
    Friend WithEvents numResolutionW1 As FZ_CustomControl.NumericBox
    Friend WithEvents numResolutionV1 As FZ_CustomControl.NumericBox
    Friend WithEvents lblAxisW1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisV1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblGearResolution3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveDirection3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisU1 As FZ_CustomControl.LabelEx
    Friend WithEvents grpBacklashUVWR As FZ_CustomControl.GroupPanel
    Friend WithEvents numResolutionU2 As FZ_CustomControl.NumericBox
    Friend WithEvents numResolutionW2 As FZ_CustomControl.NumericBox
    Friend WithEvents numResolutionV2 As FZ_CustomControl.NumericBox
    Friend WithEvents lblAxisW2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisV2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblGearResolution4 As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveDirection4 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisU2 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' The R axis fields have no suffix; the axis constants number U, V, W and R as 0 to 3, with
    ''' AXIS_ALL as 4.
    ''' </summary>
    Friend WithEvents grpAxisR As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeR As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveR As FZ_CustomControl.RadioButtonEx
    Friend WithEvents numResolutionR As FZ_CustomControl.NumericBox
    Friend WithEvents lblAxisR As FZ_CustomControl.LabelEx
    Friend WithEvents grpAxisW2 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeW2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveW2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpAxisV2 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeV2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveV2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpAxisU2 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeU2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveU2 As FZ_CustomControl.RadioButtonEx
    ''' <summary>
    ''' numResolutionL and grpAxisL have no axis label of their own, and the radio pair inside
    ''' grpAxisL is named rdoNegativeTH and rdoPositiveTH rather than after L, so a search by the L
    ''' name alone misses its direction controls.
    ''' </summary>
    Friend WithEvents numResolutionL As FZ_CustomControl.NumericBox
    Friend WithEvents grpAxisL As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeTH As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveTH As FZ_CustomControl.RadioButtonEx
    ''' <summary>
    ''' The fields declared after grpXTStage carry suffix 3, and those declared after grpBacklashXT
    ''' carry suffix 5.
    ''' </summary>
    Friend WithEvents grpXTStage As FZ_CustomControl.GroupPanel
    Friend WithEvents lblOppositeAngle As FZ_CustomControl.LabelEx
    Friend WithEvents lmtTMoveRange3 As FZ_CustomControl.LimitBox
    Friend WithEvents lmtYMoveRange3 As FZ_CustomControl.LimitBox
    Friend WithEvents lmtXMoveRange3 As FZ_CustomControl.LimitBox
    Friend WithEvents lblTMoveRange3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblYMoveRange3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblXMoveRange3 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' chkAxisY3 and chkAxisX3 are the only CheckBoxEx fields in the class; they sit next to
    ''' lblCameraMove3.
    ''' </summary>
    Friend WithEvents chkAxisY3 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkAxisX3 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblCameraMove3 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' rdoLinearDrive3 and rdoRotationDrive3 form the two-way choice labelled by lblThetaKind3;
    ''' grpThetaKind is declared later in the list.
    ''' </summary>
    Friend WithEvents rdoLinearDrive3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoRotationDrive3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblThetaKind3 As FZ_CustomControl.LabelEx
    Friend WithEvents numCenterPosDist3 As FZ_CustomControl.NumericBox
    Friend WithEvents lblCenterPosDist3 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' numOppositeRatio and numOppositeAngle have XorY-prefixed counterparts (numXorYOppositeRatio,
    ''' numXorYOppositeAngle) that are distinct fields, so each pair holds its own value.
    ''' </summary>
    Friend WithEvents lblOppositeRatio As FZ_CustomControl.LabelEx
    Friend WithEvents numOppositeRatio As FZ_CustomControl.NumericBox
    Friend WithEvents numOppositeAngle As FZ_CustomControl.NumericBox
    ''' <summary>
    ''' The move-axis choice is an X/Y radio pair labelled by lblMoveAxis, with grpMoveAxis declared
    ''' later; the XorY family repeats it as rdoXorYMoveAxisX and rdoXorYMoveAxisY.
    ''' </summary>
    Friend WithEvents lblMoveAxis As FZ_CustomControl.LabelEx
    Friend WithEvents rdoMoveAxisY As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMoveAxisX As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpBacklashXT As FZ_CustomControl.GroupPanel
    ''' <summary>
    ''' As with grpAxisL, the pair inside grpAxisL5 is named TH5, not L5, and no lblAxisL5 field
    ''' exists.
    ''' </summary>
    Friend WithEvents grpAxisL5 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeTH5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveTH5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents numResolutionL5 As FZ_CustomControl.NumericBox
    Friend WithEvents grpAxisY5 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeY5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveY5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpAxisX5 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeX5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveX5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents numResolutionX5 As FZ_CustomControl.NumericBox
    Friend WithEvents numResolutionY5 As FZ_CustomControl.NumericBox
    Friend WithEvents lblAxisT5 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisY5 As FZ_CustomControl.LabelEx
    Friend WithEvents lblGearResolution5 As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveDirection5 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisX5 As FZ_CustomControl.LabelEx
    Friend WithEvents grpAxisT5 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeT5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveT5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents numResolutionT5 As FZ_CustomControl.NumericBox
    ''' <summary>
    ''' These three panels are declared after the radio pairs they are named for.
    ''' </summary>
    Friend WithEvents grpThetaKind As FZ_CustomControl.GroupPanel
    Friend WithEvents grpMoveAxis As FZ_CustomControl.GroupPanel
    Friend WithEvents grpCoordinate As FZ_CustomControl.GroupPanel
    ''' <summary>
    ''' The coordinate choice is a Left/Right radio pair labelled by lblCoordinate; the XorY family
    ''' has its own pair, rdoXorYLeftSystem and rdoXorYRightSystem.
    ''' </summary>
    Friend WithEvents rdoLeftSystem As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoRightSystem As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblCoordinate As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' The XorY family repeats the move-axis, opposite ratio and angle, X and Y move-range,
    ''' coordinate and backlash controls of the other families under XorY-prefixed names;
    ''' STAGE_XORY, code 7, is the highest stage-type code.
    ''' </summary>
    Friend WithEvents grpXorYStage As FZ_CustomControl.GroupPanel
    Friend WithEvents grpXorYMoveAxis As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoXorYMoveAxisX As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoXorYMoveAxisY As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblXorYMoveAxis As FZ_CustomControl.LabelEx
    Friend WithEvents numXorYOppositeRatio As FZ_CustomControl.NumericBox
    Friend WithEvents numXorYOppositeAngle As FZ_CustomControl.NumericBox
    Friend WithEvents lblXorYMoveRangeX As FZ_CustomControl.LabelEx
    Friend WithEvents lblXorYMoveRangeY As FZ_CustomControl.LabelEx
    Friend WithEvents lmtXorYMoveRangeY As FZ_CustomControl.LimitBox
    Friend WithEvents lblXorYOppositeRatio As FZ_CustomControl.LabelEx
    Friend WithEvents lmtXorYMoveRangeX As FZ_CustomControl.LimitBox
    Friend WithEvents lblXorYOppositeAngle As FZ_CustomControl.LabelEx
    Friend WithEvents grpXorYCoordinate As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoXorYLeftSystem As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoXorYRightSystem As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblXorYCoordinate As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' The XorY backlash family covers only the X and Y axes, each with its own resolution box,
    ''' label and direction pair.
    ''' </summary>
    Friend WithEvents grpBacklashXorY As FZ_CustomControl.GroupPanel
    Friend WithEvents grpXorYAxisX As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoXorYNegativeX As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoXorYPositiveX As FZ_CustomControl.RadioButtonEx
    Friend WithEvents numXorYResolutionX As FZ_CustomControl.NumericBox
    Friend WithEvents lblXorYGearResolution As FZ_CustomControl.LabelEx
    Friend WithEvents lblXorYMoveDirection As FZ_CustomControl.LabelEx
    Friend WithEvents lblXorYAxisX As FZ_CustomControl.LabelEx
    Friend WithEvents numXorYResolutionY As FZ_CustomControl.NumericBox
    Friend WithEvents lblXorYAxisY As FZ_CustomControl.LabelEx
    Friend WithEvents grpXorYAxisY As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoXorYNegativeY As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoXorYPositiveY As FZ_CustomControl.RadioButtonEx

#Region "定数"
    ''=== 定数 ===
    ''' <summary>
    ''' Rot Positive
    ''' </summary>
    Private Const ROT_POSITIVE As Integer = 1

    ''' <summary>
    ''' Rot Negative
    ''' </summary>
    Private Const ROT_NEGATIVE As Integer = -1

    ''' <summary>
    ''' Stage Type=XY
    ''' </summary>
    Private Const STAGE_XY As Integer = 0

    ''' <summary>
    ''' Stage Type=XYT
    ''' </summary>
    Private Const STAGE_XYT As Integer = 1

    ''' <summary>
    ''' Stage Type=TXY
    ''' </summary>
    Private Const STAGE_TXY As Integer = 2

    ''' <summary>
    ''' Stage Type=UVW
    ''' </summary>
    Private Const STAGE_UVW As Integer = 3

    ''' <summary>
    ''' Stage Type=UVWR
    ''' </summary>
    Private Const STAGE_UVWR As Integer = 4

    ''' <summary>
    ''' Stage Type=XT
    ''' </summary>
    Private Const STAGE_XT As Integer = 5

    ''' <summary>
    ''' Stage Type=TX
    ''' </summary>
    Private Const STAGE_TX As Integer = 6

    ''' <summary>
    ''' Stage Type=XorY
    ''' </summary>
    Private Const STAGE_XORY As Integer = 7

    ''' <summary>
    ''' Axis U
    ''' </summary>
    Private Const AXIS_U As Integer = 0

    ''' <summary>
    ''' Axis V
    ''' </summary>
    Private Const AXIS_V As Integer = 1

    ''' <summary>
    ''' Axis W
    ''' </summary>
    Private Const AXIS_W As Integer = 2

    ''' <summary>
    ''' Axis R
    ''' </summary>
    Private Const AXIS_R As Integer = 3

    ''' <summary>
    ''' All Axis
    ''' </summary>
    Private Const AXIS_ALL As Integer = 4

    ''' <summary>
    ''' コントロール間隔
    ''' </summary>
    Private Const CONTROL_DIST As Integer = 36

    ''' <summary>
    ''' 中心座標設定上端
    ''' </summary>
    Private Const TOP_CENTERXY As Integer = 172

    ''' <summary>
    ''' 設定範囲の縦軸
    ''' </summary>
    Private Const HEIGHT_SETTING As Integer = 212

    ''' <summary>
    ''' UXYVXYWXYRXY設定範囲の縦軸
    ''' </summary>
    Private Const HEIGHT_UVWR As Integer = 490

    ''' <summary>
    ''' StageRotPos Para
    ''' </summary>
    Private Const STAGEROTPOS_PARA As Integer = 124

    ''' <summary>
    ''' StageRotPos Backup
    ''' </summary>
    Private Const STAGEROTPOS_BACKUP As Integer = 258

    ''' <summary>
    ''' StageRotPos posNum
    ''' </summary>
    Private Const STAGEROTPOS_NUM As Integer = 2

    ''' <summary>
    ''' RTH Para
    ''' </summary>
    Private Const RTH_PARA As Integer = 130

    ''' <summary>
    ''' RTH Backup
    ''' </summary>
    Private Const RTH_BACKUP As Integer = 270

    ''' <summary>
    ''' ADJUST_DIGITS
    ''' </summary>
    Private Const ADJUST_DIGITS As Integer = 6

    ''' <summary>
    ''' 回転半径･直線移動距離入力範囲
    ''' </summary>
    Private Const DIST_MAX As Double = 99999.999999

    ''' <summary>
    ''' 中心座標入力範囲（max）
    ''' </summary>
    Private Const POS_MAX As Double = 99999.999999

    ''' <summary>
    ''' 中心座標入力範囲（min）
    ''' </summary>
    Private Const POS_MIN As Double = -99999.999999

    ''' <summary>
    ''' 座標系設定のパラメータ数
    ''' </summary>
    Private Const PARA_NUM As Integer = 8

    ''' <summary>
    ''' DataNo(Para)
    ''' </summary>
    Private Const DATANO_PARA As Integer = 150

    ''' <summary>
    ''' DataNo(Backup)
    ''' </summary>
    Private Const DATANO_BACKUP As Integer = 250

#End Region

#Region "定数"
    ''' <summary>
    ''' Bounds named for linear move ranges, symmetric about zero, so the widest span is 99999.9999
    ''' - (-99999.9999) = 199999.9998. They carry four decimal places, whereas DIST_MAX, POS_MAX and
    ''' POS_MIN carry six, so the two sets are not interchangeable. A second region with the same
    ''' name only groups lines in the editor.
    ''' </summary>
    Private Const MAXMOVERANGE As Double = 99999.9999
    Private Const MINMOVERANGE As Double = -99999.9999

    ''' <summary>
    ''' Angular bounds of -180 and 180, where the # suffix types each literal as Double; the two
    ''' ends lie 360 apart, one full turn.
    ''' </summary>
    Private Const MAXMOVEANGLERANGE As Double = 180.0#
    Private Const MINMOVEANGLERANGE As Double = -180.0#

    ''' <summary>
    ''' バックラッシュ補正の有無
    ''' </summary>
    Private Const BACKLASH_CORRECT As Integer = 0

#End Region

End Class
