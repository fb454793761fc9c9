Imports System.IO
Imports System.Windows.Forms
Imports FZ_FormBase
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm


Public Class PackageSelectForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Holds the package name passed to the constructor, and after OK the chosen folder name, or an
    ''' empty string when the new-package item is chosen.
    ''' </summary>
    Private m_selectedPackageName As String = ""
    ''' <summary>
    ''' Set on Load; until then SelectedPackagePath combines the name with an empty base path.
    ''' </summary>
    Private m_packageBasePath As String = ""

    Public Sub New(ByVal selectedPackage As String)
        InitializeComponent()
        m_selectedPackageName = selectedPackage
    End Sub

    Private Sub SetMessageText()
        Me.Text = MessageMgr.GetText("titleSelectPackage")

        lblPackage.Text = MessageMgr.GetText("lblPackage")
        colPackageName.Text = MessageMgr.GetText("colPackage")
        lblPass.Text = MessageMgr.GetText("lblPassword")
        btnOk.Text = MessageMgr.GetText("MenuOK")
        btnCancel.Text = MessageMgr.GetText("MenuCancel")
    End Sub

    ''' <summary>
    ''' Returns the full text of the package's password.txt, or an empty string when that file is
    ''' absent; callers treat an empty result as "no password required". For remote operation the
    ''' file is first copied to a temporary local file, read, and then deleted.
    ''' </summary>
    Private Function GetPassword(ByVal packagePath As String) As String
        Dim passwordFile As String = Path.Combine(packagePath, "password.txt")
        If FZ_FormBase.FZ_FormBase.IsExistFile(passwordFile) = False Then
            Return ""
        End If

        Dim enteredPassword As String = ""
        If IsRemoteOperation() Then
            Dim LocalFilePath As String = Path.GetTempFileName()
            GetFile(passwordFile, LocalFilePath)
            enteredPassword = File.ReadAllText(LocalFilePath)
            File.Delete(LocalFilePath)
        Else
            enteredPassword = File.ReadAllText(passwordFile)
        End If

        Return enteredPassword
    End Function

    Public ReadOnly Property SelectedPackageName() As String
        Get
            Return m_selectedPackageName
        End Get
    End Property
    Public ReadOnly Property SelectedPackagePath() As String
        Get
            Return Path.Combine(m_packageBasePath, m_selectedPackageName)
        End Get
    End Property


    Private Sub PackageSelectForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '文字セット
        SetMessageText()

        '画面初期表示
        'パッケージディレクトリ取得
        m_packageBasePath = GetFzPath(FzPathKind.FznPackage)
        ' Starts as an empty array that GetFileList fills with the package entries.
        Dim packages(-1) As String
        Dim status As Integer
        ' A nonzero status ends Load with the list empty, so not even the new-package item is
        ' added.
        status = GetFileList(m_packageBasePath & "/*", 2, packages)
        If status <> 0 Then
            Exit Sub
        End If

        '新規作成項目追加
        lstPackage.Items.Add(MessageMgr.GetText("itemNoPackage"))

        Dim packetName As String
        For Each ppath As String In packages
            ' Keeps only the text before the first backslash, so an entry "PkgA\x" is listed as
            ' "PkgA".
            packetName = Split(ppath, "\")(0)
            lstPackage.Items.Add(packetName)
        Next

        Dim idx As Integer
        ' An empty name selects item 0, the new-package entry; otherwise each item's text is
        ' compared, and if none matches, nothing is selected.
        If m_selectedPackageName = "" Then
            ' 指定された場合はPackageが無しで選択
            lstPackage.Items(0).Selected = True
        Else
            ' 選択されてきたものを選択
            For idx = 0 To lstPackage.Items.Count - 1
                If m_selectedPackageName = lstPackage.Items(idx).Text Then
                    lstPackage.Items(idx).Selected = True
                End If
            Next
        End If
    End Sub

    Private Sub lstPackage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPackage.SelectedIndexChanged
        ' With nothing selected, both the password box and OK are disabled.
        If lstPackage.SelectedIndices.Count = 0 Then
            txtPassword.Enabled = False
            btnOk.Enabled = False
            Return
        End If
        btnOk.Enabled = True

        Dim packageIndex As Integer = lstPackage.SelectedIndices(0)
        ' Index 0 is always the new-package item added first on Load, which has no password.
        If packageIndex = 0 Then
            '新規作成の場合
            txtPassword.Enabled = False
        Else
            Dim packageName As String = lstPackage.SelectedItems(0).Text
            Dim packagePath As String = Path.Combine(m_packageBasePath, packageName)
            Dim enteredPassword As String = GetPassword(packagePath)
            ' The password box is enabled only when password.txt exists and its content is not
            ' empty.
            txtPassword.Enabled = (enteredPassword <> "")
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If lstPackage.SelectedIndices.Count = 0 Then
            Exit Sub
        End If
        Dim packageIndex As Integer = lstPackage.SelectedIndices(0)
        ' The new-package choice closes with OK and an empty SelectedPackageName, skipping any
        ' password check.
        If packageIndex = 0 Then
            '新規作成の場合
            m_selectedPackageName = ""
            Me.DialogResult = DialogResult.OK
            Me.Close()
            Exit Sub
        End If
        ' The name is stored before the password check, so a failed check leaves the dialog open
        ' with this field already changed.
        m_selectedPackageName = lstPackage.SelectedItems(0).Text

        Dim enteredPassword As String = GetPassword(SelectedPackagePath)

        ' Compares the whole file text exactly, so a file containing "abc" plus a line break does
        ' not match a typed "abc".
        If enteredPassword <> "" AndAlso enteredPassword <> txtPassword.Text Then
            MessageMgr.ShowWarnningDialog(Me, "MessagePasswordError", "FlowErrorTitle")
            Exit Sub
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
