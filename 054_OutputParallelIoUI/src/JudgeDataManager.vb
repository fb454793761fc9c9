' Holds sixteen judge entries keyed 0 to 15, parsed in the constructor from a newline-separated
' data text and a newline-separated title text. The read-only properties turn these entries back
' into texts. Each data line is a value followed by a lower and an upper limit, separated by
' commas. Callers edit the public dictionary by storing back modified structure copies.
Imports OutputDataSupport

Public Class JudgeDataManager
    Public Structure JudgeData
        Public DataValue As String
        Public UpperLimit As Double
        Public LowerLimit As Double
        Public Title As String
        ''' <summary>
        ''' Result is not set by the parsing here, so it stays 0.
        ''' </summary>
        Public Result As Double
    End Structure

    Public JudgeDataValues As New System.Collections.Generic.Dictionary(Of Integer, JudgeData)
    ''' <summary>
    ''' Returns one line per bit as value,lower,upper joined by CRLF. A value holding commas parses
    ''' back the same way, because ConvertData treats the last two fields as the limits.
    ''' </summary>
    Public ReadOnly Property DataValue As String
        Get
            Dim result As String

            result = ""
            For i As Integer = 0 To 15
                If i <> 0 Then
                    result = result & vbCrLf
                End If
                Dim item As JudgeData
                item = JudgeDataValues(i)
                result = result & String.Format("{0},{1},{2}", item.DataValue, item.LowerLimit, item.UpperLimit)
            Next
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Returns the values only, all sixteen joined by commas into a single line.
    ''' </summary>
    Public ReadOnly Property DataValuePreview As String
        Get
            Dim result As String

            result = ""
            For i As Integer = 0 To 15
                If i <> 0 Then
                    result = result & ","
                End If
                Dim item As JudgeData
                item = JudgeDataValues(i)
                result = result & String.Format("{0}", item.DataValue)
            Next
            Return result
        End Get
    End Property
    ''' <summary>
    ''' Returns the sixteen titles joined by CRLF, in the same line order that ConvertData reads
    ''' them.
    ''' </summary>
    Public ReadOnly Property Title As String
        Get
            Dim result As String

            result = ""
            For i As Integer = 0 To 15
                If i <> 0 Then
                    result = result & vbCrLf
                End If
                Dim item As JudgeData
                item = JudgeDataValues(i)
                result = result & item.Title
            Next
            Return result
        End Get
    End Property

    Private Sub ConvertData(dataText As String, titleValue As String)
        Dim dataList As String()
        Dim titleList As String()
        Dim dataCount As Integer
        Dim titleCount As Integer

        dataList = OutputDataSupport.Common.SplitAtNewLine(dataText)
        titleList = OutputDataSupport.Common.SplitAtNewLine(titleValue)
        dataCount = dataList.Length
        titleCount = titleList.Length

        ' Each line beyond the given count, and each missing title, gives an entry with an empty
        ' value or title and both limits 0.
        For i As Integer = 0 To 15
            Dim currentData As String = ""
            Dim currentLownVal As String = "0"
            Dim currentUppVal As String = "0"
            Dim currentTitle As String = ""
            Dim judgeDataList As String()
            Dim judgeDataCount As Integer

            If dataCount > i Then
                judgeDataList = dataList(i).Split(","c)
                judgeDataCount = judgeDataList.Length
                ' One field is a value alone; two fields add the lower limit, leaving the upper at
                ' 0. With more fields, the last two are the limits and the rest are rejoined: for
                ' example, a,b,1.5,3 gives value a,b, lower 1.5 and upper 3.
                If judgeDataCount = 1 Then
                    currentData = judgeDataList(0)
                ElseIf judgeDataCount = 2 Then
                    currentData = judgeDataList(0)
                    currentLownVal = judgeDataList(1)
                ElseIf judgeDataCount > 2 Then
                    currentData = String.Join(",", judgeDataList, 0, judgeDataList.Length - 2)
                    currentLownVal = judgeDataList(judgeDataList.Length - 2)
                    currentUppVal = judgeDataList(judgeDataList.Length - 1)
                End If
            End If

            If titleCount > i Then
                currentTitle = titleList(i)
            End If


            ' Non-numeric or empty limits fall back to 0, so CDbl always gets numeric text.
            If Not IsNumeric(currentLownVal) Then
                currentLownVal = "0"
            End If
            If Not IsNumeric(currentUppVal) Then
                currentUppVal = "0"
            End If

            ' Add throws on an existing key, so this can fill the dictionary only once, from the
            ' constructor.
            JudgeDataValues.Add(
                i,
                New JudgeData() With {
                .DataValue = currentData,
                .LowerLimit = CDbl(currentLownVal),
                .UpperLimit = CDbl(currentUppVal),
                .Title = currentTitle
                }
            )
        Next


    End Sub

    Public Sub New(_dataValue As String, _titleValue As String)
        ConvertData(_dataValue, _titleValue)
    End Sub
End Class
