' Stand-in for the controller SDK's control library (FZ_CustomControl): the line style settings of a display item: it holds its values.
Partial Public Class DisplaySet
    Inherits UserControl

    ''' <summary>Ident of the unit data this control shows and edits ("" for none).</summary>
    Public Property DataIdent As String = ""
    Public Property DataType As DATATYPE
    ''' <summary>Unit of the data; -1 for the unit of the form the control sits on.</summary>
    Public Property UnitNo As Integer = -1
    ''' <summary>Ident of the form text that becomes the caption ("" for none).</summary>
    Public Property TextIdent As String = ""
    ''' <summary>Image window redrawn after the user changes the value.</summary>
    Public Property RefreshWindow As Control
    ''' <summary>True: reading the unit data in UpdateTargetData raises no change event.</summary>
    Public Property StopChangeEvent As Boolean = True
    Public Property TransparentBackground As Boolean
    Public Property ZeroPaddingIgnored As Boolean
    Public Property DataIdent_R As String = ""
    Public Property DataIdent_G As String = ""
    Public Property DataIdent_B As String = ""
    Public Property DataIdent_Color As String = ""
    Public Property DataIdent_CalcResult As String = ""
    Public Property DataIdent_Judge As String = ""
    Public Property DataIdent_LineStyle As String = ""
    Public Property DataIdent_LineWidth As String = ""
    Public Property DataIdent_LowerLimit As String = ""
    Public Property DataIdent_UpperLimit As String = ""
    Public Property ColorR As Integer
    Public Property ColorG As Integer
    Public Property ColorB As Integer
    Public Property JudgementString As String = ""
    Public Property LineColor As Integer
    Public Property LineStyle As Integer
    Public Property LineStyleEnabled As Boolean
    Public Property LineWidth As Integer
    Public Property LineWidthMax As Integer
    Public Property LowJudgement As Double
    Public Property UppJudgement As Double
End Class
