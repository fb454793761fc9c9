' Stand-in for the controller SDK's control library (FZ_CustomControl): a combo box; with a DataIdent it selects the item that unit data numbers (or shows it where it is a text) and writes it when the user picks an item.
Partial Public Class ComboBoxEx
    Inherits ComboBox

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

    ''' <summary>True where the unit data read was a text, not an item number: the text is written back.</summary>
    Private _textData As Boolean

    ''' <summary>Selects the item the unit data named by DataIdent numbers, or shows its text where it is no number.</summary>
    Public Function UpdateTargetData() As Integer
        Dim s As String = Nothing
        If Not ReadString(Me, UnitNo, DataIdent, s) Then Return 0
        If StopChangeEvent Then Updating += 1
        Try
            Dim d As Double
            _textData = Not TryParseNumber(s, d)
            If _textData Then
                Me.Text = s
            ElseIf d >= -1 AndAlso d < Me.Items.Count Then
                Me.SelectedIndex = CInt(d)
            End If
        Finally
            If StopChangeEvent Then Updating -= 1
        End Try
        Return 0
    End Function

    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
        If Updating > 0 Then Return
        If Me.Focused OrElse Me.DroppedDown Then WriteBack(Me, UnitNo, DataIdent, If(_textData, CObj(Me.Text), Me.SelectedIndex), RefreshWindow)
        MyBase.OnSelectedIndexChanged(e)
    End Sub

    Protected Overrides Sub OnSelectedValueChanged(ByVal e As EventArgs)
        If Updating > 0 Then Return
        MyBase.OnSelectedValueChanged(e)
    End Sub
End Class
