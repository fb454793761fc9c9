Imports FZ_FormBase.FZ_FormBase

''' <summary>
''' Viewer of the controller's error log: the files of the ErrorLog folder in the system folder,
''' newest first; the chosen one is shown as text.
''' </summary>
Public Class ErrorLogForm
    Inherits Form

    Private ReadOnly lstFiles As New ListBox With {.Dock = DockStyle.Left, .Width = 200}
    Private ReadOnly txtLog As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False}

    Public Sub New()
        Dim textHandle As IntPtr = OpenTextData("ErrorLog", 0)
        Me.Text = GetText(textHandle, "Title")
        CloseTextData(textHandle)
        Me.Size = New Size(800, 500)
        Me.Controls.Add(txtLog)
        Me.Controls.Add(lstFiles)

        Dim folder As String = IO.Path.Combine(GetFzPath(FzPathKind.System), "ErrorLog")
        If IO.Directory.Exists(folder) Then
            lstFiles.Items.AddRange(IO.Directory.GetFiles(folder).OrderByDescending(Function(f) IO.File.GetLastWriteTime(f)).Select(Function(f) IO.Path.GetFileName(f)).ToArray())
        End If
        AddHandler lstFiles.SelectedIndexChanged, Sub() txtLog.Text = IO.File.ReadAllText(IO.Path.Combine(folder, CStr(lstFiles.SelectedItem)))
        If lstFiles.Items.Count > 0 Then lstFiles.SelectedIndex = 0
    End Sub
End Class
