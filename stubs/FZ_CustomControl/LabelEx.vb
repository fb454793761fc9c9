' Stand-in for the controller SDK's control library (FZ_CustomControl): a label; with a DataIdent it shows that unit data, with a TextIdent the form text.
Partial Public Class LabelEx
    Inherits Label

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
    Public Property PasswordChar As Char

    ''' <summary>Takes the caption from the form text and the unit data named by DataIdent.</summary>
    Public Function UpdateTargetData() As Integer
        ApplyTextIdent(Me, TextIdent)
        Dim s As String = Nothing
        If ReadString(Me, UnitNo, DataIdent, s) Then Me.Text = s
        Return 0
    End Function

    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        ApplyTextIdent(Me, TextIdent)
    End Sub
End Class
