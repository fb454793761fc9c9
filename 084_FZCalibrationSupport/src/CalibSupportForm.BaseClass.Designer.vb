Imports FZ_CustomControl


Partial Class CalibSupportForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

End Class
