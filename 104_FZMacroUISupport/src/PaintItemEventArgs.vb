''' <summary>
''' Carries the data for drawing one list item. Besides the graphics surface and clip rectangle
''' passed to PaintEventArgs, it exposes the text rectangle, string format and font, and whether the
''' item is selected or hovered. These extra values have Friend setters, so only code in the same
''' assembly fills them, and outside handlers read them as given.
''' </summary>
Public Class PaintItemEventArgs
    Inherits PaintEventArgs

    Public Sub New(graphics As System.Drawing.Graphics, clipRect As System.Drawing.Rectangle)
        MyBase.New(graphics, clipRect)
    End Sub

    Public Property TextRect As RectangleF
        Get
            Return m_textRect
        End Get
        Friend Set(value As RectangleF)
            m_textRect = value
        End Set
    End Property
    Private m_textRect As RectangleF

    Public Property StringFormat As StringFormat
        Get
            Return m_stringFormat
        End Get
        Friend Set(value As StringFormat)
            m_stringFormat = value
        End Set
    End Property
    Private m_stringFormat As StringFormat

    Public Property Font As Font
        Get
            Return m_font
        End Get
        Friend Set(value As Font)
            m_font = value
        End Set
    End Property
    Private m_font As Font

    Public Property IsSelected As Boolean
        Get
            Return m_isSelected
        End Get
        Friend Set(value As Boolean)
            m_isSelected = value
        End Set
    End Property
    Private m_isSelected As Boolean

    Public Property IsHovered As Boolean
        Get
            Return m_isHovered
        End Get
        Friend Set(value As Boolean)
            m_isHovered = value
        End Set
    End Property
    Private m_isHovered As Boolean

End Class
