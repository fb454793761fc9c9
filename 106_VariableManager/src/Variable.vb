' Models one scoped macro variable: an upper-cased symbol name, a VariableType, a comment, an
' initial value string, per-dimension element counts and the IVariableAPI that reaches its
' storage. A scoped name such as "SC.X" is resolved as follows: GetContextAPI picks the API from
' the text before the first dot, RemoveScopeIdent strips that prefix, and VariableType extracts
' the symbol name and element counts and supplies the DefineFormat used to rebuild the key. Every
' value read or write goes through the shared GetValue and SetValue. Those reparse the scoped
' name, evaluate each element expression with the native Calculate, and call the API. CSV export
' and import flatten an array into one header row followed by one row per element.
Imports System.Text.RegularExpressions

Public Class Variable

#Region "定数"
    ''' <summary>
    ''' Passed as the option argument on every native Calculate call.
    ''' </summary>
    Private Const ConditionOptionAutoAdjust As Integer = &H10000
#End Region

#Region "外部関数"
    ''' <summary>式を評価する</summary>
    Private Declare Unicode Function Calculate Lib "FZ-VBSupport.dll" (ByVal expression As String, ByVal [option] As Integer, ByRef result As Double) As Integer

    ''' <summary>式を評価する</summary>
    Private Shared Function Calculate(ByVal expression As String, ByRef result As Double) As Boolean
        ' Upper-cases the expression and removes ASCII and full-width spaces, so "i + 1" is
        ' evaluated as "I+1". Only a native return of 0 counts as success.
        expression = expression.ToUpper()
        expression = expression.Replace(" ", "")
        expression = expression.Replace("　", "")
        Dim retValue As Integer = Calculate(expression, ConditionOptionAutoAdjust, result)
        Return retValue = 0
    End Function
#End Region

#Region "メンバー変数"
    ''' <summary>
    ''' Kept upper-cased by the constructor and the SymbolName setter; Clone copies it directly.
    ''' </summary>
    Private m_name As String = ""                       ' シンボル名
    Private m_Type As VariableType = VariableType.Integer ' 型
    Private m_comment As String = ""                    ' コメント
    Private m_initialValue As String = ""              ' 初期値
    ''' <summary>
    ''' One entry per dimension holding that dimension's element count. A non-array type has no
    ''' entries.
    ''' </summary>
    Private m_elements As List(Of Integer) = New List(Of Integer) ' 配列要素

    ''' <summary>
    ''' Taken from context.ScopeIdent at construction; the ScopedIdent setter can later change it
    ''' without touching m_context.
    ''' </summary>
    Private m_scopeIdent As String                      ' スコープ識別子
    Private m_context As IVariableAPI = Nothing         ' 変数API呼び出しコンテキスト
    ''' <summary>
    ''' Clone does not copy this flag, so a clone starts with False.
    ''' </summary>
    Private m_readOnly As Boolean = False
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Used only by Clone, which fills every copied field itself and skips the initial-value build.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' A new array variable starts with one dimension of one element, so UpdateInitialValue gives
    ''' it a single default value.
    ''' </summary>
    Friend Sub New(ByVal context As IVariableAPI, ByVal name As String, ByVal type As VariableType)
        m_context = context
        m_name = name.ToUpper
        m_Type = type
        m_scopeIdent = context.ScopeIdent
        If m_Type.IsArray Then m_elements.Add(1)
        UpdateInitialValue()
    End Sub
#End Region

#Region "プロパティ(非スコープ)"
    ''' <summary>変数の型</summary>
    Public Property Type() As VariableType
        Get
            Return m_Type
        End Get
        Set(ByVal value As VariableType)
            ' This is a reference comparison: assigning the same VariableType instance keeps the
            ' current elements and initial value.
            If value Is m_Type Then Return

            m_Type = value
            m_elements.Clear()
            ' A new type resets the shape to one dimension of 1 for arrays, or none otherwise.
            ' Either way the initial value becomes a single DefaultValue, which is what
            ' UpdateInitialValue would build for those shapes.
            If m_Type.IsArray Then m_elements.Add(1)
            m_initialValue = m_Type.DefaultValue
        End Set
    End Property

    ''' <summary>コメント</summary>
    Public Property Comment() As String
        Get
            Return m_comment
        End Get
        Set(ByVal value As String)
            m_comment = value
        End Set
    End Property

    ''' <summary>初期値</summary>
    Public Property InitialValue() As String
        Get
            Return m_initialValue
        End Get
        Set(ByVal value As String)
            m_initialValue = value
        End Set
    End Property

    ''' <summary>次元数</summary>
    Public Property Dimensition() As Integer
        Get
            Return m_elements.Count
        End Get

        Set(ByVal value As Integer)
            If value = m_elements.Count Then Return

            ' New dimensions are padded with a count of 1, and surplus dimensions are dropped from
            ' the end; [3] set to 2 becomes [3,1].
            While m_elements.Count < value
                m_elements.Add(1)
            End While
            While m_elements.Count > value
                m_elements.RemoveAt(m_elements.Count - 1)
            End While
            ' The initial value is rebuilt from scratch, so any custom initial value is lost
            ' whenever the dimension count changes.
            UpdateInitialValue()
        End Set
    End Property

    ''' <summary>
    ''' Builds the product of all counts, joined by commas, as copies of DefaultValue. Counts [2,3]
    ''' give six copies, a scalar gives one copy, and any count of 0 gives "".
    ''' </summary>
    Private Sub UpdateInitialValue()
        If Not m_Type.IsArray Then
            m_initialValue = m_Type.DefaultValue
            Return
        End If

        Dim total As Integer = 1
        For Each element As Integer In m_elements
            total *= element
        Next
        m_initialValue = ""
        For i As Integer = 0 To total - 1
            If m_initialValue <> "" Then m_initialValue &= ","
            m_initialValue &= m_Type.DefaultValue
        Next
    End Sub

    ''' <summary>配列の各次元要素数</summary>
    Public ReadOnly Property Elements() As Integer()
        Get
            ' Returns a copy, so changing the returned array leaves this variable's shape
            ' unchanged.
            Return m_elements.ToArray
        End Get
    End Property

    ''' <summary>配列要素数</summary>
    Default Public ReadOnly Property Element(ByVal index As Integer) As Integer
        Get
            ' Indexes dimensions, not values: an index at or past the dimension count throws
            ' ArgumentOutOfRangeException from the list.
            Return m_elements(index)
        End Get
    End Property

    ''' <summary>配列要素を設定する</summary>
    Public Sub SetElement(ByVal element As Integer())
        ' Replaces the whole shape with the given counts, without range checks, and then rebuilds
        ' the initial value.
        m_elements.Clear()
        For i As Integer = 0 To element.Length - 1
            m_elements.Add(element(i))
        Next
        UpdateInitialValue()
    End Sub

    ''' <summary>要素列文字列</summary>
    Public ReadOnly Property EmptyElementString() As String
        Get
            Dim tmp As String = ""
            ' Gives one comma fewer than the dimension count: three dimensions give ",,", while
            ' one dimension or a scalar gives "".
            For i As Integer = 1 To m_elements.Count - 1
                tmp &= ","
            Next
            Return tmp
        End Get
    End Property

    ''' <summary>要素列文字列</summary>
    Public ReadOnly Property ElementString() As String
        Get
            ' These are counts, not upper bounds: [2,3] gives "2,3", while IdentWithSize gives
            ' "1,2" for the same shape.
            Dim tmp As String = ""
            For Each element As Integer In m_elements
                If tmp <> "" Then
                    tmp &= "," & element.ToString
                Else
                    tmp &= element.ToString
                End If
            Next
            Return tmp
        End Get
    End Property

    ''' <summary>要素文字列一覧</summary>
    Public ReadOnly Property ElementStrings() As String()
        Get
            ' Row-major Cartesian product with the last dimension varying fastest: [2,3] gives
            ' "0,0","0,1","0,2","1,0","1,1","1,2". A scalar keeps the single seed "", so callers
            ' loop once with element "".
            Dim elems As New List(Of String)
            elems.Add("")
            For i As Integer = 0 To m_elements.Count - 1
                Dim elems2 As New List(Of String)
                For Each elem As String In elems
                    For j As Integer = 0 To m_elements(i) - 1
                        If (elem <> "") Then
                            elems2.Add(elem & "," & j.ToString)
                        Else
                            elems2.Add(j.ToString)
                        End If
                    Next
                Next
                ' Each pass replaces the list with every prefix extended by each index of
                ' dimension i; a count of 0 empties the list.
                elems.Clear()
                elems.AddRange(elems2)
            Next
            Return elems.ToArray
        End Get
    End Property

    ''' <summary>変数の値を取得する</summary>
    Public Property Value(ByVal element As String) As String
        Get
            ' Types that cannot be read return "", and so does a non-zero status from the API.
            If Not m_Type.CanGet Then Return ""
            Dim result As String = ""
            ' This goes through the shared GetValue, which reparses the scoped data text and
            ' evaluates element expressions the same way as for names supplied from outside.
            Dim res As Integer = GetValue(ScopedDataText(element), result)
            If res <> 0 Then
                result = ""
            End If
            Return result
        End Get

        Set(ByVal value As String)
            If Not m_Type.CanSet Then Return
            ' The status from SetValue is discarded, and types that cannot be written are skipped.
            Call SetValue(ScopedDataText(element), value)
        End Set
    End Property

    ''' <summary>変数の値を取得する</summary>
    Public ReadOnly Property DisplayValueString() As String
        Get
            ' An array has no single value, so both display strings are blank for array types.
            If Type.IsArray Then Return ""
            Return Value("")
        End Get
    End Property

    ''' <summary>変数の初期値を取得する</summary>
    Public ReadOnly Property DisplayInitialValueString() As String
        Get
            If Type.IsArray Then Return ""
            Return InitialValue
        End Get
    End Property

    ''' <summary>オブジェクトの複製を作成します</summary>
    Public Function Clone() As Variable
        ' The private constructor skips UpdateInitialValue; the fields are copied below, and the
        ' element counts go into the new instance's own list.
        Dim var As New Variable

        var.m_context = m_context
        var.m_name = m_name
        var.m_Type = m_Type
        var.m_scopeIdent = m_scopeIdent
        var.m_comment = m_comment
        var.m_initialValue = m_initialValue
        For i As Integer = 0 To m_elements.Count - 1
            var.m_elements.Add(m_elements(i))
        Next
        Return var
    End Function

    ''' <summary>自身の値を他の変数にコピーする</summary>
    Public Sub CopyValue(ByVal destination As Variable)
        ' This loop uses this variable's element list, so the destination is written at this
        ' variable's indices.
        For Each e As String In ElementStrings
            destination.Value(e) = Value(e)
        Next
    End Sub

    ''' <summary>自身の値を保存する</summary>
    Public Function StoreValue() As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        ' Keys are the ElementStrings entries, and a scalar stores its value under the key "".
        For Each varElement As String In ElementStrings
            result.Add(varElement, Value(varElement))
        Next
        Return result
    End Function

    ''' <summary>保存した値を復元する</summary>
    Public Sub RestoreValue(ByVal keyValue As Dictionary(Of String, String))
        For Each kv As KeyValuePair(Of String, String) In keyValue
            ' Each entry is written back through the Value setter, in the dictionary's enumeration
            ' order.
            Value(kv.Key) = kv.Value
        Next
    End Sub

#End Region

#Region "プロパティ(シンボル名・識別子関連)"

    ''' <summary>変数スコープ</summary>
    Public ReadOnly Property Scope() As String
        Get
            Return m_scopeIdent
        End Get
    End Property

    ''' <summary>変数スコープ表示名</summary>
    Public ReadOnly Property ScopeDisplayName() As String
        Get
            ' The message ident is "VarType" plus the scope, for example "VarTypeSC" or
            ' "VarTypeSY".
            Return AppFrameLib.MessageManager.GetText("VariableManager", "VarType" & m_scopeIdent)
        End Get
    End Property

    ''' <summary>変数名</summary>
    Public ReadOnly Property Name() As String
        Get
            Return Ident
        End Get
    End Property

    ''' <summary>シンボル名(角括弧なし)</summary>
    Public Property SymbolName() As String
        Get
            Return m_name
        End Get
        Friend Set(ByVal value As String)
            m_name = value.ToUpper
        End Set
    End Property

    ''' <summary>変数データ表記</summary>
    Public ReadOnly Property DataText(ByVal elem As String) As String
        Get
            ' The type's DefineFormat receives the symbol name as argument 0 and the element text
            ' as argument 1.
            Return String.Format(m_Type.DefineFormat, m_name, elem)
        End Get
    End Property

    ''' <summary>スコープ付き変数データ表記</summary>
    Public ReadOnly Property ScopedDataText(ByVal elem As String) As String
        Get
            ' Same as DataText, with the scope and a dot in front, for example "SC." followed by
            ' the formatted text.
            Return m_scopeIdent & "." & String.Format(m_Type.DefineFormat, m_name, elem)
        End Get
    End Property

    ''' <summary>スコープ付き変数厳格名表記</summary>
    Public ReadOnly Property ScopedStrictName() As String
        Get
            ' Uses the comma-only element string, so a two-dimensional variable is formatted with
            ' element text "," and a scalar with "".
            Return ScopedDataText(EmptyElementString)
        End Get
    End Property

    ''' <summary>変数識別子(予約語確認なし)</summary>
    Public ReadOnly Property Ident() As String
        Get
            Return String.Format(m_Type.DefineFormat, m_name, "")
        End Get
    End Property

    ''' <summary>要素数付き変数識別子(予約語確認なし)</summary>
    Public ReadOnly Property IdentWithSize() As String
        Get
            ' Writes the highest index of each dimension, one less than the count: [2,3] gives
            ' "1,2", and a count of 0 gives "-1".
            Dim elements As String = ""
            For Each elem As Integer In m_elements
                If (elements <> "") Then
                    elements &= "," & (elem - 1).ToString
                Else
                    elements &= (elem - 1).ToString
                End If
            Next
            Return String.Format(m_Type.DefineFormat, m_name, elements)
        End Get
    End Property

    ''' <summary>スコープ付き変数識別子</summary>
    Public Property ScopedIdent() As String
        Get
            Return m_scopeIdent & "." & Ident
        End Get
        Set(ByVal value As String)
            ' Only the scope text changes here; m_context keeps the API object it was given.
            m_scopeIdent = value
        End Set
    End Property

    ''' <summary>スコープ付き変数識別子</summary>
    Public ReadOnly Property ScopedIdentWithSize() As String
        Get
            Return m_scopeIdent & "." & IdentWithSize
        End Get
    End Property

    ''' <summary>読み取り専用</summary>
    Public Property [ReadOnly]() As Boolean
        Get
            Return m_readOnly
        End Get
        Friend Set(ByVal value As Boolean)
            m_readOnly = value
        End Set
    End Property

#End Region

#Region "スコープ付き変数操作"

    ''' <summary>変数の要素のテキスト表現を取得する</summary>
    Private Shared Function GetElementText(ByVal scopedName As String) As String
        ' The scope prefix is removed before VariableType parses the text. An Invalid type yields
        ' "", which means no element text.
        Dim removeScopeSymbol As String = RemoveScopeIdent(scopedName)
        Dim varType As VariableType = VariableType.GetTypeFromIdent(removeScopeSymbol)
        If varType = VariableType.Invalid Then
            Return ""
        Else
            Return varType.GetVarElemTextFromIdent(removeScopeSymbol)
        End If
    End Function

    ''' <summary>変数の要素のリストを取得する</summary>
    Private Shared Function GetElementList(ByVal elementText As String) As String()

        ' Splits only on commas outside parentheses, so "I+1,F(A,B)" gives "I+1" and "F(A,B)". A
        ' trailing empty segment is dropped, "" gives an empty array, and "1,,2" keeps its middle
        ' "".
        Dim result As New List(Of String)
        Dim bracketCount As Integer = 0
        Dim tmp As String = ""
        For i As Integer = 0 To elementText.Length - 1
            Select Case elementText(i)
                Case ","c
                    If bracketCount = 0 Then
                        result.Add(tmp)
                        tmp = ""
                    Else
                        tmp &= elementText(i)
                    End If
                Case "("c
                    tmp &= elementText(i)
                    bracketCount += 1
                Case ")"c
                    tmp &= elementText(i)
                    bracketCount -= 1
                Case Else
                    tmp &= elementText(i)
            End Select
        Next
        If tmp <> "" Then result.Add(tmp)

        Return result.ToArray
    End Function

    ''' <summary>変数の要素のテキストを評価する</summary>
    Private Shared Function CalculateElementText(ByVal elementText As String) As String
        Dim elements As String() = GetElementList(elementText)
        Dim result As String = ""
        For i As Integer = 0 To elements.Length - 1
            Dim ret As Double = 0
            ' An element that Calculate accepts is replaced by the numeric result; one it rejects
            ' is kept as written, so "1+1,2*3" becomes "2,6".
            If Calculate(elements(i), ret) Then
                elements(i) = ret.ToString
            End If
            result &= elements(i) & ","
        Next
        ' TrimEnd removes every trailing comma, so empty elements at the end disappear from the
        ' result.
        Return result.TrimEnd(","c)
    End Function

#End Region

#Region "スコープ付き変数"

    ''' <summary>変数の値を取得する(スコープシンボル付き)</summary>
    Public Shared Function GetValue(ByVal ScopedName As String, ByRef value As String) As Integer
        ' Any exception becomes -1. For example, an unknown scope leaves Parse returning Nothing,
        ' and the DataText call below then throws.
        Try
            Dim elementText As String = GetElementText(ScopedName)      ' 変数の要素のテキスト表現を取得する
            elementText = CalculateElementText(elementText)             ' 要素のテキストに演算を適用する
            Dim api As IVariableAPI = GetContextAPI(ScopedName)         ' スコープに対応する変数API呼び出しコンテキストを取得する
            Dim var As Variable = Parse(ScopedName)                     ' 変数を解析する
            ' Name and type come from the parsed variable, while the element text is the evaluated
            ' one; an index written as "I+1" reaches the API as its computed number.
            Dim dataText As String = var.DataText(elementText)          ' 変数データ表記を取得する
            Return api.GetValue(dataText, value)                        ' 変数の値を取得する
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>変数に値を設定する(スコープシンボル付き)</summary>
    Public Shared Function SetValue(ByVal ScopedName As String, ByVal value As String) As Integer
        Try
            Dim elementText As String = GetElementText(ScopedName)      ' 変数の要素のテキスト表現を取得する
            elementText = CalculateElementText(elementText)             ' 要素のテキストに演算を適用する
            Dim api As IVariableAPI = GetContextAPI(ScopedName)         ' スコープに対応する変数API呼び出しコンテキストを取得する
            Dim var As Variable = Parse(ScopedName)                     ' 変数を解析する
            Dim dataText As String = var.DataText(elementText)          ' 変数データ表記を取得する
            Return api.SetValue(dataText, value)                        ' 変数に値を設定する
        Catch ex As Exception
            Return -1
        End Try
    End Function

#End Region

#Region "変数名解析"

    ''' <summary>変数名を解析し、変数オブジェクトを作成する</summary>
    Public Shared Function Parse(ByVal context As IVariableAPI, ByVal identWithSize As String) As Variable
        ' 空値はnull
        If identWithSize = "" Then
            Return Nothing
        End If

        ' The type and the symbol name are both derived by VariableType from the full ident,
        ' brackets included.
        Dim type As VariableType = VariableType.GetTypeFromIdent(identWithSize)     ' 種類を解析する
        If type = VariableType.Invalid Then                                         ' 無効な種類
            Return Nothing
        End If
        Dim name As String = type.GetSymbolNameFromIdent(identWithSize)             ' シンボル名を取り出す

        Dim result As New Variable(context, name, type)                             ' 結果オブジェクト生成
        Dim element As Integer() = type.GetVarElemFromIdent(identWithSize)          ' 要素数一覧を抽出する
        ' Dimensition rebuilds the initial value for an all-ones shape. The counts are then
        ' written straight into m_elements, which does not rebuild it again, and ImportFromCsv
        ' sets InitialValue itself afterwards.
        result.Dimensition = element.Length                                         ' 要素数初期化
        For i As Integer = 0 To element.Length - 1                                  ' 要素数更新
            result.m_elements(i) = element(i)
        Next

        Return result
    End Function

    ''' <summary>変数名を解析し、変数オブジェクトを作成する(スコープシンボル付き)</summary>
    Public Shared Function Parse(ByVal scopedDefine As String) As Variable
        ' 空値はnull
        If scopedDefine = "" Then
            Return Nothing
        End If

        ' A name without a dot, or with a scope other than SC or SY, has no API, so Parse returns
        ' Nothing.
        Dim context As IVariableAPI = GetContextAPI(scopedDefine)                   ' スコープ解析
        If context Is Nothing Then Return Nothing
        Dim identWithSize As String = RemoveScopeIdent(scopedDefine)                ' 変数識別子を取得
        Return Parse(context, identWithSize)                                        ' 変数を解析してVariableオブジェクトを作成する
    End Function

    ''' <summary>スコープシンボル付き名称からスコープシンボルを取得する</summary>
    Public Shared Function GetScopeIndet(ByVal scopedName As String) As String
        ' Takes the text before the first dot, so "SC.A.B" gives "SC" even though symbol names may
        ' themselves contain dots.
        If scopedName.IndexOf("."c) < 0 Then Return ""
        Return Split(scopedName, ".")(0)
    End Function

    ''' <summary>スコープシンボル付き名称から変数API呼び出しコンテキストを取得する</summary>
    Public Shared Function GetContextAPI(ByVal scopedName As String) As IVariableAPI
        Dim scopeIdent As String = GetScopeIndet(scopedName)
        Dim context As IVariableAPI = Nothing
        ' The comparison is case-insensitive, so "sc.X" resolves the same way as "SC.X". Any other
        ' prefix leaves context as Nothing.
        Select Case scopeIdent.ToUpper
            Case SceneVariableAPI.ScopeString : context = New SceneVariableAPI
            Case SystemVariableAPI.ScopeString : context = New SystemVariableAPI
            Case Else
        End Select
        Return context
    End Function

    ''' <summary>スコープシンボル付き名称からスコープシンボルを剥がす</summary>
    Public Shared Function RemoveScopeIdent(ByVal scopedName As String) As String
        Dim scopeIndent As String = GetScopeIndet(scopedName)
        If scopeIndent = "" Then Return scopedName
        ' Removes the prefix and one dot, so "SC.ABC" gives "ABC". Any prefix is removed,
        ' including one that GetContextAPI does not recognise, such as "XX.A".
        Dim result As String = scopedName.Remove(0, scopeIndent.Length + 1)
        Return result
    End Function

#End Region

#Region "その他関数"
    ''' <summary>シンボル名をチェックする</summary>
    Public Shared Function CheckSymbolCharactors(ByVal name As String) As Boolean
        If name Is Nothing OrElse name = "" Then
            Return False
        End If
        ' The name must be ASCII: a letter first, then letters, digits, dots or underscores.
        ' "A1_b.c" passes and "1A" fails.
        Return Regex.IsMatch(name, "^[a-zA-Z][a-zA-Z0-9\._]*$")
    End Function

    ''' <summary>比較処理メソッド</summary>
    Public Shared Function CompareByNameAscend(ByVal x As Variable, ByVal y As Variable) As Integer
        ' Names are compared case-insensitively by Ident, which already includes the type's
        ' DefineFormat decoration.
        Return String.Compare(x.Name, y.Name, True)
    End Function

    ''' <summary>比較処理メソッド</summary>
    Public Shared Function CompareByNameDescend(ByVal x As Variable, ByVal y As Variable) As Integer
        Return -String.Compare(x.Name, y.Name, True)
    End Function

    ''' <summary>比較処理メソッド</summary>
    Public Shared Function CompareByTypeAscend(ByVal x As Variable, ByVal y As Variable) As Integer
        ' Type order is whatever VariableType.Compare defines, and the Descend variants negate it.
        Return VariableType.Compare(x.Type, y.Type)
    End Function

    ''' <summary>比較処理メソッド</summary>
    Public Shared Function CompareByTypeDescend(ByVal x As Variable, ByVal y As Variable) As Integer
        Return -VariableType.Compare(x.Type, y.Type)
    End Function
#End Region

#Region "CSV"

    ''' <summary>文字列表記</summary>
    Public Shared Function ExportToCsv(ByVal [var] As Variable) As String()()
        Dim result As New List(Of String())

        Dim listLine As New List(Of String)
        ' The columns are ident with size, element, comment, initial value and current value.
        listLine.Add([var].IdentWithSize)
        listLine.Add("")
        listLine.Add([var].Comment)
        ' A scalar fills all five columns on one row. An array writes a three-column header row
        ' and then one row per element.
        If Not [var].Type.IsArray Then
            listLine.Add([var].InitialValue)
            listLine.Add([var].Value(""))
            result.Add(listLine.ToArray)
        Else
            result.Add(listLine.ToArray)
            ' Element i takes the i-th comma-separated piece of the initial value; missing pieces
            ' become "".
            Dim initialValues As String() = Split([var].InitialValue, ",")
            Dim elementArray As String() = [var].ElementStrings
            For iElement As Integer = 0 To elementArray.Length - 1
                listLine.Clear()
                listLine.Add("")
                listLine.Add(elementArray(iElement))
                listLine.Add("")
                If iElement < initialValues.Length Then
                    listLine.Add(initialValues(iElement))
                Else
                    listLine.Add("")
                End If
                listLine.Add([var].Value(elementArray(iElement)))
                result.Add(listLine.ToArray)
            Next
        End If
        Return result.ToArray
    End Function

    ''' <summary>変数を作成</summary>
    ''' <exception cref="System.Exception">作成に失敗した場合</exception>
    Public Shared Function ImportFromCsv(ByVal value As String()(),
                                         ByVal lineNo As Integer,
                                         ByVal context As IVariableAPI) As Variable
        ' An ident that cannot be parsed makes result Nothing, and the next line then throws.
        Dim result As Variable = Parse(context, value(lineNo)(0))

        result.Comment = value(lineNo)(2)
        If Not result.Type.IsArray Then
            ' Any initial-value cell longer than 4095 characters aborts the import with a plain
            ' Exception.
            If value(lineNo)(3).Length > 4095 Then
                Throw New Exception
            End If
            result.InitialValue = value(lineNo)(3)
        Else
            lineNo += 1
            Dim initialValue As String = ""
            Dim itemCount As Integer = 0
            While lineNo < value.Length
                ' Element rows continue until the first row with a non-empty first column, or the
                ' end of the data.
                If value(lineNo)(0) <> "" Then Exit While
                If value(lineNo)(3).Length > 4095 Then
                    Throw New Exception
                End If
                initialValue &= value(lineNo)(3) & ","
                lineNo += 1
                itemCount += 1
            End While
            initialValue = initialValue.TrimEnd(","c)

            result.InitialValue = initialValue
            ' The number of element rows must equal the product of the parsed counts; counts [2,3]
            ' need exactly six rows.
            If result.ElementStrings.Length <> itemCount Then
                Throw New Exception
            End If
        End If

        Return result
    End Function

    ''' <summary>変数に値を設定する</summary>
    ''' <returns>値の数</returns>
    ''' <exception cref="System.Exception">設定に失敗した場合</exception>
    Public Shared Function UpdateDataFromCsv(ByVal value As String()(),
                                             ByVal lineNo As Integer,
                                             ByVal [var] As Variable) As Integer
        ' Returns the number of rows consumed: 1 for a scalar, or 1 plus the element rows for an
        ' array. Adding it to lineNo gives the next header row.
        Dim sum As Integer = 1
        If [var].Type.IsArray Then
            lineNo += 1
            While lineNo < value.Length
                If value(lineNo)(0) <> "" Then Exit While
                If value(lineNo)(4).Length > 4095 Then
                    Throw New Exception
                End If
                ' The element text from column 1 goes through the Value setter as written, so its
                ' expressions are evaluated. The rows are not checked against the variable's
                ' declared shape.
                [var].Value(value(lineNo)(1)) = value(lineNo)(4)
                lineNo += 1
                sum += 1
            End While
        Else
            If value(lineNo)(4).Length > 4095 Then
                Throw New Exception
            End If
            ' A scalar is written with element "" from the value in column 4 of its own row.
            [var].Value("") = value(lineNo)(4)
        End If
        Return sum
    End Function
#End Region

End Class
