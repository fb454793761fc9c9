''' <summary>
''' One row of the layout and function access matrices: the name of a layout or function and a
''' check box under each of the user group headers UG0 to UG7. Bit n of the access value is group
''' n, so a checked UG2 alone is 4. A change by the user is written to the access control at once.
''' </summary>
Public Class AccessControlBox
    Inherits UserControl

    ' The header labels UG0 to UG7 stand 55 pixels apart, the first 441 pixels from the right edge.
    Private Const FirstGroupFromRight As Integer = 441
    Private Const GroupPitch As Integer = 55

    Private ReadOnly functionName As String
    Private accessValue As Integer
    Private updating As Boolean
    Private ReadOnly lblName As New Label()
    Private ReadOnly chkGroups(7) As CheckBox

    Public Sub New(ByVal functionName As String, ByVal value As Integer)
        Me.functionName = functionName
        Me.Size = New Size(814, 24)
        lblName.Bounds = New Rectangle(4, 4, Me.Width - FirstGroupFromRight - 8, 18)
        lblName.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        lblName.AutoEllipsis = True
        Me.Controls.Add(lblName)
        For i As Integer = 0 To 7
            chkGroups(i) = New CheckBox()
            chkGroups(i).Bounds = New Rectangle(Me.Width - FirstGroupFromRight + GroupPitch * i + 8, 2, 20, 20)
            chkGroups(i).Anchor = AnchorStyles.Top Or AnchorStyles.Right
            AddHandler chkGroups(i).CheckedChanged, AddressOf chkGroup_CheckedChanged
            Me.Controls.Add(chkGroups(i))
        Next
        ShowValue(value)
    End Sub

    Public Overrides Property Text() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Shows this row's entry of the access list ("function" to value); no entry shows 0.
    ''' </summary>
    Public Sub RefreshValue(ByVal accessList As Hashtable)
        If accessList.ContainsKey(functionName) Then
            ShowValue(CInt(accessList(functionName)))
        Else
            ShowValue(0)
        End If
    End Sub

    Private Sub ShowValue(ByVal value As Integer)
        accessValue = value
        updating = True
        For i As Integer = 0 To 7
            chkGroups(i).Checked = (value And (1 << i)) <> 0
        Next
        updating = False
    End Sub

    ''' <summary>
    ''' The login is checked again before writing, and a cancelled login closes the form. A value
    ''' the controller refuses is taken back on the screen.
    ''' </summary>
    Private Sub chkGroup_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If updating Then Return
        If SecuritySettingForm2.LoginCheck() = False Then
            ShowValue(accessValue)
            Me.FindForm().Close()
            Return
        End If
        Dim value As Integer = 0
        For i As Integer = 0 To 7
            If chkGroups(i).Checked Then value = value Or (1 << i)
        Next
        If FZ_FormBase.FZ_FormBase.SetAccessControl(Config.loginUserName, Config.loginPassword, functionName, value) = 0 Then
            accessValue = value
        Else
            ShowValue(accessValue)
        End If
    End Sub
End Class
