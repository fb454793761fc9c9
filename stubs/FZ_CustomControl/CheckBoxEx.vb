' Stand-in for the controller SDK's control library (FZ_CustomControl): a check box; with a DataIdent it is checked while that unit data equals ValueOn and writes ValueOn/ValueOff when the user toggles it.
Partial Public Class CheckBoxEx
    Inherits CheckBox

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
    ''' <summary>Unit data value written while checked.</summary>
    Public Property ValueOn As Integer = 1
    ''' <summary>Unit data value written while unchecked.</summary>
    Public Property ValueOff As Integer = 0

    Private _userClick As Boolean

    ''' <summary>ValueOn while checked, ValueOff otherwise; setting it checks the box where it equals ValueOn.</summary>
    Public Property Value As Integer
        Get
            Return If(Me.Checked, ValueOn, ValueOff)
        End Get
        Set(ByVal value As Integer)
            Me.Checked = (value = ValueOn)
        End Set
    End Property

    ''' <summary>Takes the caption from the form text and the check state from the unit data.</summary>
    Public Function UpdateTargetData() As Integer
        ApplyTextIdent(Me, TextIdent)
        Dim d As Double
        If ReadNumber(Me, UnitNo, DataIdent, d) Then
            If StopChangeEvent Then Updating += 1
            Try
                Me.Checked = (d = ValueOn)
            Finally
                If StopChangeEvent Then Updating -= 1
            End Try
        End If
        Return 0
    End Function

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        _userClick = True
        Try
            MyBase.OnClick(e)
        Finally
            _userClick = False
        End Try
    End Sub

    Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
        ' No event while the designer builds the form (no window yet): 024 checks a box in InitializeComponent.
        If Updating > 0 OrElse Not IsHandleCreated Then Return
        If _userClick Then WriteBack(Me, UnitNo, DataIdent, Me.Value, RefreshWindow)
        MyBase.OnCheckedChanged(e)
    End Sub

    Protected Overrides Sub OnCheckStateChanged(ByVal e As EventArgs)
        If Updating > 0 OrElse Not IsHandleCreated Then Return
        MyBase.OnCheckStateChanged(e)
    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        ApplyTextIdent(Me, TextIdent)
    End Sub
End Class
