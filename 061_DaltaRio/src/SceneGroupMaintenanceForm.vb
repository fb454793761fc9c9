' Dialog for maintaining scene groups: the user picks a group in a list, can remember it as a copy
' source, paste that source over another selected group, or clear the selected group. The
' remembered source number is held in m_copyIndex, where -1 means nothing is copied. Setting it
' through CopySceneGroupNo also enables or disables the Paste button, so Load, Copy and Clear all
' go through that property. After each paste or clear, the list row is rewritten from the group's
' current title.
Imports FZ_PanDAForm
Imports FZ_CustomControl

Public Class SceneGroupMaintenanceForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "メインフォーム基本設定"
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable

    End Sub

    ''' <summary>
    ''' Scene group number chosen as the paste source, with -1 standing for none. Write it only
    ''' through CopySceneGroupNo so that the Paste button state stays in step.
    ''' </summary>
    Private m_copyIndex As Integer
    ''' <summary>
    ''' The setter enables btnPaste exactly when a source is held (a value of 0 or above), so Paste
    ''' cannot be clicked while the value is -1.
    ''' </summary>
    Private Property CopySceneGroupNo() As Integer
        Get
            Return m_copyIndex
        End Get
        Set(ByVal value As Integer)
            m_copyIndex = value
            If m_copyIndex < 0 Then
                btnPaste.Enabled = False
            Else
                btnPaste.Enabled = True
            End If
        End Set
    End Property

    Private Sub SceneGroupMaintenanceForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetupMenuLabel()

        ' The list is reloaded before the current group number is selected in it, and the copy
        ' source starts empty so that Paste begins disabled.
        lstSceneGroup.RefreshList()
        lstSceneGroup.SceneGroupNo = FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo()
        CopySceneGroupNo = -1
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
 
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        CopySceneGroupNo = lstSceneGroup.SceneGroupNo
    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        ' Pasting a group onto itself is refused with a warning rather than a confirmation prompt.
        If CopySceneGroupNo <> lstSceneGroup.SceneGroupNo Then
            Dim message As String
            ' Both titles are shortened to 31 characters for the confirmation text through
            ' GetOmittedString.
            Dim fromTitle As String = GetOmittedString(FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupTitle(CopySceneGroupNo), 31)
            Dim toTitle As String = GetOmittedString(FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupTitle(lstSceneGroup.SceneGroupNo), 31)
            message = String.Format(MessageMgr.GetText("MaintenanceOverwriteConfirm"), fromTitle, toTitle)
            If MessageMgr.ShowConfirmDialog(Me, message, New String() {}, "MaintenanceOverwriteTitle") = System.Windows.Forms.DialogResult.Yes Then
                ' The index and number are captured before the copy so that the same row can be
                ' rewritten afterwards.
                Dim currentIndex As Integer = lstSceneGroup.SelectedIndex
                Dim sceneGroupNo As Integer = lstSceneGroup.SceneGroupNo
                If FZ_PanDAForm.FZ_PanDAForm.CopySceneGroup(CopySceneGroupNo, sceneGroupNo) <> 0 Then
                    MessageMgr.ShowErrorDialog(Me, "MaintenanceSaveError1", "MessageErrorTitle")
                End If
                ' The row is rebuilt as "number.title" even when CopySceneGroup returned a nonzero
                ' code, so it shows whatever title the group has now.
                lstSceneGroup.Items(currentIndex) = String.Format("{0}.{1}", sceneGroupNo, FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupTitle(sceneGroupNo))
            End If
        Else
            MessageMgr.ShowWarnningDialog(Me, "MaintenanceSaveError3", "MaintenanceScenegroupTitle")
        End If
    End Sub

    ''' <summary>
    ''' Returns source unchanged when it fits; otherwise it returns the first length characters plus
    ''' "...". For example, a 40-character title with length 31 becomes 31 + 3 = 34 characters,
    ''' while a 31-character title is returned as is.
    ''' </summary>
    Private Function GetOmittedString(ByVal source As String, ByVal length As Integer) As String
        GetOmittedString = source
        If source.Length > length Then
            GetOmittedString = source.Substring(0, length) + "..."
        End If
    End Function

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        Dim title As String = GetOmittedString(FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupTitle(lstSceneGroup.SceneGroupNo), 31)
        ' The confirmation text is built from a localized prefix, the quoted shortened title and a
        ' localized suffix.
        Dim message As String = "{0} '{1}' {2}"
        message = String.Format(message, MessageMgr.GetText("MaintenanceClearConfirm1"), title, MessageMgr.GetText("MaintenanceClearConfirm2"))
        If MessageMgr.ShowConfirmDialog(Me, message, New String() {}, "MaintenanceClearTitle") = System.Windows.Forms.DialogResult.Yes Then
            Dim currentIndex As Integer = lstSceneGroup.SelectedIndex
            Dim sceneGroupNo As Integer = lstSceneGroup.SceneGroupNo
            If FZ_PanDAForm.FZ_PanDAForm.ClearSceneGroup(sceneGroupNo) <> 0 Then
                MessageMgr.ShowErrorDialog(Me, "MaintenanceClearError1", "MaintenanceScenegroupTitle")
            End If
            lstSceneGroup.Items(currentIndex) = String.Format("{0}.{1}", sceneGroupNo, FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupTitle(sceneGroupNo))
            ' After clearing, the copy source is dropped, which disables Paste until Copy is
            ' pressed again.
            CopySceneGroupNo = -1
        End If
    End Sub

    Friend Sub SetupMenuLabel()
        Me.Text = MessageMgr.GetText("MaintenanceScenegroupTitle")
        btnCopy.Text = MessageMgr.GetText("MaintenanceCopy")
        btnPaste.Text = MessageMgr.GetText("MaintenancePaste")
        btnClear.Text = MessageMgr.GetText("MaintenanceClear")
        btnClose.Text = MessageMgr.GetText("MenuClose")
    End Sub

    ''' <summary>
    ''' Exposes the toolbar's icon scaling size; the setter does nothing when the size is unchanged.
    ''' </summary>
    Public Property ToolStripImageSize() As Size
        Get
            Return ToolStrip1.ImageScalingSize
        End Get
        Set(ByVal value As Size)
            If ToolStrip1.ImageScalingSize <> value Then
                ' AutoSize is switched off while the scaling size changes and back on afterwards,
                ' and then PerformLayout lays the strip out again for the new icon size.
                ToolStrip1.AutoSize = False
                ToolStrip1.ImageScalingSize = value
                ToolStrip1.AutoSize = True
                ToolStrip1.PerformLayout()
            End If
        End Set
    End Property
#End Region


End Class
