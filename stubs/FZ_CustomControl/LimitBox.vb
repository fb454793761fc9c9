' Stand-in for the controller SDK's control library (FZ_CustomControl): a pair of number boxes for a lower and an upper limit, each bound to its own unit data (DataIdentLow/DataIdentUpp).
Partial Public Class LimitBox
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
    ''' <summary>Unit data idents of the lower and the upper limit.</summary>
    Public Property DataIdentLow As String = ""
    Public Property DataIdentUpp As String = ""
    Public Property ArrayMode As ARRAYSTYLE
    Public Property MinValue As Double = 0
    Public Property MaxValue As Double = 100
    Public Property DecimalDigits As Integer = 0

    ''' <summary>Raised after either limit changed, after ValueChangedLow/ValueChangedUpp.</summary>
    Public Event ValueChanged As EventHandler
    Public Event ValueChangedLow As EventHandler
    Public Event ValueChangedUpp As EventHandler

    Private _low As Double
    Private _upp As Double
    Private WithEvents txtLow As New NumberEdit()
    Private WithEvents txtUpp As New NumberEdit()

    Public Sub New()
        Dim lbl As New Label()
        lbl.Text = "-"
        lbl.AutoSize = True
        lbl.Dock = DockStyle.Left
        txtLow.Dock = DockStyle.Left
        txtUpp.Dock = DockStyle.Left
        txtLow.Width = 70
        txtUpp.Width = 70
        txtLow.TextAlign = HorizontalAlignment.Right
        txtUpp.TextAlign = HorizontalAlignment.Right
        Me.Controls.Add(txtUpp)
        Me.Controls.Add(lbl)
        Me.Controls.Add(txtLow)
        txtLow.ShowNumber(_low, DecimalDigits)
        txtUpp.ShowNumber(_upp, DecimalDigits)
    End Sub

    ''' <summary>The lower limit, bounded by MinValue/MaxValue and rounded to DecimalDigits.</summary>
    Public Property LowValue As Double
        Get
            Return _low
        End Get
        Set(ByVal value As Double)
            SetLow(value)
        End Set
    End Property

    ''' <summary>The upper limit, bounded by MinValue/MaxValue and rounded to DecimalDigits.</summary>
    Public Property UppValue As Double
        Get
            Return _upp
        End Get
        Set(ByVal value As Double)
            SetUpp(value)
        End Set
    End Property

    Private Sub SetLow(ByVal v As Double)
        v = Bound(v, MinValue, MaxValue, DecimalDigits)
        Dim changed As Boolean = (v <> _low)
        _low = v
        txtLow.ShowNumber(_low, DecimalDigits)
        If Not changed OrElse Updating > 0 Then Return
        WriteBack(Me, UnitNo, DataIdentLow, _low, RefreshWindow)
        If Not IsHandleCreated Then Return
        RaiseEvent ValueChangedLow(Me, EventArgs.Empty)
        RaiseEvent ValueChanged(Me, EventArgs.Empty)
    End Sub

    Private Sub SetUpp(ByVal v As Double)
        v = Bound(v, MinValue, MaxValue, DecimalDigits)
        Dim changed As Boolean = (v <> _upp)
        _upp = v
        txtUpp.ShowNumber(_upp, DecimalDigits)
        If Not changed OrElse Updating > 0 Then Return
        WriteBack(Me, UnitNo, DataIdentUpp, _upp, RefreshWindow)
        If Not IsHandleCreated Then Return
        RaiseEvent ValueChangedUpp(Me, EventArgs.Empty)
        RaiseEvent ValueChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Takes both limits from the unit data named by DataIdentLow/DataIdentUpp.</summary>
    Public Function UpdateTargetData() As Integer
        Dim d As Double
        If StopChangeEvent Then Updating += 1
        Try
            If ReadNumber(Me, UnitNo, DataIdentLow, d) Then SetLow(d)
            If ReadNumber(Me, UnitNo, DataIdentUpp, d) Then SetUpp(d)
        Finally
            If StopChangeEvent Then Updating -= 1
        End Try
        Return 0
    End Function

    Private Sub txtLow_Committed(ByVal v As Double) Handles txtLow.Committed
        SetLow(v)
    End Sub

    Private Sub txtUpp_Committed(ByVal v As Double) Handles txtUpp.Committed
        SetUpp(v)
    End Sub
End Class
