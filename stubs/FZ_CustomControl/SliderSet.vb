' Stand-in for the controller SDK's control library (FZ_CustomControl): a slider with a number box; Measurement is its number, bounded by MinValue/MaxValue/DecimalDigits; with a DataIdent it reads that unit data in UpdateTargetData and writes it whenever the number changes (UnitDataLink.WriteBack).
Partial Public Class SliderSet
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
    Public Property SmallChange As Double = 1
    Public Property LargeChange As Double = 10
    Public Property TickFrequency As Double = 10
    Public Property TickStyle As TickStyle = TickStyle.BottomRight
    Public Property Interval As Integer = 100
    Public Property PushMargin As Integer = 500
    Public Property SliderStyle As ARRAYSTYLE
    Public Property TrackBarOnly As Boolean

    Public Event ValueChanged As EventHandler

    Private _value As Double
    Private _title As String = ""
    Private WithEvents lblTitle As New Label()
    Private WithEvents txtValue As New NumberEdit()
    Private WithEvents trkValue As New TrackBar()
    Private _showing As Boolean

    ''' <summary>Track bar positions from MinValue to MaxValue.</summary>
    Private Const Steps As Integer = 1000

    Public Sub New()
        lblTitle.AutoSize = True
        lblTitle.Dock = DockStyle.Left
        txtValue.Dock = DockStyle.Right
        txtValue.Width = 70
        txtValue.TextAlign = HorizontalAlignment.Right
        trkValue.Dock = DockStyle.Fill
        trkValue.Minimum = 0
        trkValue.Maximum = Steps
        trkValue.TickStyle = TickStyle.None
        Me.Controls.Add(trkValue)
        Me.Controls.Add(txtValue)
        Me.Controls.Add(lblTitle)
        ShowValue()
    End Sub

    Public Property Title As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
            lblTitle.Text = value
        End Set
    End Property

    ''' <summary>The number, bounded by MinValue/MaxValue and rounded to DecimalDigits.</summary>
    Public Property Measurement As Double
        Get
            Return _value
        End Get
        Set(ByVal value As Double)
            SetValue(value)
        End Set
    End Property

    Private Sub ShowValue()
        _showing = True
        Try
            txtValue.ShowNumber(_value, DecimalDigits)
            If MaxValue > MinValue Then
                trkValue.Value = CInt(Math.Max(0, Math.Min(Steps, (_value - MinValue) / (MaxValue - MinValue) * Steps)))
            End If
        Finally
            _showing = False
        End Try
    End Sub

    Private Sub SetValue(ByVal v As Double)
        v = Bound(v, MinValue, MaxValue, DecimalDigits)
        Dim changed As Boolean = (v <> _value)
        _value = v
        ShowValue()
        ' It redraws as a drawn slider does: 078 takes the number in its Paint handlers.
        If changed Then Invalidate()
        If Not changed OrElse Updating > 0 Then Return
        If Not HoldsPackedText() Then WriteBack(Me, UnitNo, DataIdent, _value, RefreshWindow)
        RaiseEvent ValueChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Takes the caption from the form text and the number from the unit data.</summary>
    Public Function UpdateTargetData() As Integer
        Dim s As String = FormText(Me, TextIdent)
        If s IsNot Nothing Then Title = s
        Dim d As Double
        If ReadNumber(Me, UnitNo, DataIdent, d) AndAlso Not HoldsPackedText() Then
            If StopChangeEvent Then Updating += 1
            Try
                SetValue(d)
            Finally
                If StopChangeEvent Then Updating -= 1
            End Try
        End If
        Return 0
    End Function

    ''' <summary>True where the control is of DataType Integer or BITFIELD and its unit data is a text other than a plain whole
    ''' number in MinValue..MaxValue: a packed value that the form's code composes and reads itself (078's light gains, two
    ''' hex digits a channel). The slider neither takes it as its number nor writes its number over it.</summary>
    Private Function HoldsPackedText() As Boolean
        Dim u As Integer = ResolveUnitNo(Me, UnitNo), s As String = "", n As Integer
        If (DataType <> DATATYPE.[Integer] AndAlso DataType <> DATATYPE.BITFIELD) OrElse DataIdent = "" OrElse u < 0 Then Return False
        If FZ_FormBase.FZ_FormBase.GetUnitData(u, DataIdent, s) <> 0 OrElse s = "" Then Return False
        Return Not (Integer.TryParse(s, Globalization.NumberStyles.AllowLeadingSign, Globalization.CultureInfo.InvariantCulture, n) AndAlso
                    n.ToString(Globalization.CultureInfo.InvariantCulture) = s AndAlso n >= MinValue AndAlso n <= MaxValue)
    End Function

    Private Sub txtValue_Committed(ByVal v As Double) Handles txtValue.Committed
        SetValue(v)
    End Sub

    Private Sub trkValue_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trkValue.Scroll
        If _showing Then Return
        SetValue(MinValue + (MaxValue - MinValue) * trkValue.Value / Steps)
    End Sub
End Class
