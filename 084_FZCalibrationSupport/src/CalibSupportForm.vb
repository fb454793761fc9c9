Imports FZ_PanDAForm
Imports FZ_PanDASupport
Imports FZ_CustomControl
Imports FZ_FormBaseXP
Imports System.Math
Imports System.IO

Partial Public Class CalibSupportForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "定数定義"
    ''' <summary> definition for .ini file</summary>
    Private Const DEFINITION_INI = "FZ-CalibrationSupport.ini"
    ''' <summary> Calibration data number</summary>
    Public Const CALIB_DATA_NUM = 8
    ''' <summary> maximum of ratio</summary>
    Const RATIO_MAX = 16
    ''' <summary> minimum of ratio</summary>
    Const RATIO_MIN = 0.01
    ''' <summary> camera X line</summary>
    Const LINE_CAMERAX As Double = 0
    ''' <summary> camera Y line</summary>
    Const LINE_CAMERAY As Double = 1
    ''' <summary> real X Plus line</summary>
    Const LINE_REALXP As Double = 2
    ''' <summary> real X Minus line</summary>
    Const LINE_REALXN As Double = 3
    ''' <summary> real Y Plus line</summary>
    Const LINE_REALYP As Double = 4
    ''' <summary> real Y Minus line</summary>
    Const LINE_REALYN As Double = 5
    ''' <summary> grid line</summary>
    Const LINE_GRID As Double = 6
    ''' <summary> data interval line</summary>
    Const LINE_DATAINTERVAL As Double = 7
    ''' <summary> color OK</summary>
    Const COLOR_OK = 0
    ''' <summary> color NG</summary>
    Const COLOR_NG = 1
    ''' <summary> color RGB</summary>
    Const COLOR_RGB = 2
    ''' <summary> Maximum of Unit Number</summary>
    Const UNITNUM_MAX = 10000

    ''' <summary> Maximum of graph point</summary>
    Const maxPoint = 800.0
    ''' <summary> Minimum of graph point</summary>
    Const minPoint = -800.0
    ''' <summary> Maximum of grid point</summary>
    Const maxGrid = 400.0
    ''' <summary> Minimum of grid point</summary>
    Const minGrid = -400.0
    ''' <summary> Camera size X</summary>
    Const CAMSIZE_X = 640
    ''' <summary> Camera size Y</summary>
    Const CAMSIZE_Y = 480
#End Region

#Region "変数"
    ''' <summary> Setting parameter to save</summary>
    Dim setData As SaveLoad.SETTINGDATA_102
    ''' <summary> Calibration parameter</summary>
    Dim para(CALIB_DATA_NUM - 1) As CALIBPARA
    ''' <summary> Display unit No.reference array</summary>
    Dim refUnitArray() As SaveLoad.RefUnit
    ''' <summary> Rotation angle(Camera coordinate system)</summary>
    Dim rotAngle As Double
    ''' <summary> Display setting data</summary>
    Dim setting As DISPLAYSETTING
    ''' <summary> Mouse X position</summary>
    Dim mousePosX As Integer
    ''' <summary> Mouse Y position</summary>
    Dim mousePosY As Integer
    ''' <summary> Mouse click flag</summary>
    Dim mouseFlag As Boolean
    ''' <summary> Edit flag</summary>
    Dim editFlag As Boolean = True
    ''' <summary> Flag of click line</summary>
    Dim lineFlag As Integer
    ''' <summary> X position of specified graph point</summary>
    Dim specGraphPointX As Double
    ''' <summary> Y position of specified graph point</summary>
    Dim specGraphPointY As Double
    ''' <summary> X position of specified calibration point</summary>
    Dim specCalibPointX As Double
    ''' <summary> Y position of specified calibration point</summary>
    Dim specCalibPointY As Double
    ''' <summary> X position of specified zoom ratio calibration point</summary>
    Dim specZoomGraphPointX As Double
    ''' <summary>Y position of specified zoom ratio calibration point</summary>
    Dim specZoomGraphPointY As Double
    Dim SaveFileName As String
    Dim LoadFileName As String
    Dim checkRet As CONFIRM_RETURN
    Dim exceptRet As EXCEPTION_RETURN
#End Region

    ''' <summary>
    ''' InitializeComponent creates every control declared in the designer file, and assigning
    ''' them to their WithEvents fields is what attaches their Handles event handlers. Until it
    ''' runs, those fields are Nothing, so any setup added to this constructor must come after
    ''' the call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "FZ_PanDAFormの仮想メソッドをオーバーライド"


#End Region

#Region "クエリーメソッドをオーバーライド(必要に応じて実装)"


#End Region

End Class
