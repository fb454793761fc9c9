''' <summary>
''' Presents a find or replace dialog that drives a RichTextEditor. Each button passes the search
''' text, the replacement text and the chkOptionSetting flag to the editor's search or replace
''' methods, and shows a not-found message when they return False. The constructor loads the control
''' captions from the FZ-MacroUISupport text data and arranges the layout for the chosen FORM_KIND.
''' The text box handler keeps the action buttons enabled only while there is search text. The
''' keyboard toggle is tracked in _keyBord so that the Closed handler can hide the Windows CE input
''' panel, and closing raises SearchFormClose.
''' </summary>
Public Class SearchForm

    ''' <summary>
    ''' _keyBord records whether this form left the Windows CE input panel shown; it is flipped on
    ''' each toggle and read on close to decide whether to hide it.
    ''' </summary>
    Private _keyBord As Boolean = False

    Private _oskProcess As System.Diagnostics.Process = Nothing
    Public Event SearchFormClose(ByRef showFlag As Boolean)

    ''' <summary>
    ''' Byte limit, counted under code page 932, for the search text quoted in the not-found
    ''' message; see ShortenedSearchString.
    ''' </summary>
    Private Const MAX_NOMATCH_LEN As Integer = 20
    Private _editer As RichTextEditor

    ''' <summary>表示するフォーム種別</summary>
    Public Enum FORM_KIND
        ' 0 ： 検索
        ' 1 ： 置換
        SEARCH_FORM
        RRPLACEMENT_FORM
    End Enum

    Private _kind As Integer

    ''' <summary>表示するフォーム種別</summary>
    ''' <value>Form種別</value>
    ''' <returns></returns>
    ''' <remarks>表示するフォーム種別</remarks>
    <System.ComponentModel.DefaultValue(True)> _
    Public Property Kind() As Integer
        Set(ByVal value As Integer)
            ' Kind only stores and returns _kind, so changing it after construction does not redo
            ' the layout chosen in the constructor.
            _kind = value
        End Set
        Get
            Return _kind
        End Get
    End Property

    Public Sub New(ByVal editer As RichTextEditor, _
                   ByVal kind As SearchForm.FORM_KIND, _
                   ByVal searchString As String)
        MyBase.New()
        InitializeComponent()

        _editer = editer

        _kind = kind

        ' 文字列のセット
        Dim dt As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("FZ-MacroUISupport", 0)
        ' The text data handle opened just above serves every caption and the title, and it is
        ' closed only after the layout branch, so any further GetText call here must come before
        ' CloseTextData.
        btnCancel.Text = FZ_FormBase.FZ_FormBase.GetText(dt, "btnCancel")
        btnReplacement.Text = FZ_FormBase.FZ_FormBase.GetText(dt, "btnReplacement")
        btnReplacementAll.Text = FZ_FormBase.FZ_FormBase.GetText(dt, "btnReplacementAll")
        btnSearch.Text = FZ_FormBase.FZ_FormBase.GetText(dt, "btnSearch")
        btnSearchDown.Text = FZ_FormBase.FZ_FormBase.GetText(dt, "btnSearchDown")
        btnSearchUp.Text = FZ_FormBase.FZ_FormBase.GetText(dt, "btnSearchUp")
        chkOptionSetting.Text = FZ_FormBase.FZ_FormBase.GetText(dt, "chkOptionSetting")
        chkUpDown.Text = FZ_FormBase.FZ_FormBase.GetText(dt, "chkUpDown")
        lblReplacement.Text = FZ_FormBase.FZ_FormBase.GetText(dt, "lblReplacement")
        lblSearch.Text = FZ_FormBase.FZ_FormBase.GetText(dt, "lblSearch")

        ' The replace layout enlarges the form to 550 by 185 and hides the up and down buttons in
        ' favour of btnSearch plus the chkUpDown direction box. It also reveals the replacement
        ' field and the second keyboard button; the search layout keeps the designer layout.
        If kind = FORM_KIND.RRPLACEMENT_FORM Then
            ' ページ切り替えがないため置換表示
            ' Sizeの設定
            Me.Size = New System.Drawing.Size(550, 185)
            btnSearchUp.Visible = False
            btnSearchDown.Visible = False
            btnSearch.Visible = True
            btnReplacement.Visible = True
            btnReplacementAll.Visible = True
            btnCancel.Location = New Point(415, 120)
            chkUpDown.Location = New Point(13, 125)
            lblReplacement.Visible = True
            txtReplacement.Visible = True
            btnShowKeyBord2.Visible = True
            chkUpDown.Visible = True
            Me.Text = FZ_FormBase.FZ_FormBase.GetText(dt, "ReplaceChar")
        Else
            ' 検索
            Me.Text = FZ_FormBase.FZ_FormBase.GetText(dt, "SearchChar")
        End If
        FZ_FormBase.FZ_FormBase.CloseTextData(dt)

        ' Only the first line of the passed text is used, because the text is split on CR LF and
        ' element 0 is taken; this assignment also raises txtSearchString_TextChanged, which sets
        ' the enabled state of all five action buttons.
        txtSearchString.Text = Split(searchString, vbCrLf)(0)

        ' 検索する文字列が無効状態なら
        '   上検索、下検索、置換ボタンを無効にする
        If txtSearchString.Text <> "" Then
            ' Enables only the buttons visible in the chosen layout; with empty initial text they
            ' are left as InitializeComponent set them.
            If kind = FORM_KIND.RRPLACEMENT_FORM Then
                btnSearch.Enabled = True
                btnReplacement.Enabled = True
                btnReplacementAll.Enabled = True
            Else
                btnSearchUp.Enabled = True
                btnSearchDown.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>上検索動作ボタン</summary>
    ''' <param name="sender">ボタンオブジェクト</param>
    ''' <param name="e">イベントハンドル</param>
    ''' <remarks>上検索動作ボタン</remarks>
    Private Sub btnSearchUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchUp.Click
        Dim found As Boolean
        ' ExeSearchPrev returns False when nothing matches; the message then shows an apostrophe,
        ' the possibly shortened search text and the notFind resource text.
        found = _editer.ExeSearchPrev(txtSearchString.Text, chkOptionSetting.Checked)
        If Not found Then
            Dim dt As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("FZ-MacroUISupport", 0)
            lblErrMsg.Text = "'" + ShortenedSearchString() + FZ_FormBase.FZ_FormBase.GetText(dt, "notFind")
            lblErrMsg.Visible = True
            FZ_FormBase.FZ_FormBase.CloseTextData(dt)
        Else
            lblErrMsg.Visible = False
        End If
    End Sub

    ''' <summary>下検索動作ボタン</summary>
    ''' <param name="sender">ボタンオブジェクト</param>
    ''' <param name="e">イベントハンドル</param>
    ''' <remarks>下検索動作ボタン</remarks>
    Private Sub btnSearchDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchDown.Click
        Dim found As Boolean
        ' Same flow as btnSearchUp_Click, but searching forward with ExeSearchNext.
        found = _editer.ExeSearchNext(txtSearchString.Text, chkOptionSetting.Checked)
        If Not found Then
            Dim dt As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("FZ-MacroUISupport", 0)
            lblErrMsg.Text = "'" + ShortenedSearchString() + FZ_FormBase.FZ_FormBase.GetText(dt, "notFind")
            lblErrMsg.Visible = True
            FZ_FormBase.FZ_FormBase.CloseTextData(dt)
        Else
            lblErrMsg.Visible = False
        End If
    End Sub

    ''' <summary>閉じるボタン</summary>
    ''' <param name="sender">ボタンオブジェクト</param>
    ''' <param name="e">イベントハンドル</param>
    ''' <remarks>閉じるボタン</remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>From close ボタン</summary>
    ''' <param name="sender">ボタン（上段中心）</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Runs once the form has closed. On Windows CE the input panel is hidden only if this form
        ' left it shown; elsewhere a still-running process held in _oskProcess is killed.
        ' SearchFormClose is raised in every case.
        Dim os As System.OperatingSystem = System.Environment.OSVersion
        If os.Platform = PlatformID.WinCE Then
            If _keyBord Then
                SipShowIM(0)
                _keyBord = Not _keyBord
            End If
        Else
            If _oskProcess IsNot Nothing Then
                If Not _oskProcess.HasExited Then
                    _oskProcess.Kill()
                End If
            End If
        End If

        RaiseEvent SearchFormClose(False)
    End Sub

    ' SIPボタン非表示システムメニューコール
    Public Declare Function SipShowIM Lib "coredll" (ByVal flags As Integer) As Integer

    ''' <summary>検索する文字列変更</summary>
    ''' <param name="sender">テキストボックス（検索文字列）</param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' 「検索ボタン」、「置換ボタン」の状態を制御します。
    ''' </remarks>
    Private Sub txtSearchString_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearchString.TextChanged
        ' 検索する文字列が無効状態なら
        '   上検索、下検索、置換ボタンを無効にする
        If txtSearchString.Text = "" Then
            ' Empty search text disables all five action buttons whichever layout is showing, and
            ' any not-found message is hidden on every edit.
            btnSearchUp.Enabled = False
            btnSearchDown.Enabled = False
            btnSearch.Enabled = False
            btnReplacement.Enabled = False
            btnReplacementAll.Enabled = False
        Else
            btnSearchUp.Enabled = True
            btnSearchDown.Enabled = True
            btnSearch.Enabled = True
            btnReplacement.Enabled = True
            btnReplacementAll.Enabled = True
        End If
        lblErrMsg.Visible = False
    End Sub

    ''' <summary>次を検索ボタン</summary>
    ''' <param name="sender">Buttonボタン</param>
    ''' <param name="e"></param>
    ''' <remarks>検索発行</remarks>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim dt As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("FZ-MacroUISupport", 0)
        ' A checked chkUpDown means search backwards with ExeSearchPrev; unchecked searches
        ' forward with ExeSearchNext.
        If chkUpDown.Checked Then
            Dim found As Boolean
            found = _editer.ExeSearchPrev(txtSearchString.Text, chkOptionSetting.Checked)
            If Not found Then
                lblErrMsg.Text = "'" + ShortenedSearchString() + FZ_FormBase.FZ_FormBase.GetText(dt, "notFind")
                lblErrMsg.Visible = True
            Else
                lblErrMsg.Visible = False
            End If
        Else
            Dim found As Boolean
            found = _editer.ExeSearchNext(txtSearchString.Text, chkOptionSetting.Checked)
            If Not found Then
                lblErrMsg.Text = "'" + ShortenedSearchString() + FZ_FormBase.FZ_FormBase.GetText(dt, "notFind")
                lblErrMsg.Visible = True
            Else
                lblErrMsg.Visible = False
            End If
        End If
        FZ_FormBase.FZ_FormBase.CloseTextData(dt)
    End Sub

    ''' <summary>置換ボタン</summary>
    ''' <param name="sender">Buttonボタン</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnReplacement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplacement.Click
        Dim dt As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("FZ-MacroUISupport", 0)

        Dim found As Boolean
        ' ExeReplacementNext takes the same options flag, and a False result is reported with the
        ' same not-found message as a search.
        found = _editer.ExeReplacementNext(txtSearchString.Text, txtReplacement.Text, chkOptionSetting.Checked)
        If Not found Then
            lblErrMsg.Text = "'" + ShortenedSearchString() + FZ_FormBase.FZ_FormBase.GetText(dt, "notFind")
            lblErrMsg.Visible = True
        Else
            lblErrMsg.Visible = False
        End If
        FZ_FormBase.FZ_FormBase.CloseTextData(dt)
    End Sub

    ''' <summary>すべて置換ボタン</summary>
    ''' <param name="sender">Buttonボタン</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnReplacementAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplacementAll.Click
        ' The result of ExeReplacementAll is not read, so no message is shown and lblErrMsg keeps
        ' whatever state it had.
        _editer.ExeReplacementAll(txtSearchString.Text, txtReplacement.Text, chkOptionSetting.Checked)
    End Sub

    ''' <summary>文字列長（バイト数）返却処理</summary>
    ''' <param name="str">チェックする文字列</param>
    ''' <returns>文字列バイト数</returns>
    ''' <remarks>文字列長（バイト数）返却処理</remarks>
    Private Function LenByte(ByVal str As String) As Integer
        ' Counts bytes under code page 932 rather than characters, so a double-byte character
        ' counts as 2; for example "ab" followed by two double-byte characters gives 6.
        Return System.Text.Encoding.GetEncoding(932).GetByteCount(str)
    End Function

    ''' <summary>検索文字列の調整</summary>
    ''' <returns>短くした検索文字列</returns>
    ''' <remarks>検索文字列の調整</remarks>
    Private Function ShortenedSearchString() As String
        Dim searchString As String = ""
        ' Text of up to 20 bytes is returned whole. Longer text is rebuilt one character at a time
        ' until it exceeds 16 bytes, and then "..." is appended. So 30 single-byte characters give
        ' the first 17 plus "...", while double-byte characters stop at 9 characters (18 bytes)
        ' plus "...".
        If LenByte(txtSearchString.Text) <= MAX_NOMATCH_LEN Then
            searchString = txtSearchString.Text
        Else
            For Each subString As Char In txtSearchString.Text.ToCharArray
                searchString = searchString & subString
                If LenByte(searchString) > MAX_NOMATCH_LEN - 4 Then
                    searchString = searchString & "..."
                    Exit For
                End If
            Next
        End If

        Return searchString
    End Function

    ''' <summary>キーボードボタン</summary>
    ''' <param name="sender">Buttonボタン</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnShowKeyBord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowKeyBord.Click, btnShowKeyBord2.Click
        Dim os As System.OperatingSystem = System.Environment.OSVersion
        ' On Windows CE the button toggles the input panel, passing 1 to show it when _keyBord is
        ' False and 0 to hide it otherwise, then flips _keyBord. On other platforms it only calls
        ' ScreenKeyboard.Show and leaves _keyBord unchanged.
        If os.Platform = PlatformID.WinCE Then
            Dim val As Integer = 0
            If Not _keyBord Then
                val = 1
            End If

            SipShowIM(val)
            _keyBord = Not _keyBord
        Else
            FZ_CustomControl.ScreenKeyboard.Show()
        End If
    End Sub
End Class
