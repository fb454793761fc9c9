' Stand-in for the controller SDK's control library (FZ_CustomControl): a radio button; with a DataIdent it is checked while that unit data equals its Value and writes its Value when the user picks it.
Partial Public Class RadioButtonEx
    Inherits RadioButton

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
    ''' <summary>The unit data value this button stands for.</summary>
    Public Property Value As Integer

    Private _userClick As Boolean

    ''' <summary>Takes the caption from the form text and the check state from the unit data.</summary>
    Public Function UpdateTargetData() As Integer
        ApplyTextIdent(Me, TextIdent)
        Dim d As Double
        If ReadNumber(Me, UnitNo, DataIdent, d) Then
            If StopChangeEvent Then Updating += 1
            Try
                Me.Checked = (d = Value)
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
        ' No event while the designer builds the form (no window yet): 032 checks a radio in InitializeComponent.
        If Updating > 0 OrElse Not IsHandleCreated Then Return
        If _userClick AndAlso Me.Checked Then WriteBack(Me, UnitNo, DataIdent, Value, RefreshWindow)
        MyBase.OnCheckedChanged(e)
    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        ApplyTextIdent(Me, TextIdent)
    End Sub
End Class
