''' <summary>
''' Describes a character span in a text box wrapper's text, from Start up to but not including End,
''' and reads or replaces that span through Text.
''' </summary>
Public Class Range

    Private m_targetWrapper As ITextBoxWrapper
    Private m_start As Integer
    Private m_end As Integer

    Public Property TargetWrapper As ITextBoxWrapper
        Get
            Return m_targetWrapper
        End Get
        Private Set(ByVal value As ITextBoxWrapper)
            m_targetWrapper = value
        End Set
    End Property

    Public Property Start As Integer
        Get
            Return m_start
        End Get
        Set(ByVal value As Integer)
            m_start = value
        End Set
    End Property

    Public Property [End] As Integer
        Get
            Return m_end
        End Get
        Set(ByVal value As Integer)
            m_end = value
        End Set
    End Property

    Sub New(ByVal targetWrapper As ITextBoxWrapper)
        Me.TargetWrapper = targetWrapper
    End Sub

    Property Text() As String
        Get
            Dim baseText As String = TargetWrapper.Text

            If String.IsNullOrEmpty(baseText) Then
                Return ""
            End If

            ' Out-of-range bounds give an empty string instead of throwing: with text "abc", Start
            ' 1 and End 3 give "bc", but End 4 gives "".
            If Start >= baseText.Length Then
                Return ""
            End If

            If [End] > baseText.Length Then
                Return ""
            End If

            Return TargetWrapper.Text.Substring(Start, [End] - Start)

        End Get
        Set(ByVal value As String)

            ' Selecting the span before pasting makes the paste overwrite it; Start and End are
            ' not adjusted afterward to the new text's length.
            TargetWrapper.SelectionStart = Start
            TargetWrapper.SelectionLength = [End] - Start
            TargetWrapper.Paste(value)
        End Set
    End Property

End Class
