Imports Xunit

Public Class T081_FZRemoteOperator
    <Fact>
    Public Sub ControllerAddressesAreReadAndSavedInTheIniFile()
        ' The form reads its ini from the startup folder, so the test writes the file there and
        ' deletes it in Finally.
        Dim path As String = IO.Path.Combine(Application.StartupPath, "FZ_RemoteOperator.ini")
        ' Each section name becomes a combo item, and the section's IPAddress fills the address
        ' box.
        IO.File.WriteAllText(path, "[Line1]" & vbLf & "IPAddress=127.0.0.1" & vbLf & "[Line2]" & vbLf & "IPAddress=127.0.0.2" & vbLf)
        Try
            Using f As New FZ_RemoteOperator.MainForm()
                f.Show()
                Dim combo As ComboBox = f.Controls.OfType(Of ComboBox)().First()
                Dim ip As FZ_RemoteOperator.IPAddressTextBox = f.Controls.OfType(Of FZ_RemoteOperator.IPAddressTextBox)().First()
                Assert.Equal(New Object() {"Line1", "Line2"}, combo.Items.Cast(Of Object)().ToArray())
                Assert.Equal("127.0.0.1", ip.IpAddress)
                ' Line2 is selected before the edit, so the save goes to the Line2 section.
                combo.SelectedIndex = 1
                ip.IpAddress = "127.0.0.9"
                ' The first button is taken as the save. The file is re-read after the form is
                ' disposed to show the value reached disk.
                f.Controls.OfType(Of Button)().First().PerformClick()
            End Using
            Dim ini As New FZ_RemoteOperator.IniFile(path)
            Assert.Equal("127.0.0.9", ini.GetValue("Line2", "IPAddress"))
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub AnIniFileWithoutControllersOpensAnEmptyList()
        Dim path As String = IO.Path.Combine(Application.StartupPath, "FZ_RemoteOperator.ini")
        ' An empty file has no sections. The form is never shown, so loading happens in the
        ' constructor alone.
        IO.File.WriteAllText(path, "")
        Try
            Using f As New FZ_RemoteOperator.MainForm()
                Assert.Empty(f.Controls.OfType(Of ComboBox)().First().Items)
            End Using
        Finally
            IO.File.Delete(path)
        End Try
    End Sub
End Class
