Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

End Class
