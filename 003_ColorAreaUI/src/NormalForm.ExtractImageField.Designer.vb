Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private WithEvents chkExtractImage As FZ_CustomControl.CheckBoxEx
End Class
