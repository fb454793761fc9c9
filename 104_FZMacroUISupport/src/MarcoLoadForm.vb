''' <summary>
''' Dialog for choosing a macro file to load. On load it sets its localized texts, roots the file
''' picker at GetFzPath(0) and proposes MacroCode.mcr in a default folder. Each picker change
''' updates the public filePath and fileName, so the chosen path can be read after the dialog
''' closes. OK succeeds only when filePath names an existing directory.
''' </summary>
Public Class MarcoLoadForm

    Private Const DefaultFileName = "MacroCode"

    Public filePath As String = ""
    Public fileName As String = ""

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'タイトルバーの削除
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Me.ControlBox = False

            Call SetupMenuLabel()

            dlgLoadSettingFile.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(0)
            filePath = GetDefaultPath()
            ' filePath already ends with a backslash here, giving for example the FZ path plus
            ' USBDisk\MacroCode.mcr.
            fileName = filePath & String.Format("{0}.mcr", DefaultFileName)
            dlgLoadSettingFile.FileName = fileName

        Catch ex As Exception

        End Try
    End Sub

    '============================================================================
    Private Sub dlgSettingFile_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dlgLoadSettingFile.ValueChanged
        fileName = dlgLoadSettingFile.FileName
        ' Keeps everything before the last backslash and drops the backslash itself: a picked file
        ' E:\macros\a.mcr gives E:\macros, unlike the trailing backslash GetDefaultPath returns.
        filePath = fileName.Substring(0, fileName.LastIndexOfAny("\"))
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' When the folder is missing, an error message is shown and the dialog stays open.
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(filePath) Then

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Else

            FZ_CustomControl.MessageDialog.Show(GetText("LoadMacroError"), GetText("ErrorTitle"))
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    '============================================================================
    Private Function GetDefaultPath() As String
        ' The order of checks sets the priority: USBDisk under the FZ path, then E:\, then
        ' RAMDisk, which is returned without checking that it exists.
        Dim default_path As String

        '第1優先：USB
        default_path = FZ_FormBase.FZ_FormBase.GetFzPath(0) + "USBDisk\"
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(default_path) Then
            Return default_path
        End If

        '第1.5 優先：E:\
        default_path = "E:\"
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(default_path) Then
            Return default_path
        End If

        '第2優先：RAMDisk
        Return FZ_FormBase.FZ_FormBase.GetFzPath(0) + "RAMDisk\"

    End Function

    Private Sub SetupMenuLabel()
        Try
            Me.OpenTextData("FZ-MacroUISupport")

            lblLoadFileName.Text = Me.GetText("LoadMacroFileName")
            btnOK.Text = Me.GetText("MenuOK")
            btnCancel.Text = Me.GetText("MenuCancel")
            Me.Text = Me.GetText("LoadMacroTitle")

        Catch
        End Try
    End Sub

End Class
