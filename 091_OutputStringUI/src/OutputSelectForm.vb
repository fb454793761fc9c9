' Implements a dialog that edits the output settings held by a parent processing-item form: the
' output target module, an optional log file name with a header flag, the code page, the separator
' and the terminator. On Load, InitControl sets the logging check box from the parent's stored
' file name and calls SetMessage, which sets the captions and fills the target combo box.
' SetControlData then copies the parent's stored values into the controls. OK writes every value
' back through UnitDataS and UnitDataN and closes with OK, while Cancel closes without writing
' anything. ParentProcItemForm must be assigned before the form loads, because each of these steps
' reads through it.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl

Imports OutputDataSupport

Public Class OutputSelectForm
    Inherits ProcItemForm.ProcItemForm

    Private Const FILENAME_SPACE As Integer = 182

#Region "Public Property"
    '-------------------------------------------------------------------------------
    '	@(f)ParentProcItemForm
    '	@(s)親画面の設定・取得を行うプロパティです.
    '-------------------------------------------------------------------------------
    Private m_frmParentForm As ProcItemForm.ProcItemForm
    ''' <summary>
    ''' Holds the form that supplies the captions and stores the settings. It is dereferenced
    ''' without a Nothing check in Load, OK and the file dialog, so the caller has to set it before
    ''' showing this dialog.
    ''' </summary>
    Public Property ParentProcItemForm() As ProcItemForm.ProcItemForm
        Get
            Return m_frmParentForm
        End Get
        Set(ByVal Value As ProcItemForm.ProcItemForm)
            m_frmParentForm = Value
        End Set
    End Property

#End Region

#Region "Sub (Form Event) "
    '-------------------------------------------------------------------------------
    '	@(s)OutputSelectForm_Load
    '	@(s)フォームのLoadイベントを受信することによって、コントロールの
    '       初期化を行います.
    '	@param	object	sender	-	(in)	イベント発生オブジェクト
    '	@param	args	e	-	(in)	イベント引数
    '-------------------------------------------------------------------------------
    Private Sub OutputSelectForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        'コントロールデータの設定
        Call InitControl()
        ' The order matters. InitControl fills the combo box through SetMessage, so SetControlData
        ' can then find the stored ioIdent among its items. InitControl has also set
        ' chkLoggingSetting, and SetControlData reads that state to decide the header check box.
        Call SetControlData()
        'テキストボックスの背景色を再設定する
        lgFileName.BackColor = Color.White
    End Sub

    '-------------------------------------------------------------------------------
    '	@(s)grpLoggingSetting_EnabledChanged
    '	@(s)
    '	@param	object	sender	-	(in)	イベント発生オブジェクト
    '	@param	args	e	-	(in)	イベント引数
    '-------------------------------------------------------------------------------
    Private Sub grpLoggingSetting_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles grpLoggingSetting.EnabledChanged
        ' Clearing the file name here means that unchecking logging and then pressing OK saves an
        ' empty fileName and a fileHeader of 0, so logging is switched off.
        If Not (grpLoggingSetting.Enabled) Then
            '無効になっていたら、データを空にする
            lgFileName.Text = ""
            chkAddHeader.Checked = False
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '	@(s)grpLoggingSetting_Resize
    '	@(s)
    '	@param	object	sender	-	(in)	イベント発生オブジェクト
    '	@param	args	e	-	(in)	イベント引数
    '-------------------------------------------------------------------------------
    Private Sub grpLoggingSetting_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles grpLoggingSetting.Resize
        '１行なので特にする事はない
    End Sub

    '-------------------------------------------------------------------------------
    '	@(s)chkLoggingSetting_CheckStateChanged
    '	@(s)
    '	@param	object	sender	-	(in)	イベント発生オブジェクト
    '	@param	args	e	-	(in)	イベント引数
    '-------------------------------------------------------------------------------
    Private Sub chkLoggingSetting_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLoggingSetting.CheckStateChanged
        ' The check box only toggles the group. The group's EnabledChanged handler then clears the
        ' file name and the header flag when the group becomes disabled.
        grpLoggingSetting.Enabled = chkLoggingSetting.Checked
    End Sub

    '-------------------------------------------------------------------------------
    '	@(s)btnLogFile_Click
    '	@(s)
    '	@param	object	sender	-	(in)	イベント発生オブジェクト
    '	@param	args	e	-	(in)	イベント引数
    '-------------------------------------------------------------------------------
    Private Sub btnLogFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogFile.Click
        ' The explorer is disposed when the Using block ends, whether the user confirms or
        ' cancels. The text box changes only on OK.
        Using form As New FileExplorer
            InitXMLFileExplorer(form, False)
            If form.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The stored path is the chosen quick-access folder and the file name, joined by a
                ' single backslash.
                lgFileName.Text = form.SelectedFolderQuickAccess & "\" & form.SelectedFile
            Else
                '何もしない
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Configures the file explorer before it is shown. The click handler passes False for
    ''' modeOpen. The explorer lists the RAMDisk folder under the root folder, enables USB memory,
    ''' and starts from the folder and file currently in the text box.
    ''' </summary>
    Private Sub InitXMLFileExplorer(ByVal form As FileExplorer, ByVal modeOpen As Boolean)
        form.ModeOpen = modeOpen
        form.ExSupportFolder = New String() {"RAMDisk"}
        form.IsImage = False
        form.IsLocalPC = False
        form.IsMem = False
        form.IsUSBMemory = True
        form.Filter = m_frmParentForm.GetText("FileNameFilter")
        form.RootFolder = GetFolderPath(FolderNames.Root)
        Dim str As String = lgFileName.Text
        Dim sl As String() = Split(str, "\")
        ' The text is split at backslashes to take its last segment as the file name. For example,
        ' "X:\Log\out.csv" gives "out.csv". Because the text ends with "\out.csv", the folder
        ' becomes "X:\Log". An empty text gives an empty file name and an empty folder.
        Dim FileName As String = System.IO.Path.GetFileName(sl(sl.Length - 1))
        form.SelectedFolder = If(str.EndsWith("\" & FileName, StringComparison.Ordinal), str.Substring(0, str.Length - FileName.Length - 1), str)
        form.SelectedFile = FileName
        form.FilterIndex = 0

    End Sub
    '-------------------------------------------------------------------------------
    '	@(s)btnOK_Click
    '	@(s)
    '	@param	object	sender	-	(in)	イベント発生オブジェクト
    '	@param	args	e	-	(in)	イベント引数
    '-------------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' SelectedItem is Nothing when no entry is selected. In that case the stored ioIdent is
        ' left as it was.
        Dim ioBox As ComboBoxData = DirectCast(cmbOutputTarget.SelectedItem, ComboBoxData)
        If ioBox IsNot Nothing Then
            m_frmParentForm.UnitDataS("ioIdent") = CStr(ioBox.Value)
        End If

        m_frmParentForm.UnitDataS("fileName") = lgFileName.Text
        ' With no file name, the header flag is saved as 0 whatever the check box shows. A header
        ' is stored as 1 only when both a file name and the check box are present.
        If String.IsNullOrEmpty(lgFileName.Text) Then
            m_frmParentForm.UnitDataN("fileHeader") = 0
        ElseIf chkAddHeader.Checked Then
            m_frmParentForm.UnitDataN("fileHeader") = 1
        Else
            m_frmParentForm.UnitDataN("fileHeader") = 0
        End If

        m_frmParentForm.UnitDataN("codePage") = numCodePage.Value
        m_frmParentForm.UnitDataS("separator") = skbSeparator.TextString
        m_frmParentForm.UnitDataS("terminator") = skbTerminator.TextString
        ' Setting DialogResult before Close lets the caller of ShowDialog see OK and decide
        ' whether to use the updated parent data.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    '-------------------------------------------------------------------------------
    '	@(s)btnCancel_Click
    '	@(s)
    '	@param	object	sender	-	(in)	イベント発生オブジェクト
    '	@param	args	e	-	(in)	イベント引数
    '-------------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region "Sub (other) "
    '-------------------------------------------------------------------------------
    '	@(s)InitControl
    '	@(s)
    '-------------------------------------------------------------------------------
    Private Sub InitControl()
        ' Clears any selection before the combo box is rebound. SetControlData picks the actual
        ' item afterwards.
        cmbOutputTarget.SelectedIndex = -1

        ' An empty stored file name means logging is off. If the box is checked, unchecking it
        ' raises CheckStateChanged, which disables the group. If it is already unchecked, no event
        ' fires, so the group is disabled directly.
        If String.IsNullOrEmpty(m_frmParentForm.UnitDataS("fileName")) Then
            If chkLoggingSetting.Checked Then
                chkLoggingSetting.Checked = False
            Else
                grpLoggingSetting.Enabled = False
            End If
        Else
            ' Checking the box enables the group through its CheckStateChanged handler, so the
            ' file name field becomes editable.
            chkLoggingSetting.Checked = True
            lgFileName.Text = m_frmParentForm.UnitDataS("fileName")
        End If
        '実際のメッセージにセットする
        SetMessage()

    End Sub

    '-------------------------------------------------------------------------------
    '	@(s)SetMessage
    '	@(s)メッセージ情報を元に各コントロールに初期値をセットします.
    '-------------------------------------------------------------------------------
    Private Sub SetMessage()
        '根元の初期化
        btnOK.Text = m_frmParentForm.GetText("OK")
        btnCancel.Text = m_frmParentForm.GetText("Cancel")

        Me.Text = m_frmParentForm.GetText("SettingOutput")
        '出力先
        lblOutputTarget.Text = m_frmParentForm.GetText("OutputTargetTitle")
        chkLoggingSetting.Text = m_frmParentForm.GetText("LoggingSettingTitle")
        lblFileName.Text = m_frmParentForm.GetText("FileNameTitle")
        chkAddHeader.Text = m_frmParentForm.GetText("AddHeaderCheck")

        'デフォルト時に表示する設定
        lblCodePage.Text = m_frmParentForm.GetText("CodePageTitle")
        lblCodePageComment.Text = m_frmParentForm.GetText("CodePageComment")
        lblSeparator.Text = m_frmParentForm.GetText("SeparatorTitle")
        lblTerminator.Text = m_frmParentForm.GetText("TerminatorTitle")
        '出力先の設定

        cmbOutputTarget.DropDownStyle = ComboBoxStyle.DropDownList
        ' Detaches the old list before the new one is built, so the items are bound again from
        ' scratch.
        cmbOutputTarget.DataSource = Nothing

        ' The target list is read as entries separated by ";", and each entry is split at ":" into
        ' two parts. For example, "A:1;B:2" yields two items. Each entry must contain a colon,
        ' because key(1) is read unconditionally.
        Dim listStr As String = m_frmParentForm.GetText("OutputTargetIOModules")
        Dim vals As String() = listStr.Split(";"c)
        Dim valObj As String
        With cmbOutputTarget
            Dim ol As New List(Of ComboBoxData)
            For Each valObj In vals
                Dim key As String() = valObj.Split(":"c)
                ol.Add(New ComboBoxData(key(0), key(1)))
            Next
            .DataSource = ol
            ' Binding Value as the value member and Name as the display member lets btnOK_Click
            ' read the chosen item's Value for ioIdent.
            .ValueMember = "Value"
            .DisplayMember = "Name"
        End With

    End Sub

    '-------------------------------------------------------------------------------
    '	@(s)SetControlData
    '	@(s)
    '-------------------------------------------------------------------------------
    Private Sub SetControlData()

        Dim val As String = ""
        val = m_frmParentForm.UnitDataS("ioIdent")
        ' Tries to select the item matching the stored ioIdent. If no item ends up selected, the
        ' first item is used instead.
        ComboBoxData.FindValueIndex(cmbOutputTarget, val, True)
        '初期化
        If cmbOutputTarget.SelectedIndex < 0 Then
            '見つからなかった場合は、内蔵になる．
            cmbOutputTarget.SelectedIndex = 0
        End If
        lgFileName.Text = m_frmParentForm.UnitDataS("fileName")

        If chkLoggingSetting.Checked Then
            ' Any nonzero stored fileHeader checks the box. When logging is off, the box is
            ' cleared regardless of the stored value.
            If m_frmParentForm.UnitDataN("fileHeader") = 0 Then
                chkAddHeader.Checked = False
            Else
                chkAddHeader.Checked = True
            End If
        Else
            chkAddHeader.Checked = False
        End If

        ' All three values are copied back unchanged by btnOK_Click, so they pass through this
        ' dialog even when the user does not touch them.
        numCodePage.Value = m_frmParentForm.UnitDataN("codePage")
        skbSeparator.TextString = m_frmParentForm.UnitDataS("separator")
        skbTerminator.TextString = m_frmParentForm.UnitDataS("terminator")

    End Sub

#End Region


#Region "Enums"
    ''' <summary>
    ''' Lists the folders GetFolderPath knows how to build. The form itself passes only Root.
    ''' </summary>
    Private Enum FolderNames
        Root
        RAMDisk
        USBDisk
    End Enum


#End Region

    '-------------------------------------------------------------------------------
    '	@(f)GetFolderPath
    '	@(s)指定された名前のフォルダパスを返します
    '	@param	FolderNames	name	-	(in)	フォルダ名
    '-------------------------------------------------------------------------------
    Private Function GetFolderPath(ByVal name As FolderNames) As String
        ' Subfolder names are appended to the FzRoot path without adding a separator, so RAMDisk
        ' gives the root followed by "RAMDisk\". The Case Else branch returns an empty string only
        ' for values outside this enum.
        Dim root As String = GetFzPath(FzPathKind.FzRoot)
        Select Case name
            Case FolderNames.Root
                Return root
            Case FolderNames.RAMDisk
                Return root & "RAMDisk\"
            Case FolderNames.USBDisk
                Return root & "USBDisk\"
            Case Else
                Return ""
        End Select
    End Function

End Class
