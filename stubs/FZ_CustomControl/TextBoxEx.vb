' Stand-in for the controller SDK's control library (FZ_CustomControl): a text box; with a DataIdent it shows that unit data as text and writes it when the user leaves the box after editing, or when the code sets the text (UnitDataLink.WriteBack).
Partial Public Class TextBoxEx
    Inherits TextBox

    ''' <summary>Ident of the unit data this control shows and edits ("" for none).</summary>
    Public Property DataIdent As String = ""
    Public Property DataType As DATATYPE
    ''' <summary>Unit of the data; -1 for the unit of the form the control sits on.</summary>
    Public Property UnitNo As Integer = -1
    ''' <summary>Ident of the form text that becomes the caption ("" for none).</summary>
    Public Property TextIdent As String = ""
    ''' <summary>Image window redrawn after the user changes the value.</summary>
    Public Property RefreshWindow As Control
    ''' <summary>True: reading the unit data in UpdateTargetData raises no change event.</summary>
    Public Property StopChangeEvent As Boolean = True
    Public Property TransparentBackground As Boolean
    Public Property DoSubClass As Boolean

    Private _edited As Boolean

    ''' <summary>Shows the unit data named by DataIdent.</summary>
    Public Function UpdateTargetData() As Integer
        Dim s As String = Nothing
        If ReadString(Me, UnitNo, DataIdent, s) Then
            If StopChangeEvent Then Updating += 1
            Try
                Me.Text = s
            Finally
                If StopChangeEvent Then Updating -= 1
            End Try
            _edited = False
        End If
        Return 0
    End Function

    ''' <summary>Index of the first line shown.</summary>
    Public Function GetFirstVisibleLine() As Integer
        Return Me.GetLineFromCharIndex(Me.GetCharIndexFromPosition(New Point(1, 1)))
    End Function

    ''' <summary>Fills the scroll information of the box's vertical lines (no Windows call here).</summary>
    Public Function GetScrollInfo(ByVal hWnd As IntPtr, ByVal bar As Integer, ByRef info As SCROLLINFO) As Boolean
        Dim lineCount As Integer = Math.Max(1, Me.Lines.Length)
        Dim lineHeight As Integer = Math.Max(1, Me.Font.Height)
        info.nMin = 0
        info.nMax = lineCount - 1
        info.nPage = CUInt(Math.Max(1, Me.ClientSize.Height \ lineHeight))
        info.nPos = GetFirstVisibleLine()
        info.nTrackPos = info.nPos
        Return True
    End Function

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        If Updating > 0 Then Return
        ' What the user types is written when they leave the box; a text the form's code sets, at once.
        If Me.Focused Then
            _edited = True
        Else
            WriteBack(Me, UnitNo, DataIdent, Me.Text, RefreshWindow)
        End If
        MyBase.OnTextChanged(e)
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        If _edited Then
            WriteBack(Me, UnitNo, DataIdent, Me.Text, RefreshWindow)
            _edited = False
        End If
        MyBase.OnLeave(e)
    End Sub
End Class
