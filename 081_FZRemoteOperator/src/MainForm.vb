''' <summary>
''' The main window: the controllers to operate remotely, each a section of FZ_RemoteOperator.ini
''' beside the program with its address (key IPAddress); the address of the chosen one is shown
''' and saved.
''' </summary>
Public Class MainForm
    Inherits Form

    Private ReadOnly ini As New IniFile(IO.Path.Combine(Application.StartupPath, "FZ_RemoteOperator.ini"))
    Private ReadOnly cmbController As New ComboBox With {.Location = New Point(12, 12), .Width = 200}
    Private ReadOnly ipAddress As New IPAddressTextBox With {.Location = New Point(12, 44)}
    Private WithEvents btnSave As New Button With {.Text = "Save", .Location = New Point(12, 80)}

    Public Sub New()
        Me.Text = "FZ_RemoteOperator"
        Me.ClientSize = New Size(300, 120)
        Me.Controls.AddRange(New Control() {cmbController, ipAddress, btnSave})
        AddHandler cmbController.SelectedIndexChanged, Sub() ipAddress.IpAddress = ini.GetValue(cmbController.Text, "IPAddress")
        LoadControllers()
    End Sub

    Private Sub LoadControllers()
        cmbController.Items.Clear()
        If Not IO.File.Exists(ini.ini) Then Return
        Dim sections() As String = Nothing
        ini.GetSectionList(sections)
        cmbController.Items.AddRange(sections)
        If cmbController.Items.Count > 0 Then cmbController.SelectedIndex = 0
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        If cmbController.Text = "" OrElse ipAddress.IpAddress = "" Then Return
        Dim name As String = cmbController.Text
        ini.SetStrValue(name, "IPAddress", ipAddress.IpAddress)
        LoadControllers()
        cmbController.Text = name
    End Sub
End Class
