' Stand-in for the controller SDK's control library (FZ_CustomControl): a file name box with a button that opens a FileExplorer; with a DataIdent it reads and writes the file name as that unit data.
Partial Public Class FileDialog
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
    Public Property RootFolder As String = ""
    Public Property ExSupportFolder As String()
    Public Property IsLocalPC As Boolean
    Public Property IsUSBMemory As Boolean
    Public Property PathTypesToDisplay As PathType
    Public Property ShowQuickAccess As Boolean
    Public Property Filter As String = ""
    Public Property FilterIndex As Integer
    ''' <summary>Ident of the form text used as the filter ("" for none).</summary>
    Public Property TextIdentFilter As String = ""
    Public Property IsImage As Boolean
    Public Property IsMem As Boolean
    Public Property ModeOpen As Boolean = True
    Public Property PreviewEnabled As Boolean

    ''' <summary>Raised after the file name changed.</summary>
    Public Event ValueChanged As EventHandler

    Private ReadOnly txtPath As New TextBox()
    Private WithEvents btnBrowse As New Button()

    Public Sub New()
        btnBrowse.Text = "..."
        btnBrowse.Width = 30
        btnBrowse.Dock = DockStyle.Right
        txtPath.Dock = DockStyle.Fill
        txtPath.ReadOnly = True
        Me.Controls.Add(txtPath)
        Me.Controls.Add(btnBrowse)
    End Sub

    ''' <summary>The file name; setting it from code only shows it (the callers clear it and set it in their own ValueChanged
    ''' handlers): ValueChanged follows the user's choice and UpdateTargetData.</summary>
    Public Property FileName As String
        Get
            Return txtPath.Text
        End Get
        Set(ByVal value As String)
            txtPath.Text = If(value, "")
        End Set
    End Property

    Private Sub SetPath(ByVal s As String, ByVal byUser As Boolean)
        If s = txtPath.Text Then Return
        txtPath.Text = s
        If Updating > 0 Then Return
        If byUser AndAlso DataIdent <> "" Then WriteString(Me, UnitNo, DataIdent, s)
        RaiseEvent ValueChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Takes the file name from the unit data named by DataIdent.</summary>
    Public Function UpdateTargetData() As Integer
        Dim s As String = Nothing
        If ReadString(Me, UnitNo, DataIdent, s) Then
            If StopChangeEvent Then Updating += 1
            Try
                SetPath(s, False)
            Finally
                If StopChangeEvent Then Updating -= 1
            End Try
        End If
        Return 0
    End Function

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowse.Click
        Using dlg As New FileExplorer()
            dlg.RootFolder = RootFolder
            dlg.Filter = If(FormText(Me, TextIdentFilter), Filter)
            dlg.FilterIndex = FilterIndex
            dlg.ModeOpen = ModeOpen
            If FileName <> "" Then
                dlg.SelectedFolder = IO.Path.GetDirectoryName(FileName)
                dlg.SelectedFile = IO.Path.GetFileName(FileName)
            End If
            If dlg.ShowDialog(Me) = DialogResult.OK Then SetPath(dlg.SelectedFilePath, True)
        End Using
    End Sub
End Class
