' Stand-in for the controller SDK's control library (FZ_CustomControl): a caption and a text box for an expression; with a DataIdent it reads that unit data in UpdateTargetData and writes it whenever the expression changes (UnitDataLink.WriteBack).
Partial Public Class CalculationBox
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

    Public Event CalculateChanged As EventHandler

    Private WithEvents lblCaption As New Label()
    Private WithEvents txtCalc As New TextBox()
    Private _shown As String = ""

    Public Sub New()
        lblCaption.AutoSize = True
        lblCaption.Dock = DockStyle.Left
        txtCalc.Dock = DockStyle.Fill
        Me.Controls.Add(txtCalc)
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

    Public Property MaxLength As Integer
        Get
            Return txtCalc.MaxLength
        End Get
        Set(ByVal value As Integer)
            txtCalc.MaxLength = value
        End Set
    End Property

    ''' <summary>The expression; setting it shows it and raises CalculateChanged where it differs.</summary>
    Public Property CalculateStr As String
        Get
            Return txtCalc.Text
        End Get
        Set(ByVal value As String)
            SetCalc(If(value, ""))
        End Set
    End Property

    Private Sub SetCalc(ByVal s As String)
        Dim changed As Boolean = (s <> _shown)
        _shown = s
        If txtCalc.Text <> s Then txtCalc.Text = s
        If Not changed OrElse Updating > 0 Then Return
        WriteBack(Me, UnitNo, DataIdent, s, RefreshWindow)
        RaiseEvent CalculateChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Takes the caption from the form text and the expression from the unit data.</summary>
    Public Function UpdateTargetData() As Integer
        Dim c As String = FormText(Me, TextIdent)
        If c IsNot Nothing Then Caption = c
        Dim s As String = Nothing
        If ReadString(Me, UnitNo, DataIdent, s) Then
            If StopChangeEvent Then Updating += 1
            Try
                SetCalc(s)
            Finally
                If StopChangeEvent Then Updating -= 1
            End Try
        End If
        Return 0
    End Function

    Private Sub txtCalc_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtCalc.Leave
        SetCalc(txtCalc.Text)
    End Sub

    Private Sub txtCalc_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCalc.KeyDown
        If e.KeyCode = Keys.Enter Then SetCalc(txtCalc.Text)
    End Sub
End Class
