' Stand-in for the controller SDK's control library (FZ_CustomControl): a dialog that picks a folder under RootFolder.
Partial Public Class FolderExplorer
    Inherits Form

    Public Property RootFolder As String = ""
    Public Property ExSupportFolder As String()
    Public Property IsLocalPC As Boolean
    Public Property IsUSBMemory As Boolean
    Public Property ShowQuickAccess As Boolean

    Private ReadOnly txtFolder As New TextBox()

    Public Sub New()
        Me.Text = "Folder"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(480, 80)
        txtFolder.SetBounds(10, 10, 460, 22)
        Dim ok As New Button() With {.Text = "OK", .DialogResult = DialogResult.OK}
        Dim cancel As New Button() With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        ok.SetBounds(310, 44, 75, 28)
        cancel.SetBounds(395, 44, 75, 28)
        Me.Controls.AddRange(New Control() {txtFolder, ok, cancel})
        Me.AcceptButton = ok
        Me.CancelButton = cancel
    End Sub

    Public Property SelectedFolder As String
        Get
            Return txtFolder.Text
        End Get
        Set(ByVal value As String)
            txtFolder.Text = value
        End Set
    End Property

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If SelectedFolder = "" Then SelectedFolder = RootFolder
    End Sub

    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        If Me.DialogResult = DialogResult.OK AndAlso Not IO.Directory.Exists(SelectedFolder) Then e.Cancel = True
        MyBase.OnFormClosing(e)
    End Sub
End Class
