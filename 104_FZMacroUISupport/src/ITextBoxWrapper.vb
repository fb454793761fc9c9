''' <summary>
''' The text control an IntellisenseMenu completes in, as the menu and its items use it.
''' </summary>
Public Interface ITextBoxWrapper
    ReadOnly Property TargetControl As Control
    ReadOnly Property Text As String
    Property SelectionStart As Integer
    Property SelectionLength As Integer
    ''' <summary>Replaces the selection with text.</summary>
    Sub Paste(ByVal text As String)
    Function GetPositionFromCharIndex(ByVal index As Integer) As Point
End Interface

''' <summary>
''' ITextBoxWrapper of a TextBox (or RichTextEditor): the menu's wrapper where no WrapperNeeded handler gives one.
''' </summary>
Public Class TextBoxWrapper
    Implements ITextBoxWrapper

    Private ReadOnly m_textBox As TextBoxBase

    Public Sub New(ByVal textBox As TextBoxBase)
        m_textBox = textBox
    End Sub

    Public ReadOnly Property TargetControl As Control Implements ITextBoxWrapper.TargetControl
        Get
            Return m_textBox
        End Get
    End Property

    Public ReadOnly Property Text As String Implements ITextBoxWrapper.Text
        Get
            Return m_textBox.Text
        End Get
    End Property

    Public Property SelectionStart As Integer Implements ITextBoxWrapper.SelectionStart
        Get
            Return m_textBox.SelectionStart
        End Get
        Set(ByVal value As Integer)
            ' The caret moves with the selection's length kept (Mono's SelectionStart can stretch the selection instead).
            m_textBox.Select(value, m_textBox.SelectionLength)
        End Set
    End Property

    Public Property SelectionLength As Integer Implements ITextBoxWrapper.SelectionLength
        Get
            Return m_textBox.SelectionLength
        End Get
        Set(ByVal value As Integer)
            m_textBox.SelectionLength = value
        End Set
    End Property

    Public Sub Paste(ByVal text As String) Implements ITextBoxWrapper.Paste
        m_textBox.SelectedText = text
    End Sub

    Public Function GetPositionFromCharIndex(ByVal index As Integer) As Point Implements ITextBoxWrapper.GetPositionFromCharIndex
        Return m_textBox.GetPositionFromCharIndex(index)
    End Function
End Class
