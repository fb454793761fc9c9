' Stand-in for the SDK's FunctionBrowse.ValuePanel: the panel of one macro function argument: a variable of the argument's type
' (with an element number for an array) or a constant typed in.
Public Class ValuePanel
    Inherits UserControl

    Private ReadOnly lblTitle As New Label()
    Private ReadOnly rdoVariable As New RadioButton()
    Private ReadOnly rdoConst As New RadioButton()
    Private ReadOnly cmbVariable As New ComboBox()
    Private ReadOnly txtConst As New TextBox()
    Private ReadOnly lblIndex As New Label()
    Private ReadOnly txtIndex As New TextBox()

    ''' <summary>The type the argument takes (None: any).</summary>
    Public Property ValueKind As ValueType
    ''' <summary>The variables offered; those of ValueKind (an integer also for a real number) and their arrays are listed.</summary>
    Public Property Variables As New List(Of IValueInfo)

    Public Sub New()
        Me.Size = New Size(420, 60)
        lblTitle.SetBounds(0, 0, 420, 18)
        rdoVariable.SetBounds(0, 19, 90, 20)
        cmbVariable.SetBounds(92, 19, 180, 20)
        cmbVariable.DropDownStyle = ComboBoxStyle.DropDownList
        lblIndex.SetBounds(278, 21, 60, 18)
        txtIndex.SetBounds(340, 19, 70, 20)
        rdoConst.SetBounds(0, 40, 90, 20)
        txtConst.SetBounds(92, 40, 318, 20)
        rdoConst.Checked = True
        Me.Controls.AddRange(New Control() {lblTitle, rdoVariable, cmbVariable, lblIndex, txtIndex, rdoConst, txtConst})
        AddHandler cmbVariable.SelectedIndexChanged, Sub(s, e) ShowIndex()
        AddHandler cmbVariable.Enter, Sub(s, e) rdoVariable.Checked = True
        AddHandler txtConst.Enter, Sub(s, e) rdoConst.Checked = True
    End Sub

    Public Property Title As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            lblTitle.Text = value
        End Set
    End Property

    ''' <summary>Caption of the variable choice.</summary>
    Public Property Label1 As String
        Get
            Return rdoVariable.Text
        End Get
        Set(ByVal value As String)
            rdoVariable.Text = value
        End Set
    End Property

    ''' <summary>Caption of the constant choice.</summary>
    Public Property Label2 As String
        Get
            Return rdoConst.Text
        End Get
        Set(ByVal value As String)
            rdoConst.Text = value
        End Set
    End Property

    ''' <summary>Caption of an array variable's element number.</summary>
    Public Property LabelIndex As String
        Get
            Return lblIndex.Text
        End Get
        Set(ByVal value As String)
            lblIndex.Text = value
        End Set
    End Property

    ''' <summary>Lists the variables that fit ValueKind; the first is chosen.</summary>
    Public Sub UpdateVariableList()
        FillList()
        If cmbVariable.Items.Count > 0 Then cmbVariable.SelectedIndex = 0
        ShowIndex()
    End Sub

    ''' <summary>Lists the variables again (after the offered ones changed), keeping the chosen one where it is still there.</summary>
    Public Sub UpdateVariableList2()
        Dim chosen As String = If(cmbVariable.SelectedItem Is Nothing, Nothing, cmbVariable.SelectedItem.ToString())
        FillList()
        Dim index As Integer = -1
        For i As Integer = 0 To cmbVariable.Items.Count - 1
            If cmbVariable.Items(i).ToString() = chosen Then index = i
        Next
        If index < 0 AndAlso cmbVariable.Items.Count > 0 Then index = 0
        cmbVariable.SelectedIndex = index
        ShowIndex()
    End Sub

    ''' <summary>The argument as chosen: the variable (its element where it is an array) or the constant.</summary>
    Public ReadOnly Property Value As IValueInfo
        Get
            If rdoVariable.Checked AndAlso cmbVariable.SelectedItem IsNot Nothing Then
                Dim v As IValueInfo = DirectCast(cmbVariable.SelectedItem, IValueInfo)
                If IsArray(v.Type) Then Return New VariableInfo(ElementType(v.Type), v.Name & "(" & txtIndex.Text & ")")
                Return v
            End If
            Return New VariableInfo(ValueType.None, txtConst.Text)
        End Get
    End Property

    Private Sub FillList()
        cmbVariable.Items.Clear()
        For Each v As IValueInfo In Variables
            Dim type As ValueType = If(IsArray(v.Type), ElementType(v.Type), v.Type)
            If ValueKind = ValueType.None OrElse type = ValueKind OrElse (ValueKind = ValueType.Double AndAlso type = ValueType.Int32) Then
                cmbVariable.Items.Add(v)
            End If
        Next
    End Sub

    Private Sub ShowIndex()
        Dim v As IValueInfo = TryCast(cmbVariable.SelectedItem, IValueInfo)
        Dim array As Boolean = v IsNot Nothing AndAlso IsArray(v.Type)
        lblIndex.Visible = array
        txtIndex.Visible = array
    End Sub

    Private Shared Function IsArray(ByVal type As ValueType) As Boolean
        Return type = ValueType.ArrayInt32 OrElse type = ValueType.ArrayDouble OrElse type = ValueType.ArrayString
    End Function

    Private Shared Function ElementType(ByVal type As ValueType) As ValueType
        Select Case type
            Case ValueType.ArrayInt32 : Return ValueType.Int32
            Case ValueType.ArrayDouble : Return ValueType.Double
            Case ValueType.ArrayString : Return ValueType.String
        End Select
        Return type
    End Function
End Class
