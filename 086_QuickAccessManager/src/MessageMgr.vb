' Turns text identifiers into localized strings through a text-data handle from FZ_FormBase and
' shows them with MessageDialog. SetLanguage should run first so pf holds an opened handle; before
' that every lookup passes IntPtr.Zero. Each Show function looks up its identifiers, substitutes
' them into a format string, looks up the title and delegates to MessageDialog. The check variants
' keep a shared list of dialog identifiers whose checkbox was ticked, and they answer later calls
' with a caller-supplied default until ClearMessageBoxCheckFlag removes the identifier.
Imports FZ_FormBase
''' <summary>
''' ダイアログとメッセージの管理クラス
''' </summary>
''' <remarks></remarks>
Public Class MessageMgr
    Private Sub New()
    End Sub


    ''' <summary>
    ''' Identifiers answered with the box ticked; shared for the process lifetime and emptied only
    ''' by ClearMessageBoxCheckFlag.
    ''' </summary>
    Private Shared s_checkFlag As New List(Of String)

    Public Const DEFAULT_MSG_IDENT As String = "QuickAccessManager"

    ''' <summary>
    ''' Handle from OpenTextData, Zero until SetLanguage runs; each call overwrites it.
    ''' </summary>
    Private Shared pf As IntPtr = IntPtr.Zero

    Public Shared Sub SetLanguage(language As String)
        pf = FZ_FormBase.FZ_FormBase.OpenTextData(language, 0)
    End Sub

    Public Shared Function GetText(textIdent As String) As String
        ' Resolves against whichever handle SetLanguage opened last.
        Return FZ_FormBase.FZ_FormBase.GetText(pf, textIdent)
    End Function

    ''' <summary>
    ''' テキストファイル内のメッセージを取得する。
    ''' </summary>
    ''' <param name="fileIdent"></param>
    ''' <param name="textIdent"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetText(fileIdent As String, textIdent As String) As String
        Return FZ_FormBase.FZ_FormBase.GetText(pf, textIdent)
    End Function

    ''' <summary>
    ''' メッセージボックスを表示する。
    ''' </summary>
    ''' <param name="owner"></param>
    ''' <param name="textFormat"></param>
    ''' <param name="textIdent"></param>
    ''' <param name="titleIdent"></param>
    ''' <param name="buttons"></param>
    ''' <param name="icon"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ShowMessageDialog(owner As IWin32Window, textFormat As String, textIdent As String(), titleIdent As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
        Dim dlgMessageText As String = textFormat
        ' An empty array skips formatting, so textFormat is shown literally, braces included; a
        ' Nothing array throws here.
        If textIdent.Length > 0 Then
            Dim messageBase(textIdent.Length - 1) As String
            For i As Integer = 0 To textIdent.Length - 1
                messageBase(i) = GetText(textIdent(i))
            Next
            ' Placeholders index the looked-up strings: format "{0}" & vbCrLf & "{1}" with
            ' identifiers A and B shows A's text, a line break, then B's text; a placeholder past
            ' the array end throws FormatException.
            dlgMessageText = String.Format(textFormat, messageBase)
        End If

        ' The title is looked up as an identifier too, while the message is already final text at
        ' this point.
        Return MessageDialog.ShowMessageDialog(owner, dlgMessageText, GetText(titleIdent), buttons, icon)
    End Function

    ''' <summary>
    ''' チェック対応版ダイアログ
    ''' </summary>
    ''' <param name="owner"></param>
    ''' <param name="textFormat"></param>
    ''' <param name="textIdent"></param>
    ''' <param name="titleIdent"></param>
    ''' <param name="buttons"></param>
    ''' <param name="icon"></param>
    ''' <param name="defaultResult"></param>
    ''' <param name="dialogIdent"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ShowMessageDialogCheck(owner As IWin32Window, textFormat As String, textIdent As String(), titleIdent As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultResult As DialogResult, dialogIdent As String) As DialogResult
        Dim dlgMessageText As String = textFormat
        If textIdent.Length > 0 Then
            Dim messageBase(textIdent.Length - 1) As String
            For i As Integer = 0 To textIdent.Length - 1
                messageBase(i) = GetText(textIdent(i))
            Next
            dlgMessageText = String.Format(textFormat, messageBase)
        End If

        ' 既にメッセージ済みの場合デフォルト結果を返す
        If s_checkFlag.Contains(dialogIdent) Then
            Return defaultResult
        End If

        ' Always starts unticked; an identifier ticked before would already have returned above.
        Dim check As Boolean = False
        Dim result As DialogResult = MessageDialog.ShowMessageDialogCheck(owner, dlgMessageText, GetText(titleIdent), buttons, icon, check)

        ' Remembered whichever button was clicked, so later calls return defaultResult rather than
        ' this answer.
        If check Then
            s_checkFlag.Add(dialogIdent)
        End If

        Return result
    End Function

    Public Shared Function ShowMessageDialog(owner As IWin32Window, textIdent As String(), titleIdent As String) As DialogResult
        ' The fixed two-line format needs at least two identifiers, otherwise String.Format
        ' throws.
        Return ShowMessageDialog(owner, "{0}" & vbCrLf & "{1}", textIdent, titleIdent, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
    End Function

    Public Shared Sub ShowErrorDialog(owner As IWin32Window, textFormat As String, textIdent As String(), titleIdent As String)
        ShowMessageDialog(owner, textFormat, textIdent, titleIdent, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Public Shared Sub ShowErrorDialog(owner As IWin32Window, textIdent As String, titleIdent As String)
        ' Wraps the single identifier in a one-element array with a bare "{0}" format.
        ShowErrorDialog(owner, "{0}", {textIdent}, titleIdent)
    End Sub

    Public Shared Sub ShowWarnningDialog(owner As IWin32Window, textFormat As String, textIdent As String(), titleIdent As String)
        ShowMessageDialog(owner, textFormat, textIdent, titleIdent, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Public Shared Sub ShowWarnningDialog(owner As IWin32Window, textIdent As String, titleIdent As String)
        ShowWarnningDialog(owner, "{0}", {textIdent}, titleIdent)
    End Sub

    Public Shared Function ShowConfirmDialog(owner As IWin32Window, textFormat As String, textIdent As String(), titleIdent As String) As DialogResult
        Return ShowMessageDialog(owner, textFormat, textIdent, titleIdent, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
    End Function

    Public Shared Function ShowConfirmDialog(owner As IWin32Window, textIdent As String, titleIdent As String) As DialogResult
        Return ShowConfirmDialog(owner, "{0}", {textIdent}, titleIdent)
    End Function

    Public Shared Function ShowConfirmDialogCheck(owner As IWin32Window, textFormat As String, textIdent As String(), titleIdent As String, defaultResult As DialogResult, dialogIdent As String) As DialogResult
        ' Confirm dialog that can be suppressed under dialogIdent.
        Return ShowMessageDialogCheck(owner, textFormat, textIdent, titleIdent, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, defaultResult, dialogIdent)
    End Function

    Public Shared Function ShowInfomationDialog(owner As IWin32Window, textFormat As String, textIdent As String(), titleIdent As String) As DialogResult
        Return ShowMessageDialog(owner, textFormat, textIdent, titleIdent, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Function

    Public Shared Function ShowInfomationDialog(owner As IWin32Window, textIdent As String, titleIdent As String) As DialogResult
        Return ShowInfomationDialog(owner, "{0}", {textIdent}, titleIdent)
    End Function

    ''' <summary>
    ''' チェックボックスのフラグをクリアする。
    ''' </summary>
    ''' <param name="dialogIdent"></param>
    ''' <remarks></remarks>
    Public Shared Sub ClearMessageBoxCheckFlag(dialogIdent As String)
        ' Lets the dialog appear again on its next call; an unknown identifier is ignored.
        If s_checkFlag.Contains(dialogIdent) Then
            s_checkFlag.Remove(dialogIdent)
        End If
    End Sub

End Class
