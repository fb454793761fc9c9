Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
#Region "１．計測条件タブ"
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl

#Region "１－１．計測条件タブページ"
    Friend WithEvents tabRegion As System.Windows.Forms.TabPage

    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents tabParam As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents figRegion As FZ_CustomControl.FigureSetControl
    Friend WithEvents tabOutput As System.Windows.Forms.TabPage
    Friend WithEvents RadioButtonEx1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx4 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents RadioButtonEx6 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx7 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx8 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents CheckBoxEx1 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents CheckBoxEx2 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents CheckBoxEx3 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents ValueSetControl1 As FZ_CustomControl.ValueSetControl
    Friend WithEvents LabelEx3 As FZ_CustomControl.LabelEx
    Friend WithEvents ValueSetControl2 As FZ_CustomControl.ValueSetControl
    Friend WithEvents LabelEx4 As FZ_CustomControl.LabelEx
    Friend WithEvents ValueSetControl3 As FZ_CustomControl.ValueSetControl
    Friend WithEvents LabelEx5 As FZ_CustomControl.LabelEx
    Friend WithEvents ValueSetControl4 As FZ_CustomControl.ValueSetControl
    Friend WithEvents LabelEx6 As FZ_CustomControl.LabelEx
    Friend WithEvents ValueSetControl5 As FZ_CustomControl.ValueSetControl
    Friend WithEvents LabelEx7 As FZ_CustomControl.LabelEx
    Friend WithEvents ValueSetControl6 As FZ_CustomControl.ValueSetControl
    Friend WithEvents LabelEx8 As FZ_CustomControl.LabelEx
    Friend WithEvents pnlTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents rbNo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rbYes As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpMeasParam As FZ_CustomControl.GroupPanel
    Friend WithEvents sldAreaJudge As FZ_CustomControl.SliderSet
    Friend WithEvents chkMeasArea As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblMeasAreaCaution As FZ_CustomControl.LabelEx
    Friend WithEvents grpDisplay As FZ_CustomControl.GroupPanel
    Friend WithEvents chkDispElement As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkDispProfile As FZ_CustomControl.CheckBoxEx
    Friend WithEvents pnlDefect As FZ_CustomControl.GroupPanel
    Friend WithEvents cbdirection8 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbdirectionY As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbdirectionX As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lbldirection As FZ_CustomControl.LabelEx
    Friend WithEvents vsyCompPitch As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblyCompPitch As FZ_CustomControl.LabelEx
    Friend WithEvents vsxCompPitch As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblxCompPitch As FZ_CustomControl.LabelEx
    Friend WithEvents vsyElmPitch As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblyElmPitch As FZ_CustomControl.LabelEx
    Friend WithEvents lblxElmPitch As FZ_CustomControl.LabelEx
    Friend WithEvents vsyElmSize As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblyElmSize As FZ_CustomControl.LabelEx
    Friend WithEvents vsxElmSize As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblxElmSize As FZ_CustomControl.LabelEx
    Friend WithEvents vsxElmPitch As FZ_CustomControl.ValueSetControl
    Friend WithEvents cmbColor As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblcolor As FZ_CustomControl.LabelEx
    Friend WithEvents grpMeasureMode As FZ_CustomControl.GroupPanel
    Friend WithEvents chkCheckMode As FZ_CustomControl.CheckBoxEx

#End Region

#End Region

#Region "２．判定タブ"
    Friend WithEvents tabJudge As System.Windows.Forms.TabPage
    Friend WithEvents lblMeassurement As FZ_CustomControl.LabelEx
    Friend WithEvents btnMease As FZ_CustomControl.ImageButton
    Friend WithEvents pnlJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents limDefNumM As FZ_CustomControl.LimitBox
    Friend WithEvents lblCondDefNum As FZ_CustomControl.LabelEx
    Friend WithEvents lblDefNum As FZ_CustomControl.LabelEx
    Friend WithEvents limNumJudgeM As FZ_CustomControl.LimitBox
    Friend WithEvents limUpperAreaM As FZ_CustomControl.LimitBox
    Friend WithEvents LabelEx9 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCondDefValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblCondAreaValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblAreaJudge As FZ_CustomControl.LabelEx
    Friend WithEvents grpDispRegion As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoDispRegionLow As FZ_CustomControl.RadioButtonEx
#End Region

End Class
