''' <summary>
''' Adds or edits a reference value of the macro (RefDataValue, Nothing for a new one): its name and what it refers to: a
''' unit's data (unit number, data ident), a system data item (section, item of SysData) or a global data (ident). OK keeps the
''' value in RefDataValue; the name must be new among RefDataList and at most 24 characters with its "@".
''' </summary>
Public Class RefValueEditForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' The limit includes the trailing "@".
    ''' </summary>
    Private Const MaxNameLength As Integer = 24

    Public Property SysData As FunctionBrowse.ReferenceDataInfo()
    Public Property RefDataValue As FunctionInputForm.RefValue
    Public Property RefDataList As FunctionInputForm.RefValue()

    Private ReadOnly lblName As New Label()
    Private ReadOnly txtName As New TextBox()
    Private ReadOnly lblType As New Label()
    Private WithEvents cmbType As New ComboBox()
    Private ReadOnly lblIdent0 As New Label()
    Private WithEvents cmbIdent0 As New ComboBox()
    Private ReadOnly lblIdent1 As New Label()
    Private ReadOnly cmbIdent1 As New ComboBox()
    Private WithEvents btnOk As New Button()
    Private WithEvents btnCancel As New Button()

    Public Sub New()
        Me.AutoScaleMode = AutoScaleMode.None
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(400, 190)
        Dim y As Integer = 12
        ' One label and field per row, 32 pixels apart: name, type, first ident and second ident.
        For Each pair As Control() In New Control()() {New Control() {lblName, txtName}, New Control() {lblType, cmbType},
                                                      New Control() {lblIdent0, cmbIdent0}, New Control() {lblIdent1, cmbIdent1}}
            pair(0).SetBounds(10, y + 3, 130, 20)
            pair(1).SetBounds(145, y, 245, 22)
            y += 32
        Next
        ' The type is chosen only from the list. The idents may also be typed.
        cmbType.DropDownStyle = ComboBoxStyle.DropDownList
        btnOk.SetBounds(210, 150, 85, 30)
        btnCancel.SetBounds(305, 150, 85, 30)
        btnOk.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnCancel.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Me.Controls.AddRange(New Control() {lblName, txtName, lblType, cmbType, lblIdent0, cmbIdent0, lblIdent1, cmbIdent1, btnOk, btnCancel})
        Me.CancelButton = btnCancel
    End Sub

    Private Sub RefValueEditForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        OpenTextData("FZ-MacroUISupport")
        Me.Text = GetText("EditGrpReference")
        lblName.Text = GetText("RefValueListName")
        lblType.Text = GetText("RefValueListType")
        lblIdent0.Text = GetText("RefValueListParm0")
        lblIdent1.Text = GetText("RefValueListParm1")
        btnOk.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
        ' The type codes "0", "1" and "2" are the list positions.
        cmbType.Items.AddRange(New Object() {GetText("RefUnit"), GetText("RefSystem"), GetText("RefGlobal")})
        If RefDataValue Is Nothing Then
            ' Setting SelectedIndex runs cmbType_SelectedIndexChanged, which fills the unit
            ' numbers for a new value.
            cmbType.SelectedIndex = 0
        Else
            txtName.Text = RefDataValue.Name
            ' Clamped to 0 from below, so a negative type code opens as a unit reference. The type
            ' is set before the idents because its change handler clears both ident texts.
            cmbType.SelectedIndex = Math.Max(0, CInt(RefDataValue.Type))
            ' Setting this text runs cmbIdent0_TextChanged, which fills the second ident's items
            ' for a system reference before ident1 is shown.
            cmbIdent0.Text = RefDataValue.ident0
            cmbIdent1.Text = RefDataValue.ident1
        End If
    End Sub

    ''' <summary>Offers the unit numbers, or the system data sections, as the first ident.</summary>
    Private Sub cmbType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbType.SelectedIndexChanged
        cmbIdent0.Items.Clear()
        ' The old idents belong to another type and are cleared.
        cmbIdent0.Text = ""
        cmbIdent1.Text = ""
        Select Case cmbType.SelectedIndex
            Case 0
                ' Units are offered as 0 to the unit count minus 1.
                For i As Integer = 0 To GetUnitCount() - 1
                    cmbIdent0.Items.Add(i.ToString())
                Next
            Case 1
                If SysData IsNot Nothing Then
                    For Each section As FunctionBrowse.ReferenceDataInfo In SysData
                        cmbIdent0.Items.Add(section.Text)
                    Next
                End If
        End Select
        ' A global reference has only one ident.
        cmbIdent1.Enabled = cmbType.SelectedIndex <> 2
    End Sub

    ''' <summary>Offers the items of the system data section chosen as the second ident.</summary>
    Private Sub cmbIdent0_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbIdent0.TextChanged
        cmbIdent1.Items.Clear()
        If cmbType.SelectedIndex <> 1 OrElse SysData Is Nothing Then Return
        For Each section As FunctionBrowse.ReferenceDataInfo In SysData
            ' The section is found by its shown text. Every section with that text adds its items.
            If section.Text = cmbIdent0.Text Then
                For i As Integer = 0 To section.Count - 1
                    cmbIdent1.Items.Add(section(i))
                Next
            End If
        Next
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        Dim name As String = txtName.Text.Trim()
        ' Adds the "@" if it is missing. For example, "Speed" becomes "Speed@", 6 characters.
        Dim fullName As String = If(name.EndsWith("@"), name, name & "@")
        Dim taken As Boolean = False
        If RefDataList IsNot Nothing Then
            For Each ref As FunctionInputForm.RefValue In RefDataList
                ' Names are compared in any case. The value being edited is skipped, so keeping
                ' its own name is allowed.
                If ref IsNot RefDataValue AndAlso ref IsNot Nothing AndAlso String.Equals(ref.Name, fullName, StringComparison.OrdinalIgnoreCase) Then taken = True
            Next
        End If
        ' Rejects an empty name, a name over 24 characters with its "@", a name already taken, an
        ' empty first ident, and a unit number that isn't an integer.
        If name = "" OrElse fullName.Length > MaxNameLength OrElse taken OrElse cmbIdent0.Text = "" _
            OrElse (cmbType.SelectedIndex = 0 AndAlso Not Integer.TryParse(cmbIdent0.Text, Nothing)) Then
            FZ_CustomControl.MessageDialog.Show(GetText("ErrorRefValueInput"), GetText("ErrorTitle"))
            ' The dialog stays open for correction.
            Return
        End If
        ' The second ident is kept empty for a global reference, even if text is left in its
        ' field.
        RefDataValue = New FunctionInputForm.RefValue(name, cmbType.SelectedIndex.ToString(), cmbIdent0.Text, If(cmbType.SelectedIndex = 2, "", cmbIdent1.Text))
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
