' Stand-in for the controller SDK's control library (FZ_CustomControl): a number box; MinValue/MaxValue/DecimalDigits bound the number; with a DataIdent it reads that unit data in UpdateTargetData and writes it whenever the number changes (UnitDataLink.WriteBack). Measurement is the same number.
Partial Public Class NumericBox
    Inherits UserControl

    Private _dataIdent As String = ""
    ''' <summary>Ident of the unit data this control shows and edits ("" for none); a new one is shown at once.</summary>
    Public Property DataIdent As String
        Get
            Return _dataIdent
        End Get
        Set(ByVal value As String)
            If value = _dataIdent Then Return
            _dataIdent = value
            Rebind(Me, AddressOf UpdateTargetData)
        End Set
    End Property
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
    Public Property MinValue As Double = 0
    Public Property MaxValue As Double = 100
    Public Property DecimalDigits As Integer = 0

    Public Event ValueChanged As EventHandler

    Private _value As Double
    Private WithEvents txtValue As New NumberEdit()

    Public Sub New()
        txtValue.Dock = DockStyle.Fill
        txtValue.TextAlign = HorizontalAlignment.Right
        Me.Controls.Add(txtValue)
        txtValue.ShowNumber(_value, DecimalDigits)
    End Sub

    ''' <summary>The number, bounded by MinValue/MaxValue and rounded to DecimalDigits.</summary>
    Public Property Value As Double
        Get
            Return _value
        End Get
        Set(ByVal value As Double)
            SetValue(value)
        End Set
    End Property

    ''' <summary>The number again, as the callers read and set it (the designers give it the same value as Value).</summary>
    Public Property Measurement As Double
        Get
            Return _value
        End Get
        Set(ByVal value As Double)
            SetValue(value)
        End Set
    End Property

    Private Sub SetValue(ByVal v As Double)
        v = Bound(v, MinValue, MaxValue, DecimalDigits)
        Dim changed As Boolean = (v <> _value)
        _value = v
        txtValue.ShowNumber(_value, DecimalDigits)
        If Not changed OrElse Updating > 0 Then Return
        WriteBack(Me, UnitNo, DataIdent, _value, RefreshWindow)
        ' No event while the designer builds the form (no window yet): 087 sets a page number in InitializeComponent.
        If IsHandleCreated Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Takes the number from the unit data named by DataIdent.</summary>
    Public Function UpdateTargetData() As Integer
        Dim d As Double
        If ReadNumber(Me, UnitNo, DataIdent, d) Then
            If StopChangeEvent Then Updating += 1
            Try
                SetValue(d)
            Finally
                If StopChangeEvent Then Updating -= 1
            End Try
        End If
        Return 0
    End Function

    Private Sub txtValue_Committed(ByVal v As Double) Handles txtValue.Committed
        SetValue(v)
    End Sub
End Class
