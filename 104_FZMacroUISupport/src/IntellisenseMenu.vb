''' <summary>
''' Completion menu of the text controls it is set on (SetIntellisenseMenu): while a word is typed, the items that fit it
''' (IntellisenseItem.Compare) are listed below it; Up and Down choose, Enter, Tab or a click puts the item in place of the
''' word, Esc or moving away closes the list; Ctrl+Space opens it on the word before the caret.
''' </summary>
Public Class IntellisenseMenu
    Inherits System.ComponentModel.Component

    ''' <summary>
    ''' Raised once per control in SetIntellisenseMenu; a handler that sets e.Wrapper decides how
    ''' the menu reads and edits that control.
    ''' </summary>
    Public Event WrapperNeeded As EventHandler(Of WrapperNeededEventArgs)
    ''' <summary>
    ''' Raised before an item replaces the word; a handler that sets Cancel keeps the word and the
    ''' list as they are.
    ''' </summary>
    Public Event Selecting As EventHandler(Of SelectingEventArgs)
    Public Event Selected As EventHandler(Of SelectedEventArgs)

    ''' <summary>Characters of a word (a name, with the type marks of macro variables).</summary>
    Private Const WordMarks As String = "_&#$@."
    ''' <summary>
    ''' Most rows the list shows before it scrolls; a page step of Page Up or Page Down is one less,
    ''' so one row stays in view.
    ''' </summary>
    Private Const VisibleRows As Integer = 8

    Private ReadOnly m_items As New List(Of IntellisenseItem)
    Private ReadOnly m_shown As New List(Of IntellisenseItem)
    ''' <summary>
    ''' Each control the menu is set on, with the wrapper its key and mouse handlers use.
    ''' </summary>
    Private ReadOnly m_wrappers As New Dictionary(Of Control, ITextBoxWrapper)
    Private WithEvents m_list As MenuList
    ''' <summary>
    ''' Set in KeyDown or KeyPress when the text changes, and consumed in KeyUp, when the changed
    ''' text can be read.
    ''' </summary>
    Private m_typed As Boolean

    Public Property Font As Font
    Public Property ImageList As ImageList
    ''' <summary>The control being completed in.</summary>
    Public Property TargetControlWrapper As ITextBoxWrapper
    ''' <summary>The word being completed.</summary>
    Public Property Fragment As Range

    Public Property Items As String()
        Get
            Return m_items.Select(Function(i) i.Text).ToArray()
        End Get
        Set(ByVal value As String())
            ' Items set from plain strings show no image.
            SetIntellisenseItems(value.Select(Function(t) New IntellisenseItem(t, -1)))
        End Set
    End Property

    Public Sub SetIntellisenseItems(ByVal items As IEnumerable(Of IntellisenseItem))
        m_items.Clear()
        For Each item As IntellisenseItem In items
            item.Parent = Me
            m_items.Add(item)
        Next
    End Sub

    ''' <summary>Sets (menu is this menu) or removes (Nothing) the menu on control.</summary>
    Public Sub SetIntellisenseMenu(ByVal control As Control, ByVal menu As IntellisenseMenu)
        If menu Is Me Then
            ' A control that is already set is skipped, so its handlers are never added twice.
            If m_wrappers.ContainsKey(control) Then Return
            Dim e As New WrapperNeededEventArgs(control)
            RaiseEvent WrapperNeeded(Me, e)
            ' The default wrapper, used when no handler gave one; any other control without a
            ' handler's wrapper is left without a menu.
            If e.Wrapper Is Nothing AndAlso TypeOf control Is TextBoxBase Then e.Wrapper = New TextBoxWrapper(DirectCast(control, TextBoxBase))
            If e.Wrapper Is Nothing Then Return
            m_wrappers.Add(control, e.Wrapper)
            AddHandler control.KeyDown, AddressOf Target_KeyDown
            AddHandler control.KeyPress, AddressOf Target_KeyPress
            AddHandler control.KeyUp, AddressOf Target_KeyUp
            AddHandler control.LostFocus, AddressOf Target_LostFocus
            AddHandler control.MouseDown, AddressOf Target_MouseDown
        ElseIf m_wrappers.Remove(control) Then
            RemoveHandler control.KeyDown, AddressOf Target_KeyDown
            RemoveHandler control.KeyPress, AddressOf Target_KeyPress
            RemoveHandler control.KeyUp, AddressOf Target_KeyUp
            RemoveHandler control.LostFocus, AddressOf Target_LostFocus
            RemoveHandler control.MouseDown, AddressOf Target_MouseDown
        End If
    End Sub

    Private ReadOnly Property IsShown As Boolean
        Get
            Return m_list IsNot Nothing AndAlso m_list.Visible
        End Get
    End Property

    Private Sub Target_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If Not IsShown Then
            If e.Control AndAlso e.KeyCode = Keys.Space Then
                ' Ctrl+Space inserts no space.
                e.SuppressKeyPress = True
                ShowList(m_wrappers(DirectCast(sender, Control)))
            End If
            Return
        End If
        Dim page As Integer = VisibleRows - 1
        Select Case e.KeyCode
            Case Keys.Up : MoveSelection(-1)
            Case Keys.Down : MoveSelection(1)
            Case Keys.PageUp : MoveSelection(-page)
            Case Keys.PageDown : MoveSelection(page)
            Case Keys.Enter, Keys.Tab : SelectItem(m_list.SelectedIndex)
            Case Keys.Escape : HideList()
            Case Keys.Back, Keys.Delete
                ' Back is a control character and Delete gives no KeyPress, so the flag is set
                ' here for KeyUp to refresh the list.
                m_typed = True
                Return
            Case Keys.Left, Keys.Right, Keys.Home, Keys.End
                ' The caret leaves the word, so the list closes and the key still moves the caret.
                HideList()
                Return
            Case Else
                Return
        End Select
        ' Keys that were used on the list neither reach the control nor type into it, so Enter and
        ' Tab insert nothing.
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    Private Sub Target_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Not Char.IsControl(e.KeyChar) Then m_typed = True
    End Sub

    Private Sub Target_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        If Not m_typed Then Return
        m_typed = False
        ' The list is rebuilt after the key has changed the text. For example, typing "c" after
        ' "ab" lists the items that start with "abc".
        ShowList(m_wrappers(DirectCast(sender, Control)))
    End Sub

    Private Sub Target_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus that goes into the list keeps it open.
        If m_list IsNot Nothing AndAlso Not m_list.ContainsFocus Then HideList()
    End Sub

    Private Sub Target_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        HideList()
    End Sub

    ''' <summary>Lists the items that fit the word before the caret of wrapper's control, below that word; hides the list when none does.</summary>
    Public Sub ShowList(ByVal wrapper As ITextBoxWrapper)
        TargetControlWrapper = wrapper
        Dim text As String = wrapper.Text
        Dim caret As Integer = wrapper.SelectionStart
        Dim start As Integer = caret
        ' Walks back over letters, digits and WordMarks. For "x = Sys.Get" with the caret at 11,
        ' start stops at 4, so the word is "Sys.Get".
        While start > 0 AndAlso (Char.IsLetterOrDigit(text(start - 1)) OrElse WordMarks.IndexOf(text(start - 1)) >= 0)
            start -= 1
        End While
        If start = caret Then
            HideList()
            Return
        End If
        Fragment = New Range(wrapper) With {.Start = start, .End = caret}

        ' The row selected at first is the item equal to the word (the last one, if several are),
        ' else the first row.
        Dim selected As Integer = 0
        m_shown.Clear()
        For Each item As IntellisenseItem In m_items
            Select Case item.Compare(Fragment.Text)
                Case CompareResult.Visible
                    m_shown.Add(item)
                Case CompareResult.VisibleAndSelected
                    selected = m_shown.Count
                    m_shown.Add(item)
            End Select
        Next
        If m_shown.Count = 0 Then
            HideList()
            Return
        End If

        Dim target As Control = wrapper.TargetControl
        Dim form As Form = target.FindForm()
        If m_list Is Nothing Then m_list = New MenuList()
        ' The list is a child of the target's form, so it is moved there when the menu completes
        ' in a control on another form.
        If m_list.Parent IsNot form Then form.Controls.Add(m_list)
        m_list.Font = If(Font, target.Font)
        ' Rows are at least 18 pixels high.
        m_list.ItemHeight = Math.Max(m_list.Font.Height, 18)
        m_list.BeginUpdate()
        m_list.Items.Clear()
        m_list.Items.AddRange(m_shown.ToArray())
        m_list.EndUpdate()
        m_list.SelectedIndex = selected
        Dim pos As Point = wrapper.GetPositionFromCharIndex(start)
        ' Places the list just below the word's line.
        pos.Y += target.Font.Height + 2
        ' The word's position is in the target's coordinates, and the list needs the form's.
        m_list.Location = form.PointToClient(target.PointToScreen(pos))
        ' For example, 3 items of 18 pixels give a height of 3 × 18 + 4 = 58. From 8 items on, the
        ' list scrolls.
        m_list.Size = New Size(240, Math.Min(m_shown.Count, VisibleRows) * m_list.ItemHeight + 4)
        m_list.Visible = True
        m_list.BringToFront()
    End Sub

    Private Sub HideList()
        If m_list IsNot Nothing Then m_list.Visible = False
    End Sub

    Private Sub MoveSelection(ByVal rows As Integer)
        ' Clamped to the list. With 5 items and row 2 selected, Page Down (+7) selects row 4.
        m_list.SelectedIndex = Math.Max(0, Math.Min(m_list.Items.Count - 1, m_list.SelectedIndex + rows))
    End Sub

    ''' <summary>Puts item index of the list in place of the word being completed.</summary>
    Private Sub SelectItem(ByVal index As Integer)
        ' IndexFromPoint gives -1 for a click below the last row, and an empty selection gives -1
        ' too; both leave the word unchanged.
        If index < 0 OrElse index >= m_shown.Count Then Return
        Dim item As IntellisenseItem = m_shown(index)
        Dim selecting As New SelectingEventArgs With {.Item = item, .SelectedIndex = index}
        RaiseEvent Selecting(Me, selecting)
        If selecting.Cancel Then Return
        HideList()
        ' Replaces the word, from Fragment's start to the caret, with the item's text.
        Fragment.Text = item.GetTextForReplace()
        Dim e As New SelectedEventArgs With {.Item = item, .Control = TargetControlWrapper.TargetControl}
        item.OnSelected(e)
        RaiseEvent Selected(Me, e)
        ' Focus returns to the control, so typing goes on there.
        TargetControlWrapper.TargetControl.Focus()
    End Sub

    Private Sub m_list_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles m_list.MouseClick
        SelectItem(m_list.IndexFromPoint(e.Location))
    End Sub

    Private Sub m_list_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles m_list.DrawItem
        If e.Index < 0 Then Return
        e.DrawBackground()
        Dim item As IntellisenseItem = DirectCast(m_list.Items(e.Index), IntellisenseItem)
        If ImageList IsNot Nothing AndAlso item.ImageIndex >= 0 AndAlso item.ImageIndex < ImageList.Images.Count Then
            ' The image is drawn 1 pixel in and centred in the row. The text starts at 20 pixels,
            ' after it.
            ImageList.Draw(e.Graphics, e.Bounds.X + 1, e.Bounds.Y + (e.Bounds.Height - ImageList.ImageSize.Height) \ 2, item.ImageIndex)
        End If
        Dim color As Color = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, SystemColors.WindowText)
        System.Windows.Forms.TextRenderer.DrawText(e.Graphics, item.ToString(), e.Font, New Point(e.Bounds.X + 20, e.Bounds.Y + 1), color)
    End Sub

    ''' <summary>The list: takes no focus, so typing goes on in the control being completed.</summary>
    Private Class MenuList
        Inherits ListBox

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            DrawMode = DrawMode.OwnerDrawFixed
            ' Keeps the height ShowList sets instead of rounding it to whole rows.
            IntegralHeight = False
            TabStop = False
            Visible = False
        End Sub
    End Class
End Class
