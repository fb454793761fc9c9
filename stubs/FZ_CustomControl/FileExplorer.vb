' Stand-in for the controller SDK's control library (FZ_CustomControl): a dialog that picks a file (or a folder) under RootFolder: a folder box, the files of that folder that fit the filter, and a file name box.
Partial Public Class FileExplorer
    Inherits Form

    ''' <summary>What the picked entry is.</summary>
    Public Enum FileKind
        File
        LoggingImage
        ' 061 reads a picked image file under this name, 069 under File.
        Registered = File
    End Enum

    Public Property RootFolder As String = ""
    Public Property Filter As String = ""
    Public Property FilterIndex As Integer
    Public Property ExSupportFolder As String()
    Public Property IsImage As Boolean
    Public Property IsLocalPC As Boolean
    Public Property IsMem As Boolean
    Public Property IsUSBMemory As Boolean
    Public Property ModeOpen As Boolean = False
    Public Property PreviewEnabled As Boolean
    Public Property ShowLoggingImage As Boolean
    Public Property ShowRegisteredImage As Boolean
    Public Property ShowQuickAccess As Boolean
    Public Property ToolStripImageSize As Size
    ''' <summary>Index of the logging image picked (logging images are the device's: none here).</summary>
    Public ReadOnly Property SelectedFileIndex As Integer = -1
    Public ReadOnly Property SelectedFileKind As FileKind = FileKind.File

    Private WithEvents txtFolder As New TextBox()
    Private WithEvents lstFiles As New ListBox()
    Private ReadOnly txtFile As New TextBox()

    Public Sub New()
        Me.Text = "File"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(480, 360)
        txtFolder.SetBounds(10, 10, 460, 22)
        lstFiles.SetBounds(10, 40, 460, 240)
        txtFile.SetBounds(10, 290, 460, 22)
        Dim ok As New Button() With {.Text = "OK", .DialogResult = DialogResult.OK}
        Dim cancel As New Button() With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        ok.SetBounds(310, 322, 75, 28)
        cancel.SetBounds(395, 322, 75, 28)
        Me.Controls.AddRange(New Control() {txtFolder, lstFiles, txtFile, ok, cancel})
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

    Public Property SelectedFile As String
        Get
            Return txtFile.Text
        End Get
        Set(ByVal value As String)
            txtFile.Text = value
        End Set
    End Property

    ''' <summary>The picked file with its folder.</summary>
    Public ReadOnly Property SelectedFilePath As String
        Get
            Return IO.Path.Combine(SelectedFolder, SelectedFile)
        End Get
    End Property

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If SelectedFolder = "" Then SelectedFolder = RootFolder
        ListFiles()
    End Sub

    ''' <summary>The patterns of the chosen filter ("Text|*.a;*.b|..."), or all files.</summary>
    Private Function Patterns() As String()
        Dim parts() As String = If(Filter, "").Split("|"c)
        Dim i As Integer = FilterIndex * 2 + 1
        If i < parts.Length Then Return parts(i).Split(";"c)
        Return New String() {"*"}
    End Function

    Private Sub ListFiles()
        lstFiles.Items.Clear()
        If Not IO.Directory.Exists(SelectedFolder) Then Return
        Dim names As New SortedSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each p As String In Patterns()
            For Each f As String In IO.Directory.GetFiles(SelectedFolder, p.Trim())
                names.Add(IO.Path.GetFileName(f))
            Next
        Next
        For Each n As String In names
            lstFiles.Items.Add(n)
        Next
    End Sub

    Private Sub txtFolder_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtFolder.TextChanged
        If Me.Visible Then ListFiles()
    End Sub

    Private Sub lstFiles_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstFiles.SelectedIndexChanged
        If lstFiles.SelectedItem IsNot Nothing Then txtFile.Text = lstFiles.SelectedItem.ToString()
    End Sub

    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        If Me.DialogResult = DialogResult.OK AndAlso ModeOpen AndAlso Not IO.File.Exists(SelectedFilePath) Then e.Cancel = True
        MyBase.OnFormClosing(e)
    End Sub
End Class
