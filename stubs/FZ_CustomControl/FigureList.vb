' Stand-in for the controller SDK's control library (FZ_CustomControl): a list of figures.
Partial Public Class FigureList
    Inherits List(Of Figure)
End Class
