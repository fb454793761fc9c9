' Stand-in for the controller SDK's control library (FZ_CustomControl): a caption and a text box for a string, as SoftKeyboard, with word wrap and scroll bars.
Partial Public Class SoftKeyboard2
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
    ''' <summary>Ident of the form text shown as the caption.</summary>
    Public Property TextIdentCaption As String = ""
    Public Property ForFileName As Boolean
    Public Property JapaneseEnabled As Boolean
    Public Property MinLength As Integer

    Public Property WordWrap As Boolean
        Get
            Return txtString.WordWrap
        End Get
        Set(ByVal value As Boolean)
            txtString.WordWrap = value
        End Set
    End Property

    Public Property ScrollBars As ScrollBars
        Get
            Return txtString.ScrollBars
        End Get
        Set(ByVal value As ScrollBars)
            txtString.ScrollBars = value
        End Set
    End Property

    Public Event ValueChanged As EventHandler

    Private WithEvents lblCaption As New Label()
    Private WithEvents txtString As New TextBox()
    Private _shown As String = ""

    Public Sub New()
        lblCaption.AutoSize = True
        lblCaption.Dock = DockStyle.Left
        txtString.Dock = DockStyle.Fill
        Me.Controls.Add(txtString)
        Me.Controls.Add(lblCaption)
    End Sub

    Public Property Caption As String
        Get
            Return lblCaption.Text
        End Get
        Set(ByVal value As String)
            lblCaption.Text = value
        End Set
    End Property

    ''' <summary>The text; setting it shows it and raises ValueChanged where it differs.</summary>
    Public Property TextString As String
        Get
            Return txtString.Text
        End Get
        Set(ByVal value As String)
            SetString(If(value, ""), False)
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return txtString.MaxLength
        End Get
        Set(ByVal value As Integer)
            txtString.MaxLength = value
        End Set
    End Property

    Public Property MultiLine As Boolean
        Get
            Return txtString.Multiline
        End Get
        Set(ByVal value As Boolean)
            txtString.Multiline = value
        End Set
    End Property

    Public Property [ReadOnly] As Boolean
        Get
            Return txtString.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            txtString.ReadOnly = value
        End Set
    End Property

    Public Property PasswordChar As Char
        Get
            Return txtString.PasswordChar
        End Get
        Set(ByVal value As Char)
            txtString.PasswordChar = value
        End Set
    End Property

    Private Sub SetString(ByVal s As String, ByVal byUser As Boolean)
        If byUser AndAlso s.Length < MinLength Then
            txtString.Text = _shown
            Return
        End If
        Dim changed As Boolean = (s <> _shown)
        _shown = s
        If txtString.Text <> s Then txtString.Text = s
        If Not changed OrElse Updating > 0 Then Return
        WriteBack(Me, UnitNo, DataIdent, s, RefreshWindow)
        RaiseEvent ValueChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Takes the caption from the form text and the text from the unit data.</summary>
    Public Function UpdateTargetData() As Integer
        Dim c As String = FormText(Me, TextIdentCaption)
        If c IsNot Nothing Then Caption = c
        Dim s As String = Nothing
        If ReadString(Me, UnitNo, DataIdent, s) Then
            If StopChangeEvent Then Updating += 1
            Try
                SetString(s, False)
            Finally
                If StopChangeEvent Then Updating -= 1
            End Try
        End If
        Return 0
    End Function

    Private Sub txtString_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtString.Leave
        SetString(txtString.Text, True)
    End Sub

    Private Sub txtString_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtString.KeyDown
        If e.KeyCode = Keys.Enter AndAlso Not txtString.Multiline Then SetString(txtString.Text, True)
    End Sub
End Class
