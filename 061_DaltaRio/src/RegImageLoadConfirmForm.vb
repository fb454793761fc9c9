''' <summary>
''' Asks how an image load into a target directory should proceed: overwrite the directory, or load
''' under a new subdirectory name. The caller constructs the form with the directory path, shows it,
''' then reads LoadAction and RenameText after it closes. The radio buttons drive both the name
''' box's enabled state and the preview picture. Continue checks the name only in rename mode and
''' closes with OK, while Cancel records the Cancel action and closes with Cancel.
''' </summary>
Public Class RegImageLoadConfirmForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Public Sub New(ByVal targetDir As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        SetMessageText()

        ' Must follow SetMessageText, which replaces rdoOverwrite.Text; the path is shortened with
        ' a length argument of 32 before being appended.
        rdoOverwrite.Text &= " : " & ViewCommon.GetOmittedString(targetDir, 32)
    End Sub

    Private Sub SetMessageText()
        Me.Text = MessageMgr.GetText("SaveOverwriteTitle")

        lblMessage0.Text = MessageMgr.GetText("MessageRegImageLoadType0") & vbCrLf _
                         & MessageMgr.GetText("MessageRegImageLoadType1")

        grpTypeSelect.Text = MessageMgr.GetText("grpTypeSelect")
        rdoOverwrite.Text = MessageMgr.GetText("rdoOverwrite")
        rdoRename.Text = MessageMgr.GetText("rdoRename")

        btnContinue.Text = MessageMgr.GetText("MenuContinue")
        btnCancel.Text = MessageMgr.GetText("MenuCancel")
    End Sub

    Public Enum RegImageLoadAction As Integer
        Overwrite
        Rename
        Cancel
    End Enum

    ''' <summary>
    ''' Stays Overwrite if the form closes without either button being clicked, so the caller should
    ''' check DialogResult too.
    ''' </summary>
    Private m_action As RegImageLoadAction = RegImageLoadAction.Overwrite

    Public ReadOnly Property LoadAction() As RegImageLoadAction
        Get
            Return m_action
        End Get
    End Property

    Public Property RenameText() As String
        Get
            Return skbSubDirName.TextString
        End Get
        Set(ByVal value As String)
            skbSubDirName.TextString = value
        End Set
    End Property

    Private Sub rdoType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOverwrite.CheckedChanged, rdoRename.CheckedChanged
        ' The name box is editable only in rename mode.
        Me.skbSubDirName.Enabled = Me.rdoRename.Checked

        Select Case True
            Case rdoOverwrite.Checked
                Me.PictureBox1.Image = My.Resources.loadType3
            Case rdoRename.Checked
                Me.PictureBox1.Image = My.Resources.loadType4
        End Select
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        ' If neither button is checked, m_action keeps its earlier value and the form still closes
        ' with OK.
        Select Case True
            Case rdoOverwrite.Checked
                m_action = RegImageLoadAction.Overwrite

            Case rdoRename.Checked
                ' An invalid name keeps the dialog open with a warning, leaving m_action and
                ' DialogResult untouched.
                If Not FileControl.IsValidFileName(RenameText) Then
                    ' エラーダイアログ表示
                    MessageMgr.ShowWarnningDialog(Me, "MessageWarnningCheckVarComment", "ErrorTitle")
                    Exit Sub
                End If

                m_action = RegImageLoadAction.Rename
        End Select

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        m_action = RegImageLoadAction.Cancel

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
