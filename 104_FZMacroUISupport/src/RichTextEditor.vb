' Turns a text box into a code editor that draws its own text, selection, highlights, ruler and
' row-number header into an off-screen bitmap whenever any of those display flags is on; otherwise
' the base control paints itself. Window messages arrive through the WndProc override, which
' routes paint, scroll, wheel, mouse, paste, font and menu messages to handler functions that keep
' the layout in step through UpdateTextStyle and repaint through InvalidateEx. Key, mouse and
' caret events drive an input-guide label: the text before the caret is lower-cased, reversed and
' compared with the registered GuideInfo entries, and each match becomes a GuideItem in a list
' that later checks prune as the caret moves past keywords, colons, comments or strings. Search
' and replace work on the Text string with optional case folding, through a SearchForm whose close
' event resets the open flag. Row text is rebuilt from the control on demand and cached for the
' length of one paint pass.
#Region "Imports statements"

Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Text
Imports System.Text.RegularExpressions

#End Region

''' <summary>
''' Represents a multiline and formattable text editor control.
''' </summary>
Public Class RichTextEditor
    Inherits FZ_CustomControl.TextBoxEx

    '********************************************************************************
    'メニュー制御用内部変数
    '********************************************************************************
    Private f_InitMenu As Boolean

    '********************************************************************************
    'private variable
    '********************************************************************************
#Region "private variable for property"

    ''' <summary>
    ''' Search or replace window, declared WithEvents so its SearchFormClose event reaches
    ''' _form_SearchFormClose. Each Ctrl+F, Ctrl+R, DispSearchForm or DispReplaceForm call made
    ''' while no form is open assigns a new instance here.
    ''' </summary>
    Private WithEvents form As SearchForm
    'doubel buffer
    Private m_doubleBuffer As Bitmap
    'SelectedLength
    Private m_selectionStart As Integer
    ' Padding for text. This variable can not be const, because less dpi's use variable padding.
    Private m_textPadding As Padding
    ' Size of a single character (when monospaced font)
    Private m_fontSize As Size
    'tab width
    Private m_tabWidth As Integer 'tab幅
    'Backgroundbrush
    Private m_backBrush As SolidBrush
    'before selectionlength
    Private m_beforeSelectionLength As Integer
    ' Highlight info
    Private m_highLightInfo As List(Of HightLight)
    ''' <summary>
    ''' Second highlight list, painted only while ShowInvisibleChar is on. PaintScreen draws it
    ''' after the selection, so its entries sit on top of selected text, while HighLightInfo entries
    ''' are drawn before the selection and can be covered by it.
    ''' </summary>
    Private m_codeCharInfo As List(Of HightLight)
    Private m_caretPen As Pen
    ' First visible line in previous view
    Private m_beforeFirstVisibleLine As Integer
    ' Size offset for client area (because hScrollbar is always visible, but autohide)
    Private m_clientSizeOffset As Integer

    '********************************************************************************
    'property用内部変数
    '********************************************************************************
    Private m_showRuler As Boolean
    ''' <summary>
    ''' Together with m_showRuler, m_showHightInfo and m_showInvisibleChar, this flag decides
    ''' whether WM_PAINT and WM_ERASEBKGND are handled here; when all four are False the base
    ''' control paints and none of the Paint methods run. m_showBorder is not part of that test, so
    ''' a border on its own draws nothing.
    ''' </summary>
    Private m_showRowHeader As Boolean
    Private m_showHightInfo As Boolean
    Private m_showInvisibleChar As Boolean
    Private m_showBorder As Boolean
    ''' <summary>
    ''' Row length, in characters, at which EnterPasteAccessible refuses Enter and paste at the
    ''' start of the following row when no CR LF separates the two rows.
    ''' </summary>
    Private Const MAX_CHAR_IN_LINE As Integer = 1024

    ''' <summary>
    ''' False until the first buffered paint, which then measures the font once through
    ''' ReCalculateFontSize; it is never set back, so later font changes rely on the Font setter to
    ''' refresh m_fontSize.
    ''' </summary>
    Private FontSizeChangeFlg As Boolean

#End Region

#Region "Property"
    ''' <summary>
    ''' Showing or hiding the ruler changes RulerHeight, so UpdateTextStyle must run: it places the
    ''' text area below the ruler and right of the row header (e.g. padding top 2 and ruler 10 give
    ''' a text top of 12) and passes four times m_tabWidth to SetTabStop.
    ''' </summary>
    Public Property ShowRuler() As Boolean
        Get
            Return m_showRuler
        End Get
        Set(ByVal value As Boolean)
            m_showRuler = value

            UpdateTextStyle()
        End Set
    End Property

    Public Property ShowRowHeader() As Boolean
        Get
            Return m_showRowHeader
        End Get
        Set(ByVal value As Boolean)
            m_showRowHeader = value

            UpdateTextStyle()
        End Set
    End Property

    ''' <summary>
    ''' Highlights do not move the text area, so a repaint through InvalidateEx is enough and no
    ''' layout update is needed.
    ''' </summary>
    Public Property ShowHightInfo() As Boolean
        Get
            Return m_showHightInfo
        End Get
        Set(ByVal value As Boolean)
            m_showHightInfo = value

            InvalidateEx(False)
        End Set
    End Property

    Public Property ShowInvisibleChar() As Boolean
        Get
            Return m_showInvisibleChar
        End Get
        Set(ByVal value As Boolean)
            m_showInvisibleChar = value

            InvalidateEx(False)
        End Set
    End Property

    Public Property ShowBorder() As Boolean
        Get
            Return m_showBorder
        End Get
        Set(ByVal value As Boolean)
            m_showBorder = value

            InvalidateEx(False)
        End Set
    End Property

#End Region

#Region "Property by base class"

    ''' <summary>
    ''' The setter ignores its argument and sets the base property to True, so the control stays
    ''' multiline whatever a designer or caller assigns.
    ''' </summary>
    <System.ComponentModel.DefaultValue(False)> _
    Shadows Property Multiline() As Boolean
        Get
            Return MyBase.Multiline
        End Get
        Set(ByVal value As Boolean)
            MyBase.Multiline = True
        End Set
    End Property

    ''' <summary>
    ''' The setter ignores its argument and turns wrapping off, then recomputes the layout.
    ''' </summary>
    <System.ComponentModel.DefaultValue(False)> _
    Shadows Property WordWrap() As Boolean
        Get
            Return MyBase.WordWrap
        End Get
        Set(ByVal value As Boolean)
            MyBase.WordWrap = False
            UpdateTextStyle()
        End Set
    End Property

    ''' <summary>
    ''' Tab width in columns. ReplaceTabs pads each tab to the next multiple of this value and uses
    ''' it as a Mod divisor, so it must be above zero before any text containing tabs is painted.
    ''' </summary>
    <System.ComponentModel.DefaultValue(4)> _
    Property TabWidth() As Integer
        Get
            Return m_tabWidth
        End Get
        Set(ByVal value As Integer)
            m_tabWidth = value

            UpdateTextStyle()
        End Set
    End Property

    ''' <summary>
    ''' Minimum row header width assigned through the property; the getter widens past it when the
    ''' line numbers need more room.
    ''' </summary>
    Private m_RowHeaderWidth As Integer
    ''' <summary>
    ''' Header width last used for layout; PaintScreen compares it with RowHeaderWidth and reruns
    ''' UpdateTextStyle when the line count has changed the width.
    ''' </summary>
    Private m_RowHeaderWidthBefore As Integer
    <System.ComponentModel.DefaultValue(30)> _
    Property RowHeaderWidth() As Integer
        Get
            ' The width comes from the digit count of the largest displayed number (ten times line
            ' count plus offset) plus half a character of margin. Example: 120 lines, offset 0,
            ' 8-pixel characters: 1200 has 4 digits, 8 × 4.5 = 36, and Math.Max with a minimum of
            ' 30 gives 36. Reading this property calls Lines, which rebuilds the row array outside
            ' a paint pass.
            If m_showRowHeader = True Then
                Dim LineCount As Integer = Lines.Length + RowLineNumOffset
                Dim rowHeaderWidthFromLineCount As Integer = m_fontSize.Width * ((LineCount * 10).ToString.Length + 0.5)
                Return Math.Max(m_RowHeaderWidth, rowHeaderWidthFromLineCount)
            End If

            ' A hidden header takes no width, so layout and paint code that adds or subtracts
            ' RowHeaderWidth needs no separate case.
            Return 0
        End Get
        Set(ByVal value As Integer)
            m_RowHeaderWidth = value
            m_RowHeaderWidthBefore = value

            UpdateTextStyle()
        End Set
    End Property

    Private m_RowHeaderBackBrush As SolidBrush
    Property RowHeaderBackColor() As Color
        Get
            Return m_RowHeaderBackBrush.Color
        End Get
        Set(ByVal value As Color)
            m_RowHeaderBackBrush.Color = value
            InvalidateRowHeader()
        End Set
    End Property

    Private m_RowHeaderForeColor As Color
    Property RowHeaderForeColor() As Color
        Get
            Return m_RowHeaderForeColor
        End Get
        Set(ByVal value As Color)
            m_RowHeaderForeColor = value
            InvalidateRowHeader()
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Added to each line index before the row header multiplies it by ten, so an offset of 5 makes
    ''' the first line show 50; it also enters the digit count in RowHeaderWidth.
    ''' </summary>
    Private m_RowLineNumOffset As Integer

    Public Property RowLineNumOffset() As Integer
        Get
            Return m_RowLineNumOffset
        End Get
        Set(ByVal value As Integer)
            m_RowLineNumOffset = value
            InvalidateRowHeader()
        End Set
    End Property

    'Ruler
    Private m_RulerHeight As Integer
    ''' <summary>
    ''' Tick heights cycled across ruler columns: column n uses entry n Mod the array length, so the
    ''' length of the array sets the period of the tick pattern.
    ''' </summary>
    Private m_RulerLineHeight() As Integer
    Private m_RulerBackBrush As SolidBrush
    Private m_RulerForePen As Pen

    <System.ComponentModel.DefaultValue(10)> _
    Property RulerHeight() As Integer
        Get
            ' A hidden ruler reports height 0, so the text area, the visible row count and the
            ' header line start at the top edge.
            If m_showRuler Then
                Return m_RulerHeight
            End If
            Return 0
        End Get
        Set(ByVal value As Integer)
            m_RulerHeight = value

            UpdateTextStyle()
        End Set
    End Property

    Property RulerLineHeight() As Integer()
        Get
            Return m_RulerLineHeight
        End Get
        Set(ByVal value As Integer())
            m_RulerLineHeight = value
            Refresh()
        End Set
    End Property

    Property RulerBackColor() As Color
        Get
            Return m_RulerBackBrush.Color
        End Get
        Set(ByVal value As Color)
            m_RulerBackBrush.Color = value

            Refresh()
        End Set
    End Property

    ''' <summary>
    ''' The list itself is returned, so callers add or remove HightLight entries in place;
    ''' PaintHighlights reads them on the next repaint, and changes show only after something
    ''' repaints the control.
    ''' </summary>
    Public ReadOnly Property HighLightInfo() As List(Of HightLight)

        Get
            Return m_highLightInfo
        End Get

    End Property

    ''' <summary>
    ''' Same shared-list behaviour as HighLightInfo, for the entries drawn while ShowInvisibleChar
    ''' is on.
    ''' </summary>
    Public ReadOnly Property CodeCharInfo() As List(Of HightLight)

        Get
            Return m_codeCharInfo
        End Get

    End Property

    <System.ComponentModel.DefaultValue(Windows.Forms.BorderStyle.FixedSingle)> _
    Shadows Property BorderStyle() As System.Windows.Forms.BorderStyle
        Get
            Return MyBase.BorderStyle
        End Get
        Set(ByVal value As System.Windows.Forms.BorderStyle)
            MyBase.BorderStyle = value
            UpdateTextStyle()
        End Set
    End Property

    Public Shadows Property Font() As Font
        Get
            Return MyBase.Font
        End Get
        Set(ByVal value As Font)
            MyBase.Font = value

            ' Recalculate font size
            m_fontSize.Height = TextRenderer.MeasureText("0", MyBase.Font).Height
            ' One character's width is the difference between measuring two zeros and one zero,
            ' which cancels any fixed extra width the measurement adds to every string; e.g. 22
            ' and 14 pixels give 8. Ruler columns, header width and visible column counts all use
            ' this single width.
            m_fontSize.Width = TextRenderer.MeasureText("00", MyBase.Font).Width - TextRenderer.MeasureText("0", MyBase.Font).Width
            UpdateTextStyle()
        End Set
    End Property

    Public Shadows Property BackColor() As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(ByVal value As Color)
            MyBase.BackColor = value
            ' The old brush is disposed before being replaced; PaintBackGround and
            ' PaintPaddingArea fill with it, so it has to follow BackColor for the buffered paint
            ' to match.
            m_backBrush.Dispose()
            m_backBrush = New SolidBrush(BackColor)
            InvalidateEx(False)
        End Set
    End Property

    '行列表示用LABEL
    Private m_lblRowColDisp As Label

    ''' <summary>
    ''' Optional label; RefreshRowColNo writes the caret's row and column into it and returns at
    ''' once while it is Nothing.
    ''' </summary>
    Public Property LblRowColDisp() As Label
        Get
            Return m_lblRowColDisp
        End Get
        Set(ByVal value As Label)
            m_lblRowColDisp = value
        End Set
    End Property
    '****************************************
    'ユーザ書き込み用素材
    Public Shadows Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            ' Line endings are normalised in three passes: CR LF to LF, lone CR to LF, then every
            ' LF to CR LF. Example: a CR b LF c CR LF becomes a CR LF b CR LF c CR LF. Running the
            ' LF pass first would turn an existing CR LF into CR CR LF, so the order matters.
            MyBase.Text = value.Replace(ControlChars.CrLf, ControlChars.Lf).Replace(ControlChars.Cr, ControlChars.Lf).Replace(ControlChars.Lf, ControlChars.CrLf)
        End Set
    End Property

    Private m_AllTextLines() As String
    Private m_IsPainting As Boolean
    ''' <summary>
    ''' Shadows the base Lines with a method. Outside painting it rebuilds the row array from the
    ''' text on every call; while PaintScreen runs, the array cached when the pass began is
    ''' returned, so the many Lines calls in one paint cost a single rebuild.
    ''' </summary>
    Public Shadows Function Lines() As String()
        If m_IsPainting = False Then
            m_AllTextLines = GetPhysicalLines()
        End If

        Return m_AllTextLines
    End Function

    ''' <summary>
    ''' Copies the rows that fit in the client area, starting at the first visible row. The count is
    ''' clamped to the rows left in the text and to zero: first row 10, 25 rows fitting and 30 rows
    ''' in total give rows 10 to 29, and a first row past the end yields an empty array.
    ''' </summary>
    Private Function GetVisiblePhysicalLines() As String()
        Dim firstline As Integer = GetFirstVisibleLine()
        Dim visibleLineCount As Integer = Math.Max(0, Math.Min(CalculateVisibleLineCount(), Lines.Length - firstline))
        Dim result As String() = New String(visibleLineCount - 1) {}
        Array.Copy(Lines, firstline, result, 0, visibleLineCount)

        Return result
    End Function

    ''' <summary>
    ''' Integer division drops a partially visible last row. Example: client height 300, offset 0,
    ''' vertical padding 4 and ruler 10 leave 286 pixels, which at a 16-pixel line height give 17
    ''' rows.
    ''' </summary>
    Private Function CalculateVisibleLineCount() As Integer
        ' Rest height of client is devided by lineheight
        Dim restHeigth As Integer = Me.ClientSize.Height - m_clientSizeOffset - m_textPadding.Vertical - RulerHeight
        Dim lineCount As Integer = restHeigth \ m_fontSize.Height

        Return lineCount
    End Function

    ''' <summary>
    ''' Builds one string per row as the control lays them out, walking from the last row back. Each
    ''' earlier row is the text up to the next row's start with trailing LF and then CR trimmed; the
    ''' last row runs to the end of the text. Example: ab CR LF cd gives row 1 cd and row 0 ab.
    ''' </summary>
    Private Function GetPhysicalLines() As String()
        ' The row holding the position just past the end is the last row, so the array has one
        ' more slot than that row number.
        Dim lastLineNumber As Integer = GetLineFromCharIndex(Text.Length)
        Dim physicalLines As String()
        physicalLines = New String(lastLineNumber) {}

        Dim nextFirstCharIndex As Integer
        Dim firstCharIndex As Integer
        For i As Integer = lastLineNumber To 0 Step -1
            firstCharIndex = GetFirstCharIndexFromLine(i)
            If i < lastLineNumber Then
                nextFirstCharIndex = GetFirstCharIndexFromLine(i + 1)
                physicalLines(i) = Text.Substring(firstCharIndex, (nextFirstCharIndex - 1) - firstCharIndex + 1).TrimEnd(New Char() {ControlChars.Lf}).TrimEnd(New Char() {ControlChars.Cr})
            Else
                physicalLines(i) = Text.Substring(firstCharIndex)
            End If
        Next

        Return physicalLines
    End Function

    '********************************************************************************
    'イベントレシーバー
    '********************************************************************************
#Region "event receiver"

    '選択品変更時のイベント定義
    Public Event SelectionStartChanged As EventHandler

    '縦スクロールイベントの制御
    Public Event VScroll(ByVal sender As Object, ByVal e As EventArgs)
    Public Event HScroll(ByVal sender As Object, ByVal e As EventArgs)

    'コンテキストメニューアイテム
    Public Event ClickContextMenuItem(ByVal sender As Object, ByVal e As EventArgs)
    Public Event SoftKeyBoardClose()
    Public Event ShowSearchForm(ByVal show As Boolean)

#End Region

    Dim m_IntellisenseMenu As ContextMenu
    Dim m_IntellisenseText As String
    Dim m_ContextMenuItemText As String
    Dim m_CompareString As String
    '2015/03/19
    '入れ替えたイベントがある場合はファンクション名を設定する用
    Private m_FunctionNames As String()
    '2015/10/15m タイマー情報RG30表示用_rev.2.30以降
    Private m_RefValue() As String
    Public Property IntellisenseMenu() As ContextMenu
        Get
            Return m_IntellisenseMenu
        End Get
        Set(ByVal value As ContextMenu)
            m_IntellisenseMenu = value
        End Set
    End Property

    Public Property ContextMenuItemText() As String
        Get
            Return m_ContextMenuItemText
        End Get
        Set(ByVal value As String)
            m_ContextMenuItemText = value
        End Set
    End Property

    Public Property FunctionNames() As String()
        Get
            Return m_FunctionNames
        End Get
        Set(ByVal value As String())
            m_FunctionNames = value
        End Set
    End Property

    '2015/10 RTEで表示する文字列一覧の取得用プロパティ
    Public Property RefValue() As String()
        Get
            Return m_RefValue
        End Get
        Set(ByVal value As String())
            m_RefValue = value
        End Set
    End Property

    Private m_CtrlSpTxt As String
    Private m_SelectedText As String
    Private m_SelectedLength As Integer
    Private m_SelectedStart As Integer
    Private m_DownFlg As Boolean
    Private m_LblGuide As Windows.Forms.Label
    ''' <summary>
    ''' Guide the label currently represents; DisplayGuide shows the label when its VisualFlg is
    ''' True and hides it otherwise, and MainClass 0 marks that no guide is active.
    ''' </summary>
    Private m_currentGuide As GuideItem
    ''' <summary>
    ''' Guides matched on the current row, appended by CreateGuide. The entry with the largest
    ''' FuncPos is treated as current (GetRightGideNo), and CheckGuide, CheckComment and
    ''' CheckCommand prune entries that no longer apply.
    ''' </summary>
    Private m_guideList As List(Of GuideItem)
    Private Const Edge As Integer = 3
    ''' <summary>
    ''' Registered keyword descriptions that SearchReserveName scans in order; the first matching
    ''' entry wins, and GuideMainClass values 1 to 4 choose how delimiters, parentheses and
    ''' following text are checked.
    ''' </summary>
    Private m_GuideInfos As List(Of GuideInfo)
    ''' <summary>
    ''' Row of the last keyword match; CheckComment clears every guide when the caret's row differs
    ''' from it.
    ''' </summary>
    Private m_CurLineNo As Integer
    ''' <summary>
    ''' Caret position of the last match; scroll and wheel messages clear the guides only while it
    ''' is above zero, and RemoveGuide(0) moves it to the new current guide's FuncPos.
    ''' </summary>
    Private m_CurPosition As Integer
    ''' <summary>
    ''' Indexes m_GuideInfos directly, so an index outside the list raises the List's
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Default Property GuideInfos(ByVal index As Integer) As GuideInfo
        Get
            Return m_GuideInfos(index)
        End Get
        Set(ByVal value As GuideInfo)
            m_GuideInfos(index) = value
        End Set
    End Property
    ''' <summary>
    ''' Adds the entry only when Contains finds no equal one, so registering the same entry twice
    ''' keeps a single copy; equality is whatever GuideInfo's Equals defines.
    ''' </summary>
    WriteOnly Property GuideInfoAdd() As GuideInfo
        Set(ByVal value As GuideInfo)
            If m_GuideInfos.Contains(value) = False Then
                m_GuideInfos.Add(value)
            End If
        End Set
    End Property

#Region "Size Property"
    ''' <summary>
    ''' The double buffer is a bitmap the size of the whole control, so every size change recreates
    ''' it before the next buffered paint; Width, Size and OnResize do the same.
    ''' </summary>
    <System.ComponentModel.DefaultValue(368)> _
    Public Shadows Property Height As Integer
        Get
            Return MyBase.Height
        End Get
        Set(ByVal value As Integer)
            MyBase.Height = value
            'サイズ変更があった時には、doubleBufferを再宣言する
            RefreshDoubleBuffer()
            UpdateTextStyle()
        End Set
    End Property
    <System.ComponentModel.DefaultValue(540)> _
    Public Shadows Property Width As Integer
        Get
            Return MyBase.Width
        End Get
        Set(ByVal value As Integer)
            MyBase.Width = value
            'サイズ変更があった時には、doubleBufferを再宣言する。
            RefreshDoubleBuffer()
            UpdateTextStyle()
        End Set
    End Property
    Public Shadows Property Size() As Size
        Get
            Return MyBase.Size
        End Get
        Set(ByVal Value As Size)
            MyBase.Size = Value
            RefreshDoubleBuffer()
            UpdateTextStyle()
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Label that the guide code moves, resizes and shows; RemoveGuide, DisplayGuide and
    ''' CheckComment use it without a Nothing check, so it must be assigned before typing, clicking
    ''' or scrolling reaches them.
    ''' </summary>
    Public WriteOnly Property GuideLabel() As Label
        Set(ByVal value As Label)
            m_LblGuide = value
        End Set
    End Property

    Private _showSearchFormFlag As Boolean
    ''' <summary>
    ''' Exposes the search-form open flag; while True, Ctrl+F, Ctrl+R and the Disp methods open
    ''' nothing, and the form's close event sets it from the value the form reports.
    ''' </summary>
    Public Property ShowFlag() As Boolean
        Get
            Return _showSearchFormFlag
        End Get
        Set(ByVal value As Boolean)
            _showSearchFormFlag = value
        End Set
    End Property


    ''' <summary>
    ''' allow SelectionStart can trigger the SelectionStartChanged event
    ''' </summary>
    Public Shadows Property SelectionStart() As Integer
        Get
            Return MyBase.SelectionStart
        End Get
        Set(ByVal value As Integer)
            Dim oldStart As Integer = MyBase.SelectionStart
            MyBase.SelectionStart = value
            If oldStart <> value Then
                OnSelectionStartChanged(EventArgs.Empty)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Update several textstyle settings to prepare for text drawing
    ''' </summary>
    Private Sub UpdateTextStyle()
        ' Set correct client Area.
        SetTextArea(m_textPadding.Top + RulerHeight, m_textPadding.Left + RowHeaderWidth, Me.ClientSize.Width - RowHeaderWidth - m_textPadding.Left, Me.ClientSize.Height - m_clientSizeOffset - RulerHeight - m_textPadding.Top)

        ' Set tab width.
        SetTabStop(m_tabWidth * 4)

    End Sub

    ''' <summary>
    ''' Same measurement as the Font setter, applied to the font already in use; PaintScreen calls
    ''' it once, on the first buffered paint, before anything is drawn.
    ''' </summary>
    Public Sub ReCalculateFontSize()
        Dim tmpFont As Font = Font
        ' Recalculate font size
        'widthは日本語で多く入力した時の考慮の為実測
        m_fontSize.Height = TextRenderer.MeasureText("0", tmpFont).Height
        m_fontSize.Width = TextRenderer.MeasureText("00", tmpFont).Width - TextRenderer.MeasureText("0", tmpFont).Width
        UpdateTextStyle()
    End Sub

    ''' <summary>
    ''' エンターキー/貼り付けキー使用可能な状態かをチェックする
    ''' </summary>
    ''' <returns>使用可能/不可能な状態</returns>
    ''' <remarks>改行文字で1行を分割した時の最大文字位置がMAX_CHAR_IN_LINEに達する状態をチェックする</remarks>
    Public Function EnterPasteAccessible() As Boolean
        ' Stays True except in the single case tested by the If below; WndProcPASTE drops the
        ' paste when this returns False.
        Dim isEnable As Boolean = True 'Pasteの結果貼り付け可能かを保持
        Dim lineNum As Integer
        lineNum = GetCurrentLineNum()

        ' 1行前の改行入力位置(カーソル位置=現在行の最初の位置)に達した場合のチェック
        If 0 < lineNum AndAlso _
        SelectionStart = GetFirstCharIndexOfCurrentLine() AndAlso _
        MAX_CHAR_IN_LINE = Lines(lineNum - 1).Length AndAlso _
        Not (Text.Substring(SelectionStart - ControlChars.CrLf.Length, ControlChars.CrLf.Length) = ControlChars.CrLf) Then
            ' Reached when the caret is at the start of a row other than the first, the row above
            ' holds exactly MAX_CHAR_IN_LINE (1024) characters and the two characters before the
            ' caret are not CR LF, i.e. the row above runs into this one without a line break.
            ' AndAlso keeps the Substring from running until SelectionStart is known to be at
            ' least 1024.
            isEnable = False
        End If
        Return isEnable
    End Function

    ''' <summary>
    ''' Recreates the buffer and recomputes the layout after the base resize, then hides the guide
    ''' label because its position was computed for the old size.
    ''' </summary>
    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        '大枠を拡縮した時にもDoubleBufferを再宣言
        RefreshDoubleBuffer()
        UpdateTextStyle()

        '窓の大きさに変化がある場合、ガイドの文字を消す
        If (m_LblGuide IsNot Nothing) Then
            m_LblGuide.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Guide matching runs against the new text before the repaint is queued.
    ''' </summary>
    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        ShowGuideOnKeyUp()

        ' Paint
        InvalidateEx(False)
    End Sub

    ''' <summary>Event that fires when vertical scrollbar is used</summary>
    ''' <param name="sender">Object raising this event</param>
    ''' <param name="e">Eventdata</param>
    Protected Overridable Sub OnVScroll(ByVal sender As Object, ByVal e As EventArgs)
        ' Custom painting starts from the first visible row, so every scroll needs a full repaint
        ' before listeners hear of it.
        InvalidateEx(False)
        RaiseEvent VScroll(sender, e)

    End Sub

    ''' <summary>
    ''' Horizontal counterpart of OnVScroll; the ruler's tick phase depends on the horizontal
    ''' position, so it too needs a full repaint.
    ''' </summary>
    Protected Overridable Sub OnHScroll(ByVal sender As Object, ByVal e As EventArgs)
        InvalidateEx(False)
        RaiseEvent HScroll(sender, e)
    End Sub

    ''' <summary>
    ''' Anchor of the current selection: RefreshRowColNo compares SelectionStart with it to tell
    ''' whether the caret sits at the start or the end of the selection.
    ''' </summary>
    Dim m_oldSelectionStart As Integer
    ''' <summary>
    ''' True between mouse down and mouse up, so dragging keeps the row and column display current.
    ''' </summary>
    Dim m_isMouseDown As Boolean
    ''' <summary>
    ''' Keeps the anchor when it equals the selection's end, i.e. a selection extended backwards
    ''' from there, and otherwise moves it to SelectionStart; OnKeyDown applies the same rule.
    ''' </summary>
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        MyBase.OnKeyPress(e)

        If m_oldSelectionStart <> SelectionStart + Me.SelectionLength Then
            m_oldSelectionStart = SelectionStart
        End If

        RefreshRowColNo()
    End Sub

    ''' <summary>
    ''' Let the control invoke the SelectionStartChanged event safely.
    ''' </summary>
    Protected Overridable Sub OnSelectionStartChanged(ByVal e As EventArgs)
        ' Listeners are notified before ShowGuide updates the guide label.
        RaiseEvent SelectionStartChanged(Me, e)
        ShowGuide()
    End Sub

    ''' <summary>
    ''' A selection ending on a CR would split a CR LF pair, so it collapses to a caret.
    ''' m_beforeSelectionLength is shared with the mouse-move, mouse-down and key-up handlers and
    ''' limits repaints to real changes of the selection length.
    ''' </summary>
    Protected Overrides Sub OnMouseUp(ByVal mevent As MouseEventArgs)
        MyBase.OnMouseUp(mevent)
        If Me.SelectedText.EndsWith(ControlChars.Cr) = True Then
            Me.SelectionLength = 0
        End If
        If Me.SelectionLength <> m_beforeSelectionLength Then
            m_beforeSelectionLength = Me.SelectionLength
            InvalidateEx(False)
        End If

        m_isMouseDown = False
        RefreshRowColNo()
    End Sub

    ''' <summary>
    ''' While a button is held, a repaint happens only when the selection length changed since the
    ''' last check, so dragging does not repaint on every mouse move.
    ''' </summary>
    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        'マウスでドラッグしたときにdoublevuffer処理を行う対応______rev408
        MyBase.OnMouseMove(e)
        If e.Button <> MouseButtons.None Then
            If Me.SelectionLength <> m_beforeSelectionLength Then
                m_beforeSelectionLength = Me.SelectionLength
                InvalidateEx(False)
            End If
        End If

        If m_isMouseDown = True Then
            RefreshRowColNo()
        End If
    End Sub

    ''' <summary>
    ''' Order matters: guide matching uses the new caret, then the anchor is recorded so
    ''' RefreshRowColNo treats this click position as the anchor of any following drag.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        'マウスでドラッグしたときにdoublevuffer処理を行う対応
        '2014/09/25
        If e.Button <> MouseButtons.None Then
            If Me.SelectionLength <> m_beforeSelectionLength Then
                m_beforeSelectionLength = Me.SelectionLength
                InvalidateEx(False)
            End If
        End If
        ShowGuideOnMouseDown()
        m_oldSelectionStart = SelectionStart
        m_isMouseDown = True
        RefreshRowColNo()
    End Sub

    ''' <summary>
    ''' The base key-up handler runs last, after guide matching, the conditional repaint and the row
    ''' and column update.
    ''' </summary>
    Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs)
        '降りてきたキーがカーソルかバックスペースの場合には、ガイドを表示する
        ShowGuideOnKeyUp()

        If Me.SelectionLength <> m_beforeSelectionLength Then
            m_beforeSelectionLength = Me.SelectionLength
            InvalidateEx(False)
        End If
        RefreshRowColNo()

        MyBase.OnKeyUp(e)
    End Sub

    ''' <summary>
    ''' sender is converted to MenuItem without a check, so this handler suits menu items only. The
    ''' item text is stored before the event is raised so handlers can read it from
    ''' ContextMenuItemText.
    ''' </summary>
    Private Sub item_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim item As MenuItem = sender
        ContextMenuItemText = item.Text
        ' Bubble context menu event
        RaiseEvent ClickContextMenuItem(sender, e)
    End Sub

    Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
        MyBase.OnGotFocus(e)
        InvalidateEx(False)
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
        MyBase.OnLostFocus(e)
        InvalidateEx(False)
    End Sub

    ''' <summary>
    ''' Anchor upkeep follows OnKeyPress. The search and replace shortcuts open a form only while
    ''' none is open; And combines two Booleans here because the = comparison binds tighter.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)

        If (m_oldSelectionStart <> SelectionStart + Me.SelectionLength) Then
            m_oldSelectionStart = SelectionStart
        End If

        ' Ctrl + F --> SearchForm
        If _showSearchFormFlag = False Then
            If e.Control And e.KeyCode = Keys.F Then
                ' Hide soft keyboard
                RaiseEvent SoftKeyBoardClose()

                ' The form starts with the current selection as its search text, and its Owner is
                ' this control's parent form so it stays in front of that form.
                form = New SearchForm(Me, SearchForm.FORM_KIND.SEARCH_FORM, SelectedText)
                form.Owner = Me.Parent
                Dim rect As Rectangle = Screen.PrimaryScreen.Bounds

                ' Placed at five-sixteenths of the primary screen width and a quarter of this
                ' control's height, then converted from client to screen coordinates; an 800-pixel
                ' screen and a 368-pixel control give the client point (250, 92). Location is
                ' assigned after Show.
                Dim startPos As New Point(rect.Width * 5 / 16, Me.Height / 4)
                startPos = Me.PointToScreen(startPos)
                form.Show()
                form.Location = startPos
                _showSearchFormFlag = True
            End If

            ' Ctrl + R --> ReplacementForm
            If e.Control And e.KeyCode = Keys.R Then
                ' Hide soft keyboard
                RaiseEvent SoftKeyBoardClose()

                form = New SearchForm(Me, SearchForm.FORM_KIND.RRPLACEMENT_FORM, SelectedText)
                form.Owner = Me.Parent
                Dim rect As Rectangle = Screen.PrimaryScreen.Bounds

                Dim startPos As New Point(rect.Width * 5 / 16, Me.Height / 4)
                startPos = Me.PointToScreen(startPos)
                form.Show()
                form.Location = startPos
                _showSearchFormFlag = True
            End If

            If _showSearchFormFlag = True Then
                RaiseEvent ShowSearchForm(True)
            End If

        End If

    End Sub

    ''' <summary>
    ''' The form reports through isShown whether it is still shown; the flag takes that value, and
    ''' listeners are told the form closed in every case.
    ''' </summary>
    Private Sub _form_SearchFormClose(ByRef isShown As Boolean) Handles form.SearchFormClose
        _showSearchFormFlag = isShown
        RaiseEvent ShowSearchForm(False)
    End Sub

    ''' <summary>
    ''' DebuggerStepThrough keeps the debugger from stepping into this per-message dispatcher.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Overrides Function WndProc(ByVal hwnd As IntPtr, ByVal msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
        ' Handlers that need default processing call the base WndProc themselves and then set
        ' handled, so no message is processed twice; anything left unhandled reaches the base call
        ' at the end.
        Dim res As Integer = 0
        Dim handled As Boolean = False
        Const WM_INITMENY As Integer = &H7B
        Const WM_INITMENUPOPUP As Integer = &H11F
        Const WM_SETFONT As Integer = &H30

        Select Case msg
            Case Win32.WM_PAINT
                res = WndProcPaint(hwnd, msg, wParam, lParam, handled)
            Case Win32.WM_HSCROLL
                res = WndProcHScroll(hwnd, msg, wParam, lParam, handled)
            Case Win32.WM_VSCROLL
                res = WndProcVScroll(hwnd, msg, wParam, lParam, handled)
            Case Win32.WM_MOUSEWHEEL
                res = WndProcWheel(hwnd, msg, wParam, lParam, handled)
            Case WM_SETFONT
                res = WndProcSETFONT(hwnd, msg, wParam, lParam, handled)
            Case Win32.WM_LBUTTONDOWN
                res = WndProcLBUTTONDOWN(hwnd, msg, wParam, lParam, handled)
            Case Win32.WM_LBUTTONUP
                res = WndProcLBUTTONUP(hwnd, msg, wParam, lParam, handled)
            Case Win32.WM_PASTE
                res = WndProcPASTE(hwnd, msg, wParam, lParam, handled)
            Case Win32.WM_MOUSEMOVE
                res = WndProcMOUSEMOVE(hwnd, msg, wParam, lParam, handled)
            Case Win32.WM_ERASEBKGND
                ' With buffered painting active the background is not erased here, because
                ' WndProcPaint covers the whole client area from the bitmap.
                If m_showHightInfo Or m_showInvisibleChar Or m_showRowHeader Or m_showRuler Then
                    handled = True
                End If
            ' WM_INITMENY clears f_InitMenu and posts a key-down for the Down arrow, so the next
            ' WM_INITMENUPOPUP runs InitMenu once; later WM_INITMENUPOPUP messages skip it until
            ' WM_INITMENY arrives again. Neither case sets handled, so the base still processes
            ' both.
            Case WM_INITMENY
                ' Handle menu event (WM_KEYDOWN, VK_DOWN)
                f_InitMenu = False
                Win32.PostMessage(hwnd, &H100, 40, 0)
            Case WM_INITMENUPOPUP
                If f_InitMenu = False Then
                    ' Initialize menu
                    InitMenu(lParam)
                    f_InitMenu = True
                End If
        End Select

        If Not handled Then
            res = MyBase.WndProc(hwnd, msg, wParam, lParam)
        End If
        Return res
    End Function

    ''' <summary> initialize menu </summary>
    ''' <param name="hMenu">menu handle</param>
    Private Sub InitMenu(ByVal hMenu As IntPtr)


        ' Disables and greys, by position, each item whose command ID has the &H8000 bit set;
        ' other items keep their state.
        Dim cnt As Integer = Win32.GetMenuItemCount(hMenu)
        For i As Integer = 0 To cnt - 1
            ' check id
            If (Win32.GetMenuItemID(hMenu, i) And &H8000) <> 0 Then
                ' MF_BYPOSITION + MF_DISABLED + MF_GRAYED
                Win32.EnableMenuItem(hMenu, i, &H403)
            End If
        Next

    End Sub
    ''' <summary>
    ''' The base processes the message first. On Windows CE the managed mouse handler is called from
    ''' here with coordinates taken from lParam: low 16 bits x, next 16 bits y, so &amp;H500020
    ''' gives x 32 and y 80. Left takes priority over right when both button flags are set.
    ''' </summary>
    Protected Function WndProcMOUSEMOVE(ByVal hwnd As IntPtr, ByVal msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr, ByRef handled As Boolean) As Integer
        Dim res As Integer = MyBase.WndProc(hwnd, msg, wParam, lParam)
        If Environment.OSVersion.Platform = PlatformID.WinCE Then
            Dim x As Integer = lParam.ToInt32() And &HFFFF
            Dim y As Integer = lParam.ToInt32() >> 16 And &HFFFF

            Dim buttons As MouseButtons = Windows.Forms.MouseButtons.None

            If (wParam.ToInt32() And Win32.MK_LBUTTON) = Win32.MK_LBUTTON Then
                buttons = Windows.Forms.MouseButtons.Left
            ElseIf (wParam.ToInt32() And Win32.MK_RBUTTON) = Win32.MK_RBUTTON Then
                buttons = Windows.Forms.MouseButtons.Right
            Else
                buttons = Windows.Forms.MouseButtons.None
            End If

            OnMouseMove(New System.Windows.Forms.MouseEventArgs(buttons, 0, x, y, 0))
        End If
        handled = True
        Return res
    End Function
    ''' <summary>
    ''' Same coordinate decoding as WndProcMOUSEMOVE; on Windows CE it raises OnMouseUp with the
    ''' left button and a click count of 1.
    ''' </summary>
    Protected Function WndProcLBUTTONUP(ByVal hwnd As IntPtr, ByVal msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr, ByRef handled As Boolean) As Integer
        Dim res As Integer = MyBase.WndProc(hwnd, msg, wParam, lParam)
        If Environment.OSVersion.Platform = PlatformID.WinCE Then
            Dim buttons As MouseButtons = System.Windows.Forms.MouseButtons.Left
            Dim x As Integer = lParam.ToInt32() And &HFFFF
            Dim y As Integer = lParam.ToInt32() >> 16 And &HFFFF
            OnMouseUp(New System.Windows.Forms.MouseEventArgs(buttons, 1, x, y, 0))
        End If
        handled = True
        Return res
    End Function

    ''' <summary>
    ''' Same as WndProcLBUTTONUP but raises OnMouseDown, which runs guide matching and records the
    ''' selection anchor.
    ''' </summary>
    Protected Function WndProcLBUTTONDOWN(ByVal hwnd As IntPtr, ByVal msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr, ByRef handled As Boolean) As Integer
        Dim res As Integer = MyBase.WndProc(hwnd, msg, wParam, lParam)
        If Environment.OSVersion.Platform = PlatformID.WinCE Then
            Dim buttons As MouseButtons = System.Windows.Forms.MouseButtons.Left
            Dim x As Integer = lParam.ToInt32() And &HFFFF
            Dim y As Integer = lParam.ToInt32() >> 16 And &HFFFF
            OnMouseDown(New System.Windows.Forms.MouseEventArgs(buttons, 1, x, y, 0))
        End If
        handled = True
        Return res
    End Function
    ''' <summary>
    ''' Takes over paste entirely, since the base never sees WM_PASTE. Clipboard text gets the same
    ''' line-ending normalisation as the Text setter before Paste inserts it, and when
    ''' EnterPasteAccessible refuses, nothing is inserted.
    ''' </summary>
    Protected Function WndProcPASTE(ByVal hwnd As IntPtr, ByVal msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr, ByRef handled As Boolean) As Integer
        If EnterPasteAccessible() = True Then
            Dim str As String = System.Windows.Forms.Clipboard.GetText()
            Dim ret As String = str.Replace(ControlChars.CrLf, ControlChars.Lf).Replace(ControlChars.Cr, ControlChars.Lf).Replace(ControlChars.Lf, ControlChars.CrLf)
            Me.Paste(ret)
            handled = True
        Else
            handled = True
        End If

        Return -1
    End Function
    ''' <summary>
    ''' Lets the base apply the font, then recomputes the text area; m_fontSize is not remeasured
    ''' here.
    ''' </summary>
    Protected Function WndProcSETFONT(ByVal hwnd As IntPtr, ByVal msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr, ByRef handled As Boolean) As Integer
        Dim res As Integer = MyBase.WndProc(hwnd, msg, wParam, lParam)
        UpdateTextStyle()
        handled = True
        Return res
    End Function

    ''' <summary>
    ''' Paints the whole frame into m_doubleBuffer first and copies it to the window with one
    ''' DrawImage between BeginPaint and EndPaint, so partly drawn frames never reach the screen.
    ''' With every display flag off, handled stays False and the base control paints normally.
    ''' </summary>
    Protected Function WndProcPaint(ByVal hwnd As IntPtr, ByVal msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr, ByRef handled As Boolean) As Integer
        If m_showHightInfo Or m_showInvisibleChar Or m_showRowHeader Or m_showRuler Then

            Dim doublBfr As Graphics = Graphics.FromImage(m_doubleBuffer)
            PaintScreen(doublBfr)
            doublBfr.Dispose()

            Dim e As Win32.PAINTSTRUCT = New Win32.PAINTSTRUCT()
            Dim hdc As IntPtr = BeginPaint(hwnd)

            Dim graph As Graphics = Graphics.FromHdc(hdc)
            graph.DrawImage(m_doubleBuffer, 0, 0)
            graph.Dispose()

            EndPaint(hwnd)

            handled = True
        Else
            handled = False
        End If

        Return -1
    End Function

    ''' <summary>
    ''' Guides are cleared only when a keyword match position is recorded, because after scrolling
    ''' the label would no longer sit next to its keyword.
    ''' </summary>
    Protected Function WndProcVScroll(ByVal hwnd As IntPtr, ByVal msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr, ByRef handled As Boolean) As Integer


        Dim res As Integer = MyBase.WndProc(hwnd, msg, wParam, lParam)
        OnVScroll(Me, New EventArgs())
        handled = True
        If m_CurPosition > 0 Then
            RemoveGuide(1)
        End If

        Return res
    End Function

    Protected Function WndProcHScroll(ByVal hwnd As IntPtr, ByVal msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr, ByRef handled As Boolean) As Integer
        Dim res As Integer = MyBase.WndProc(hwnd, msg, wParam, lParam)
        OnHScroll(Me, New EventArgs())
        handled = True
        Return res
    End Function

    ''' <summary>
    ''' Wheel scrolling raises VScroll like a scrollbar move and clears guides under the same rule.
    ''' </summary>
    Protected Function WndProcWheel(ByVal hwnd As IntPtr, ByVal msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr, ByRef handled As Boolean) As Integer
        Dim res As Integer = MyBase.WndProc(hwnd, msg, wParam, lParam)
        OnVScroll(Me, New EventArgs())
        handled = True
        If m_CurPosition > 0 Then
            RemoveGuide(1)
        End If
        Return res
    End Function

    ''' <summary>Paint screen</summary>
    ''' <param name="g">Graphics object</param>
    Protected Sub PaintScreen(ByVal g As Graphics)
        ' Re-entry guard: a paint that starts while another runs returns at once. Lines is read
        ' before m_IsPainting is set, so the cached row array is rebuilt exactly once for this
        ' pass.
        If m_IsPainting Then Return

        Dim LineCount As Integer = Lines.Length
        m_IsPainting = True
        'doubleBufferに描く
        If (RowHeaderWidth <> m_RowHeaderWidthBefore) Then
            ' The line count may have crossed a digit boundary, e.g. from 99 to 100 lines, which
            ' widens the header; the text area has to move right before anything is drawn.
            m_RowHeaderWidthBefore = RowHeaderWidth
            UpdateTextStyle()
        End If

        If FontSizeChangeFlg = False Then
            ReCalculateFontSize()
            FontSizeChangeFlg = True
        End If


        ' Layer order: background, plain text, HighLightInfo, selection, CodeCharInfo, ruler, row
        ' header, padding strips, border; each later layer covers the earlier ones.
        PaintBackGround(g, Me.ClientRectangle)

        PaintText(g)


        If m_showHightInfo Then
            PaintHighlights(g, HighLightInfo)
        End If

        PaintSelectedText(g)

        If m_showInvisibleChar Then
            PaintHighlights(g, CodeCharInfo)
        End If

        If m_showRuler Then
            PaintRuler(g)
        End If

        If m_showRowHeader Then
            PaintRowHeader(g)
        End If

        PaintPaddingArea(g, Me.ClientRectangle)

        If m_showBorder Then
            PaintRichEditorBorder(g, Me.ClientRectangle)
        End If

        m_IsPainting = False
    End Sub

    ''' <summary>
    ''' Refills the top and left padding strips of the text area with the background, covering
    ''' whatever the text layers drew there.
    ''' </summary>
    Private Sub PaintPaddingArea(ByVal g As Graphics, ByVal rect As Rectangle)
        g.FillRectangle(m_backBrush, RowHeaderWidth + 1, RulerHeight + 1, rect.Width, m_textPadding.Top + 1)
        g.FillRectangle(m_backBrush, RowHeaderWidth + 1, RulerHeight + 1, m_textPadding.Left + 1, rect.Height)
    End Sub

    ''' <summary>Paint border around grid</summary>
    ''' <param name="g">graphics to paint on</param>
    ''' <param name="rect">bounds</param>
    Private Sub PaintRichEditorBorder(ByVal g As System.Drawing.Graphics, ByVal rect As Rectangle)
        Using borderPen As New Pen(Color.Black, 1)
            g.DrawRectangle(borderPen, rect.Left, rect.Top, rect.Width - 1, rect.Height - 1)
        End Using
    End Sub

    ''' <summary>２行目以降の表示を戻すための項目の具備</summary>
    ''' <param name="g">graphics to paint on</param>
    ''' <param name="rect">bounds</param>

    Private Sub PaintBackGround(ByVal g As Graphics, ByVal rect As Rectangle)

        ' First fill background
        g.FillRectangle(m_backBrush, rect)

    End Sub

    Private Sub PaintRowHeader(ByVal g As Graphics)

        ' Fill background
        g.FillRectangle(m_RowHeaderBackBrush, 0, 0, RowHeaderWidth, Me.ClientSize.Height - m_clientSizeOffset)

        ' Add line between rowheader and ruler
        g.DrawLine(m_RulerForePen, RowHeaderWidth, RulerHeight, RowHeaderWidth, Me.ClientSize.Height - m_clientSizeOffset)

        Dim firstlogicalline As Integer
        Dim firstline As Integer

        ' Get visible line
        firstlogicalline = GetFirstVisibleLogicalLine()
        firstline = GetFirstVisibleLine()

        ' Get position for first line
        Dim position As Point = GetPositionFromCharIndex(GetFirstCharIndexFromLine(firstline))
        If position.IsEmpty Then
            position.Y = m_textPadding.Top + RulerHeight + 2
        End If

        ' Get lines visible in view
        Dim currentLine As Integer

        ' Number of whole rows that fit, by the same formula as CalculateVisibleLineCount.
        currentLine = (Me.ClientSize.Height - m_clientSizeOffset - m_textPadding.Vertical - RulerHeight) \ m_fontSize.Height
        ' Get DC and set font
        Dim dc As IntPtr = g.GetHdc()
        Dim oldfont As Integer = TextRenderer.SetFont(dc, Font)
        TextRenderer.SetColor(dc, m_RowHeaderForeColor)

        ' Draw each line
        Dim j As Integer = 0
        Dim firstChar As Integer
        For i As Integer = 0 To currentLine - 1
            '折り返し考慮______rev.2.22
            firstChar = GetFirstCharIndexFromLine(firstline + i)
            '再生時に出現する-1のおかげで行頭記号が消える_____rev.2.23結合
            If firstChar < 0 Then
                ' GetFirstCharIndexFromLine returned a negative index for a row past the end, so
                ' numbering continues from the row index instead of the logical line count.
                TextRenderer.DrawText(dc, CStr((j + firstline + RowLineNumOffset) * 10), New Point(2, m_fontSize.Height * i + position.Y), RowHeaderBackColor)
                j += 1
            ElseIf firstChar = 0 OrElse Me.Text.Substring(firstChar - ControlChars.CrLf.Length, ControlChars.CrLf.Length) = ControlChars.CrLf Then
                ' A row that begins the text or follows a CR LF starts a logical line and gets a
                ' number.
                TextRenderer.DrawText(dc, CStr((j + firstlogicalline + RowLineNumOffset) * 10), New Point(2, m_fontSize.Height * i + position.Y), RowHeaderBackColor)
                j += 1
            Else
                ' A continuation row gets no number; j becomes 1 if nothing was drawn yet, so the
                ' following line is counted as the one after firstlogicalline.
                j = IIf(j = 0, 1, j)
            End If
            '*****************************************************************************

        Next

        TextRenderer.ReleaseFont(oldfont)

        g.ReleaseHdc(dc)
        InvalidateRowHeader()
    End Sub

    ''' <summary>
    ''' Counts the LF characters before the first visible row's start, which gives the zero-based
    ''' logical line that row belongs to; in a CR LF b b CR LF c, a row starting at index 7 follows
    ''' two LFs and gives 2.
    ''' </summary>
    Private Function GetFirstVisibleLogicalLine()
        Dim firstlogicalline As Object
        Dim firstline As Integer
        firstline = GetFirstVisibleLine()
        firstlogicalline = Me.CountCharacter(Me.Text.Substring(0, GetFirstCharIndexFromLine(firstline)), ControlChars.Lf)
        Return firstlogicalline
    End Function

    Public Function CountCharacter(ByVal inputString As String, ByVal targetChar As Char) As Integer
        Dim cnt As Integer = 0

        For i As Integer = 0 To inputString.Length - 1
            If inputString(i) = targetChar Then
                cnt = cnt + 1
            End If
        Next

        Return cnt
    End Function

    ''' <summary>
    ''' Ticks begin at the column scrolled off the left edge, so the pattern stays fixed to text
    ''' columns while scrolling horizontally.
    ''' </summary>
    Private Sub PaintRuler(ByVal g As Graphics)

        ' First fill background
        g.FillRectangle(m_RulerBackBrush, 0, 0, Me.ClientSize.Width, RulerHeight)

        ' Add ruler bottom line
        g.DrawLine(m_RulerForePen, RowHeaderWidth, RulerHeight, Me.ClientSize.Width - 0, RulerHeight)

        ' Get first visible position in line
        Dim lineCount As Integer
        Dim firstline As Integer = GetFirstVisibleLine()
        Dim position As Point = GetPositionFromCharIndex(GetFirstCharIndexFromLine(firstline))
        Dim startLineIndex As Integer = 0
        If Not position.IsEmpty Then
            ' Columns hidden to the left: the distance from the text area's left edge to the first
            ' character's x, in character widths. Header 36, padding 4, first character at x -120
            ' and 8-pixel characters give (40 + 120) \ 8 = 20.
            startLineIndex = (m_textPadding.Left + RowHeaderWidth - position.X) \ m_fontSize.Width
        End If
        If startLineIndex < 0 Then
            startLineIndex = 0
        End If

        ' Get currently visible amount of characters in line
        lineCount = (Me.ClientSize.Width - m_textPadding.Horizontal - RowHeaderWidth) \ m_fontSize.Width

        ' Draw small lines signifing a character step
        ' Also draw the slightly larger lines which say a step of 5
        Dim absX As Integer = RowHeaderWidth + m_textPadding.Left
        ' Column i gets a tick at absX + i × character width whose height is the tick array entry
        ' at (start + i) Mod its length.
        For i As Integer = 0 To lineCount - 1
            g.DrawLine(m_RulerForePen, absX + i * m_fontSize.Width, RulerHeight - m_RulerLineHeight((startLineIndex + i) Mod m_RulerLineHeight.Length), absX + i * m_fontSize.Width, RulerHeight)
        Next
        InvalidateRouler()

    End Sub

    ''' <summary>Paint the strings that should be rendered highlighted</summary>
    ''' <param name="g"></param>
    Private Sub PaintSelectedText(ByVal g As Graphics)

        ' If no text, then no highlight
        If (Text = "") Then
            Return
        End If

        ' Get visible lines
        Dim visibleLines As String() = Me.GetVisiblePhysicalLines
        ' Each row gets CR LF appended so its index range includes the line break, matching the
        ' characters the selection can cover.
        For i As Integer = 0 To visibleLines.Length - 1
            visibleLines(i) = visibleLines(i) & vbCrLf
        Next

        ' Get firstline
        Dim firstline As Integer = GetFirstVisibleLine()
        If SelectionLength <> 0 Then
            '範囲指定の終了位置を調整

            Dim slctStart As Integer = SelectionStart
            ' Inclusive end index of the selection.
            Dim slctEnd As Integer = slctStart + SelectionLength - 1
            Dim dc As IntPtr = g.GetHdc
            Dim defFont As Integer = TextRenderer.SetFont(dc, Font)
            TextRenderer.SetColor(dc, SystemColors.HighlightText)

            Dim line, lnNo, lnFirstIdx, lnLastIdx, partStart, partEnd As Integer
            Dim loc As Drawing.Point
            Dim str As String

            For line = 0 To visibleLines.Length - 1
                ' calculate line offset
                lnNo = firstline + line
                lnFirstIdx = GetFirstCharIndexFromLine(lnNo)
                ' Inclusive end of the row, counting the appended CR LF.
                lnLastIdx = lnFirstIdx + visibleLines(line).Length - 1

                ' get part which should be selected (intersect)
                partStart = Math.Max(slctStart, lnFirstIdx)
                ' Intersection of the selection with the row; partStart > partEnd means the row
                ' holds none of it. A selection 5 to 14 and a row abcd starting at 8 (8 to 13 with
                ' CR LF) give 8 to 13.
                partEnd = Math.Min(slctEnd, lnLastIdx)

                ' Draw selectedstring
                If partStart <= partEnd Then
                    ' Get location and draw string
                    loc = GetPositionFromCharIndex(partStart)
                    ' A selected CR LF is drawn as two spaces so the highlight reaches past the
                    ' line end; tabs are expanded from the column partStart sits in so they line
                    ' up with the plain text underneath.
                    str = Replace(Text.Substring(partStart, partEnd - partStart + 1), ControlChars.CrLf, "  ")
                    str = ReplaceTabs(str, GetLineIndexByte(partStart))
                    TextRenderer.DrawText(dc, str, loc, SystemColors.Highlight)
                End If
            Next

            TextRenderer.ReleaseFont(defFont)
            g.ReleaseHdc(dc)
        End If
    End Sub


    ''' <summary>
    ''' Draws each visible row at the position the control reports for its first character, so
    ''' scroll offset and padding come from the control rather than being computed here.
    ''' </summary>
    Private Sub PaintText(ByVal g As Graphics)

        ' If no text, then no text to draw
        If (Text = "") Then
            Return
        End If

        ' Get visible lines
        Dim visibleLines As String() = Me.GetVisiblePhysicalLines

        ' Get first visible line
        Dim firstline As Integer = GetFirstVisibleLine()

        ' Get DC and setup font
        Dim dc As IntPtr = g.GetHdc()
        Dim defFont As Integer = TextRenderer.SetFont(dc, Font)
        TextRenderer.SetColor(dc, ForeColor)

        ' Draw each line
        Dim loc As Point
        For line As Integer = 0 To visibleLines.Length - 1
            loc = GetPositionFromCharIndex(GetFirstCharIndexFromLine(line + firstline))
            ' Tabs are expanded from column 0 because each row is drawn from its own start;
            ' BackColor is passed as the text background.
            TextRenderer.DrawText(dc, ReplaceTabs(visibleLines(line), 0), loc, BackColor)
        Next

        ' Release font and DC
        TextRenderer.ReleaseFont(defFont)
        g.ReleaseHdc(dc)
    End Sub


    ''' <summary>Paint the strings that should be rendered highlighted</summary>
    ''' <param name="g"></param>
    ''' <param name="infoList"></param>
    Private Sub PaintHighlights(ByVal g As Graphics, ByVal infoList As List(Of HightLight))

        ' Starts with white regular text and changes the DC's font or colour only when an entry
        ' differs from the one before, so consecutive entries with the same style share one setup.
        Dim hightColor As Color = System.Drawing.Color.White
        Dim strikeout As Boolean = False
        Dim dc As IntPtr = g.GetHdc()
        Dim curFont As Font = New Font(Me.Font.Name, Me.Font.Size, FontStyle.Regular)
        Dim defFont As IntPtr = TextRenderer.SetFont(dc, curFont)
        TextRenderer.SetColor(dc, hightColor)
        Dim i As Integer
        Dim start As Integer
        Dim visibleText As String
        Dim newstart As Integer
        Dim prevStart As Integer

        Dim info As HightLight
        ' Matching runs only on the visible text, and match positions are mapped back to the whole
        ' text by adding newstart, the first visible row's index.
        If (Not (Me.Text = "") And Not (m_highLightInfo Is Nothing)) Then

            ' Get first visible lineindex
            newstart = GetFirstCharIndexFromLine(GetFirstVisibleLine())

            ' get visible text (only paint visible text)
            visibleText = GetVisibleText()
            Dim replText As String = ""
            For i = 0 To infoList.Count - 1
                info = infoList.Item(i)

                ' The font in the DC is released and the previous Font disposed before the
                ' strikeout or regular replacement takes its place.
                If (info.strikeout <> strikeout) Then
                    Dim strFont As Font = Nothing
                    strikeout = info.strikeout
                    If strikeout = True Then
                        strFont = New Font(Me.Font.Name, Me.Font.Size, FontStyle.Strikeout)
                    Else
                        strFont = New Font(Me.Font.Name, Me.Font.Size, FontStyle.Regular)
                    End If
                    TextRenderer.ReleaseFont(defFont)
                    defFont = TextRenderer.SetFont(dc, strFont)
                    curFont.Dispose()
                    curFont = strFont
                End If

                ' Exec highlight
                If (info.color <> hightColor) Then
                    hightColor = info.color
                    TextRenderer.SetColor(dc, hightColor)
                End If

                ' Get search target string
                '正規表現の時
                If (info.isRegex = True) Then
                    ' Regex entries: each match, or replaceText when set, is drawn at the match's
                    ' screen position with tabs expanded from the match's column, and CR
                    ' characters are removed before drawing.
                    Dim matches As MatchCollection = Regex.Matches(visibleText, info.target, info.options)
                    For Each m As Match In matches
                        ' Get location for match and draw str
                        Dim loc As Point = GetPositionFromCharIndex(newstart + m.Index)
                        If (info.replaceText = "") Then
                            replText = ReplaceTabs(m.Value, GetLineIndexByte(newstart + m.Index))
                        Else
                            replText = ReplaceTabs(info.replaceText, GetLineIndexByte(newstart + m.Index))
                        End If
                        '改行がある場合、削除する
                        If replText.IndexOf(ControlChars.Cr) <> -1 Then
                            replText = replText.Replace(ControlChars.Cr, "")
                        End If
                        If replText.IndexOf(ControlChars.CrLf) <> -1 Then
                            replText = replText.Replace(ControlChars.CrLf, "")
                        End If

                        TextRenderer.DrawText(dc, replText, loc, BackColor)
                    Next
                    '正規表現以外の時
                Else
                    ' Literal entries: case-insensitive search from the start of the visible text,
                    ' resuming past each match, so overlapping occurrences are drawn once; target
                    ' aa in aaa is drawn at index 0 only.
                    prevStart = 0
                    start = visibleText.IndexOf(info.target, prevStart, StringComparison.CurrentCultureIgnoreCase)
                    Dim matchLoc As Point
                    While (start >= 0)
                        ' Get location for match and draw str
                        matchLoc = GetPositionFromCharIndex(newstart + start)
                        If (info.replaceText = "") Then
                            replText = ReplaceTabs(visibleText.Substring(start, info.target.Length), GetLineIndexByte(newstart + start))
                        Else
                            replText = ReplaceTabs(info.replaceText, GetLineIndexByte(newstart + start))
                        End If
                        TextRenderer.DrawText(dc, replText, matchLoc)

                        ' Move start
                        prevStart = start + info.target.Length
                        start = visibleText.IndexOf(info.target, prevStart, StringComparison.CurrentCultureIgnoreCase)
                    End While

                End If

            Next

        End If

        TextRenderer.ReleaseFont(defFont)
        curFont.Dispose()
        g.ReleaseHdc(dc)
    End Sub

    ''' <summary>
    ''' 現在表示されている文字列を返す
    ''' </summary>
    ''' <returns>現在可視状態の文字列</returns>
    ''' <remarks>第1章・２章でRichEditorを呼び出した際に制御文字までは取得していない箇所があった模様______rev0.77</remarks>
    ''' <remarks>原因は、テキストの描画を行っているPaintScreenの処理順であった。
    '''          テキスト描画→背景描画ではテキスト全体を描画済であるため、表示範囲内にもそれがある場合に、
    '''          非表示にあるべき内容が描画されてしまっていたことが原因</remarks>
    Private Function GetVisibleText() As String
        ' Returns the text from the first visible row through the last visible row. stringLength
        ' serves as an inclusive end index: when rows follow, it lands on the LF after the last
        ' visible row, otherwise on the final character. For ab CR LF cd CR LF ef with rows 0 and
        ' 1 visible it ends at 7 and returns ab CR LF cd CR LF.
        Dim lineCount = Me.Lines.Length
        Dim firstline As Integer
        Dim currentLine As Integer
        Dim stringLength As Integer
        Dim firstCharIndex As Integer
        Dim rtnString As String
        Dim lastVisibleIndex As Integer

        firstline = GetFirstVisibleLine()
        firstCharIndex = GetFirstCharIndexFromLine(firstline)
        currentLine = (Me.ClientSize.Height - m_clientSizeOffset - m_textPadding.Vertical - RulerHeight) \ m_fontSize.Height
        ' Last visible row, capped at the last row of the text.
        lastVisibleIndex = Math.Min(firstline + currentLine - 1, lineCount - 1)
        stringLength = 0
        If lineCount > lastVisibleIndex + 1 Then
            stringLength = GetFirstCharIndexFromLine(lastVisibleIndex) + Lines(lastVisibleIndex).Length + 1

        Else
            stringLength = GetFirstCharIndexFromLine(lastVisibleIndex) + Lines(lastVisibleIndex).Length - 1

        End If

        rtnString = Me.Text.Substring(firstCharIndex, stringLength - firstCharIndex + 1)
        Return rtnString
    End Function

    Public Overridable Function GetFirstCharIndexOfCurrentLine() As Integer
        ' Passes -1 to GetFirstCharIndexFromLine; the callers here use the result as the start
        ' index of the caret's row.
        Return GetFirstCharIndexFromLine(-1)
    End Function

    ''' <summary>
    ''' Column of index within its row, counted in bytes with tabs expanded from column 0. With tab
    ''' width 4, row tab a b and index at b, the prefix becomes four spaces and a, 5 bytes. Callers
    ''' pass this as the ReplaceTabs offset so tabs inside a fragment land on the same stops as in
    ''' the full row.
    ''' </summary>
    Private Function GetLineIndexByte(ByVal index As Integer) As Integer
        'タブ文字取り扱い関連
        Dim strBefore As String = ""
        Dim lineNo As Integer = GetLineFromCharIndex(index)
        Dim leadChar As Integer = GetFirstCharIndexFromLine(lineNo)
        strBefore = Text.Substring(leadChar, index - leadChar)
        strBefore = ReplaceTabs(strBefore, 0)
        Return LenByte(strBefore)
    End Function
    ''' <summary>
    ''' Code page 932 counts most full-width characters as two bytes and ASCII as one, so a
    ''' full-width character occupies two tab columns.
    ''' </summary>
    Private Function LenByte(ByVal str As String) As Integer 'バイト長
        Return Encoding.GetEncoding(932).GetByteCount(str)
    End Function

    ''' <summary>
    ''' 行頭にタブがある場合のタブ位置に調整
    ''' </summary>
    ''' <param name="lineText">検証対象となる該当行</param>
    ''' <param name="offset">対象となる該当行の1文字目の行数を指定する(オフセット)</param>
    ''' <returns>タブ位置の調整後の行</returns>
    ''' <remarks>処理内容
    '''1. 対象となるCharが存在する間(タブ文字の存在する間)は繰り返す
    '''2. 位置を取得する　タブより前の位置と、0つまりオフセット分の位置を加算する
    '''　　行頭にタブが複数連続する場合等で加算する用
    '''3. インデックス0つまりタブが1文字目から無い場合は適用されない
    '''　　消されたタブのバイト分と表示されている文字数は同じことから空白に置き換え初期の状態を残す
    '''　　タブ文字は1文字分として扱う
    '''4. 行のタブを含めない位置から、置換前のタブ文字を消し
    '''　　行全体のタブ文字部分に計算した分の空白を挿入し戻す_______rev0_75</remarks>
    Private Function ReplaceTabs(ByVal lineText As String, ByVal offset As Integer) As String
        'タブ文字のインデックス取得
        Dim index As Integer = lineText.IndexOf(vbTab)
        ' Each tab becomes the number of spaces that reaches the next multiple of TabWidth,
        ' measured in bytes from offset plus the text before it. Tab width 4, offset 0, ab tab c:
        ' 4 - (2 Mod 4) = 2 spaces; a tab already on a stop gets 4. Tabs are replaced left to
        ' right, so later ones see earlier expansions.
        Dim setText As String
        Dim space As Integer
        While index <> -1
            'タブ文字より前までの文字数を取得
            setText = lineText.Substring(0, index)
            'タブ箇所のバイト数
            space = (TabWidth - (LenByte(setText) + offset) Mod TabWidth)
            setText = ""
            For i As Integer = 0 To space - 1
                setText &= " "
            Next
            lineText = lineText.Remove(index, 1)
            'タブをスペースに置き換え
            lineText = lineText.Insert(index, setText)
            'タブ文字が存在する場合
            index = lineText.IndexOf(vbTab)

        End While
        Return lineText
    End Function

    '**********************************************
    'ユーザ用書き込み素材
    '**********************************************
    Public Function GetCurrentLineNum() As Integer
        ' Row index of the caret's row, found through the first character of that row.
        Return Me.GetLineFromCharIndex(GetFirstCharIndexOfCurrentLine())
    End Function

    ''' <summary>
    ''' Shows the 1-based row and column of the caret end of the selection. The text before that end
    ''' is split on LF: the piece count is the row and the last piece's length the column. Text ab
    ''' CR LF cde, caret 6, no selection: ab CR LF cd splits into two pieces, row 2, column 2 + 1 =
    ''' 3.
    ''' </summary>
    Public Sub RefreshRowColNo()
        ' 行列表示用ラベルが存在しない場合処理を行わない
        If m_lblRowColDisp Is Nothing Then Return

        ' ----- 行列表示文字列を作成・設定 -----
        Dim lineCount As Integer
        Dim colCount As Integer
        Dim tmpText As String = Me.Text
        Dim tmpSelectionStart As Integer = Me.SelectionStart
        Dim tmpSelectionLength As Integer = Me.SelectionLength
        Dim tmpOldSelectionStart As Integer = m_oldSelectionStart
        Dim preText As String
        ' For a backward selection (start before the anchor) the prefix stops just after the start
        ' character and no 1 is added; otherwise it runs to the selection end and the column gets
        ' 1. Both ways the column names the character at the caret end, e.g. start 4 in the text
        ' above gives row 2, column 1.
        If tmpSelectionLength > 0 Then
            If tmpSelectionStart < tmpOldSelectionStart Then
                preText = tmpText.Substring(0, tmpSelectionStart + 1)
            Else
                preText = tmpText.Substring(0, tmpSelectionStart + tmpSelectionLength)
            End If
        Else
            preText = tmpText.Substring(0, tmpSelectionStart)
        End If

        Dim splitText() As String = preText.Split(ControlChars.Lf)
        lineCount = splitText.Length
        colCount = splitText(splitText.Length - 1).Length

        If tmpSelectionLength = 0 Then
            colCount = colCount + 1
        Else
            If tmpSelectionStart >= tmpOldSelectionStart Then
                colCount = colCount + 1
            End If
        End If

        ' ----- 行列表示ラベルに表示文字列を設定 -----
        Dim textData As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("FZ-MacroUISupport", 0)
        ' Row and column captions come from the text data keys lblRow and lblCol; the handle is
        ' closed right after use.
        Me.m_lblRowColDisp.Text = CStr(lineCount) + FZ_FormBase.FZ_FormBase.GetText(textData, "lblRow") + "、" + CStr(colCount) + FZ_FormBase.FZ_FormBase.GetText(textData, "lblCol")
        FZ_FormBase.FZ_FormBase.CloseTextData(textData)

    End Sub

    ''' <summary>
    ''' Cut, copy, paste and delete are sent as keystrokes through SendKeys, so they act on
    ''' whichever control has the keyboard focus.
    ''' </summary>
    Sub TextCut()
        SendKeys.Send("^{X}")
    End Sub

    Sub TextCopy()
        SendKeys.Send("^{C}")
    End Sub

    Sub TextPaste()
        SendKeys.Send("^{V}")
    End Sub

    Sub TextDelete()
        SendKeys.Send("{DEL}")
    End Sub

    ''' <summary>
    ''' Same steps as the Ctrl+F path in OnKeyDown, callable without the keyboard; does nothing
    ''' while a form is already open.
    ''' </summary>
    Public Sub DispSearchForm()

        If _showSearchFormFlag = False Then
            ' Hide soft keyboard
            RaiseEvent SoftKeyBoardClose()

            form = New SearchForm(Me, SearchForm.FORM_KIND.SEARCH_FORM, SelectedText)
            form.Owner = Me.Parent
            Dim rect As Rectangle = Screen.PrimaryScreen.Bounds

            Dim startPos As New Point(rect.Width * 5 / 16, Me.Height / 4)
            startPos = Me.PointToScreen(startPos)
            form.Show()
            form.Location = startPos
            _showSearchFormFlag = True

            If _showSearchFormFlag = True Then
                RaiseEvent ShowSearchForm(True)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Replace-form counterpart of DispSearchForm, with the same open-flag rule.
    ''' </summary>
    Public Sub DispReplaceForm()

        If _showSearchFormFlag = False Then
            ' Hide soft keyboard
            RaiseEvent SoftKeyBoardClose()

            form = New SearchForm(Me, SearchForm.FORM_KIND.RRPLACEMENT_FORM, SelectedText)
            form.Owner = Me.Parent
            Dim rect As Rectangle = Screen.PrimaryScreen.Bounds

            Dim startPos As New Point(rect.Width * 5 / 16, Me.Height / 4)
            startPos = Me.PointToScreen(startPos)
            form.Show()
            form.Location = startPos
            _showSearchFormFlag = True

            If _showSearchFormFlag = True Then
                RaiseEvent ShowSearchForm(True)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Invalidates length rows above and below the row of index, plus that row. Row top at y 100,
    ''' 16-pixel rows and length 2 give y 68 to 148, height 80.
    ''' </summary>
    Private Sub InvalidateLine(ByVal index As Integer, ByVal length As Integer)
        ' Get current position 
        Dim currentY As Integer = GetPositionFromCharIndex(index).Y - m_fontSize.Height * length

        ' Invalidate area that includes lines from [currentline-length] to [currentline+lines]
        Me.Invalidate(New Rectangle(0, currentY, Me.ClientSize.Width, m_fontSize.Height * (length * 2 + 1)))
    End Sub

    Private Sub InvalidateRowHeader()
        Me.Invalidate(New Rectangle(0, 0, Me.RowHeaderWidth, Me.Height))
    End Sub

    Private Sub InvalidateRouler()
        Me.Invalidate(New Rectangle(0, 0, Me.Width, Me.RulerHeight))
    End Sub

    ''' <summary>Refresh doublebuffer</summary>
    Private Sub RefreshDoubleBuffer()
        If m_doubleBuffer IsNot Nothing Then
            m_doubleBuffer.Dispose()
        End If
        ' Sized to the whole control, not only the client area, matching the Width, Height and
        ' Size setters that recreate it.
        m_doubleBuffer = New Bitmap(Me.Width, Me.Height)
    End Sub

    '**********************************************
    '検索・置換機能担当
    '**********************************************
    ''' <summary>
    ''' 前文字列検索処理
    ''' </summary>
    ''' <param name="findStirng">検索対象の文字列</param>
    ''' <param name="isOption">大文字・小文字</param>
    ''' <returns>検索結果(true)約した場合/見つからない場合(false)</returns>
    ''' <remarks></remarks>
    Friend Function ExeSearchPrev(ByVal findStirng As String, ByVal isOption As Boolean) As Boolean
        ' Searches backwards from the caret. When the selection already equals the search text the
        ' start moves back one, so the current match is not found again: in abcabc with the second
        ' abc selected, the search covers indexes 0 to 2 and selects abc at 0.
        Dim selectNo As Integer = Me.SelectionStart

        ' isOption True means case-sensitive; otherwise both sides are upper-cased before
        ' comparing.
        If isOption = False Then
            If Me.SelectedText.ToUpper = findStirng.ToUpper Then
                selectNo = selectNo - 1
            End If
        Else
            If Me.SelectedText = findStirng Then
                selectNo = selectNo - 1
            End If
        End If

        ' At the start of the text nothing lies before the caret to search.
        If selectNo < 0 Then
            Return False
        End If

        Dim findNo As Integer
        If isOption = False Then
            findNo = Me.Text.ToUpper.LastIndexOf(findStirng.ToUpper, selectNo)
        Else
            findNo = Me.Text.LastIndexOf(findStirng, selectNo)
        End If

        If findNo > -1 Then
            Me.Select(findNo, findStirng.Length)
            Me.ScrollToCaret()
        Else
            Return False
        End If
        InvalidateEx(False)
        Return True

    End Function

    ''' <summary>
    ''' 次文字検索処理
    ''' </summary>
    ''' <param name="findStirng">検索対象文字列</param>
    ''' <param name="isOption">大文字・小文字</param>
    ''' <returns>検索結果(true)約した場合/見つからない場合(false)</returns>
    ''' <remarks></remarks>
    Friend Function ExeSearchNext(ByVal findStirng As String, ByVal isOption As Boolean) As Boolean
        ' Searches forward from the caret, skipping one character when the selection already
        ' equals the search text; abcabc with the first abc selected searches from 1 and selects
        ' abc at 3.
        Dim selectNo As Integer = Me.SelectionStart

        If isOption = False Then
            If Me.SelectedText.ToUpper = findStirng.ToUpper Then
                selectNo = selectNo + 1
            End If
        Else
            If Me.SelectedText = findStirng Then
                selectNo = selectNo + 1
            End If
        End If

        Dim findNo As Integer

        If isOption = False Then
            findNo = Me.Text.ToUpper.IndexOf(findStirng.ToUpper, selectNo)
        Else
            findNo = Me.Text.IndexOf(findStirng, selectNo)
        End If

        If findNo > -1 Then
            Me.Select(findNo, findStirng.Length)
            Me.ScrollToCaret()
        Else
            Return False
        End If
        InvalidateEx(False)
        Return True

    End Function

    ''' <summary>
    ''' 置換処理
    ''' </summary>
    ''' <param name="findStirng">検索対象の文字列</param>
    ''' <param name="replaceStirng">置換文字列</param>
    ''' <param name="isOption">大文字・小文字</param>
    ''' <returns>検索結果(true)約した場合/見つからない場合(false)</returns>
    ''' <remarks></remarks>
    Friend Function ExeReplacementNext(ByVal findStirng As String, ByVal replaceStirng As String, ByVal isOption As Boolean) As Boolean
        ' Replaces the first match at or after SelectionStart, so a selected match is itself
        ' replaced, then selects the next match. Returns False when nothing was found and also
        ' when the replacement was made but no further match exists; in that second case the caret
        ' is left after the replacement.
        Dim selectNo As Integer = Me.SelectionStart
        Dim findNo As Integer

        If isOption = False Then
            findNo = Me.Text.ToUpper.IndexOf(findStirng.ToUpper, selectNo)
        Else
            findNo = Me.Text.IndexOf(findStirng, selectNo)
        End If

        If findNo > -1 Then
            Dim strFromA As String = Me.Text.Substring(0, findNo)
            Dim strFromB As String = Me.Text.Substring(findNo + findStirng.Length, Me.Text.Length - findNo - findStirng.Length)
            ' Assigning Text goes through the Text setter, which renormalises line endings across
            ' the whole text.
            Me.Text = strFromA & replaceStirng & strFromB
            Me.Select(findNo, replaceStirng.Length())
            Me.SelectionStart = Me.SelectionStart + replaceStirng.Length

            ' ExeSearchNext starts from the caret placed after the replacement.
            Dim isCheck As Boolean
            isCheck = ExeSearchNext(findStirng, isOption)
            If isCheck = False Then
                Me.Select(findNo, 0)
                Me.SelectionStart = Me.SelectionStart + replaceStirng.Length
                Return False
            End If

        Else
            Return False
        End If
        InvalidateEx(False)
        Return True
    End Function

    ''' <summary>
    ''' 一括置換処理
    ''' </summary>
    ''' <param name="findStirng">検索対象の文字列</param>
    ''' <param name="replaceStirng">置換文字列</param>
    ''' <param name="isOption">大文字・小文字</param>
    ''' <remarks></remarks>
    Friend Sub ExeReplacementAll(ByVal findStirng As String, ByVal replaceStirng As String, ByVal isOption As Boolean)
        ' Start offset within the remaining text; it stays 0 because each later search runs on the
        ' substring after the caret.
        Dim selectNo As Integer = 0
        Dim findNo As Integer

        If isOption = False Then
            findNo = Me.Text.ToUpper.IndexOf(findStirng.ToUpper, selectNo)
        Else
            findNo = Me.Text.IndexOf(findStirng, selectNo)
        End If

        ' Each round splices the replacement in, puts the caret after it and searches only the
        ' text after the caret, so a replacement that contains the target is not matched again.
        ' aXbX with X replaced by YY: the match at 1 gives aYYbX, caret 3; the remainder bX
        ' matches at 1, i.e. 4, ending with aYYbYY.
        Do While findNo > -1
            Dim strFromA As String = Me.Text.Substring(0, findNo)
            Dim strFromB As String = Me.Text.Substring(findNo + findStirng.Length, Me.Text.Length - findNo - findStirng.Length)
            Me.Text = strFromA & replaceStirng & strFromB
            Me.SelectionStart = findNo + replaceStirng.Length
            Me.SelectionLength = 0

            If isOption = False Then
                findNo = Me.Text.Substring(Me.SelectionStart).ToUpper.IndexOf(findStirng.ToUpper, selectNo)
            Else
                findNo = Me.Text.Substring(Me.SelectionStart).IndexOf(findStirng, selectNo)
            End If

            ' Converts the index in the remainder back to an index in the whole text.
            If findNo <> -1 Then
                findNo = findNo + Me.SelectionStart
            End If
        Loop
        InvalidateEx(False)
    End Sub

    '/////////////2015/04/27////////////////____表示対象で絞るロジックの追加
    ''' <summary>キーを離したときの表示処理</summary>
    Private Sub ShowGuideOnKeyUp()
        ' Runs after typing; nothing happens while text is selected or with the caret at the
        ' start.
        Dim currentSelect As Integer

        currentSelect = Me.SelectionStart
        If Me.SelectionLength > 0 Then
            Exit Sub
        End If
        If currentSelect = 0 Then
            Exit Sub
        End If

        Dim currentChr As Char = Me.Text(currentSelect - 1)
        ' The character before the caret decides the path: LF means a new row and clears every
        ' guide.
        If currentChr = ControlChars.Lf Then
            RemoveGuide(1)
        Else
            ' Otherwise stale guides are pruned and the rightmost remaining one is shown before
            ' anything new is matched.
            CheckGuide(currentSelect)
            DisplayGuide()
            ' A colon outside a comment or string ends the statement and clears every guide;
            ' either way no new keyword is searched for after a colon.
            If currentChr = ":" Then
                If CheckComment(currentSelect) = False Then
                    RemoveGuide(1)
                End If
                Exit Sub
            End If
            ' No new keyword is matched inside a comment or an unclosed string.
            If CheckComment(currentSelect) = True Then
                Exit Sub
            End If
            DispCurrentGuide(currentChr)
        End If
    End Sub
    '///////////////2015/04/27////////////////////////

    ''' <summary>マウスクリック後の表示処理</summary>
    Private Sub ShowGuideOnMouseDown()
        ' The comment check comes before pruning here, unlike ShowGuideOnKeyUp, so a click inside
        ' a comment only gets the clearing that CheckComment itself performs.
        Dim currentSelect As Integer

        currentSelect = Me.SelectionStart
        If currentSelect = 0 Then
            Exit Sub
        End If
        If Me.Text.Length > 0 Then
            If CheckComment(currentSelect) = True Then
                Exit Sub
            End If
            CheckGuide(currentSelect)
            DisplayGuide()
            Dim currentChr As Char = Me.Text(currentSelect - 1)
            DispCurrentGuide(currentChr)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as ShowGuideOnMouseDown, run whenever the SelectionStart setter changes the
    ''' caret.
    ''' </summary>
    Private Sub ShowGuide()
        Dim currentSelect As Integer

        currentSelect = Me.SelectionStart
        If currentSelect = 0 Then
            Exit Sub
        End If
        If Me.Text.Length > 0 Then
            If CheckComment(currentSelect) = True Then
                Exit Sub
            End If
            CheckGuide(currentSelect)
            DisplayGuide()
            Dim currentChr As Char = Me.Text(currentSelect - 1)
            DispCurrentGuide(currentChr)
        End If
    End Sub

    ''' <summary>
    ''' Decides what the last character means for the current guide, then looks for a new keyword
    ''' ending at the caret.
    ''' </summary>
    Private Sub DispCurrentGuide(ByVal currentChr As Char)
        Dim currentSelect As Integer
        Dim moveStr As String = ""
        currentSelect = Me.SelectionStart

        ' MainClass 3 guides, and MainClass 1 guides whose text has no space, are dropped once the
        ' caret is past their keyword's end, so they stay only while the keyword is the last thing
        ' typed.
        If m_currentGuide.MainClass = 3 OrElse (m_currentGuide.MainClass = 1 AndAlso Not m_currentGuide.GuideText.Contains(" ")) Then
            If m_currentGuide.FuncPos < currentSelect Then
                RemoveGuide(0)
                DisplayGuide()
            End If
        End If

        ' A closing parenthesis with a current MainClass 2 guide drops the last guide when
        ' CheckFunc finds the guide whose opening parenthesis it closes. Any other case searches
        ' for a keyword in the reversed text before the caret.
        If m_currentGuide.MainClass = 2 And currentChr = ")" Then
            If CheckFunc() = True Then
                RemoveGuide(0)
                DisplayGuide()
            End If
        Else
            InverseInput(Me.Text, moveStr, currentSelect)

            If SearchReserveName(moveStr, currentSelect) = True Then
                DisplayGuide()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sizes the label for the guide's text, places it next to the character before selectPos,
    ''' fills m_currentGuide from the result and appends it to m_guideList.
    ''' </summary>
    Private Sub CreateGuide(ByVal guide As GuideInfo, ByVal selectPos As Integer)
        Dim fontHeight As Integer
        Dim fontWidth As Integer
        Dim strWidth As Integer
        Dim strHeight As Integer
        ' Labels wider than two-thirds of the control wrap; a 540-pixel control gives a 360-pixel
        ' limit.
        Dim wideLimit As Integer = (Width * 2) / 3
        Dim labelLocate As Point
        Dim cntFlg As Integer = 0
        Dim formClsCtrl As New Control
        Dim grpDummy As Graphics = formClsCtrl.CreateGraphics()

        fontHeight = 0
        fontWidth = 0

        Try
            m_LblGuide.Text = guide.GuideInstName
            strWidth = CType(grpDummy.MeasureString(m_LblGuide.Text, m_LblGuide.Font).Width + 3.0F, Integer)
            strHeight = CType(grpDummy.MeasureString(m_LblGuide.Text, m_LblGuide.Font).Height, Integer)
            fontWidth = m_fontSize.Width
            fontHeight = m_fontSize.Height
            If strWidth > wideLimit Then
                ' Height is multiplied by the number of wrapped rows, rounded up: 800 pixels of
                ' text at a 360 limit gives Int(2.22) + 1 = 3 rows.
                If (strWidth Mod wideLimit) <> 0 Then
                    strHeight = CType(strHeight * (Int(strWidth / wideLimit) + 1), Integer)
                Else
                    strHeight = CType(strHeight * (Int(strWidth / wideLimit)), Integer)
                End If
                strWidth = (Width * 2) / 3

            End If
            m_LblGuide.Size = New Size(strWidth, strHeight)

        Catch ex As Exception
            grpDummy.Dispose()
        End Try

        grpDummy.Dispose()
        formClsCtrl.Dispose()

        ' Anchored at the character before selectPos, the last character of the keyword.
        labelLocate = New Point(GetPositionFromCharIndex(selectPos - 1).X, GetPositionFromCharIndex(selectPos - 1).Y)
        ' A label that would come within 20 pixels of the right edge moves to the left of the
        ' anchor, clamped at 0; otherwise it starts one character to the right. Vertically it goes
        ' one row below unless that would come within 20 pixels of the bottom, and directly above
        ' otherwise.
        If labelLocate.X + m_LblGuide.Width > Me.Width - 20 Then
            labelLocate.X = labelLocate.X - m_LblGuide.Width
            If labelLocate.X < 0 Then
                labelLocate.X = 0
            End If
        Else
            labelLocate.X = labelLocate.X + fontWidth
        End If
        If labelLocate.Y + fontHeight + m_LblGuide.Height > Me.Height - 20 Then
            labelLocate.Y = labelLocate.Y - m_LblGuide.Height
        Else
            labelLocate.Y = labelLocate.Y + fontHeight
        End If
        ' Adding the control's Location turns client coordinates into the parent's, so the label
        ' is expected to share this control's parent.
        labelLocate.X = labelLocate.X + Me.Location.X
        labelLocate.Y = labelLocate.Y + Me.Location.Y

        ' FuncPos (keyword end) and FuncSize (name length) let CheckGuide find the keyword again:
        ' it spans FuncPos - FuncSize up to FuncPos.
        Try
            m_currentGuide.GuideLocation = labelLocate
            m_currentGuide.GuideSize = m_LblGuide.Size
            m_currentGuide.GuideText = m_LblGuide.Text
            m_currentGuide.FuncName = guide.GuideName
            m_currentGuide.FuncPos = selectPos
            m_currentGuide.FuncSize = guide.GuideName.Length
            m_currentGuide.VisualFlg = True
            m_currentGuide.MainClass = guide.GuideMainClass
            m_guideList.Add(m_currentGuide)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' clAllFlg 1 clears every guide and resets the recorded row and position; 0 removes the most
    ''' recently added guide and makes the rightmost remaining one current. Any other value only
    ''' hides the label, which is hidden first in all cases.
    ''' </summary>
    Private Sub RemoveGuide(ByVal clAllFlg As Integer)
        Dim listCnt As Integer = 0

        Dim currentSelect As Integer = Me.SelectionStart

        If m_LblGuide.Visible = True Then
            m_LblGuide.Visible = False
        End If

        If m_guideList Is Nothing Then
            Exit Sub
        End If

        If clAllFlg = 1 Then
            m_guideList.Clear()
            m_currentGuide.VisualFlg = False
            m_currentGuide.MainClass = 0
            m_CurLineNo = 0
            m_CurPosition = 0

        ElseIf clAllFlg = 0 Then

            listCnt = m_guideList.Count
            If listCnt > 0 Then
                m_guideList.RemoveAt(listCnt - 1)
            End If
            listCnt = m_guideList.Count
            If listCnt > 0 Then
                m_currentGuide = m_guideList.Item(GetRightGideNo(listCnt) - 1)
            Else
                m_currentGuide.VisualFlg = False
                m_currentGuide.MainClass = 0
            End If

            m_CurPosition = m_currentGuide.FuncPos

        End If

    End Sub

    ''' <summary>
    ''' Returns the 1-based index of the entry with the largest FuncPos among the first guideNo
    ''' entries, scanning from the end and replacing only on a strictly larger value, so among equal
    ''' positions the later entry wins. FuncPos 5, 12, 9 gives 2; when no FuncPos is above 0,
    ''' guideNo itself is returned.
    ''' </summary>
    Private Function GetRightGideNo(ByVal guideNo As Integer) As Integer
        Dim currentNo, bufPos, lastFuncPos As Integer

        lastFuncPos = 0
        currentNo = guideNo
        bufPos = guideNo
        Do While currentNo > 0
            Dim item As GuideItem = m_guideList.Item(currentNo - 1)
            If item.FuncPos > lastFuncPos Then
                lastFuncPos = item.FuncPos
                bufPos = currentNo
            End If
            currentNo = currentNo - 1
        Loop

        Return bufPos
    End Function

    ''' <summary>
    ''' Copies the current guide's stored location, size and text onto the label and shows it, or
    ''' hides the label when the guide is not visual.
    ''' </summary>
    Private Sub DisplayGuide()
        If m_currentGuide.VisualFlg = True Then
            m_LblGuide.Location = m_currentGuide.GuideLocation
            m_LblGuide.Size = m_currentGuide.GuideSize
            m_LblGuide.Text = m_currentGuide.GuideText
            If m_LblGuide.Visible = False Then
                m_LblGuide.Visible = True
            End If

        Else
            If m_LblGuide.Visible = True Then
                m_LblGuide.Visible = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Walks the list from the end, removes guides whose keyword no longer holds at curPos, then
    ''' makes the rightmost survivor current.
    ''' </summary>
    Private Sub CheckGuide(ByVal curPos As Integer)
        Dim guideCnt As Integer = 0
        Dim funcPos As Integer = 0
        Dim funcLen As Integer = 0
        Dim funcSize As Integer = 0
        Dim checkFlg As Boolean = True

        guideCnt = m_guideList.Count
        Do While guideCnt > 0
            checkFlg = True
            Dim gItem As GuideItem = m_guideList.Item(guideCnt - 1)
            ' The keyword occupies funcPos up to FuncPos - 1; a four-letter name ending at 10
            ' starts at 6.
            funcPos = gItem.FuncPos - gItem.FuncSize
            funcLen = gItem.FuncPos
            funcSize = gItem.FuncSize
            ' When the text now ends inside the keyword only the remaining part is compared, so a
            ' keyword cut short by deletion no longer equals its name and is removed.
            If funcLen > Me.TextLength Then
                funcSize = Me.TextLength - funcPos
                If funcSize < 1 Then
                    funcSize = 0
                End If
            End If
            ' Guides are removed when the keyword is gone, the caret is left of it, or the text
            ' there no longer equals the name ignoring case.
            If funcSize = 0 Then
                checkFlg = False
            ElseIf curPos < funcPos Then
                checkFlg = False
            ElseIf String.Compare(Me.Text.Substring(funcPos, funcSize).ToLower, gItem.FuncName.ToLower) = 0 Then
                ' The character after the keyword is checked only when one exists.
                If Me.TextLength > gItem.FuncPos Then
                    ' MainClass 4 keywords must be followed by a number: seekStr is the text from
                    ' the keyword's end up to the nearer of the next space or comma when that lies
                    ' after the keyword and before the caret, or up to the caret when neither
                    ' exists; any other case leaves it empty, which IsNumeric rejects.
                    If gItem.MainClass = 4 Then
                        Dim nextSpace As Integer
                        Dim seekStr As String = ""
                        nextSpace = Me.Text.IndexOf(" ", gItem.FuncPos)
                        If nextSpace < 0 Then
                            nextSpace = Me.Text.IndexOf(",", gItem.FuncPos)
                        Else
                            Dim nextComma As Integer
                            nextComma = Me.Text.IndexOf(",", gItem.FuncPos)
                            If nextComma > 0 And nextSpace > nextComma Then
                                nextSpace = nextComma
                            End If
                        End If

                        If nextSpace < 0 And curPos > gItem.FuncPos Then
                            seekStr = Me.Text.Substring(gItem.FuncPos, curPos - gItem.FuncPos)
                        ElseIf nextSpace > gItem.FuncPos And nextSpace < curPos Then
                            seekStr = Me.Text.Substring(gItem.FuncPos, nextSpace - gItem.FuncPos)
                        End If
                        '2016/01/06
                        ''//////////////////////2015/02/18///////////////////////
                        If IsNumeric(seekStr) = False Then
                            checkFlg = False
                        End If
                        ''///////////////////////////////////////////////////////////
                    Else
                        ' Other classes need a delimiter right after the keyword, as judged by
                        ' CheckDivision.
                        If (CheckDivision(gItem.FuncName, gItem.MainClass, Me.Text.Chars(gItem.FuncPos)) = False) Then
                            checkFlg = False
                        End If
                    End If
                End If
                ' A keyword not at the very start of the text needs a delimiter before it as well.
                If funcPos > 0 Then
                    If (CheckDivision(gItem.FuncName, gItem.MainClass, Me.Text.Chars(funcPos - 1)) = False) Then
                        checkFlg = False
                    End If
                End If
            Else
                checkFlg = False
            End If
            If checkFlg = False Then
                m_guideList.RemoveAt(guideCnt - 1)
            End If
            guideCnt = guideCnt - 1
        Loop

        guideCnt = m_guideList.Count
        If guideCnt > 0 Then
            m_currentGuide = m_guideList.Item(GetRightGideNo(guideCnt) - 1)
        Else
            m_currentGuide.VisualFlg = False
            m_currentGuide.MainClass = 0
        End If

    End Sub
    'コマンドの解析は先頭の行から取得する _____rev0.72_____
    'PROGRAM、GoSubで参照できる「：」の変数をサポート______rev0.83
    Private Function CheckCommand(ByVal selectPos As Integer, ByVal itemCnt As Integer) As Boolean
        ' Returns True when a MainClass 1 or 4 keyword at selectPos should get no guide, judged
        ' from the statement it belongs to; SearchReserveName then returns False. The row up to
        ' selectPos is split by DivideLine, and only segments of the last statement, after the
        ' last colon, are examined.
        Dim checkFlg As Boolean = False
        Dim ifFlg As Boolean = False
        '////////2015//////////////////////______'タイマ用
        Dim segCnt As Integer
        Dim gItem As GuideItem
        Dim funcPos As Integer
        Dim info As GuideInfo
        Dim prePos As Integer = GetFirstCharIndexOfCurrentLine()
        Dim divideList As New ArrayList
        Dim index, lineNo As Integer
        Dim currentCommand As String
        Dim minPos As Integer = 0


        segCnt = 0
        lineNo = 0
        minPos = 0

        'コメント行「Rem」
        If selectPos >= 3 Then
            ' When the three characters before selectPos are rem, the function returns False at
            ' once.
            currentCommand = Me.Text.Substring(selectPos - 3, 3).ToLower
            If String.Compare(currentCommand, "rem") = 0 Then
                Return False
            End If
        End If
        ' Nothing precedes selectPos on this row, so there is no statement to examine.
        If selectPos - prePos <= 0 Then
            Return False
        End If

        currentCommand = Me.Text.Substring(prePos, selectPos - prePos)
        lineNo = DivideLine(currentCommand, divideList)
        segCnt = divideList.Count
        ' segCnt counts the segments from the current one to the end of the list, itself included,
        ' e.g. 3 for the first of three segments.
        For Each segmentItem As Segment In divideList
            If segmentItem.segLineNo = lineNo Then
                If minPos > segmentItem.segSelectPos Then
                    minPos = segmentItem.segSelectPos
                End If
                ' An if that is not the last segment opens a condition and suppresses guides until
                ' then, else or endif follows in the same statement.
                If String.Compare(segmentItem.segStr, "if") = 0 And segCnt > 1 Then
                    ifFlg = True
                    checkFlg = True
                ElseIf String.Compare(segmentItem.segStr, "then") = 0 Then
                    If ifFlg = True Then
                        checkFlg = False
                    End If
                ElseIf String.Compare(segmentItem.segStr, "else") = 0 Then
                    If ifFlg = True Then
                        checkFlg = False
                    End If

                ElseIf String.Compare(segmentItem.segStr, "endif") = 0 Then
                    If ifFlg = True Then
                        checkFlg = False
                    End If
                ElseIf segCnt > itemCnt Then
                    ' Another MainClass 1 or 4 keyword with more than itemCnt segments from it to
                    ' the end also suppresses the guide; itemCnt is the guide's GuideItemCount.
                    ' Segments are lower-cased and String.Compare here is case-sensitive, so only
                    ' names stored in lower case match.
                    For Each info In Me.m_GuideInfos
                        If String.Compare(segmentItem.segStr, info.GuideName) = 0 Then
                            If info.GuideMainClass = 1 Or info.GuideMainClass = 4 Then
                                checkFlg = True
                                Exit For
                            End If
                        End If
                    Next
                End If
            End If
            segCnt = segCnt - 1
        Next
        For index = m_guideList.Count To 1 Step -1
            gItem = m_guideList.Item(index - 1)
            funcPos = gItem.FuncPos
            If funcPos < minPos Then
                m_guideList.RemoveAt(index - 1)
            End If
        Next

        Return checkFlg
    End Function
    ''' <summary>
    ''' Returns True when selectPos lies inside a comment or an unclosed double-quoted string on the
    ''' caret's row. It also clears every guide when the caret moved to another row, and drops
    ''' guides before the last colon outside a string, since those belong to an earlier statement.
    ''' </summary>
    Private Function CheckComment(ByVal selectPos As Integer) As Boolean
        Dim tmpChar As Char = Nothing

        Dim currentLineIndex As Integer
        Dim firstLineIndex As Integer
        Dim strTmp As String = ""
        Dim checkFlg As Boolean = True
        Dim semcoPos As Integer = 0


        currentLineIndex = GetLineFromCharIndex(GetFirstCharIndexOfCurrentLine())
        firstLineIndex = GetFirstCharIndexOfCurrentLine()
        If m_CurLineNo <> currentLineIndex Then
            If m_LblGuide.Visible = True Then
                m_LblGuide.Visible = False
            End If
            RemoveGuide(1)
        End If

        ' Scans from the row start to selectPos; each double quote toggles checkFlg, which is True
        ' outside strings, and an apostrophe or the letters rem outside a string mark the rest as
        ' a comment.
        While firstLineIndex < selectPos
            tmpChar = Me.Text(firstLineIndex)
            If tmpChar = """" Then
                If checkFlg Then
                    checkFlg = False
                Else
                    checkFlg = True
                End If
            ElseIf tmpChar = "'" Then
                If checkFlg Then
                    Return True
                End If
            ElseIf tmpChar = ":" Then
                If checkFlg Then
                    semcoPos = firstLineIndex
                End If
            Else
                ' rem is tested only when at least three characters remain before selectPos.
                If selectPos - firstLineIndex > 2 Then
                    strTmp = Me.Text.Substring(firstLineIndex, 3)
                    If String.Compare(strTmp.ToLower, "rem") = 0 Then
                        If checkFlg Then
                            Return True
                        End If
                    End If
                End If
            End If
            firstLineIndex = firstLineIndex + 1
        End While

        ' For a colon at index 20 outside a string, guides with FuncPos below 20 are removed.
        If semcoPos > 0 Then
            Dim sco As Integer
            Dim gItem As GuideItem

            For sco = m_guideList.Count To 1 Step -1
                gItem = m_guideList.Item(sco - 1)
                If gItem.FuncPos < semcoPos Then
                    m_guideList.RemoveAt(sco - 1)
                End If
            Next
        End If

        ' Reaching selectPos inside an open string counts as a comment as well: in PRINT quote a
        ' colon b the colon lies inside the string and the result is True.
        If checkFlg Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Tells whether checkChr may stand next to a keyword. MainClass 1 and 4 accept only space,
    ''' colon and LF; other classes accept the operators and punctuation listed below, and an
    ''' asterisk only when it does not start a label after goto or gosub.
    ''' </summary>
    Private Function CheckDivision(ByVal funcName As String, ByVal mainClass As Integer, ByVal checkChr As Char) As Boolean
        Dim currentSelect As Integer
        currentSelect = Me.SelectionStart

        If mainClass = 1 Or mainClass = 4 Then
            '2015/09/01　タイマーを半角スペース区切りにする______rev.2.21
            If checkChr = " " Or checkChr = ":" Or checkChr = ControlChars.Lf Then
                Return True
            End If

            '*************************************************************************************
            Return False
        End If

        If checkChr = " " Or checkChr = "(" Or checkChr = ")" _
            Or checkChr = "+" Or checkChr = "-" Or checkChr = "/" _
            Or checkChr = "," Or checkChr = ";" Or checkChr = ":" _
            Or checkChr = """" Or checkChr = "=" Or checkChr = "<" Or checkChr = ">" _
            Or checkChr = ControlChars.Lf Then
            Return True
        End If

        ' CheckLabel returns True when the asterisk follows goto or gosub, in which case the
        ' keyword is part of a label name and the asterisk is not a delimiter.
        If checkChr = "*" Then
            Dim LblName As String = ""
            Dim checkLbl As Boolean = False

            LblName = "*" + funcName
            checkLbl = CheckLabel(LblName)
            If checkLbl = False Then
                Return True
            End If
            Return False
        End If

        Return False
    End Function

    ''' <summary>
    ''' Called when ) is typed. Walks back along the row from the character before it, with stsCnt
    ''' starting at 1 for the typed parenthesis; where the count reaches 0 is the matching (. The
    ''' guide whose FuncPos equals that position minus the spaces before it is marked not visual and
    ''' True is returned. In abs(x) with the caret at 6, index 3 is the matching ( and a guide at
    ''' FuncPos 3 matches.
    ''' </summary>
    Private Function CheckFunc() As Boolean
        Dim currentSelect As Integer
        Dim setCheck As Boolean
        Dim cnt As Integer
        Dim checkStr As String
        Dim stsCnt As Integer = 0
        Dim gItem As GuideItem

        currentSelect = Me.SelectionStart

        cnt = 1
        stsCnt = 1
        checkStr = ""
        Dim reseveLen As Integer = 0
        Dim chrCheck As Char
        While cnt < currentSelect
            chrCheck = Me.Text(currentSelect - cnt - 1)
            If chrCheck = "(" Then
                stsCnt = stsCnt - 1
            ElseIf chrCheck = ")" Then
                stsCnt = stsCnt + 1
            ElseIf chrCheck = ControlChars.Lf Then
                Exit While
            End If
            Me.InverseInput(Me.Text, checkStr, currentSelect - cnt - 1)
            reseveLen = checkStr.Length
            ' Leading spaces of the reversed text are the spaces just before the parenthesis;
            ' reseveLen counts them so abs (x) still matches the guide ending after abs.
            checkStr = checkStr.TrimStart(New Char() {" "})
            reseveLen = reseveLen - checkStr.Length

            If stsCnt = 0 Then
                For Each gItem In Me.m_guideList
                    If gItem.FuncPos = currentSelect - cnt - 1 - reseveLen Then
                        gItem.VisualFlg = False
                        setCheck = True
                        Exit While
                    End If
                Next
            End If

            cnt = cnt + 1
        End While
        Return setCheck
    End Function

    ''' <summary>
    ''' Walks back from the caret along the row: letters and digits build a word, an asterisk after
    ''' such a word ends the label name and restarts the count, commas between labels are passed
    ''' over, and at a space the word before it is tested. Returns True when that word is goto or
    ''' gosub or when no word precedes the label; goto *abc and gosub *a,*b with the caret at the
    ''' end both return True.
    ''' </summary>
    Private Function CheckLabel(ByVal labelName As String) As Boolean
        Dim currentSelect As Integer
        currentSelect = Me.SelectionStart
        Dim checkChr As Char = Nothing
        Dim wordLen As Integer = 0
        Dim checkStr As String = ""


        While currentSelect > 0
            checkChr = Me.Text(currentSelect - 1)
            If checkChr = ControlChars.Lf Then
                Exit While
            ElseIf Char.IsDigit(checkChr) Or Char.IsLetter(checkChr) Then
                wordLen = wordLen + 1
            ElseIf wordLen > 0 And checkChr = "*" Then
                wordLen = 0
            ElseIf checkChr = " " Then
                If wordLen > 0 Then
                    checkStr = Me.Text.Substring(currentSelect, wordLen)
                    If String.Compare(checkStr.ToLower, "goto") = 0 Then
                        Return True
                    ElseIf String.Compare(checkStr.ToLower, "gosub") = 0 Then
                        Return True
                    End If
                    Return False
                End If
            ElseIf checkChr = "," Then
                If wordLen > 0 Then
                    Return False
                End If
            Else
                Return False
            End If
            currentSelect = currentSelect - 1
        End While


        ' The row start was reached: no word gives True, otherwise the word at the row start is
        ' tested.
        If wordLen = 0 Then
            Return True
        Else
            checkStr = Me.Text.Substring(currentSelect, wordLen)
            If String.Compare(checkStr.ToLower, "goto") = 0 Then
                Return True
            ElseIf String.Compare(checkStr.ToLower, "gosub") = 0 Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>1行の中でのコマンドのあつまりにてコマンドを取得する</summary>
    ''' <param name="subStr">分断するコマンドの列</param>
    ''' <param name="lineList">中のSEGMENTを格納するリスト</param>
    ''' <returns>分割した分断数</returns>
    Private Function DivideLine(ByVal subStr As String, ByRef lineList As ArrayList) As Integer
        ' Splits one row's text into lower-cased tokens at spaces, operators, commas, semicolons
        ' and parentheses; a colon also ends a statement and raises the statement number, which
        ' starts at 1. Quoted text becomes one segment of type 4, an apostrophe or a rem token
        ' ends the scan, and the last statement number is returned. a=1:if x then gives a and 1 in
        ' statement 1, if, x and then in statement 2, and returns 2.
        Dim curStrChr As Char
        Dim tmpCnt As Integer = 0
        Dim lastPos As Integer = 0
        Dim commentStart As Boolean = False
        Dim quotePos As Integer = 0
        Dim startPos As Integer = 0
        Dim breakCnt As Integer = 1

        lastPos = subStr.Length
        While tmpCnt < lastPos
            curStrChr = subStr.Chars(tmpCnt)
            Dim segmentItem As New Segment
            If commentStart = False Then
                If curStrChr = " " Or curStrChr = ";" Or curStrChr = "," Or curStrChr = "=" Or curStrChr = "<" Or curStrChr = ">" _
                Or curStrChr = "+" Or curStrChr = "-" Or curStrChr = "/" Or curStrChr = "*" _
                Or curStrChr = "(" Or curStrChr = ")" Then
                    ' lastPos - (lastPos - startPos) equals startPos, so this is the token from
                    ' startPos up to the delimiter; empty tokens between adjacent delimiters are
                    ' skipped.
                    segmentItem.segStr = subStr.Substring(lastPos - (lastPos - startPos), tmpCnt - startPos).ToLower
                    If segmentItem.segStr.Length > 0 Then
                        segmentItem.segLineNo = breakCnt
                        segmentItem.segSelectPos = startPos
                        lineList.Add(segmentItem)
                        If String.Compare(segmentItem.segStr, "rem") = 0 Then
                            Exit While
                        End If
                    End If
                    startPos = tmpCnt + 1
                ElseIf curStrChr = ":" Then
                    segmentItem.segStr = subStr.Substring(lastPos - (lastPos - startPos), tmpCnt - startPos).ToLower
                    If segmentItem.segStr.Length > 0 Then
                        segmentItem.segLineNo = breakCnt
                        segmentItem.segSelectPos = startPos
                        lineList.Add(segmentItem)
                        If String.Compare(segmentItem.segStr, "rem") = 0 Then
                            Exit While
                        End If
                    End If
                    startPos = tmpCnt + 1
                    breakCnt = breakCnt + 1
                ElseIf curStrChr = """" Then
                    commentStart = True
                    quotePos = tmpCnt
                ElseIf curStrChr = "'" Then
                    Exit While
                End If
            Else
                If curStrChr = """" Then
                    ' The segment text includes the opening quote but not the closing one.
                    segmentItem.segStr = subStr.Substring(quotePos, tmpCnt - quotePos).ToLower
                    segmentItem.segLineNo = breakCnt
                    segmentItem.segSelectPos = quotePos
                    segmentItem.segType = 4
                    lineList.Add(segmentItem)
                    startPos = tmpCnt + 1
                    quotePos = 0
                    commentStart = False
                End If
            End If

            tmpCnt = tmpCnt + 1
        End While

        ' The trailing token is added only when the scan reached the end; an apostrophe or rem
        ' exit leaves the rest out.
        If tmpCnt = lastPos Then
            Dim segmentItem As New Segment
            segmentItem.segStr = subStr.Substring(lastPos - (lastPos - startPos), tmpCnt - startPos).ToLower
            If segmentItem.segStr.Length > 0 Then
                segmentItem.segLineNo = breakCnt
                segmentItem.segSelectPos = startPos
                lineList.Add(segmentItem)
            End If
        End If

        Return breakCnt
    End Function



    ''' <summary>
    ''' Takes the characters just before selectPos, one more than the longest registered guide name,
    ''' then lower-cases and reverses them, so a keyword ending at the caret becomes a prefix
    ''' SearchReserveName can compare from index 0. Longest name 5 and selectPos 12 take indexes 6
    ''' to 11; near the start of the text the window is clipped to begin at 0.
    ''' </summary>
    Private Sub InverseInput(ByVal inputStr As String, ByRef outputStr As String, ByVal selectPos As Integer)
        Dim strCheck As String = ""
        Dim cnt As Integer = 0
        Dim setStartNo As Integer
        Dim setLen As Integer

        For Each info As GuideInfo In m_GuideInfos
            If cnt < info.GuideName.Length Then
                cnt = info.GuideName.Length
            End If
        Next

        setStartNo = selectPos - cnt - 1
        setLen = cnt + 1

        If setStartNo < 0 Then
            setStartNo = 0
            setLen = selectPos
        End If

        strCheck = inputStr.Substring(setStartNo, setLen)

        Me.Reverse(strCheck.ToLower, outputStr)
    End Sub

    Private Sub Reverse(ByVal inputStr As String, ByRef revStr As String)
        Dim cArray() As Char
        cArray = inputStr.ToCharArray()
        Array.Reverse(cArray)
        revStr = New String(cArray)
    End Sub

    ''' <summary>
    ''' Tries each registered guide in order against the reversed text before the caret and creates
    ''' a guide for the first one that ends there, returning True; returns False when none matches
    ''' or CheckCommand suppresses it.
    ''' </summary>
    Private Function SearchReserveName(ByVal revStr As String, ByVal selectPos As Integer) As Boolean
        Dim checkFlg As Boolean = False
        Dim strCnt As Integer
        Dim curLineNo As Integer = GetLineFromCharIndex(GetFirstCharIndexOfCurrentLine())
        Dim bakStr As String = revStr

        Dim bakPos As Integer = selectPos
        For Each info As GuideInfo In m_GuideInfos
            revStr = bakStr
            selectPos = bakPos
            Select Case info.GuideMainClass
                Case 1
                    ' A MainClass 1 guide whose display text contains a space may match with one
                    ' space typed after the keyword, and a MainClass 2 guide with an opening
                    ' parenthesis after it; skipping that character also moves selectPos back so
                    ' FuncPos is the keyword's end.
                    If info.GuideInstName.Contains(" ") AndAlso revStr.StartsWith(" ") Then
                        revStr = revStr.Substring(1)
                        selectPos = selectPos - 1
                    End If
                Case 2
                    If revStr.StartsWith("(") Then
                        revStr = revStr.Substring(1)
                        selectPos = selectPos - 1
                    End If
                Case 3
                Case 4
            End Select

            Dim orgStr As String = ""
            Reverse(info.GuideName.ToLower, orgStr)

            ' Match when the reversed name is a prefix of the reversed text and either the window
            ' holds nothing else or the character before the keyword, revStr(orgStr.Length),
            ' passes CheckDivision. Text x=abs( with a MainClass 2 abs and longest name 5: after
            ' the ( is skipped the window reads sba=x, the = is a delimiter, and the guide ends at
            ' 5.
            If orgStr.Length <= revStr.Length And orgStr.Length > 0 Then
                If String.Compare(orgStr, 0, revStr, 0, orgStr.Length) = 0 Then
                    If revStr.Length = orgStr.Length Then
                        checkFlg = True
                    ElseIf revStr.Length > orgStr.Length Then
                        If Me.CheckDivision(info.GuideName, info.GuideMainClass, revStr(orgStr.Length)) = True Then
                            checkFlg = True
                        End If
                    End If

                    If checkFlg Then
                        m_CurLineNo = curLineNo
                        m_CurPosition = selectPos
                        ' Row and position are recorded before the suppression check, so
                        ' CheckComment and the scroll handlers see this match even when no guide
                        ' is created.
                        If info.GuideMainClass = 1 Or info.GuideMainClass = 4 Then
                            If CheckCommand(selectPos, info.GuideItemCount) Then
                                Return False
                            End If
                        End If

                        ' An empty list or a keyword right of the last guide adds a guide; one
                        ' left of it clears the list first; one at the same position adds nothing
                        ' but still returns True.
                        strCnt = m_guideList.Count
                        If strCnt = 0 Then
                            CreateGuide(info, selectPos)
                        ElseIf strCnt > 0 Then
                            Dim item As GuideItem
                            item = m_guideList.Item(strCnt - 1)
                            If item.FuncPos < selectPos Then
                                CreateGuide(info, selectPos)
                            ElseIf item.FuncPos > selectPos Then
                                RemoveGuide(1)
                                CreateGuide(info, selectPos)
                            End If
                        End If
                        Return True
                    End If
                End If
            End If
        Next

        Return False
    End Function


    ''' <summary>
    ''' Tab, with or without modifiers, is treated as an input key, so it is typed into the text
    ''' instead of moving focus to the next control.
    ''' </summary>
    Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean

        Dim bckKeyData As Keys = (keyData And Not Keys.Modifiers)
        If (bckKeyData = Keys.Tab) Then
            Return True
        End If

        Return MyBase.IsInputKey(keyData)

    End Function
End Class
