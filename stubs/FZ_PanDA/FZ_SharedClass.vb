' Stand-in for the layout host's FZ_PanDA.FZ_SharedClass: the same shared helpers as FZ_PanDASupport.FZ_SharedClass, which it hands on to.
Partial Public Class FZ_SharedClass
    Inherits FZ_PanDASupport.FZ_SharedClass
End Class
