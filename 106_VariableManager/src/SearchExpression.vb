''' <summary>
''' Decides whether a string matches a small search language in which terms are joined by a space
''' (AND), '|' (OR) and '-' (NOT). Each call tokenizes the pattern, rejects a trailing NOT or a NOT
''' followed by another operator, reorders the tokens into postfix by operator priority, then
''' evaluates that postfix list with a Boolean stack. Each term is a case-insensitive substring test
''' done with Like. Any exception along the way, whether from the syntax checks, an empty stack or a
''' malformed Like pattern, becomes False in the two public functions.
''' </summary>
Public Class SearchExpression

    ''' <summary>
    ''' Runs the pattern once against an empty target and discards the result, so only whether
    ''' parsing or evaluation throws decides validity; an empty pattern counts as valid.
    ''' </summary>
    Public Shared Function CheckPattern(ByVal searchPattern As String) As Boolean
        If searchPattern = "" Then Return True

        Dim isOK As Boolean = True


        Try
            Dim rpn As New ReversePolishNotation(searchPattern)
            rpn.Evaluate("")
        Catch ex As Exception
            isOK = False
        End Try

        Return isOK
    End Function

    ''' <summary>
    ''' An empty pattern matches every target; for example, target "xABCy" with pattern "abc" is
    ''' tested against "*ABC*" and returns True.
    ''' </summary>
    Public Shared Function IsMatch(ByVal target As String, ByVal searchPattern As String) As Boolean
        If searchPattern = "" Then Return True

        Dim matched As Boolean = False


        Try
            Dim rpn As New ReversePolishNotation(searchPattern)
            matched = rpn.Evaluate(target)
        Catch ex As Exception
            matched = False
        End Try

        Return matched
    End Function


End Class


Class ReversePolishNotation

    Private m_tokenList As List(Of Token)

    Friend Sub New(ByVal expression As String)

        Dim tokenQueue As Queue(Of Token) = CreateTokenList(expression)

        For i As Integer = 0 To tokenQueue.Count - 1
            ' NOT needs a term after it, so a pattern ending in '-' is rejected; for the last
            ' token, the AndAlso on the next check then stops it from reading one past the end.
            If i = tokenQueue.Count - 1 AndAlso tokenQueue(i).IsSingleOperator Then Throw New ApplicationException("構文エラー")

            ' A NOT directly before another operator, as in "--a" or "-|a", has no term to negate.
            If tokenQueue(i).IsSingleOperator AndAlso tokenQueue(i + 1).IsOperator Then Throw New ApplicationException("構文エラー")

        Next


        m_tokenList = ConvertReversePolish(tokenQueue)
    End Sub

    ''' <summary>
    ''' Each term pushes its match result, and each operator pops its operands and pushes its own
    ''' result; too few operands makes Pop throw, as with "|a".
    ''' </summary>
    Friend Function Evaluate(ByVal target As String) As Boolean

        Dim stack As New Stack(Of Boolean)

        For Each token As Token In m_tokenList
            If Not token.IsOperator Then
                stack.Push(DirectCast(token, ExpressionToken).Evaluate(target))

            Else
                stack.Push(DirectCast(token, OperaterToken).Evaluate(stack))

            End If
        Next


        ' Any count other than one means operands and operators did not pair up; "a-b" gives
        ' postfix a b NOT and leaves two values.
        If stack.Count <> 1 Then Throw New ApplicationException("構文エラー")

        Return stack.Pop
    End Function

    ''' <summary>
    ''' Each space, '|' or '-' first flushes any pending term and then adds its operator, so
    ''' adjacent separators give adjacent operators; "abc -def" becomes abc, AND, NOT, def.
    ''' </summary>
    Private Shared Function CreateTokenList(ByVal expression As String) As Queue(Of Token)

        Dim tokenList As New Queue(Of Token)

        Dim currentToken As String = ""


        For index As Integer = 0 To expression.Length - 1
            Select Case expression(index)
                Case " "c
                    If currentToken <> "" Then
                        tokenList.Enqueue(New ExpressionToken(currentToken))
                        currentToken = ""
                    End If

                    tokenList.Enqueue(New AndToken)

                Case "|"c
                    If currentToken <> "" Then
                        tokenList.Enqueue(New ExpressionToken(currentToken))
                        currentToken = ""
                    End If

                    tokenList.Enqueue(New OrToken)

                Case "-"c
                    If currentToken <> "" Then
                        tokenList.Enqueue(New ExpressionToken(currentToken))
                        currentToken = ""
                    End If

                    tokenList.Enqueue(New NotToken)

                Case Else
                    currentToken &= expression(index)

            End Select
        Next

        ' The final term has no separator after it, so it is flushed here.
        If currentToken <> "" Then
            tokenList.Enqueue(New ExpressionToken(currentToken))
            currentToken = ""
        End If


        Return tokenList
    End Function

    ''' <summary>
    ''' Terms go straight to the output, and an incoming operator first pops only operators of
    ''' strictly higher priority (NOT 3, AND 2, OR 1); "a b|c" yields a b AND c OR, while equal
    ''' priorities never pop, so "a b c" yields a b c AND AND.
    ''' </summary>
    Private Shared Function ConvertReversePolish(ByVal tokenQueue As Queue(Of Token)) As List(Of Token)
        Dim resultTokens As New List(Of Token)
        Dim stack As New Stack(Of Token)

        Do While (tokenQueue.Count > 0)
            Dim token As Token = tokenQueue.Dequeue()

            If Not token.IsOperator Then
                resultTokens.Add(token)
            Else
                Do While stack.Count > 0 AndAlso stack.Peek.Priority > token.Priority
                    resultTokens.Add(stack.Pop)
                Loop

                stack.Push(token)
            End If
        Loop

        'スタックを評価する。
        Do While stack.Count > 0
            resultTokens.Add(stack.Pop)
        Loop


        Return resultTokens
    End Function
End Class


Class AndToken
    Inherits OperaterToken

    Public Overrides ReadOnly Property Priority() As Integer
        Get
            Return 2
        End Get
    End Property

    Public Overrides Function Evaluate(ByVal stack As Stack(Of Boolean)) As Boolean
        ' The right operand was pushed last, so it is popped first.
        Dim b As Boolean = stack.Pop
        Dim a As Boolean = stack.Pop()

        Return a And b
    End Function

    Public Overrides ReadOnly Property IsSingleOperator() As Boolean
        Get
            Return False
        End Get
    End Property
End Class

Class ExpressionToken
    Inherits Token

    Private m_expression As String = ""

    Friend Sub New(ByVal expression As String)
        ' Stars are stripped from both ends and added back, so a term always matches as a
        ' substring; "ab*" becomes "*ab*".
        m_expression = "*" & expression.Trim("*"c) & "*"
    End Sub

    ''' <summary>
    ''' Upper-casing both sides makes the test case-insensitive; other Like wildcards such as '?' or
    ''' '[...]' inside a term stay active, and a malformed one throws.
    ''' </summary>
    Public Overloads Function Evaluate(ByVal target As String) As Boolean
        'True : マッチ
        'False : マッチしない

        Return target.ToUpper Like m_expression.ToUpper()
    End Function

    Public Overrides ReadOnly Property IsOperator() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property Priority() As Integer
        Get
            ' Only operators are ever pushed on the conversion stack, so this value is never
            ' compared.
            Return -1
        End Get
    End Property

    Public Overrides ReadOnly Property IsSingleOperator() As Boolean
        Get
            Return False
        End Get
    End Property
End Class

Class NotToken
    Inherits OperaterToken

    Public Overrides ReadOnly Property Priority() As Integer
        Get
            Return 3
        End Get
    End Property

    ''' <summary>
    ''' NOT takes one operand, which is why the constructor requires a term after it.
    ''' </summary>
    Public Overrides Function Evaluate(ByVal stack As Stack(Of Boolean)) As Boolean
        Dim b As Boolean = stack.Pop

        Return Not b
    End Function

    Public Overrides ReadOnly Property IsSingleOperator() As Boolean
        Get
            Return True
        End Get
    End Property
End Class

Class OrToken
    Inherits OperaterToken

    Public Overrides Function Evaluate(ByVal stack As Stack(Of Boolean)) As Boolean
        Dim b As Boolean = stack.Pop
        Dim a As Boolean = stack.Pop

        Return a Or b
    End Function

    Public Overrides ReadOnly Property Priority() As Integer
        Get
            Return 1
        End Get
    End Property

    Public Overrides ReadOnly Property IsSingleOperator() As Boolean
        Get
            Return False
        End Get
    End Property
End Class

MustInherit Class OperaterToken
    Inherits Token

    Public Overrides ReadOnly Property IsOperator() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Each concrete operator overrides this default with its own priority.
    ''' </summary>
    Public Overrides ReadOnly Property Priority() As Integer
        Get
            Return 0
        End Get
    End Property

    Public MustOverride Function Evaluate(ByVal stack As Stack(Of Boolean)) As Boolean

End Class

''' <summary>
''' IsSingleOperator marks a one-operand operator; of the shown tokens, only NOT returns True.
''' </summary>
MustInherit Class Token
    Public MustOverride ReadOnly Property IsOperator() As Boolean
    Public MustOverride ReadOnly Property Priority() As Integer
    Public MustOverride ReadOnly Property IsSingleOperator() As Boolean
End Class
