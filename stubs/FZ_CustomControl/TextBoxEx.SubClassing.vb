' Stand-in for the controller SDK's control library (FZ_CustomControl): TextBoxEx's window subclassing and text area calls, as the
' macro editor (104 RichTextEditor) uses them. With DoSubClass every message of the box's window goes first to the overridable
' WndProc(hwnd, msg, wParam, lParam), whose base hands it to the text box itself.
Imports System.Reflection

Partial Public Class TextBoxEx
    Private Const WM_PAINT As Integer = &HF
    Private Shared ReadOnly s_onMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
    Private m_message As Message
    Private m_paintGraphics As Graphics

    Protected Overloads Overrides Sub WndProc(ByRef m As Message)
        If Not DoSubClass Then
            MyBase.WndProc(m)
            Return
        End If
        m_message = m
        m.Result = New IntPtr(WndProc(m.HWnd, CUInt(m.Msg), m.WParam, m.LParam))
    End Sub

    ''' <summary>The window procedure of the subclassed box; this base is the text box's own handling of the message.</summary>
    Public Overridable Overloads Function WndProc(ByVal hwnd As IntPtr, ByVal msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
        Dim m As Message = Message.Create(hwnd, CInt(msg), wParam, lParam)
        MyBase.WndProc(m)
        Return m.Result.ToInt32()
    End Function

    ''' <summary>
    ''' Starts painting the window during its WM_PAINT: the device context returned draws on the window until EndPaint. Under Mono
    ''' the box paints itself first, which also ends the paint message; what is drawn on the device context covers that.
    ''' </summary>
    Public Function BeginPaint(ByVal hwnd As IntPtr) As IntPtr
        Dim m As Message = If(m_message.Msg = WM_PAINT, m_message, Message.Create(hwnd, WM_PAINT, IntPtr.Zero, IntPtr.Zero))
        MyBase.WndProc(m)
        m_paintGraphics = Me.CreateGraphics()
        Return m_paintGraphics.GetHdc()
    End Function

    Public Sub EndPaint(ByVal hwnd As IntPtr)
        If m_paintGraphics Is Nothing Then Return
        m_paintGraphics.ReleaseHdc()
        m_paintGraphics.Dispose()
        m_paintGraphics = Nothing
    End Sub

    ''' <summary>Repaints the whole box.</summary>
    Public Sub InvalidateEx(ByVal eraseBackground As Boolean)
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Lays the text out from (left, top) of the box (the text's formatting rectangle): under Mono the margins of the box's
    ''' document, where the text, the caret and the mouse all take their positions from.
    ''' </summary>
    Public Sub SetTextArea(ByVal top As Integer, ByVal left As Integer, ByVal width As Integer, ByVal height As Integer)
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim documentField As FieldInfo = GetType(TextBoxBase).GetField("document", flags)
        Dim calculate As MethodInfo = GetType(TextBoxBase).GetMethod("CalculateDocument", flags, Nothing, Type.EmptyTypes, Nothing)
        If documentField Is Nothing OrElse calculate Is Nothing Then Return
        Dim document As Object = documentField.GetValue(Me)
        Dim leftMargin As FieldInfo = document.GetType().GetField("left_margin", flags)
        Dim topMargin As FieldInfo = document.GetType().GetField("top_margin", flags)
        If leftMargin Is Nothing OrElse topMargin Is Nothing Then Return
        leftMargin.SetValue(document, left)
        topMargin.SetValue(document, top)
        calculate.Invoke(Me, Nothing)
    End Sub

    ''' <summary>Tab stops (dialog units); the box keeps its own here.</summary>
    Public Sub SetTabStop(ByVal tabStop As Integer)
    End Sub

    ''' <summary>Start of the selection; setting it moves the selection with its length kept (Mono's text box can stretch it).</summary>
    Public Shadows Property SelectionStart As Integer
        Get
            Return MyBase.SelectionStart
        End Get
        Set(ByVal value As Integer)
            Me.Select(value, MyBase.SelectionLength)
        End Set
    End Property

    ''' <summary>Length of the selection: the selected text's (Mono's text box counts each line break in it twice).</summary>
    Public Overrides Property SelectionLength As Integer
        Get
            Return MyBase.SelectedText.Length
        End Get
        Set(ByVal value As Integer)
            MyBase.SelectionLength = value
        End Set
    End Property

    ''' <summary>Ctrl+A selects the whole text (Mono's own select-all selects nothing while the caret is on an empty last line).</summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData <> (Keys.Control Or Keys.A) OrElse Not Me.ShortcutsEnabled Then Return MyBase.ProcessCmdKey(msg, keyData)
        Me.Select(0, Me.TextLength)
        Return True
    End Function

    ''' <summary>Line (from 0) of the character at index; Mono's text box counts its lines from 1.</summary>
    Public Overrides Function GetLineFromCharIndex(ByVal index As Integer) As Integer
        Return MyBase.GetLineFromCharIndex(index) - If(s_onMono, 1, 0)
    End Function

    ''' <summary>Index of the first character of line lineNumber; -1 is the line of the caret.</summary>
    Public Shadows Function GetFirstCharIndexFromLine(ByVal lineNumber As Integer) As Integer
        If lineNumber < 0 Then Return MyBase.GetFirstCharIndexOfCurrentLine()
        Return MyBase.GetFirstCharIndexFromLine(lineNumber)
    End Function
End Class
