Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Friend WithEvents lblSeidoValue As FZ_CustomControl.LabelEx
    Friend WithEvents trkStab As FZ_CustomControl.SliderSet
    Friend WithEvents lblHighSeido1 As FZ_CustomControl.LabelEx
    Friend WithEvents MenuItemDeviation As System.Windows.Forms.MenuItem
    Friend WithEvents CheckBoxEx4 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents CheckBoxEx5 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents GroupPanel3 As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx18 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx21 As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel4 As FZ_CustomControl.GroupPanel
    Friend WithEvents RadioButtonEx25 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx26 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents CoordinateSetControl1 As FZ_CustomControl.CoordinateSetControl
    Friend WithEvents CheckBoxEx6 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents CheckBoxEx7 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents GroupPanel5 As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx22 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx23 As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel6 As FZ_CustomControl.GroupPanel
    Friend WithEvents RadioButtonEx27 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx28 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents CoordinateSetControl2 As FZ_CustomControl.CoordinateSetControl
    Friend WithEvents ValAreaMargin As FZ_CustomControl.ValueSetControl
    Private WithEvents lblCount As FZ_CustomControl.LabelEx
    Friend WithEvents lblSeidoValue2 As FZ_CustomControl.LabelEx
    Friend WithEvents trkStab2 As FZ_CustomControl.SliderSet
    Friend WithEvents lblHighSeido2 As FZ_CustomControl.LabelEx
End Class
