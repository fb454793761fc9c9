''' <summary>
''' Shows a modal message box as a Windows Forms dialog, with a detail text box that can be opened
''' and closed and an optional check box. Callers use the four shared Show functions. Each one
''' builds a private instance, shows it modally for the given owner and returns the DialogResult set
''' by the button that was clicked. The Check variants copy the check state in before showing and
''' copy it back out through the ByRef argument afterwards. The constructor fills the texts, picks
''' the visible buttons and the icon, then calls SetExpandState to size the form. SetExpandState and
''' the lblMessage Resize handler share one sizing formula, and m_expand records whether the detail
''' is open so the expand button can toggle it.
''' </summary>
Public Class MessageDialogEx

    ''' <summary>
    ''' True while the detail text box is shown. Only SetExpandState writes it, and the constructor
    ''' passes False, so every dialog opens collapsed.
    ''' </summary>
    Private m_expand As Boolean = False


    ''' <summary>
    ''' メッセージダイアログを表示する
    ''' </summary>
    ''' <param name="owner">ダイアログのオーナー</param>
    ''' <param name="message">メッセージテキスト</param>
    ''' <param name="title">ダイアログタイトル</param>
    ''' <param name="detail">詳細表示テキスト</param>
    ''' <param name="buttons">表示するボタンの種類</param> 
    ''' <param name="icon">表示するアイコンのシンボル</param>
    ''' <returns>DialogResult を返す</returns>
    ''' <remarks>showInTaskbar は false を指定する</remarks>
    Public Shared Function ShowMessageDialog(ByVal owner As IWin32Window, ByVal message As String, ByVal title As String, ByVal detail As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Dim ret As DialogResult = DialogResult.None

        ' The dialog is built without the check box area, and Using disposes it once ShowDialog
        ' returns, so each call gets a fresh form. Closing with the title bar button yields
        ' Cancel, as for any modal Windows Forms dialog.
        Using msgbox As MessageDialogEx = New MessageDialogEx(message, title, detail, buttons, icon, False)
            ret = msgbox.ShowDialog(owner)
        End Using

        Return ret
    End Function

    ''' <summary>
    ''' チェックボックス付きのメッセージダイアログを表示する
    ''' </summary>
    ''' <param name="owner">ダイアログのオーナー</param>
    ''' <param name="message">メッセージテキスト</param>
    ''' <param name="title">ダイアログタイトル</param>
    ''' <param name="detail">詳細表示テキスト</param>
    ''' <param name="buttons">表示するボタンの種類</param> 
    ''' <param name="icon">表示するアイコンのシンボル</param>
    ''' <param name="check">チェックボックスの初期状態と結果</param>
    ''' <returns>DialogResult を返す</returns>
    Public Shared Function ShowMessageDialogCheck(ByVal owner As IWin32Window, ByVal message As String, ByVal title As String, ByVal detail As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByRef check As Boolean) As DialogResult
        Dim ret As DialogResult = DialogResult.None

        Using msgbox As MessageDialogEx = New MessageDialogEx(message, title, detail, buttons, icon, True)
            ' The caller's value sets the check box before the modal loop starts.
            msgbox.Checked = check
            ret = msgbox.ShowDialog(owner)
            ' Read back inside the Using block, before the form is disposed, so the ByRef argument
            ' carries the user's final state. It is copied whichever button closed the dialog,
            ' Cancel included.
            check = msgbox.Checked
        End Using

        Return ret
    End Function

    ''' <summary>
    ''' メッセージダイアログを表示する
    ''' </summary>
    ''' <param name="owner">ダイアログのオーナー</param>
    ''' <param name="message">メッセージテキスト</param>
    ''' <param name="title">ダイアログタイトル</param>
    ''' <param name="detail">詳細表示テキスト</param>
    ''' <param name="buttons">表示するボタンの種類</param> 
    ''' <param name="icon">表示するアイコンのシンボル</param>
    ''' <param name="showInTaskbar">taskbar への表示フラグ</param>
    ''' <returns>DialogResult を返す</returns>
    Public Shared Function ShowMessageDialog(ByVal owner As IWin32Window, ByVal message As String, ByVal title As String, ByVal detail As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal showInTaskbar As Boolean) As DialogResult
        Dim ret As DialogResult = DialogResult.None

        Using msgbox As MessageDialogEx = New MessageDialogEx(message, title, detail, buttons, icon, False)
            ' Set before ShowDialog so the window appears with the requested taskbar state.
            msgbox.ShowInTaskbar = showInTaskbar
            ret = msgbox.ShowDialog(owner)
        End Using

        Return ret
    End Function

    ''' <summary>
    ''' チェックボックス付きのメッセージダイアログを表示する
    ''' </summary>
    ''' <param name="owner">ダイアログのオーナー</param>
    ''' <param name="message">メッセージテキスト</param>
    ''' <param name="title">ダイアログタイトル</param>
    ''' <param name="detail">詳細表示テキスト</param>
    ''' <param name="buttons">表示するボタンの種類</param> 
    ''' <param name="icon">表示するアイコンのシンボル</param>
    ''' <param name="showInTaskbar">taskbar への表示フラグ</param>
    ''' <param name="check">チェックボックスの初期状態と結果</param>
    ''' <returns>DialogResult を返す</returns>
    Public Shared Function ShowMessageDialogCheck(ByVal owner As IWin32Window, ByVal message As String, ByVal title As String, ByVal detail As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal showInTaskbar As Boolean, ByRef check As Boolean) As DialogResult
        Dim ret As DialogResult = DialogResult.None

        ' Same flow as the other Check overload, with the taskbar flag applied before the check
        ' state and the modal show.
        Using msgbox As MessageDialogEx = New MessageDialogEx(message, title, detail, buttons, icon, True)
            msgbox.ShowInTaskbar = showInTaskbar
            msgbox.Checked = check
            ret = msgbox.ShowDialog(owner)
            check = msgbox.Checked
        End Using

        Return ret
    End Function

    ''' <summary>
    ''' 引数から設定されるコンストラクタ
    ''' </summary>
    ''' <param name="message">メッセージダイアログの内容</param>
    ''' <param name="title">メッセージダイアログのタイトル</param>
    ''' <param name="detail">メッセージダイアログ詳細</param>
    ''' <param name="buttons">メッセージダイアログに配置するボタン</param>
    ''' <param name="icon">メッセージダイアログに配置するアイコン</param>
    ''' <param name="useCheck">チェックボックスを使用するかどうか</param>
    Private Sub New(ByVal message As String, ByVal title As String, ByVal detail As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, Optional useCheck As Boolean = False)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Ver1.02 ★★★　ボタン表示を多言語化
        btnYes.Text = MessageMgr.GetText("MenuYes")
        btnNo.Text = MessageMgr.GetText("MenuNo")
        btnOk.Text = MessageMgr.GetText("MenuOK")
        btnCancel.Text = MessageMgr.GetText("MenuCancel")
        ' Ver1.03 ★★★　チェックボックス表示を多言語化
        chkAllWrite.Text = MessageMgr.GetText("FILE_AllUpDateCheck")

        ' ★-----★　文字情報設定
        Me.Text = title           ' フォームタイトル
        ' These texts must be set before SetExpandState runs at the end, because the form size
        ' comes from the message layout's preferred size.
        lblMessage.Text = message ' メッセージ
        txtDetail.Text = detail   ' 詳細

        ' ★-----★　コンポーネント初期設定
        pnlCheckBoxArea.Visible = useCheck  ' チェックボックス
        ' The sizing code tests Enabled, not Visible, so a dialog without the check box uses 8 in
        ' place of the panel width.
        pnlCheckBoxArea.Enabled = useCheck  ' チェックボックス


        ' ★-----★　表示するボタンの種類
        Select Case buttons
            ' Each case sets all four buttons explicitly. RetryCancel shows OK and Cancel, and
            ' AbortRetryIgnore shows Yes, No and Cancel, so those dialogs return OK/Cancel or
            ' Yes/No/Cancel results. A value that matches no case leaves the designer's visibility
            ' as it is.
            Case MessageBoxButtons.OK
                btnOk.Visible = True
                btnCancel.Visible = False

                btnYes.Visible = False
                btnNo.Visible = False

            Case MessageBoxButtons.OKCancel, MessageBoxButtons.RetryCancel
                btnOk.Visible = True
                btnCancel.Visible = True

                btnYes.Visible = False
                btnNo.Visible = False

            Case MessageBoxButtons.YesNo
                btnOk.Visible = False
                btnCancel.Visible = False

                btnYes.Visible = True
                btnNo.Visible = True

            Case MessageBoxButtons.AbortRetryIgnore, MessageBoxButtons.YesNoCancel
                btnOk.Visible = False
                btnCancel.Visible = True

                btnYes.Visible = True
                btnNo.Visible = True
        End Select

        ' ★-----★　表示するアイコンを設定 
        Select Case icon
            ' MessageBoxIcon aliases share values: Hand and Stop equal Error, Asterisk equals
            ' Information, and Exclamation equals Warning. Those aliases therefore land in the
            ' same cases as the names they share a value with.
            Case MessageBoxIcon.Error, MessageBoxIcon.Error
                picIcon.Image = My.Resources._error

            Case MessageBoxIcon.Information, MessageBoxIcon.Information
                picIcon.Image = My.Resources.info

            Case MessageBoxIcon.Warning, MessageBoxIcon.Warning, MessageBoxIcon.Error
                picIcon.Image = My.Resources.Warning

            Case MessageBoxIcon.Question
                picIcon.Image = My.Resources.question_005

            ' Only None hides the icon panel. Every other case keeps the panel visible with the
            ' chosen image.
            Case MessageBoxIcon.None
                pnlIcon.Visible = False
                pnlIcon.Enabled = False
        End Select

        ' ★-----★　コンポーネント詳細初期設定
        SetExpandState(False)

    End Sub

    ' 詳細欄を閉じるかどうか
    Private Sub SetExpandState(expand As Boolean)
        ' Called once from the constructor with False, then on each expand click with the opposite
        ' of the current state.
        m_expand = expand

        If m_expand Then
            ' 展開する
            btnExpand.ImageIndex = 0
            txtDetail.Visible = True
            ' When expanded, the panel reaches the text box's bottom edge plus its bottom margin.
            pnlDetail.Height = txtDetail.Bottom + txtDetail.Margin.Bottom

        Else
            ' 閉じる
            btnExpand.ImageIndex = 1
            txtDetail.Visible = False
            ' When collapsed, the panel is cut off at the text box's top, so only the controls
            ' above the text box stay visible.
            pnlDetail.Height = txtDetail.Top

        End If

        ' サイズを調整
        ' 画面の適切な大きさを求める
        Dim btnAreaHeight As Integer = pnlButtonArea.Height
        Dim detailHeight As Integer = pnlDetail.Height

        ' Height adds the button area, the detail panel just resized and the message layout's
        ' preferred height. Expanding therefore grows the form by exactly the change in
        ' pnlDetail.Height.
        Dim clientHeight As Integer = btnAreaHeight + detailHeight + layoutMessage.PreferredSize.Height
        Dim widthL As Integer = layoutMessage.PreferredSize.Width
        Dim checkW As Integer = IIf(pnlCheckBoxArea.Enabled, pnlCheckBoxArea.Width, 8)
        Dim widthR As Integer = checkW + layoutButton.PreferredSize.Width
        ' Width is the largest of the message row, the check box plus button row, and 480.
        ' Example: a 300-wide message, a 150-wide check box area and 250-wide buttons give
        ' max(300, 400, 480) = 480, while a 620-wide message gives 620.
        Dim clientWidth As Integer = Math.Max(Math.Max(widthL, widthR), 480)
        Me.ClientSize = New Size(clientWidth, clientHeight)
    End Sub

    ''' <summary>
    ''' チェックボックスのチェック状態
    ''' </summary>
    Public Property [Checked]() As Boolean
        Get
            ' Passes straight through to chkAllWrite, so it works even when the check box area is
            ' hidden. The Show functions read it only in the Check variants.
            Return chkAllWrite.Checked
        End Get
        Set(value As Boolean)
            chkAllWrite.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' OK クリック時の対応
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>DialogResult にOK を返す</remarks>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' ShowDialog returns the value set here to the Show functions, and Close then ends the
        ' modal loop. The Yes, No and Cancel handlers follow the same pattern with their own
        ' result.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Yes クリック時の対応
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>DialogResult にYes を返す</remarks>
    Private Sub btnYes_Click(sender As Object, e As EventArgs) Handles btnYes.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    ''' <summary>
    ''' No クリック時の対応
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>DialogResult にNo を返す</remarks>
    Private Sub btnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel クリック時の対応
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>DialogResult にCancel を返す</remarks>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ' 詳細の展開状態をトグル
    Private Sub btnExpand_Click(sender As Object, e As EventArgs) Handles btnExpand.Click
        ' Toggling through SetExpandState keeps m_expand, the button image and the form size in
        ' step.
        SetExpandState(Not m_expand)
    End Sub


    ' ★-----★　文字数変更時の位置の変更
    Private Sub lblMessage_Resize(sender As Object, e As EventArgs) Handles lblMessage.Resize
        ' 画面の適切な大きさを求める
        Dim btnAreaHeight As Integer = pnlButtonArea.Height

        ' This height counts the button area, the detail panel and the message row, and the width
        ' has a 480 floor, as in SetExpandState.
        Dim clientHeight As Integer = btnAreaHeight + pnlDetail.Height + layoutMessage.PreferredSize.Height
        ' Runs whenever the message label changes size, for example after the constructor sets its
        ' text. It resizes the form and leaves the expand state unchanged.
        Dim widthL As Integer = layoutMessage.PreferredSize.Width
        Dim checkW As Integer = IIf(pnlCheckBoxArea.Enabled, pnlCheckBoxArea.Width, 8)
        Dim widthR As Integer = checkW + layoutButton.PreferredSize.Width
        Dim clientWidth As Integer = Math.Max(Math.Max(widthL, widthR), 480)
        Me.ClientSize = New Size(clientWidth, clientHeight)
    End Sub
End Class
