' Shows a modal popup of candidate words for code completion and reports which one the user picks.
' Callers fill m_wordList with ClearWord, AddWord and SortWord, then call ShowForm, which filters
' by the typed prefix and opens the dialog only when something matches. The navigation methods
' move the list selection. Enter or a double-click raises CandidateDecided with the typed text and
' the chosen word, then closes with OK. Any other dialog key or losing activation cancels, and
' m_closing lets only the first close take effect until the next ShowForm.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Namespace Control
''' <summary>
''' 候補単語を保持する構造体
''' </summary>
Public Structure CandidateWord
    Implements IComparable

    Public word As String           '単語名
    Public descriptionIdent As String   '説明単語
    Public Sub New(ByVal value As String, ByVal descIdent As String)
        word = value
        descriptionIdent = descIdent
    End Sub

    ''' <summary>
    ''' 比較し、ソート順を返す
    ''' </summary>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
        ' Only word decides the order, through String.CompareTo, which is culture-sensitive. The
        ' prefix filtering elsewhere is ordinal and ignores case, and descriptionIdent plays no
        ' part in sorting.
        Dim c As CandidateWord = obj
        Return word.CompareTo(c.word)
    End Function

    ''' <summary>
    ''' 単語リストに表示する文字列
    ''' </summary>
    Public Overrides Function ToString() As String
        ' The ListBox shows each item through ToString, and OnCandidateDecided reads the chosen
        ' word back the same way.
        Return word
    End Function
End Structure

''' <summary>
''' 候補イベントの引数
''' </summary>
Public Class CandidateEventArgs
    Inherits EventArgs

    Private m_inputValue As String = String.Empty
    Private m_returnValue As String = String.Empty


    Public Property InputValue() As String
        Get
            Return m_inputValue
        End Get
        Set(ByVal value As String)
            m_inputValue = value
        End Set
    End Property

    Public Property ReturnValue() As String
        Get
            Return m_returnValue
        End Get
        Set(ByVal value As String)
            m_returnValue = value
        End Set
    End Property
End Class

''' <summary>
''' コードエディターのインテリセンス用フォーム
''' </summary>
Partial Public Class IntellisenseForm

    Public Event CandidateDecided(sender As Object, e As CandidateEventArgs)

#Region " ローカル変数 "

    Private m_wordList As New List(Of CandidateWord)    '候補単語リスト
    Private m_inputWord As String = String.Empty
    ''' <summary>
    ''' Set by the first DecideForm or CancelForm, so later calls return early. Both Deactivate and
    ''' WM_NCACTIVATE can fire for one loss of focus. ShowForm clears it.
    ''' </summary>
    Private m_closing As Boolean = False

    ' ウィンドウメッセージ定数
    Private Const WM_NCACTIVATE As UInteger = &H86

#End Region

#Region " イベント処理 "
    ''' <summary>
    ''' マウスダブルクリック時の処理
    ''' </summary>
    Private Sub lstWord_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lstWord.MouseDoubleClick
        EmulateKeyDown_Enter()
    End Sub

    ''' <summary>
    ''' リストボックス選択時の処理
    ''' </summary>
    Private Sub lstWord_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstWord.SelectedIndexChanged
        ShowToolTip()
    End Sub

    ''' <summary>
    ''' ツールチップの表示
    ''' </summary>
    Private Sub ShowToolTip()
        Dim cand As CandidateWord = CType(lstWord.SelectedItem, CandidateWord)
        Dim toolTipX As Integer = Me.Width
        ' The point is the form's width across and the bottom of the selected row down, in list
        ' coordinates. It goes to screen and then to form-client coordinates, so the tip sits just
        ' below the selected row.
        Dim toolTipY As Integer = lstWord.GetItemRectangle(lstWord.SelectedIndex).Bottom

        ToolTip1.Show(cand.descriptionIdent, Me, PointToClient(lstWord.PointToScreen(New Point(toolTipX, toolTipY))))
    End Sub

    ''' <summary>
    ''' ツールチップの非表示
    ''' </summary>
    Private Sub HideToolTip()
        ToolTip1.Hide(Me)
    End Sub

#End Region

    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        Call InitializeComponent()

        ' border style変更時に タイトルバーを非表示 にする
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
    End Sub

    ''' <summary>
    ''' 単語情報リストをクリアする
    ''' </summary>
    Public Sub ClearWord()
        m_wordList.Clear()
    End Sub

    ''' <summary>
    ''' 単語情報リストに単語情報を追加する
    ''' </summary>
    Public Sub AddWord(ByVal word As CandidateWord)
        m_wordList.Add(word)
    End Sub

    ''' <summary>
    ''' 単語情報リストをソートする
    ''' </summary>
    Public Sub SortWord()
        m_wordList.Sort()
    End Sub

    ''' <summary>
    ''' 入力単語を設定し、候補リストを絞り込む
    ''' </summary>
    Private Sub SetInputWord(ByVal item As String)
        m_inputWord = item

        Dim cand As CandidateWord
        lstWord.Items.Clear()
        For Each cand In m_wordList
            ' An empty or Nothing item lists every word. For "ab", both "AbC" and "abd" pass,
            ' because the check is ordinal and ignores case. A whitespace-only item such as " "
            ' lists nothing, because its Trim is empty.
            If (String.IsNullOrEmpty(item) OrElse (cand.word.StartsWith(item, StringComparison.OrdinalIgnoreCase) AndAlso item.Trim <> String.Empty)) Then
                Me.lstWord.Items.Add(cand)
            End If
        Next

        If (lstWord.Items.Count > 0) Then
            ' Selecting the first match raises SelectedIndexChanged, which shows its tooltip, so
            ' Enter with no navigation returns that first entry.
            Me.lstWord.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' 指定された単語が含まれているか
    ''' </summary>
    Public Function IsExistWord(ByVal word As String) As Boolean
        ' Checks the whole word list, not the filtered ListBox, using the same prefix rule. A word
        ' that is empty or whitespace-only gives False.
        If (m_wordList.Count = 0) Then
            Return False
        End If
        If word.Trim = String.Empty Then
            Return False
        End If

        For Each cand In m_wordList
            If (cand.word.StartsWith(word, StringComparison.OrdinalIgnoreCase)) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' フォーム表示を終了する
    ''' </summary>
    Public Sub DecideForm()
        If (m_closing) Then
            Return
        End If
        m_closing = True

        If (Me.Visible) Then
            HideToolTip()
        End If

        ' Setting DialogResult on a modal form closes it and makes ShowDialog return. The tooltip
        ' is only hidden while the form is visible.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' フォーム表示をキャンセルする
    ''' </summary>
    Public Sub CancelForm()
        If (m_closing) Then
            Return
        End If
        m_closing = True

        If (Me.Visible) Then
            HideToolTip()
        End If
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' フォームを表示する
    ''' </summary>
    ''' <param name="pt">フォーム表示座標</param>
    Public Sub ShowForm(owner As IWin32Window, ByVal pt As Point, ByVal word As String)
        ' Must be cleared before filtering so this showing can close. This includes the CancelForm
        ' call made when nothing matches.
        m_closing = False
        Me.SetInputWord(word)
        If (lstWord.Items.Count > 0) Then
            ' With pt (100, 50), the form lands at Left 88 and Top 70, just below the given point.
            ' ShowDialog then blocks until DialogResult is set.
            Me.Top = pt.Y + 20
            Me.Left = pt.X - 12
            Me.ShowDialog(owner)

        Else
            ' With no matches the dialog never opens. The form is not visible, so CancelForm only
            ' sets the flag and Cancel.
            Me.CancelForm()
        End If
    End Sub

    ''' <summary>
    ''' 下矢印キー入力
    ''' </summary>
    Public Sub EmulateKeyDown_DownKey()
        If (Me.lstWord.Items.Count = 0) Then Exit Sub
        Dim outerNum As Integer = Me.lstWord.SelectedIndex
        Select Case outerNum
            Case -1
                outerNum = 0
            ' The last item stays selected; there is no wrap to the top.
            Case Me.lstWord.Items.Count - 1
                outerNum = Me.lstWord.Items.Count - 1
            Case Else
                outerNum += 1
        End Select
        Me.lstWord.SelectedIndex = outerNum
    End Sub

    ''' <summary>
    ''' Page Down キー入力を行う
    ''' </summary>
    Public Sub EmulateKeyDown_PageDownKey()
        If (Me.lstWord.Items.Count = 0) Then Exit Sub
        Dim outerNum As Integer = Me.lstWord.SelectedIndex
        ' Counts whole visible rows. For example, a height of 100 and an item height of 16 give a
        ' page of 6, so from index 3 with 8 items, 3 + 6 >= 8 clamps to index 7.
        Dim pageNum As Integer = Me.lstWord.Height \ Me.lstWord.ItemHeight
        If outerNum + pageNum >= Me.lstWord.Items.Count Then
            outerNum = Me.lstWord.Items.Count - 1
        Else
            outerNum += pageNum
        End If
        Me.lstWord.SelectedIndex = outerNum
    End Sub

    ''' <summary>
    ''' Up キー入力を行う
    ''' </summary>
    Public Sub EmulateKeyDown_UpKey()
        If (Me.lstWord.Items.Count = 0) Then Exit Sub
        Dim outerNum As Integer = Me.lstWord.SelectedIndex

        Select Case outerNum
            Case -1
                outerNum = 0
            Case 0
                outerNum = 0
            Case Else
                outerNum -= 1
        End Select
        Me.lstWord.SelectedIndex = outerNum
    End Sub

    ''' <summary>
    ''' Page Up キー入力を行う
    ''' </summary>
    Public Sub EmulateKeyDown_PageUpKey()
        If (Me.lstWord.Items.Count = 0) Then Exit Sub
        Dim outerNum As Integer = Me.lstWord.SelectedIndex
        Dim pageNum As Integer = Me.lstWord.Height \ Me.lstWord.ItemHeight
        ' With a page of 6, index 4 goes to 0 and index 10 goes to 4.
        If outerNum < pageNum Then
            outerNum = 0
        Else
            outerNum -= pageNum
        End If
        Me.lstWord.SelectedIndex = outerNum
    End Sub

    ''' <summary>
    ''' Enter キー入力を行う
    ''' </summary>
    Public Sub EmulateKeyDown_Enter()
        ' The event is raised before DecideForm, so handlers see the selection while the form is
        ' still open.
        OnCandidateDecided()
        DecideForm()
    End Sub

    ''' <summary>
    ''' Esc キー入力を行う
    ''' </summary>
    Public Sub EmulateKeyDown_Esc()
        CancelForm()
    End Sub

    ''' <summary>
    ''' 候補決定イベント
    ''' </summary>
    Public Sub OnCandidateDecided()
        Dim returnValue As String = ""
        ' With no selection, ReturnValue stays an empty string. InputValue is always the prefix
        ' from the last ShowForm.
        If lstWord.Items.Count > 0 AndAlso lstWord.SelectedIndex >= 0 Then
            returnValue = lstWord.SelectedItem.ToString
        End If

        Dim evnarg As New CandidateEventArgs
        evnarg.InputValue = m_inputWord
        evnarg.ReturnValue = returnValue

        RaiseEvent CandidateDecided(Me, evnarg)
    End Sub

    ''' <summary>
    ''' フォントを設定
    ''' </summary>
    Public Overloads Property Font() As Font
        Get
            Return MyBase.Font
        End Get
        Set(ByVal value As Font)
            MyBase.Font = value
            lstWord.Font = value
            ' Keeps ItemHeight in step with the font, so the paging math matches the rows actually
            ' drawn.
            lstWord.ItemHeight = value.Height
        End Set
    End Property

    ''' <summary>
    ''' キーのプレビューを行う時は、KeyPressではなく、KeyDownイベントを使います
    ''' ボタン表示なしで、プレビューがうまくいかない場合は、WM_GETDLGCODEへの対応処理を追記します
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean

        ' Arrow, Home, End, page and Enter keys fall through to base handling, so the list still
        ' receives them. Every other dialog key cancels the popup and returns True to mark it
        ' handled.
        Select Case keyData
            Case Keys.Left, Keys.Right

            Case Keys.Up, Keys.Down
            Case Keys.Home, Keys.[End], Keys.PageUp, Keys.PageDown
                'フォーム上で無視したいキーを指定します
            Case Keys.Enter
            Case Else
                CancelForm()

                Return True
        End Select

        Return MyBase.ProcessDialogKey(keyData)
    End Function


    Protected Overrides Sub WndProc(ByRef m As Message)
        ' The base handler runs first. After that, a zero WParam on WM_NCACTIVATE means the window
        ' is being drawn inactive, and the popup cancels.
        MyBase.WndProc(m)

        ' WM_NCACTIVATEメッセージを受け取る
        If (m.Msg = WM_NCACTIVATE) Then
            If (m.WParam = IntPtr.Zero) Then
                ' 非アクティブ時
                Me.CancelForm()
            End If
        End If
    End Sub


    Private Sub lstWord_KeyDown(sender As Object, e As KeyEventArgs) Handles lstWord.KeyDown
        ' Enter pressed inside the list commits the selection just like a double-click.
        If (e.KeyData And Keys.Enter) = Keys.Enter Then
            EmulateKeyDown_Enter()
        End If
    End Sub

    ''' <summary>
    ''' 非アクティブ時に処理
    ''' </summary>
    Private Sub IntellisenseForm_Deactivate(sender As Object, e As EventArgs) Handles MyBase.Deactivate
        ' This may run after WM_NCACTIVATE has already cancelled, in which case m_closing makes it
        ' a no-op.
        Me.CancelForm()
    End Sub

    Private Sub IntellisenseForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The tooltip is shown again once the form is on screen, for the row SetInputWord selected
        ' before ShowDialog.
        ShowToolTip()
    End Sub

End Class
End Namespace
