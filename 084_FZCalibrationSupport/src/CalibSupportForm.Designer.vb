<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalibSupportForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabSwitchBtn As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tabControl As System.Windows.Forms.TabControl
    Friend WithEvents tabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnSave As FZ_CustomControl.ImageButton
    Friend WithEvents btnLoad As FZ_CustomControl.ImageButton
    Friend WithEvents grpCalibDataSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbUnitNo As FZ_CustomControl.ComboBoxEx
    Friend WithEvents grpCalibData As FZ_CustomControl.GroupPanel
    Friend WithEvents lblAngleXYValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblA As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngleXY As FZ_CustomControl.LabelEx
    Friend WithEvents lblB As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngleYValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblC As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngleY As FZ_CustomControl.LabelEx
    Friend WithEvents lblD As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngleXValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblE As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngleX As FZ_CustomControl.LabelEx
    Friend WithEvents lblF As FZ_CustomControl.LabelEx
    Friend WithEvents lblCenterYValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblAValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblCenterXValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblBValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblCenterY As FZ_CustomControl.LabelEx
    Friend WithEvents lblCValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblCenterX As FZ_CustomControl.LabelEx
    Friend WithEvents lblDValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblScaleYValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblEValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblScaleY As FZ_CustomControl.LabelEx
    Friend WithEvents lblFValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblScaleXValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblScaleX As FZ_CustomControl.LabelEx
    Friend WithEvents valDataNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblDataNo As FZ_CustomControl.LabelEx
    Friend WithEvents lblUnitNo As FZ_CustomControl.LabelEx
    Friend WithEvents pnlMain As FZ_CustomControl.ImagePanel
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents grpDispDataSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblDispDataNo As FZ_CustomControl.LabelEx
    Friend WithEvents valDispDataNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents tabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents grpDispSettting As FZ_CustomControl.GroupPanel
    Friend WithEvents chkDispGridLine As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpDispSizeSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents valDispWidth As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblDispWidth As FZ_CustomControl.LabelEx
    Friend WithEvents grpDispColorSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblCalibAxisYN As FZ_CustomControl.LabelEx
    Friend WithEvents lblCalibAxisYP As FZ_CustomControl.LabelEx
    Friend WithEvents lblCalibAxisXN As FZ_CustomControl.LabelEx
    Friend WithEvents lblCalibAxisXP As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamAxisY As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamAxisX As FZ_CustomControl.LabelEx
    Friend WithEvents lblGridLine As FZ_CustomControl.LabelEx
    Friend WithEvents btnRatioUp As FZ_CustomControl.ImageButton
    Friend WithEvents pnlZoom As FZ_CustomControl.ImagePanel
    Friend WithEvents btnRatioDown As FZ_CustomControl.ImageButton
    Friend WithEvents btnInit As FZ_CustomControl.ImageButton
    Friend WithEvents grpDispPosSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbAxisDir As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbStdAxis As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblAxisDir As FZ_CustomControl.LabelEx
    Friend WithEvents lblStdAxis As FZ_CustomControl.LabelEx
    Friend WithEvents picGridLine As System.Windows.Forms.PictureBox
    Friend WithEvents picRealYNegative As System.Windows.Forms.PictureBox
    Friend WithEvents picRealYPositive As System.Windows.Forms.PictureBox
    Friend WithEvents picRealXNegative As System.Windows.Forms.PictureBox
    Friend WithEvents picRealXPositive As System.Windows.Forms.PictureBox
    Friend WithEvents picCameraY As System.Windows.Forms.PictureBox
    Friend WithEvents picCameraX As System.Windows.Forms.PictureBox
    Friend WithEvents btnGridLine As FZ_CustomControl.ImageButton
    Friend WithEvents btnRealYNegative As FZ_CustomControl.ImageButton
    Friend WithEvents btnRealYPositive As FZ_CustomControl.ImageButton
    Friend WithEvents btnRealXNegative As FZ_CustomControl.ImageButton
    Friend WithEvents btnRealXPositive As FZ_CustomControl.ImageButton
    Friend WithEvents btnCameraY As FZ_CustomControl.ImageButton
    Friend WithEvents btnCameraX As FZ_CustomControl.ImageButton
    Friend WithEvents grpDisplay As FZ_CustomControl.GroupPanel
    Friend WithEvents lblLineColor As FZ_CustomControl.LabelEx
    Friend WithEvents cmbLineColor As FZ_CustomControl.ComboBoxEx
    Friend WithEvents sldLineWidth As FZ_CustomControl.SliderSet
    Friend WithEvents cmbLineStyle As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblLineStyle As FZ_CustomControl.LabelEx
    Friend WithEvents clrLineRGB As FZ_CustomControl.ColorSetControl
    Friend WithEvents btnReturn As FZ_CustomControl.ImageButton
    Friend WithEvents valGridInterval As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblGridInterval As FZ_CustomControl.LabelEx
    Friend WithEvents picCameraX1 As System.Windows.Forms.PictureBox
    Friend WithEvents picCameraX4 As System.Windows.Forms.PictureBox
    Friend WithEvents picCameraX3 As System.Windows.Forms.PictureBox
    Friend WithEvents picCameraX2 As System.Windows.Forms.PictureBox
    Friend WithEvents picCameraY4 As System.Windows.Forms.PictureBox
    Friend WithEvents picCameraY3 As System.Windows.Forms.PictureBox
    Friend WithEvents picCameraY2 As System.Windows.Forms.PictureBox
    Friend WithEvents picCameraY1 As System.Windows.Forms.PictureBox
    Friend WithEvents picGridLine4 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealXNegative4 As System.Windows.Forms.PictureBox
    Friend WithEvents picGridLine3 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealXNegative3 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealYPositive4 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealYNegative4 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealXPositive4 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealYPositive3 As System.Windows.Forms.PictureBox
    Friend WithEvents picGridLine2 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealXNegative2 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealYNegative3 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealXPositive3 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealYPositive2 As System.Windows.Forms.PictureBox
    Friend WithEvents picGridLine1 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealXNegative1 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealYNegative2 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealYPositive1 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealXPositive2 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealYNegative1 As System.Windows.Forms.PictureBox
    Friend WithEvents picRealXPositive1 As System.Windows.Forms.PictureBox
    Friend WithEvents numRatio As FZ_CustomControl.NumericBox
    Friend WithEvents btnRatioFit As FZ_CustomControl.ImageButton
    Friend WithEvents cmbRotation As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblRotation As FZ_CustomControl.LabelEx
    Friend WithEvents grpSpecPoint As FZ_CustomControl.GroupPanel
    Friend WithEvents lblCalibPointY As FZ_CustomControl.LabelEx
    Friend WithEvents lblCalibPointX As FZ_CustomControl.LabelEx
    Friend WithEvents ValCalibPointY As FZ_CustomControl.ValueSetControl
    Friend WithEvents ValCalibPointX As FZ_CustomControl.ValueSetControl
    Friend WithEvents lstDisplayData As System.Windows.Forms.ListView
    Friend WithEvents clmDisplayData As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpDataInterval As FZ_CustomControl.GroupPanel
    Friend WithEvents ValCPIntervalDataNo1 As FZ_CustomControl.ValueSetControl
    Friend WithEvents ValCPIntervalDataNo2 As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblCenterPointInterval As FZ_CustomControl.LabelEx
    Friend WithEvents lblCPIntervalReturn As FZ_CustomControl.LabelEx
    Friend WithEvents lblDataIntervalLine As FZ_CustomControl.LabelEx
    Friend WithEvents picDataIntervalLine As System.Windows.Forms.PictureBox
    Friend WithEvents picDataIntervalLine4 As System.Windows.Forms.PictureBox
    Friend WithEvents picDataIntervalLine2 As System.Windows.Forms.PictureBox
    Friend WithEvents picDataIntervalLine1 As System.Windows.Forms.PictureBox
    Friend WithEvents picDataIntervalLine3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnDataIntervalLine As FZ_CustomControl.ImageButton
    Friend WithEvents chkDispPoint As FZ_CustomControl.CheckBoxEx
End Class
