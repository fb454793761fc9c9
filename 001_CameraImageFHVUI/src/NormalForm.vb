' Declares the designer-managed controls and the private state of a form that derives from
' ProcItemForm.ProcItemForm. The controls cover camera, light and lens model combo boxes, labels,
' group panels, an image window with its tool strip, and embedded light and lens setting user
' controls. Dispose releases the designer component container first and then hands off to the base
' form's disposal. The other fields hold fixed index and limit constants, a point setting dialog,
' a digital camera setting control, a stored camera number, two stored type strings and three
' Double fields.
Imports System.Math

Imports CognexVsion5
Imports FZ_CustomControl
Imports FZ_ControlCommonFcn
Imports ProcItemForm
Imports CameraImageFHV_Support
Imports ProcItemConfiguration
Imports LightSettingControlFHSupplement
Imports FHV_LightSettingControl
Imports FHV_LensSettingControl
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the managed path, where disposing is True, touches the container, and the Nothing
        ' check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so ProcItemForm can release its own resources. Skipping
        ' it would leave them to finalization.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses elsewhere in the partial class bind to these
    ''' controls' events. Assigning a new instance to a field moves those handlers to the new
    ''' instance.
    ''' </summary>
    Friend WithEvents ctlCameraModelSelect0 As CameraImageFHV_Support.CameraModelSelectBox
    Friend WithEvents lblCommentCameraModelSet As FZ_CustomControl.LabelEx
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents imgGraph2 As FZ_CustomControl.SetupImageWindow
    Friend WithEvents grppnlImageSetF As FZ_CustomControl.GroupPanel
    Friend WithEvents grppnlFigureSetF As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents CameraType As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx3 As FZ_CustomControl.LabelEx
    Friend WithEvents grpLightModelSet As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx4 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx5 As FZ_CustomControl.LabelEx
    Friend WithEvents grpFocusModelSet As FZ_CustomControl.GroupPanel
    Friend WithEvents LightTypeOut As FZ_CustomControl.LabelEx
    Friend WithEvents LightTypeIn As FZ_CustomControl.LabelEx
    Friend WithEvents LightSerialIn As FZ_CustomControl.LabelEx
    Friend WithEvents FocusSerial As FZ_CustomControl.LabelEx
    Friend WithEvents FocusType As FZ_CustomControl.LabelEx
    Friend WithEvents FocusTitel As FZ_CustomControl.LabelEx
    Friend WithEvents FocusNonCont As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel2 As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbBoxLightMode As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbCameraModel As FZ_CustomControl.ComboBoxEx
    Friend WithEvents ComboBoxEx1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbboBoxEx1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbLensModel As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbInternalLightModel As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblCameraSerial As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx6 As FZ_CustomControl.LabelEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

    ' 固定値
  Private Const HELPFILE As String = "img_image.html"

  ''' <summary>
  ''' These five index constants hold the distinct consecutive values 0 through 4. Code that selects
  ''' by them depends on that fixed order.
  ''' </summary>
  Private Const CAMERA_SET_INDEX As Integer = 0
  Private Const ADJUST_SET_INDEX As Integer = 1
  Private Const WHITEBALANCE_INDEX As Integer = 2
  Private Const CALIBRATION_INDEX As Integer = 3
  Private Const FOCUSADJ_INDEX As Integer = 4
  Private Const MAX_POINT As Integer = 3
  Private Const MAX_CAMERA As Integer = 1
  Private Const MAX_MECHA_AF As Integer = 1024
  Private Const SUBNO_GRAPH As Integer = 100000

  Private selectDlg As PointSetting

  Private ctrlCameraSettingDigital As CameraSettingControlDigitalFHV

  Private prevCameraNo As Integer


  '20150216 追加
  Friend WithEvents ctrlLightSettingFH As LightSettingControlFH    'FH用光源ユーザコントロール
  ''' <summary>
  ''' One light setting control is declared for each light variant, each WithEvents, so each
  ''' control's events can be handled on their own.
  ''' </summary>
  Friend WithEvents ctrlLightSettingMDMC As LightSettingControlMDMC  'MDMC用光源ユーザコントロール

  Friend WithEvents ctrlLightSettingTCC1PS As LightSettingControlTCC1PS
  Friend WithEvents ctrlLightSettingLTMFull As FHV_LightSettingControlLTM_MultiColor
  Friend WithEvents ctrlLightSettingLTMSingle As FHV_LightSettingControlLTM_Single

  Friend WithEvents ctrLensSetting As FHV_LensSettingControl.FHV_LensSettingControl     'FHレンズ用レンズユーザコントロール
  '20150216 追加

  '20150216 追加
  Private _prelensType As String    'レンズユーザコントロール上でレンズタイプの変更前を保持するフィールド
  ''' <summary>
  ''' Together with _prelensType, this keeps a value from before a change, so code reacting to that
  ''' change can still see the earlier selection.
  ''' </summary>
  Private _prelightType As String   'レンズユーザコントロール上で光源ユーザコントロールの選択変更状態を保持するフィールド
  '20150216 追加


  Private zoom_tmp As Double
  ''' <summary>
  ''' As form fields, these values last for the form's lifetime and stay available between separate
  ''' event handler calls.
  ''' </summary>
  Private focus_tmp As Double
  Private ailis_tmp As Double

End Class
