Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private Const DATABOUNDARY As Integer = 255
    Private Const MAXUNIT As Integer = 100
    Private Const MAX_INTEGER_DIGIT As Integer = 10

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents GrpSetPosition As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx10 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx12 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx13 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx14 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx15 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx16 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx17 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx18 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx19 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx20 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx21 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx22 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx7 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx8 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx9 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelJudgeExpr As FZ_CustomControl.LabelEx
    Friend WithEvents RadDispNgBlack As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadDispNgCenter As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadDispNgFit As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadDispOkBlack As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadDispOkCenter As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadDispOkFit As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadSetPositionAlways As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadSetPositionNone As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadSetPositionOk As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadSetPositionOkNg As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnAdd As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnClear As FZ_CustomControl.ImageButton
    Friend WithEvents btnCopy As FZ_CustomControl.ImageButton
    Friend WithEvents btnDetail As FZ_CustomControl.ImageButton
    Friend WithEvents btnDetailF As FZ_CustomControl.ImageButton
    Friend WithEvents btnEdit As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnPanelFCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnPanelFEdit As FZ_CustomControl.ImageButton
    Friend WithEvents btnPanelFOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnPanelFTitle As FZ_CustomControl.ImageButton
    Friend WithEvents btnPanelSCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnPanelSOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnPanelSTitle As FZ_CustomControl.ImageButton
    Friend WithEvents btnPaste As FZ_CustomControl.ImageButton
    Friend WithEvents calcCenterJudge As FZ_CustomControl.CalculationBox
    Friend WithEvents calcDispMag As FZ_CustomControl.CalculationBox
    Friend WithEvents calcDispX As FZ_CustomControl.CalculationBox
    Friend WithEvents calcDispY As FZ_CustomControl.CalculationBox
    Friend WithEvents calcOutDispMag As FZ_CustomControl.CalculationBox
    Friend WithEvents calcOutDispX As FZ_CustomControl.CalculationBox
    Friend WithEvents calcOutDispY As FZ_CustomControl.CalculationBox
    Friend WithEvents chkDispAll As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkScaleFlag As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkStringCut As FZ_CustomControl.CheckBoxEx
    Friend WithEvents clbF1 As FZ_CustomControl.CalculationBox
    Friend WithEvents clbF2 As FZ_CustomControl.CalculationBox
    Friend WithEvents clbF3 As FZ_CustomControl.CalculationBox
    Friend WithEvents clbF4 As FZ_CustomControl.CalculationBox
    Friend WithEvents clbF5 As FZ_CustomControl.CalculationBox
    Friend WithEvents clbF6 As FZ_CustomControl.CalculationBox
    Friend WithEvents clbJudge As FZ_CustomControl.CalculationBox
    Friend WithEvents clbJudgeDisp As FZ_CustomControl.CalculationBox
    Friend WithEvents clbProcItem As FZ_CustomControl.UnitComboBox
    Friend WithEvents clbT1 As FZ_CustomControl.CalculationBox
    Friend WithEvents clbT2 As FZ_CustomControl.CalculationBox
    Friend WithEvents clbValue As FZ_CustomControl.CalculationBox
    Friend WithEvents clmItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmbDate As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbDisplaySet As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbInteger As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbSmallNumber As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbStrUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents cmbUnitGraphic As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbUnitString As FZ_CustomControl.ComboBoxEx
    Friend WithEvents displaySetF As FZ_CustomControl.DisplaySet
    Friend WithEvents figsetSetting As FZ_CustomControl.FigureSetControl
    Friend WithEvents grpCond As FZ_CustomControl.GroupPanel
    Friend WithEvents grpDispNg As FZ_CustomControl.GroupPanel
    Friend WithEvents grpDispOk As FZ_CustomControl.GroupPanel
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
    Friend WithEvents lbJudge As FZ_CustomControl.LimitBox
    Friend WithEvents lblDispCond As FZ_CustomControl.LabelEx
    Friend WithEvents lblF1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblF2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblF3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblF4 As FZ_CustomControl.LabelEx
    Friend WithEvents lblF5 As FZ_CustomControl.LabelEx
    Friend WithEvents lblF6 As FZ_CustomControl.LabelEx
    Friend WithEvents lblInterval As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgEequation As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeCond As FZ_CustomControl.LabelEx
    Friend WithEvents lblMeasVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblMessure As FZ_CustomControl.LabelEx
    Friend WithEvents lblProcName As FZ_CustomControl.LabelEx
    Friend WithEvents lblS01 As FZ_CustomControl.LabelEx
    Friend WithEvents lblS02 As FZ_CustomControl.LabelEx
    Friend WithEvents lblS03 As FZ_CustomControl.LabelEx
    Friend WithEvents lblS04 As FZ_CustomControl.LabelEx
    Friend WithEvents lblS05 As FZ_CustomControl.LabelEx
    Friend WithEvents lblS06 As FZ_CustomControl.LabelEx
    Friend WithEvents lblS07 As FZ_CustomControl.LabelEx
    Friend WithEvents lblSubNo As FZ_CustomControl.LabelEx
    Friend WithEvents lblTxtPosX As FZ_CustomControl.LabelEx
    Friend WithEvents lblUnit As FZ_CustomControl.LabelEx
    Friend WithEvents lbllength As FZ_CustomControl.LabelEx
    Friend WithEvents limJudge As FZ_CustomControl.LimitBox
    Friend WithEvents limitJudge As FZ_CustomControl.LimitBox
    Friend WithEvents listDisplay As System.Windows.Forms.ListView
    Friend WithEvents lmtStringCut As FZ_CustomControl.LimitBox
    Friend WithEvents pnlFigCursor As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlFigEdit As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlFigSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlFigure As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlScale As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlText As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlView As FZ_CustomControl.GroupPanel
    Friend WithEvents rbCalculate As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rbCalculateF As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rbNumeric As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rbNumericF As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoAlwaysDisp As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoCalib As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoNGDisp As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoOKDisp As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPix As FZ_CustomControl.RadioButtonEx
    Friend WithEvents skString As FZ_CustomControl.SoftKeyboard
    Friend WithEvents skStringNG As FZ_CustomControl.SoftKeyboard
    Friend WithEvents skStringOK As FZ_CustomControl.SoftKeyboard
    Friend WithEvents stsCursor As FZ_CustomControl.StandardSet
    Friend WithEvents stsPosition As FZ_CustomControl.StandardSet
    Friend WithEvents tabDispPosition As System.Windows.Forms.TabPage
    Friend WithEvents tabDisplay As System.Windows.Forms.TabPage
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tssText As FZ_CustomControl.TextStyleSet
    Friend WithEvents txtValF1 As FZ_CustomControl.LabelEx
    Friend WithEvents txtValF2 As FZ_CustomControl.LabelEx
    Friend WithEvents txtValF3 As FZ_CustomControl.LabelEx
    Friend WithEvents txtValF4 As FZ_CustomControl.LabelEx
    Friend WithEvents txtValF5 As FZ_CustomControl.LabelEx
    Friend WithEvents txtValF6 As FZ_CustomControl.LabelEx
    Friend WithEvents txtValTX As FZ_CustomControl.LabelEx
    Friend WithEvents txtValTY As FZ_CustomControl.LabelEx
    Friend WithEvents valInterval As FZ_CustomControl.ValueSetControl
    Friend WithEvents valSubNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents vallength As FZ_CustomControl.ValueSetControl
End Class
