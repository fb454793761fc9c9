Partial Public Class UCViewer

End Class
