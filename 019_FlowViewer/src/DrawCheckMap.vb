''' <summary>
''' Records flow row numbers that have been drawn so callers can ask whether a row was already
''' shown.
''' </summary>
Public Class DrawCheckMap

    Private unitlistRow As List(Of Integer)

    Public Sub New()

        unitlistRow = New List(Of Integer)

    End Sub

    ''' <summary>
    ''' ユニットが表すフロー行数を追加する.
    ''' </summary>
    ''' <param name="unitRowNo">行番号</param>
    Public Sub AddRowNo(ByVal unitRowNo As Integer)

        Me.unitlistRow.Add(unitRowNo)
    End Sub

    ''' <summary>
    ''' 指定したフロー行がすでに表示済みかを確認する.
    ''' </summary>
    ''' <param name="unitRowNo">行番号</param>
    Public Function FindUnitRowNo(ByVal unitRowNo As Integer) As Boolean

        ' Linear scan; AddRowNo does not reject duplicates, so a repeated row only lengthens the
        ' list and does not change the answer.
        For index As Integer = 0 To Me.unitlistRow.Count - 1
            If unitlistRow(index) = unitRowNo Then
                Return True
            End If
        Next

        Return False

    End Function

End Class
