' Stand-in for the controller SDK's control library (FZ_CustomControl): a list of expressions (with comments and judgement limits), row i bound to the unit data DataIdentHeader_Calc & i (and the other headers).
Partial Public Class CalculationList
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
    Public Property DataIdentHeader_Calc As String = ""
    Public Property DataIdentHeader_Comment As String = ""
    Public Property DataIdentHeader_JdgLow As String = ""
    Public Property DataIdentHeader_JdgUpp As String = ""
    Public Property DataIdentHeader_Result As String = ""
    Public Property CommentEnabled As Boolean
    Public Property JudgeEnabled As Boolean
    Public Property DecimalDigits As Integer
    Public Property MaxLengthCalculate As Integer = 256
    Public Property MaxLengthComment As Integer = 256

    ''' <summary>Raised after the user chose another row.</summary>
    Public Event ValueChanged As EventHandler

    Private WithEvents lstCalc As New ListBox()
    Private _count As Integer

    Public Sub New()
        lstCalc.Dock = DockStyle.Fill
        Me.Controls.Add(lstCalc)
    End Sub

    ''' <summary>Number of rows.</summary>
    Public Property CalculateCount As Integer
        Get
            Return _count
        End Get
        Set(ByVal value As Integer)
            _count = Math.Max(0, value)
            UpdateTargetData()
        End Set
    End Property

    Public Property SelectedIndex As Integer
        Get
            Return lstCalc.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            If value < lstCalc.Items.Count Then lstCalc.SelectedIndex = value
        End Set
    End Property

    ''' <summary>Shows each row's expression (and comment) from the unit data.</summary>
    Public Function UpdateTargetData() As Integer
        Dim keep As Integer = lstCalc.SelectedIndex
        lstCalc.Items.Clear()
        For i As Integer = 0 To _count - 1
            Dim calc As String = ""
            Dim comment As String = ""
            ReadString(Me, UnitNo, DataIdentHeader_Calc & i.ToString(), calc)
            If CommentEnabled Then ReadString(Me, UnitNo, DataIdentHeader_Comment & i.ToString(), comment)
            lstCalc.Items.Add(i.ToString() & ": " & calc & If(comment <> "", "  " & comment, ""))
        Next
        If keep < lstCalc.Items.Count Then lstCalc.SelectedIndex = keep
        Return 0
    End Function

    Private Sub lstCalc_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstCalc.SelectedIndexChanged
        If Updating = 0 AndAlso lstCalc.Focused Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
    End Sub
End Class
