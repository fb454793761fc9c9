' Stand-in for the controller SDK's control library (FZ_CustomControl): a number box with down/up buttons; MinValue/MaxValue/DecimalDigits bound the number; with a DataIdent it reads that unit data in UpdateTargetData and writes it whenever the number changes (UnitDataLink.WriteBack).
Partial Public Class ValueSetControl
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
    Public Property AdjustMode As ARRAYSTYLE
    ''' <summary>Step of one press of a button.</summary>
    Public Property PushChange As Double = 1
    ''' <summary>Repeat interval (ms) while a button is held.</summary>
    Public Property Interval As Integer = 100
    ''' <summary>Delay (ms) before a held button repeats.</summary>
    Public Property PushMargin As Integer = 500
    Public Property MinValue As Double = 0
    Public Property MaxValue As Double = 100
    Public Property DecimalDigits As Integer = 0

    Public Event ValueChanged As EventHandler

    Private _value As Double
    Private WithEvents txtValue As New NumberEdit()
    Private WithEvents btnDown As New Button()
    Private WithEvents btnUp As New Button()

    Public Sub New()
        btnDown.Text = "<"
        btnUp.Text = ">"
        btnDown.Dock = DockStyle.Left
        btnUp.Dock = DockStyle.Right
        btnDown.Width = 24
        btnUp.Width = 24
        txtValue.Dock = DockStyle.Fill
        txtValue.TextAlign = HorizontalAlignment.Right
        Me.Controls.Add(txtValue)
        Me.Controls.Add(btnDown)
        Me.Controls.Add(btnUp)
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

    Private Sub SetValue(ByVal v As Double)
        v = Bound(v, MinValue, MaxValue, DecimalDigits)
        Dim changed As Boolean = (v <> _value)
        _value = v
        txtValue.ShowNumber(_value, DecimalDigits)
        If Not changed OrElse Updating > 0 Then Return
        WriteBack(Me, UnitNo, DataIdent, _value, RefreshWindow)
        ' No event while the designer builds the form (no window yet): 034 sets a value in InitializeComponent.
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

    Private Sub btnDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDown.Click
        SetValue(_value - PushChange)
    End Sub

    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUp.Click
        SetValue(_value + PushChange)
    End Sub
End Class
