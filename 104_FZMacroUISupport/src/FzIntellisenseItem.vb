''' <summary>
''' Builds one completion entry from a FunctionInfo. Every argument is filled with an empty
''' constant, and the first argument is named ^ when the format begins with a letter, otherwise the
''' second. When that ^ is not at offset 0, any later ^ is removed from the insert text. The menu
''' label is the function's Text when it contains ~ or the format starts with {. Otherwise it is the
''' format up to its first { or (. The ^ marks the caret position: OnSelected moves the selection to
''' that offset from the fragment start, while ToString and GetTextForReplace strip it. Compare
''' shows labels that start with the typed fragment, ignoring case, and selects only a
''' case-sensitive exact match.
''' </summary>
Public Class FzIntellisenseItem
    Inherits IntellisenseItem

    Public Sub New(ByVal funcInfo As FunctionInfo)
        Dim list As IValueInfo() = New IValueInfo(funcInfo.ArgmentCount - 1) {}
        Dim i As Integer
        For i = 0 To funcInfo.ArgmentCount - 1
            list(i) = New ConstInfo("")
        Next
        If Char.IsLetter(funcInfo.Format.Chars(0)) Then
            If list.Count > 0 Then
                list(0).Name = targetChar
            End If
        Else
            If list.Count > 1 Then
                list(1).Name = targetChar
            End If
        End If
        Dim insertText As String = funcInfo.GetInsertText(list).TrimStart
        Dim index As Integer = insertText.IndexOf(targetChar)
        If (index > 0) Then
            insertText = insertText.Substring(0, index + 1) & insertText.Substring(index + 1).Replace(targetChar, "")
        End If
        Me.Text = insertText
        'MenuTextが一致する関数は、同じ項目として扱う（指定がある場合）
        If funcInfo.Text.Contains("~") OrElse funcInfo.Format.StartsWith("{") Then
            Me.MenuText = funcInfo.Text
        Else
            Me.MenuText = funcInfo.Format.Split("{"c, "("c)(0).TrimEnd
        End If
        Me.Type = funcInfo.Type
        Me.Keyword = funcInfo.Keyword
    End Sub

    Const targetChar As Char = "^"c

    Public Overrides Function ToString() As String
        Return If(Me.MenuText, Me.Text.Replace(ControlChars.Lf, " ").Replace(targetChar, ""))
    End Function

    Public Overrides Function GetTextForReplace() As String
        Return Me.Text.Replace(targetChar, "")
    End Function

    Public Overrides Sub OnSelected(e As SelectedEventArgs)
        Dim wrapper As ITextBoxWrapper = Me.Parent.TargetControlWrapper
        If Me.Text.Contains(targetChar) Then
            wrapper.SelectionStart = Me.Parent.Fragment.Start + Me.Text.IndexOf(targetChar)
        End If
    End Sub

    Public Overrides Function Compare(fragmentText As String) As CompareResult

        Dim itemText As String = Me.ToString()
        If itemText.StartsWith(fragmentText, StringComparison.InvariantCultureIgnoreCase) Then
            If Not Me.ToString() = fragmentText Then
                Return CompareResult.Visible
            Else
                Return CompareResult.VisibleAndSelected
            End If
        Else
            Return CompareResult.Hidden
        End If
    End Function

    Public Overridable Property Keyword As String
        Get
            Return m_keyword
        End Get
        Set(ByVal Value As String)
            m_keyword = Value
        End Set
    End Property
    Private m_keyword As String

    Public Overridable Property Type As Int32
        Get
            Return m_type
        End Get
        Set(ByVal Value As Int32)
            m_type = Value
        End Set
    End Property
    Private m_type As Int32

End Class
