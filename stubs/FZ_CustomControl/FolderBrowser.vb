' Stand-in for the controller SDK's control library (FZ_CustomControl): a folder name box with a button that opens a FolderExplorer; with a DataIdent it reads and writes the folder name as that unit data.
Partial Public Class FolderBrowser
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
    Public Property ConnectionSelectEnable As Boolean
    Public Property IsImageFolder As Boolean
    Public Property IsMemFolder As Boolean
    Public Property VisibleNewFolder As Boolean

    ''' <summary>Raised after the folder name changed.</summary>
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

    ''' <summary>The folder name; setting it from code only shows it (the callers set it in the designer, before their settings are
    ''' read, and store it in their ValueChanged handlers): ValueChanged follows the user's choice and UpdateTargetData.</summary>
    Public Property FolderName As String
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

    ''' <summary>Takes the folder name from the unit data named by DataIdent.</summary>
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
        Using dlg As New FolderExplorer()
            dlg.RootFolder = RootFolder
            dlg.SelectedFolder = FolderName
            If dlg.ShowDialog(Me) = DialogResult.OK Then SetPath(dlg.SelectedFolder, True)
        End Using
    End Sub
End Class
