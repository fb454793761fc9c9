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
    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenuDic As System.Windows.Forms.TabPage
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents tabMenuArea As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents grpDicUnit As FZ_CustomControl.GroupPanel
    Friend WithEvents TabPagePara As System.Windows.Forms.TabPage
    Friend WithEvents TabPageOutput As System.Windows.Forms.TabPage
    Friend WithEvents FigureSetControl1 As FZ_CustomControl.FigureSetControl
    Friend WithEvents chkIndex11 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex10 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex9 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex8 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex7 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex6 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex5 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex4 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex3 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex2 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex1 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex0 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cmbSelectDic As FZ_CustomControl.ComboBoxEx
    Friend WithEvents chkIndex35 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex34 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex33 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex31 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex30 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex29 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex28 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex27 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex25 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex24 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex23 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex22 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex21 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex20 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex19 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex18 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex17 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex16 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex15 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex14 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex13 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex12 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex26 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkIndex32 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpDicUnitSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblDicUnit As FZ_CustomControl.LabelEx
    Friend WithEvents grpMeasMode As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoMeasMode0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMeasMode2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDirection0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDirection1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMeasMode1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents LabelEx8 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx7 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx6 As FZ_CustomControl.LabelEx
    Friend WithEvents valHorizPermit As FZ_CustomControl.ValueSetControl
    Friend WithEvents grpJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents ValueSetControl3 As FZ_CustomControl.ValueSetControl
    Friend WithEvents chkDicCorrelation As FZ_CustomControl.CheckBoxEx
    Friend WithEvents LabelEx10 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx9 As FZ_CustomControl.LabelEx
    Friend WithEvents valDetailCandidate As FZ_CustomControl.ValueSetControl
    Friend WithEvents valRoughCandidate As FZ_CustomControl.ValueSetControl
    Friend WithEvents chkDicCandidate As FZ_CustomControl.CheckBoxEx
    Friend WithEvents LabelEx13 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx12 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx11 As FZ_CustomControl.LabelEx
    Friend WithEvents lmtCharNum As FZ_CustomControl.LimitBox
    Friend WithEvents txtCompareString As FZ_CustomControl.SoftKeyboard
    Friend WithEvents grpOverallJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents grpOutputChar As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoOutputDevice1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoOutputDevice0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents chkOutputFlag As FZ_CustomControl.CheckBoxEx
    Friend WithEvents RadioButtonEx1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoOverallJudge0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents LabelEx14 As FZ_CustomControl.LabelEx
    Friend WithEvents pnLDirect As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlMethod As FZ_CustomControl.GroupPanel
    Friend WithEvents lblVertPermit As FZ_CustomControl.LabelEx
    Friend WithEvents valvertPermit As FZ_CustomControl.ValueSetControl
    Friend WithEvents rdoDirection2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDirection3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnNone As FZ_CustomControl.ImageButton
    Friend WithEvents btnAll As FZ_CustomControl.ImageButton
    Friend WithEvents LabelEx16 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx15 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx5 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx4 As FZ_CustomControl.LabelEx
    Friend WithEvents cmbScene3 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbScene2 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbScene1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbScene0 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbUnitNo3 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbUnitNo2 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbUnitNo1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbUnitNo0 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblDicScene As FZ_CustomControl.LabelEx
    Friend WithEvents valLowerStability As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblLowerStability As FZ_CustomControl.LabelEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
End Class
