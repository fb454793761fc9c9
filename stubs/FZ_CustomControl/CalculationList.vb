' Stand-in for the controller SDK's control library (FZ_CustomControl): a list of expressions (with comments and judgement limits), row i bound to the unit data DataIdentHeader_Calc & i (and the other headers).
' Children by the names the setup screens look for: the list "listCalcucate" and the buttons "btnCopy", "btnPaste", "btnClear".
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

    ''' <summary>Raised after the user changed a row's expression, comment or limits.</summary>
    Public Event ValueChanged As EventHandler

    Private WithEvents lstCalc As New ListView() With {.Name = "listCalcucate", .View = View.Details, .FullRowSelect = True, .HideSelection = False, .MultiSelect = False, .GridLines = True}
    Private WithEvents txtCalc As New TextBox()
    Private WithEvents txtComment As New TextBox()
    Private WithEvents numLow As New NumberEdit()
    Private WithEvents numUpp As New NumberEdit()
    Private WithEvents btnCopy As New ImageButton() With {.Name = "btnCopy", .Text = "Copy"}
    Private WithEvents btnPaste As New ImageButton() With {.Name = "btnPaste", .Text = "Paste"}
    Private WithEvents btnClear As New ImageButton() With {.Name = "btnClear", .Text = "Clear"}
    Private _count As Integer
    Private _copied As Integer = -1

    Public Sub New()
        lstCalc.Columns.Add("No.", 40)
        lstCalc.Columns.Add("Expression", 420)
        lstCalc.Columns.Add("Result", 120)
        lstCalc.Columns.Add("Comment", 340)
        Dim y As Integer = 210
        For Each p As KeyValuePair(Of String, Control) In New KeyValuePair(Of String, Control)() {
                New KeyValuePair(Of String, Control)("Expression", txtCalc), New KeyValuePair(Of String, Control)("Comment", txtComment),
                New KeyValuePair(Of String, Control)("Lower", numLow), New KeyValuePair(Of String, Control)("Upper", numUpp)}
            Me.Controls.Add(New Label() With {.Text = p.Key, .Location = New Point(300, y + 3), .AutoSize = True})
            p.Value.Location = New Point(400, y)
            p.Value.Width = 400
            Me.Controls.Add(p.Value)
            y += 28
        Next
        Dim x As Integer = 0
        For Each b As ImageButton In New ImageButton() {btnCopy, btnPaste, btnClear}
            b.Size = New Size(80, 40)
            b.Location = New Point(x, 340)
            Me.Controls.Add(b)
            x += 86
        Next
        Me.Controls.Add(lstCalc)
        lstCalc.SetBounds(0, 0, 940, 200)
        ' Mono counts a list's selection only once it has a window; the screens read it before their tab is shown.
        Dim h As IntPtr = lstCalc.Handle
    End Sub

    ''' <summary>The buttons stay at the bottom edge.</summary>
    Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
        MyBase.OnSizeChanged(e)
        If btnClear Is Nothing Then Return ' the base constructor sizes the control before the fields are set
        For Each b As ImageButton In New ImageButton() {btnCopy, btnPaste, btnClear}
            b.Top = Me.Height - 45
        Next
    End Sub

    Public Property MaxLengthCalculate As Integer
        Get
            Return txtCalc.MaxLength
        End Get
        Set(ByVal value As Integer)
            txtCalc.MaxLength = value
        End Set
    End Property

    Public Property MaxLengthComment As Integer
        Get
            Return txtComment.MaxLength
        End Get
        Set(ByVal value As Integer)
            txtComment.MaxLength = value
        End Set
    End Property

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

    ''' <summary>The chosen row (-1: none).</summary>
    Public Property SelectedIndex As Integer
        Get
            If lstCalc.SelectedIndices.Count = 0 Then Return -1
            Return lstCalc.SelectedIndices(0)
        End Get
        Set(ByVal value As Integer)
            If value >= 0 AndAlso value < lstCalc.Items.Count Then lstCalc.Items(value).Selected = True
        End Set
    End Property

    ''' <summary>Shows each row's expression, result and comment from the unit data, and the chosen row in the edit boxes.</summary>
    Public Function UpdateTargetData() As Integer
        While lstCalc.Items.Count > _count
            lstCalc.Items.RemoveAt(lstCalc.Items.Count - 1)
        End While
        For i As Integer = 0 To _count - 1
            If i >= lstCalc.Items.Count Then lstCalc.Items.Add(New ListViewItem(New String() {i.ToString(), "", "", ""}))
            Dim calc As String = "", comment As String = ""
            Dim result As Double
            ReadString(Me, UnitNo, DataIdentHeader_Calc & i.ToString(), calc)
            If CommentEnabled Then ReadString(Me, UnitNo, DataIdentHeader_Comment & i.ToString(), comment)
            Dim item As ListViewItem = lstCalc.Items(i)
            item.SubItems(1).Text = calc
            item.SubItems(2).Text = If(ReadNumber(Me, UnitNo, DataIdentHeader_Result & i.ToString(), result), FormatNumber(result, DecimalDigits), "")
            item.SubItems(3).Text = comment
        Next
        ShowRow()
        Return 0
    End Function

    ''' <summary>Puts the chosen row's data into the edit boxes.</summary>
    Private Sub ShowRow()
        Dim i As Integer = SelectedIndex
        Dim calc As String = "", comment As String = ""
        Dim low As Double, upp As Double
        If i >= 0 Then
            ReadString(Me, UnitNo, DataIdentHeader_Calc & i.ToString(), calc)
            ReadString(Me, UnitNo, DataIdentHeader_Comment & i.ToString(), comment)
            ReadNumber(Me, UnitNo, DataIdentHeader_JdgLow & i.ToString(), low)
            ReadNumber(Me, UnitNo, DataIdentHeader_JdgUpp & i.ToString(), upp)
        End If
        txtCalc.Text = calc
        txtComment.Text = comment
        txtComment.Enabled = CommentEnabled AndAlso i >= 0
        txtCalc.Enabled = i >= 0
        numLow.ShowNumber(low, DecimalDigits)
        numUpp.ShowNumber(upp, DecimalDigits)
        numLow.Enabled = JudgeEnabled AndAlso i >= 0
        numUpp.Enabled = numLow.Enabled
    End Sub

    ''' <summary>Writes the user's change of the chosen row and tells the form.</summary>
    Private Sub Changed()
        RefreshAfterChange(RefreshWindow)
        UpdateTargetData()
        RaiseEvent ValueChanged(Me, EventArgs.Empty)
    End Sub

    Private Sub WriteText(ByVal header As String, ByVal box As TextBox)
        Dim i As Integer = SelectedIndex
        Dim old As String = ""
        If i < 0 Then Return
        ReadString(Me, UnitNo, header & i.ToString(), old)
        If old = box.Text Then Return
        WriteString(Me, UnitNo, header & i.ToString(), box.Text)
        Changed()
    End Sub

    Private Sub txtCalc_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtCalc.Leave
        WriteText(DataIdentHeader_Calc, txtCalc)
    End Sub

    Private Sub txtComment_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtComment.Leave
        WriteText(DataIdentHeader_Comment, txtComment)
    End Sub

    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCalc.KeyDown, txtComment.KeyDown
        If e.KeyCode <> Keys.Enter Then Return
        WriteText(If(sender Is txtCalc, DataIdentHeader_Calc, DataIdentHeader_Comment), CType(sender, TextBox))
    End Sub

    Private Sub numLow_Committed(ByVal value As Double) Handles numLow.Committed
        If SelectedIndex < 0 Then Return
        WriteNumber(Me, UnitNo, DataIdentHeader_JdgLow & SelectedIndex.ToString(), value)
        Changed()
    End Sub

    Private Sub numUpp_Committed(ByVal value As Double) Handles numUpp.Committed
        If SelectedIndex < 0 Then Return
        WriteNumber(Me, UnitNo, DataIdentHeader_JdgUpp & SelectedIndex.ToString(), value)
        Changed()
    End Sub

    Private Sub lstCalc_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstCalc.SelectedIndexChanged
        ShowRow()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopy.Click
        _copied = SelectedIndex
    End Sub

    ''' <summary>Copies the copied row's expression, comment and limits into the chosen row.</summary>
    Private Sub btnPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPaste.Click
        Dim i As Integer = SelectedIndex
        If i < 0 OrElse _copied < 0 OrElse _copied = i Then Return
        For Each h As String In New String() {DataIdentHeader_Calc, DataIdentHeader_Comment}
            Dim s As String = ""
            If ReadString(Me, UnitNo, h & _copied.ToString(), s) Then WriteString(Me, UnitNo, h & i.ToString(), s)
        Next
        For Each h As String In New String() {DataIdentHeader_JdgLow, DataIdentHeader_JdgUpp}
            Dim d As Double
            If ReadNumber(Me, UnitNo, h & _copied.ToString(), d) Then WriteNumber(Me, UnitNo, h & i.ToString(), d)
        Next
        Changed()
    End Sub

    ''' <summary>Empties the chosen row's expression and comment.</summary>
    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
        Dim i As Integer = SelectedIndex
        If i < 0 Then Return
        WriteString(Me, UnitNo, DataIdentHeader_Calc & i.ToString(), "")
        WriteString(Me, UnitNo, DataIdentHeader_Comment & i.ToString(), "")
        Changed()
    End Sub
End Class
