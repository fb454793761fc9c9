Imports DialogResult = System.Windows.Forms.DialogResult
Imports ProcItemForm
Imports DictionaryTable = System.Collections.Generic.Dictionary(Of Integer, FZ_FormBaseXP.MLDataTable)

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents tabMenu2 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents tabMenu3 As System.Windows.Forms.TabPage
    Friend WithEvents tabMenu4 As System.Windows.Forms.TabPage
    Friend WithEvents colextColorArea As FZ_CustomControl.ColorExtractControl
    Friend WithEvents tabMenu5 As System.Windows.Forms.TabPage
    Friend WithEvents grpJudgeCond As FZ_CustomControl.GroupPanel
    Friend WithEvents limArea As FZ_CustomControl.LimitBox
    Friend WithEvents lblMeasArea As FZ_CustomControl.LabelEx
    Friend WithEvents lmtGravityX As FZ_CustomControl.LimitBox
    Friend WithEvents lmtGravityY As FZ_CustomControl.LimitBox
    Friend WithEvents lblMeasY As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx6 As FZ_CustomControl.LabelEx
    Friend WithEvents lblMeasX As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx4 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents grpMessureParam As FZ_CustomControl.GroupPanel
    Friend WithEvents figsetColorArea As FZ_CustomControl.FigureSetControl
    Friend WithEvents grpPosSet As FZ_CustomControl.GroupPanel
    Friend WithEvents numRefArea As FZ_CustomControl.NumericBox
    Friend WithEvents lblReferenceArea As FZ_CustomControl.LabelEx
    Friend WithEvents stdsetColorArea As FZ_CustomControl.StandardSet
    Friend WithEvents lblReferencePos As FZ_CustomControl.LabelEx
    Friend WithEvents grptwoValSet As FZ_CustomControl.GroupPanel
    Friend WithEvents btnAutoSetting As FZ_CustomControl.ImageButton
    Friend WithEvents btnMonoColor As FZ_CustomControl.ImageButton
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents coorsetOutput As FZ_CustomControl.CoordinateSetControl
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblEdgeFill As FZ_CustomControl.LabelEx
    Friend WithEvents btnDispAllTab As FZ_CustomControl.ImageButton
    Friend WithEvents chkTwoReverse As FZ_CustomControl.CheckBoxEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnMeassure As FZ_CustomControl.ImageButton
    Friend WithEvents lblMeassurement As FZ_CustomControl.LabelEx
    Friend WithEvents rdoEdgefill As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoNothing As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoStopgap As FZ_CustomControl.RadioButtonEx
    Friend WithEvents limTwoValLevel As FZ_CustomControl.GrayExtractControl
    Friend WithEvents grpDispSet As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbImageKind As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblImageKind As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel2 As FZ_CustomControl.GroupPanel
    Friend WithEvents color7 As FZ_CustomControl.GroupPanel
    Friend WithEvents color5 As FZ_CustomControl.GroupPanel
    Friend WithEvents color3 As FZ_CustomControl.GroupPanel
    Friend WithEvents color1 As FZ_CustomControl.GroupPanel
    Friend WithEvents CheckBoxEx5 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents CheckBoxEx6 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents CheckBoxEx7 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents CheckBoxEx8 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents CheckBoxEx4 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents CheckBoxEx3 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents CheckBoxEx2 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents color0 As FZ_CustomControl.GroupPanel
    Friend WithEvents CheckBoxEx1 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents color6 As FZ_CustomControl.GroupPanel
    Friend WithEvents color4 As FZ_CustomControl.GroupPanel
    Friend WithEvents color2 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdArea7 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdArea6 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdArea5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdArea4 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdArea3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdArea2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdArea1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdArea0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpColorSelectHSV As FZ_CustomControl.GroupPanel
    Friend WithEvents btnClear As FZ_CustomControl.ImageButton
    Friend WithEvents cmbBackground As FZ_CustomControl.ComboBoxEx
    Friend WithEvents chkOrNot As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblBackGround As FZ_CustomControl.LabelEx
    Friend WithEvents CheckBoxEx9 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkAutomatic As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpDispSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents chkColorSelect As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpRefType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoRefUnitType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoRefDirectType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpRefUnit As FZ_CustomControl.GroupPanel
    Friend WithEvents lblRefUnit As FZ_CustomControl.LabelEx
    Friend WithEvents numRefAreaUnit As FZ_CustomControl.NumericBox
    Friend WithEvents lblRefAreaUnit As FZ_CustomControl.LabelEx
    Friend WithEvents ucbRefUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents grpOutPutValue As FZ_CustomControl.GroupPanel
    Friend WithEvents chkOutPutCoordinate As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblOutPutValueY As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueX As FZ_CustomControl.LabelEx
    Friend WithEvents lblY As FZ_CustomControl.LabelEx
    Friend WithEvents lblX As FZ_CustomControl.LabelEx
    Friend WithEvents tabMenu6 As System.Windows.Forms.TabPage
    Friend WithEvents grpMaskSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents btnFreeHandEdit As FZ_CustomControl.ImageButton
    Friend WithEvents sliDilateErosion As FZ_CustomControl.SliderSet
    Friend WithEvents chkMaskReverse As FZ_CustomControl.CheckBoxEx
    Friend WithEvents btnMaskClear As FZ_CustomControl.ImageButton
    Friend WithEvents figSetMask As FZ_CustomControl.FigureSetControl
    Friend WithEvents pnlFreeHandEdit As FZ_CustomControl.GroupPanel
    Friend WithEvents lblFreeHandEdit2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblFreeHandEdit1 As FZ_CustomControl.LabelEx
    Friend WithEvents grpFreeHandEdit As FZ_CustomControl.GroupPanel
    Friend WithEvents ValSetFreeHandEdit As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblValFreeHandEdit As FZ_CustomControl.LabelEx
    Friend WithEvents rdoFreeHandEditNOT As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoFreeHandEditOR As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnFreeHandEditFinish As FZ_CustomControl.ImageButton
    Friend WithEvents grpStaticMask As FZ_CustomControl.GroupPanel
    Friend WithEvents grpManualSet As FZ_CustomControl.GroupPanel
    Friend WithEvents lblSelectedRegionType As FZ_CustomControl.LabelEx
    Friend WithEvents lblRegion As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel3 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdDeleteOR As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdDeleteNOT As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnMaskUndo As FZ_CustomControl.ImageButton
    Friend WithEvents btnMaskEdit As FZ_CustomControl.ImageButton
    Friend WithEvents grpStaticImgMask As FZ_CustomControl.GroupPanel
    Friend WithEvents lblStaticErrorMes As FZ_CustomControl.LabelEx
    Friend WithEvents vscStaticImageNum As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblStaticUnitNo As FZ_CustomControl.LabelEx
    Friend WithEvents ucbStaticMaskUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents lalStaticImgNo As FZ_CustomControl.LabelEx
    Friend WithEvents rdImgMask As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdAnyMask As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpMask As FZ_CustomControl.GroupPanel
    Friend WithEvents chkMaskSet As FZ_CustomControl.CheckBoxEx
    Friend WithEvents rdStaticMask As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdDynamicMask As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpDynMask As FZ_CustomControl.GroupPanel
    Friend WithEvents lblDynErrorMes As FZ_CustomControl.LabelEx
    Friend WithEvents vscDynImageNum As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblDynUnitNo As FZ_CustomControl.LabelEx
    Friend WithEvents lalDynImgNo As FZ_CustomControl.LabelEx
    Friend WithEvents ucbDynMaskUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents colorsetMaskMake As FZ_CustomControl.ColorSetControl
    Friend WithEvents grpShowSet As FZ_CustomControl.GroupPanel
    Friend WithEvents cbRegionColor As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblRegionColor As FZ_CustomControl.LabelEx
    Friend WithEvents chkchoose As FZ_CustomControl.ComboBoxEx
    Friend WithEvents ImageDisplay As FZ_CustomControl.LabelEx
    Friend WithEvents lblMemoryError As FZ_CustomControl.LabelEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

End Class
