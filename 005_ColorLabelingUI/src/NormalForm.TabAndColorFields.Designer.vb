Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm
#Region " л│ЖьИЋ "

	Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tabMenu7 As System.Windows.Forms.TabPage
    Friend WithEvents grpTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents coorsetColorArea As FZ_CustomControl.CoordinateSetControl
    Friend WithEvents tabMenu5 As System.Windows.Forms.TabPage
    Friend WithEvents grpMeasurePara As FZ_CustomControl.GroupPanel
	Friend WithEvents lblSort As FZ_CustomControl.LabelEx
	Friend WithEvents numLabelNo As FZ_CustomControl.NumericBox
	Friend WithEvents lblNumber As FZ_CustomControl.LabelEx
    Friend WithEvents tabMenu4 As System.Windows.Forms.TabPage
    Friend WithEvents grpPosSet As FZ_CustomControl.GroupPanel
    Friend WithEvents numRefArea As FZ_CustomControl.NumericBox
    Friend WithEvents lblReferenceArea As FZ_CustomControl.LabelEx
    Friend WithEvents stdsetColorArea As FZ_CustomControl.StandardSet
    Friend WithEvents lblReferencePos As FZ_CustomControl.LabelEx
    Friend WithEvents tabMenu3 As System.Windows.Forms.TabPage
    Friend WithEvents figsetColorArea As FZ_CustomControl.FigureSetControl
    Friend WithEvents tabMenu2 As System.Windows.Forms.TabPage
    Friend WithEvents grpTwovalue As FZ_CustomControl.GroupPanel
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents btnMonoColor As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents btnDispAllTab As FZ_CustomControl.ImageButton
    Friend WithEvents chkTwoReverse As FZ_CustomControl.CheckBoxEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents cmbSortCondition As FZ_CustomControl.ComboBoxEx
    Friend WithEvents btnAutoSetting As FZ_CustomControl.ImageButton
    Friend WithEvents chkTrimming As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkFillingUpHoles As FZ_CustomControl.CheckBoxEx
    Friend WithEvents limTwoValLevel As FZ_CustomControl.GrayExtractControl
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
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
#End Region

End Class
