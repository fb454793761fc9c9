' Supplies shared message lookup and modal dialogs. Text is looked up by identifier through
' AppFrameLib.MessageManager, normally under the default file identifier. Format arguments and
' titles are resolved this way before MessageDialog shows the box. The error, warning, confirm and
' information helpers fix the buttons and icon. The Check variants consult s_checkFlag, a
' process-wide list of dialog identifiers the user chose to stop seeing. Once an identifier is in
' the list, its dialog is skipped and the caller's default result is returned until
' ClearMessageBoxCheckFlag removes it.
Option Explicit On
Option Strict On


Public Class MessageMgr
#Region "定数"
 Private Const DEFAULT_MSG_IDENT As String = "IXVANOR-Editor"
#End Region

#Region "変数"
 ''' <summary>
 ''' Dialog identifiers whose dialogs are suppressed; shared by every caller for the life of the
 ''' process. An identifier is added only when absent, so it holds no duplicates.
 ''' </summary>
 Private Shared s_checkFlag As New List(Of String)
#End Region

#Region "コンストラクタ"
 ''' <summary>
 ''' Private constructor: every member is Shared, so no instance is needed.
 ''' </summary>
 Private Sub New()
 End Sub
#End Region

#Region "メッセージ取得"
 ''' <summary>
 ''' 指定された識別IDのメッセージを返す
 ''' </summary>
 ''' <param name="textIdent">識別ID</param>
 ''' <returns>メッセージ</returns>
 Friend Shared Function GetText(ByVal textIdent As String) As String
   ' Looks up textIdent under the default file identifier; GetText(fileIdent, textIdent) reaches
   ' other message files.
   Return AppFrameLib.MessageManager.GetText(DEFAULT_MSG_IDENT, textIdent)
 End Function

 ''' <summary>
 ''' 指定されたファイルの識別IDのメッセージを返す
 ''' </summary>
 ''' <param name="fileIdent">ファイル識別ID</param>
 ''' <param name="textIdent">識別ID</param>
 ''' <returns>メッセージ</returns>
 Public Shared Function GetText(ByVal fileIdent As String, _
                                ByVal textIdent As String) As String
   Return AppFrameLib.MessageManager.GetText(fileIdent, textIdent)
 End Function

#End Region

#Region "MessageDialog"
 Friend Shared Function ShowMessageDialog(ByVal owner As IWin32Window, _
                                          ByVal textFormat As String, _
                                          ByVal textIdent() As String, _
                                          ByVal titleIdent As String, _
                                          ByVal buttons As MessageBoxButtons, _
                                          ByVal icon As MessageBoxIcon) As DialogResult
   Dim format As String = textFormat
   ' Each identifier becomes the text for placeholder {i} in order: textFormat "{0}: {1}" with
   ' {"A", "B"} shows the texts of A and B. An empty array leaves textFormat unformatted, and
   ' Nothing throws on Length.
   If textIdent.Length > 0 Then
     Dim args(textIdent.Length - 1) As String
     For i As Integer = 0 To textIdent.Length - 1 Step 1
       args(i) = GetText(textIdent(i))
     Next i

     format = String.Format(textFormat, args)
   End If
   ' The title is also an identifier and is resolved through GetText, not shown literally.
   Return MessageDialog.ShowMessageDialog(owner, format, GetText(titleIdent), _
                                          buttons, icon)
 End Function

 Friend Shared Function ShowMessageDialogCheck(ByVal owner As IWin32Window, _
                                               ByVal textFormat As String, _
                                               ByVal textIdent() As String, _
                                               ByVal titleIdent As String, _
                                               ByVal buttons As MessageBoxButtons, _
                                               ByVal icon As MessageBoxIcon, _
                                               ByVal defaultResult As DialogResult, _
                                               ByVal dialogIdent As String) As DialogResult
   Dim format As String = textFormat
   ' Formatting happens before the suppression check, so a bad format throws even for a suppressed
   ' dialog.
   If textIdent.Length > 0 Then
     Dim args(textIdent.Length - 1) As String
     For i As Integer = 0 To textIdent.Length - 1 Step 1
       args(i) = GetText(textIdent(i))
     Next i

     format = String.Format(textFormat, args)
   End If
   ' A suppressed identifier returns defaultResult at once without showing anything, so
   ' defaultResult should match what the user would have chosen.
   If s_checkFlag.Contains(dialogIdent) Then
     Return defaultResult
   End If
   Dim flag As Boolean = False
   Dim result As DialogResult = MessageDialog.ShowMessageDialogCheck( _
                                         owner, format, GetText(titleIdent), _
                                         buttons, icon, flag)
   ' flag holds the check box state after the call; when True, this identifier is suppressed from
   ' then on.
   If flag Then
     s_checkFlag.Add(dialogIdent)
   End If
   Return result
 End Function
#End Region

#Region "MessageDialog用ユーティリティメソッド"
 ''' <summary>
 ''' エラーダイアログ
 ''' </summary>
 Friend Shared Sub ShowErrorDialog(ByVal owner As IWin32Window, _
                                   ByVal textFormat As String, _
                                   ByVal textIdent() As String, _
                                   ByVal titleIdent As String)
   ShowMessageDialog(owner, textFormat, textIdent, titleIdent, _
                     MessageBoxButtons.OK, MessageBoxIcon.Error)
 End Sub

 Friend Shared Sub ShowErrorDialog(ByVal owner As IWin32Window, _
                                   ByVal textIdent As String, _
                                   ByVal titleIdent As String)
   ' Wrapping the single identifier in "{0}" shows exactly its looked-up text.
   ShowErrorDialog(owner, "{0}", New String() {textIdent}, titleIdent)
 End Sub

 Friend Shared Sub ShowErrorDialogCheck(ByVal owner As IWin32Window, _
                                   ByVal textFormat As String, _
                                   ByVal textIdent() As String, _
                                   ByVal titleIdent As String, _
                                   ByVal dialogIdent As String)
   ' An error box offers only OK, so OK is also the answer returned while suppressed.
   ShowMessageDialogCheck(owner, textFormat, textIdent, titleIdent, _
                          MessageBoxButtons.OK, MessageBoxIcon.Error, _
                          DialogResult.OK, dialogIdent)
 End Sub

 ''' <summary>
 ''' 警告ダイアログ
 ''' </summary>
 Friend Shared Sub ShowWarnningDialog(ByVal owner As IWin32Window, _
                                      ByVal textFormat As String, _
                                      ByVal textIdent() As String, _
                                      ByVal titleIdent As String)
   ShowMessageDialog(owner, textFormat, textIdent, titleIdent, _
                     MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
 End Sub

 Friend Shared Sub ShowWarnningDialog(ByVal owner As IWin32Window, _
                                      ByVal textIdent As String, _
                                      ByVal titleIdent As String)
   ShowWarnningDialog(owner, "{0}", New String() {textIdent}, titleIdent)
 End Sub

 ''' <summary>
 ''' 確認ダイアログ
 ''' </summary>
 Friend Shared Function ShowConfirmDialog(ByVal owner As IWin32Window, _
                                          ByVal textFormat As String, _
                                          ByVal textIdent() As String, _
                                          ByVal titleIdent As String) As DialogResult
   ' Confirmation offers Yes and No with the exclamation icon; callers compare the returned
   ' DialogResult to Yes.
   Return ShowMessageDialog(owner, textFormat, textIdent, titleIdent, _
                            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
 End Function

 Friend Shared Function ShowConfirmDialog(ByVal owner As IWin32Window, _
                                          ByVal textIdent As String, _
                                          ByVal titleIdent As String) As DialogResult
   Return ShowConfirmDialog(owner, "{0}", New String() {textIdent}, titleIdent)
 End Function

 Friend Shared Function ShowConfirmDialogCheck(ByVal owner As IWin32Window, _
                                               ByVal textFormat As String, _
                                               ByVal textIdent() As String, _
                                               ByVal titleIdent As String, _
                                               ByVal defaultResult As DialogResult, _
                                               ByVal dialogIdent As String) As DialogResult
   ' Unlike ShowErrorDialogCheck, the caller picks the result returned while suppressed, Yes or
   ' No.
   Return ShowMessageDialogCheck(owner, textFormat, textIdent, titleIdent, _
                                 MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, _
                                 defaultResult, dialogIdent)
 End Function

 ''' <summary>
 ''' 情報ダイアログ
 ''' </summary>
 Friend Shared Function ShowInfomationDialog(ByVal owner As IWin32Window, _
                                             ByVal textFormat As String, _
                                             ByVal textIdent() As String, _
                                             ByVal titleIdent As String) As DialogResult
   Return ShowMessageDialog(owner, textFormat, textIdent, titleIdent, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
 End Function

 Friend Shared Function ShowInfomationDialog(ByVal owner As IWin32Window, _
                                             ByVal textIdent As String, _
                                             ByVal titleIdent As String) As DialogResult
   Return ShowInfomationDialog(owner, "{0}", New String() {textIdent}, titleIdent)
 End Function

 ''' <summary>
 ''' Re-enables a suppressed dialog; an identifier not in the list is ignored.
 ''' </summary>
 Friend Shared Sub ClearMessageBoxCheckFlag(ByVal dialogIdent As String)
   If s_checkFlag.Contains(dialogIdent) Then
     s_checkFlag.Remove(dialogIdent)
   End If
 End Sub
#End Region
End Class
