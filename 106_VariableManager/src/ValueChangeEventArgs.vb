''' <summary>
''' Arguments of a text entry dialog's TextValidating event: the entered value and, for a dialog that
''' also picks a variable type, that type in Tag. Setting Cancel rejects the value and keeps the dialog open.
''' </summary>
Public Class ValueChangeEventArgs
    Inherits System.ComponentModel.CancelEventArgs

    Private m_newValue As String
    Private m_tag As Object

    Public Sub New(ByVal newValue As String, ByVal tag As Object)
        m_newValue = newValue
        m_tag = tag
    End Sub

    Public ReadOnly Property NewValue() As String
        Get
            Return m_newValue
        End Get
    End Property

    Public ReadOnly Property Tag() As Object
        Get
            Return m_tag
        End Get
    End Property
End Class
