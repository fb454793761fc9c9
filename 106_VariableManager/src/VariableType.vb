' Models the kinds of variable a definition string can declare. The suffix after the name picks
' the kind: & for integer, # for double, $ for string and ! for variant; a doubled suffix gives
' the save form, and a trailing parenthesised index list turns the integer, double and string
' kinds into arrays. GetTypeFromIdent maps a string to one shared instance per kind. That instance
' then extracts the symbol name and array bounds, builds a name from a symbol through its format,
' checks value text and supplies a default. Instances are created only in the lazily filled shared
' properties, so = and <> compare references, and Compare orders kinds by a numeric code.
Option Strict On
Imports System.Text.RegularExpressions
Imports AppFrameLib
Public Class VariableType
#Region "Fields"
    ''' <summary>
    ''' Kind code read by Compare; the base keeps -1, so Invalid sorts first, and each nested class
    ''' sets its own value from 0 to 13 in its constructor.
    ''' </summary>
    Protected m_TypeValue As Integer = -1
    ''' <summary>
    ''' One cached instance per kind, filled on the first read of the matching shared property and
    ''' returned on every read after that; = and &lt;&gt; depend on there being one object per kind.
    ''' </summary>
    Private Shared s_invalid As VariableType = Nothing
    Private Shared s_integer As VariableType = Nothing
    Private Shared s_double As VariableType = Nothing
    Private Shared s_string As VariableType = Nothing
    Private Shared s_integerArray As VariableType = Nothing
    Private Shared s_doubleArray As VariableType = Nothing
    Private Shared s_stringArray As VariableType = Nothing
    Private Shared s_integerS As VariableType = Nothing
    Private Shared s_doubleS As VariableType = Nothing
    Private Shared s_stringS As VariableType = Nothing
    Private Shared s_integerArrayS As VariableType = Nothing
    Private Shared s_doubleArrayS As VariableType = Nothing
    Private Shared s_stringArrayS As VariableType = Nothing
    Private Shared s_variant As VariableType = Nothing
    Private Shared s_variantSave As VariableType = Nothing
#End Region
#Region "Constractor"
    ''' <summary>
    ''' Private, so only the nested kinds can derive from VariableType; Invalid is a bare base
    ''' instance.
    ''' </summary>
    Private Sub New()
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Base answers, kept by Invalid and by kinds that do not override them: not an array, not a
    ''' save kind, and both settable and readable.
    ''' </summary>
    Public Overridable ReadOnly Property IsArray() As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overridable ReadOnly Property IsSave() As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overridable ReadOnly Property CanSet() As Boolean
        Get
            Return True
        End Get
    End Property
    Public Overridable ReadOnly Property CanGet() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Empty for Invalid; each nested kind returns the text that MessageManager.GetText gives for
    ''' "VariableManager" and its own kind key.
    ''' </summary>
    Public Overridable ReadOnly Property DisplayName() As String
        Get
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Any code that turns a kind into text shows DisplayName, so Invalid shows as empty text.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Me.DisplayName
    End Function
    ''' <summary>
    ''' Returns the instance itself, so code that reads a Value member gets the kind object rather
    ''' than its text.
    ''' </summary>
    Public ReadOnly Property Value() As VariableType
        Get
            Return Me
        End Get
    End Property

    ''' <summary>
    ''' The base rejects every value text, which is what Invalid reports.
    ''' </summary>
    Public Overridable Function CanParse(ByVal valueString As String) As Boolean
        Return False
    End Function
    ''' <summary>
    ''' Composite format: {0} takes the symbol name and, for array kinds, {1} takes the index text.
    ''' The base uses the integer suffix, so Invalid builds names such as "X&amp;".
    ''' </summary>
    Public Overridable ReadOnly Property DefineFormat() As String
        Get
            Return "{0}&"
        End Get
    End Property

    Public Overridable ReadOnly Property DefaultValue() As String
        Get
            Return "0"
        End Get
    End Property
    ''' <summary>
    ''' Tests the whole string against one pattern per kind. The name part may hold only letters,
    ''' digits, underscores and dots, so the first other character must start the suffix and no
    ''' string can match two patterns; the order of the tests therefore cannot change the result.
    ''' The name may be empty. Examples: "COUNT&amp;" gives Integer, "COUNT&amp;&amp;" IntegerSave,
    ''' "VALS#(3)" DoubleArray and "T$$(2,3)" StringArraySave. A null string makes Regex.IsMatch
    ''' throw.
    ''' </summary>
    Public Shared Function GetTypeFromIdent(ByVal defineCode As String) As VariableType
        If Regex.IsMatch(defineCode, "^[a-zA-Z0-9_\.]*&$", RegexOptions.IgnoreCase) Then
            Return VariableType.[Integer]
        ElseIf Regex.IsMatch(defineCode, "^[a-zA-Z0-9_\.]*#$", RegexOptions.IgnoreCase) Then
            Return VariableType.[Double]

        ElseIf Regex.IsMatch(defineCode, "^[a-zA-Z0-9_\.]*\$$", RegexOptions.IgnoreCase) Then
            Return VariableType.[String]

        ElseIf Regex.IsMatch(defineCode, "^[a-zA-Z0-9_\.]*&\(.*\)$", RegexOptions.IgnoreCase) Then
            Return VariableType.IntegerArray

        ElseIf Regex.IsMatch(defineCode, "^[a-zA-Z0-9_\.]*#\(.*\)$", RegexOptions.IgnoreCase) Then
            Return VariableType.DoubleArray

        ElseIf Regex.IsMatch(defineCode, "^[a-zA-Z0-9_\.]*\$\(.*\)$", RegexOptions.IgnoreCase) Then
            Return VariableType.StringArray

        ElseIf Regex.IsMatch(defineCode, "^[a-zA-Z0-9_\.]*&&$", RegexOptions.IgnoreCase) Then
            Return VariableType.IntegerSave

        ElseIf Regex.IsMatch(defineCode, "^[a-zA-Z0-9_\.]*##$", RegexOptions.IgnoreCase) Then
            Return VariableType.DoubleSave

        ElseIf Regex.IsMatch(defineCode, "^[a-zA-Z0-9_\.]*\$\$$", RegexOptions.IgnoreCase) Then
            Return VariableType.StringSave


        ElseIf Regex.IsMatch(defineCode, "^[a-zA-Z0-9_\.]*&&\(.*\)$", RegexOptions.IgnoreCase) Then
            Return VariableType.IntegerArraySave

        ElseIf Regex.IsMatch(defineCode, "^[a-zA-Z0-9_\.]*##\(.*\)$", RegexOptions.IgnoreCase) Then
            Return VariableType.DoubleArraySave

        ElseIf Regex.IsMatch(defineCode, "^[a-zA-Z0-9_\.]*\$\$\(.*\)$", RegexOptions.IgnoreCase) Then
            Return VariableType.StringArraySave

        ElseIf Regex.IsMatch(defineCode, "^[a-zA-Z0-9_\.]*\!$", RegexOptions.IgnoreCase) Then
            Return VariableType.[Variant]

        ElseIf Regex.IsMatch(defineCode, "^[a-zA-Z0-9_\.]*\!\!$", RegexOptions.IgnoreCase) Then
            Return VariableType.VariantSave

        End If
        ' Also reached for empty text, since every pattern requires a suffix character, and for
        ' names with other characters, such as "A-B&".
        Return VariableType.Invalid

    End Function
    ''' <summary>
    ''' Base form, used by Invalid: takes everything before a final &amp; with a greedy group, so
    ''' "A&amp;&amp;" gives "A&amp;". Text that does not end in &amp; fails to match and gives empty
    ''' text.
    ''' </summary>
    Public Overridable Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
        Return Regex.Match(defineCode, "^(.*)&$", RegexOptions.IgnoreCase).Groups(1).Value
    End Function
    ''' <summary>
    ''' Upper-cases the symbol by the current culture and passes empty index text, so "count"
    ''' becomes "COUNT&amp;" for Integer and "COUNT&amp;()" for IntegerArray. GetTypeFromIdent maps
    ''' the latter back to IntegerArray because its index pattern accepts an empty list. A null
    ''' symbol throws on ToUpper.
    ''' </summary>
    Public Overridable Function SymbolNameToVariableName(ByVal symbolName As String) As String
        Return String.Format(Me.DefineFormat, symbolName.ToUpper, "")
    End Function
    ''' <summary>
    ''' Non-array kinds have no bounds, so the base returns an empty array; the array kinds override
    ''' this and GetVarElemTextFromIdent.
    ''' </summary>
    Public Overridable Function GetVarElemFromIdent(ByVal defineCode As String) As Integer()
        Return New Integer() {}
    End Function
    Public Overridable Function GetVarElemTextFromIdent(ByVal defineCode As String) As String
        Return ""
    End Function

    ''' <summary>
    ''' Orders kinds by code, so it fits a Comparison(Of VariableType) for sorting. The codes place
    ''' each save kind right after its plain kind: Integer 0, IntegerSave 1, Double 2 and so on up
    ''' to VariantSave 13. For example, Compare(Double, IntegerArray) is 2 - 6 = -4. Both arguments
    ''' must be non-null.
    ''' </summary>
    Public Shared Function Compare(ByVal x As VariableType, ByVal y As VariableType) As Integer
        Return x.m_TypeValue - y.m_TypeValue
    End Function

#End Region

#Region "Enum"

    Public Shared ReadOnly Property Invalid() As VariableType
        Get
            If (s_invalid Is Nothing) Then
                s_invalid = New VariableType
            End If
            Return s_invalid
        End Get
    End Property
    ''' <summary>
    ''' Each kind property follows this pattern: the field is filled on the first read and then
    ''' returned unchanged, so repeated reads give the identical object that = compares.
    ''' </summary>
    Public Shared ReadOnly Property [Integer]() As VariableType
        Get
            If (s_integer Is Nothing) Then
                s_integer = New VarTypeInteger
            End If
            Return s_integer
        End Get
    End Property
    Public Shared ReadOnly Property [Double]() As VariableType
        Get
            If (s_double Is Nothing) Then
                s_double = New VarTypeDouble
            End If
            Return s_double
        End Get
    End Property
    Public Shared ReadOnly Property [String]() As VariableType
        Get
            If (s_string Is Nothing) Then
                s_string = New VarTypeString
            End If
            Return s_string
        End Get
    End Property
    Public Shared ReadOnly Property IntegerArray() As VariableType
        Get
            If (s_integerArray Is Nothing) Then
                s_integerArray = New VarTypeIntegerArray
            End If
            Return s_integerArray
        End Get
    End Property

    Public Shared ReadOnly Property DoubleArray() As VariableType
        Get
            If (s_doubleArray Is Nothing) Then
                s_doubleArray = New VarTypeDoubleArray
            End If
            Return s_doubleArray
        End Get
    End Property

    Public Shared ReadOnly Property StringArray() As VariableType
        Get
            If (s_stringArray Is Nothing) Then
                s_stringArray = New VarTypeStringArray
            End If
            Return s_stringArray
        End Get
    End Property

    ''' <summary>
    ''' Save kinds are singletons separate from their plain kinds, so IntegerSave = Integer is
    ''' False.
    ''' </summary>
    Public Shared ReadOnly Property IntegerSave() As VariableType
        Get
            If (s_integerS Is Nothing) Then
                s_integerS = New VarTypeIntegerSave
            End If
            Return s_integerS
        End Get
    End Property
    Public Shared ReadOnly Property DoubleSave() As VariableType
        Get
            If (s_doubleS Is Nothing) Then
                s_doubleS = New VarTypeDoubleSave
            End If
            Return s_doubleS
        End Get
    End Property
    Public Shared ReadOnly Property StringSave() As VariableType
        Get
            If (s_stringS Is Nothing) Then
                s_stringS = New VarTypeStringSave
            End If
            Return s_stringS
        End Get
    End Property
    Public Shared ReadOnly Property IntegerArraySave() As VariableType
        Get
            If (s_integerArrayS Is Nothing) Then
                s_integerArrayS = New VarTypeIntegerArraySave
            End If
            Return s_integerArrayS
        End Get
    End Property

    Public Shared ReadOnly Property DoubleArraySave() As VariableType
        Get
            If (s_doubleArrayS Is Nothing) Then
                s_doubleArrayS = New VarTypeDoubleArraySave
            End If
            Return s_doubleArrayS
        End Get
    End Property

    Public Shared ReadOnly Property StringArraySave() As VariableType
        Get
            If (s_stringArrayS Is Nothing) Then
                s_stringArrayS = New VarTypeStringArraySave
            End If
            Return s_stringArrayS
        End Get
    End Property
    Public Shared ReadOnly Property [Variant]() As VariableType
        Get
            If (s_variant Is Nothing) Then
                s_variant = New VarTypeVariant
            End If
            Return s_variant
        End Get
    End Property
    Public Shared ReadOnly Property VariantSave() As VariableType
        Get
            If (s_variantSave Is Nothing) Then
                s_variantSave = New VarTypeVariantSave
            End If
            Return s_variantSave
        End Get
    End Property

    ''' <summary>
    ''' Reference comparison, which gives the right answer only because each kind has one instance;
    ''' Nothing = Nothing is True.
    ''' </summary>
    Public Shared Operator =(ByVal c1 As VariableType, ByVal c2 As VariableType) As Boolean
        Return c1 Is c2
    End Operator
    Public Shared Operator <>(ByVal c1 As VariableType, ByVal c2 As VariableType) As Boolean
        Return Not (c1 Is c2)
    End Operator

#End Region

#Region "Classes"
    ''' <summary>
    ''' Plain integer kind: suffix &amp;, code 0.
    ''' </summary>
    Protected Class VarTypeInteger
        Inherits VariableType
        ''' <summary>
        ''' Friend inside a Protected nested class, so only code within VariableType or its
        ''' subclasses reaches it.
        ''' </summary>
        Friend Sub New()
            Me.m_TypeValue = 0
        End Sub
        Public Overrides ReadOnly Property IsArray() As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return MessageManager.GetText("VariableManager", "Integer")
            End Get
        End Property

        ''' <summary>
        ''' Accepts only what Integer.TryParse accepts under the current culture and discards the
        ''' number: " -7 " passes, while "1.5" and "2147483648", which is too large for Int32, fail.
        ''' </summary>
        Public Overrides Function CanParse(ByVal valueString As String) As Boolean
            Dim value As Integer = 0
            Return Integer.TryParse(valueString, value)
        End Function
        Public Overrides ReadOnly Property DefineFormat() As String
            Get
                Return "{0}&"
            End Get
        End Property

        Public Overrides ReadOnly Property DefaultValue() As String
            Get
                Return "0"
            End Get
        End Property
        ''' <summary>
        ''' Although the quantifier is lazy, the $ anchor makes the group run to the last &amp;, so
        ''' "COUNT&amp;&amp;" would give "COUNT&amp;". Call this only on text that GetTypeFromIdent
        ''' classed as Integer.
        ''' </summary>
        Public Overrides Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^(.*?)&$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function
    End Class
    ''' <summary>
    ''' Double kind: suffix #, code 2.
    ''' </summary>
    Protected Class VarTypeDouble
        Inherits VariableType
        Friend Sub New()
            Me.m_TypeValue = 2
        End Sub
        Public Overrides ReadOnly Property IsArray() As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return MessageManager.GetText("VariableManager", "Double")
            End Get
        End Property

        ''' <summary>
        ''' Default Double.TryParse styles accept exponents such as "1.5e3" and group separators, so
        ''' the accepted text depends on the current culture.
        ''' </summary>
        Public Overrides Function CanParse(ByVal valueString As String) As Boolean
            Dim value As Double = 0.0
            Return Double.TryParse(valueString, value)
        End Function

        Public Overrides ReadOnly Property DefineFormat() As String
            Get
                Return "{0}#"
            End Get
        End Property
        Public Overrides ReadOnly Property DefaultValue() As String
            Get
                Return "0"
            End Get
        End Property

        Public Overrides Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^(.*?)#$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

    End Class
    ''' <summary>
    ''' String kind: suffix $, code 4, empty default.
    ''' </summary>
    Protected Class VarTypeString
        Inherits VariableType
        Friend Sub New()
            Me.m_TypeValue = 4
        End Sub
        Public Overrides ReadOnly Property IsArray() As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return MessageManager.GetText("VariableManager", "String")
            End Get
        End Property

        ''' <summary>
        ''' Nothing is parsed, so all text passes, null included.
        ''' </summary>
        Public Overrides Function CanParse(ByVal valueString As String) As Boolean
            Return True
        End Function
        Public Overrides ReadOnly Property DefineFormat() As String
            Get
                Return "{0}$"
            End Get
        End Property
        Public Overrides ReadOnly Property DefaultValue() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' The $ is escaped because an unescaped $ is the end anchor; "NAME$" gives "NAME".
        ''' </summary>
        Public Overrides Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^(.*?)\$$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

    End Class
    ''' <summary>
    ''' Integer array kind: suffix &amp; plus an index list, code 6.
    ''' </summary>
    Protected Class VarTypeIntegerArray
        Inherits VariableType
        Friend Sub New()
            Me.m_TypeValue = 6
        End Sub

        Public Overrides ReadOnly Property IsArray() As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return MessageManager.GetText("VariableManager", "IntegerArray")
            End Get
        End Property

        ''' <summary>
        ''' Checks one element value, not the list: "1,2" fails because the default integer style
        ''' allows no group separators.
        ''' </summary>
        Public Overrides Function CanParse(ByVal valueString As String) As Boolean
            Dim value As Integer = 0
            Return Integer.TryParse(valueString, value)
        End Function
        Public Overrides ReadOnly Property DefineFormat() As String
            Get
                Return "{0}&({1})"
            End Get
        End Property
        Public Overrides ReadOnly Property DefaultValue() As String
            Get
                Return "0"
            End Get
        End Property
        ''' <summary>
        ''' The lazy group stops at the first "&amp;(", so "A&amp;(1)&amp;(2)" gives "A", where a
        ''' greedy group would give "A&amp;(1)".
        ''' </summary>
        Public Overrides Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^(.*?)&\(.*\)$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

        ''' <summary>
        ''' Takes the text between the first "&amp;(" and the final ")", splits it on commas and
        ''' adds one to each parsed number, so "A&amp;(3,4)" gives {4, 5}. For "A&amp;()" the (.+)
        ''' group fails, Split returns one empty element, and the result is {1}.
        ''' </summary>
        Public Overrides Function GetVarElemFromIdent(ByVal defineCode As String) As Integer()
            Dim elemText As String = Regex.Match(defineCode, "^.*?&\((.+)\)$", RegexOptions.IgnoreCase).Groups(1).Value
            Dim elems As String() = Split(elemText, ",")
            Dim result(elems.Length - 1) As Integer

            For i As Integer = 0 To elems.Length - 1
                Dim vi As Integer = 0
                ' The return value is ignored. A failed parse leaves vi at 0, so that entry
                ' becomes 1, and spaces around a number, as in " 4", still parse.
                Integer.TryParse(elems(i), vi)
                result(i) = vi + 1
            Next
            Return result
        End Function
        ''' <summary>
        ''' Returns the index text unparsed: "A&amp;(3, 4)" gives "3, 4", and "A&amp;()" gives empty
        ''' text.
        ''' </summary>
        Public Overrides Function GetVarElemTextFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^.*?&\((.*)\)$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

    End Class
    ''' <summary>
    ''' Double array kind: suffix # plus an index list, code 8.
    ''' </summary>
    Protected Class VarTypeDoubleArray
        Inherits VariableType
        Friend Sub New()
            Me.m_TypeValue = 8
        End Sub
        Public Overrides ReadOnly Property IsArray() As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return MessageManager.GetText("VariableManager", "DoubleArray")
            End Get
        End Property

        Public Overrides Function CanParse(ByVal valueString As String) As Boolean
            Dim value As Double = 0.0
            Return Double.TryParse(valueString, value)
        End Function

        Public Overrides ReadOnly Property DefineFormat() As String
            Get
                Return "{0}#({1})"
            End Get
        End Property
        Public Overrides ReadOnly Property DefaultValue() As String
            Get
                Return "0"
            End Get
        End Property
        Public Overrides Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^(.*?)#\(.*\)$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

        ''' <summary>
        ''' Bounds are parsed as integers even though the elements are doubles, so "V#(2.5)" gives
        ''' {1}: "2.5" fails, counts as 0 and gets one added.
        ''' </summary>
        Public Overrides Function GetVarElemFromIdent(ByVal defineCode As String) As Integer()
            Dim elemText As String = Regex.Match(defineCode, "^.*?#\((.+)\)$", RegexOptions.IgnoreCase).Groups(1).Value
            Dim elems As String() = Split(elemText, ",")
            Dim result(elems.Length - 1) As Integer

            For i As Integer = 0 To elems.Length - 1
                Dim vi As Integer = 0
                Integer.TryParse(elems(i), vi)
                result(i) = vi + 1
            Next
            Return result
        End Function
        Public Overrides Function GetVarElemTextFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^.*?#\((.*)\)$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function
    End Class
    ''' <summary>
    ''' String array kind: suffix $ plus an index list, code 10; any element text is valid.
    ''' </summary>
    Protected Class VarTypeStringArray
        Inherits VariableType
        Friend Sub New()
            Me.m_TypeValue = 10
        End Sub
        Public Overrides ReadOnly Property IsArray() As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return MessageManager.GetText("VariableManager", "StringArray")
            End Get
        End Property

        Public Overrides Function CanParse(ByVal valueString As String) As Boolean
            Return True
        End Function
        Public Overrides ReadOnly Property DefineFormat() As String
            Get
                Return "{0}$({1})"
            End Get
        End Property
        Public Overrides ReadOnly Property DefaultValue() As String
            Get
                Return ""
            End Get
        End Property
        Public Overrides Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^(.*?)\$\(.*\)$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

        ''' <summary>
        ''' Follows the same bound rule as the other array kinds: "S$(9,0)" gives {10, 1}.
        ''' </summary>
        Public Overrides Function GetVarElemFromIdent(ByVal defineCode As String) As Integer()
            Dim elemText As String = Regex.Match(defineCode, "^.*?\$\((.+)\)$", RegexOptions.IgnoreCase).Groups(1).Value
            Dim elems As String() = Split(elemText, ",")
            Dim result(elems.Length - 1) As Integer

            For i As Integer = 0 To elems.Length - 1
                Dim vi As Integer = 0
                Integer.TryParse(elems(i), vi)
                result(i) = vi + 1
            Next
            Return result
        End Function
        Public Overrides Function GetVarElemTextFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^.*?\$\((.*)\)$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

    End Class
    ''' <summary>
    ''' Save form of Integer: suffix &amp;&amp;, code 1; parsing and the default match the plain
    ''' kind.
    ''' </summary>
    Protected Class VarTypeIntegerSave
        Inherits VariableType
        Friend Sub New()
            Me.m_TypeValue = 1
        End Sub
        Public Overrides ReadOnly Property IsArray() As Boolean
            Get
                Return False
            End Get
        End Property
        ''' <summary>
        ''' Besides the suffix and display name, IsSave is what separates this kind from Integer.
        ''' </summary>
        Public Overrides ReadOnly Property IsSave() As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return MessageManager.GetText("VariableManager", "IntegerSave")
            End Get
        End Property

        Public Overrides Function CanParse(ByVal valueString As String) As Boolean
            Dim value As Integer = 0
            Return Integer.TryParse(valueString, value)
        End Function
        Public Overrides ReadOnly Property DefineFormat() As String
            Get
                Return "{0}&&"
            End Get
        End Property
        Public Overrides ReadOnly Property DefaultValue() As String
            Get
                Return "0"
            End Get
        End Property
        ''' <summary>
        ''' Takes the greedy group before the final "&amp;&amp;": "TOTAL&amp;&amp;" gives "TOTAL",
        ''' while "TOTAL&amp;" fails and gives empty text.
        ''' </summary>
        Public Overrides Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^(.*)&&$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

    End Class
    ''' <summary>
    ''' Save form of Double: suffix ##, code 3.
    ''' </summary>
    Protected Class VarTypeDoubleSave
        Inherits VariableType
        Friend Sub New()
            Me.m_TypeValue = 3
        End Sub
        Public Overrides ReadOnly Property IsArray() As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides ReadOnly Property IsSave() As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return MessageManager.GetText("VariableManager", "DoubleSave")
            End Get
        End Property

        Public Overrides Function CanParse(ByVal valueString As String) As Boolean
            Dim value As Double = 0.0
            Return Double.TryParse(valueString, value)
        End Function
        Public Overrides ReadOnly Property DefineFormat() As String
            Get
                Return "{0}##"
            End Get
        End Property
        Public Overrides ReadOnly Property DefaultValue() As String
            Get
                Return "0"
            End Get
        End Property
        ''' <summary>
        ''' "SUM##" gives "SUM"; text with a single # does not match.
        ''' </summary>
        Public Overrides Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^(.*)##$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

    End Class
    ''' <summary>
    ''' Save form of String: suffix $$, code 5, empty default.
    ''' </summary>
    Protected Class VarTypeStringSave
        Inherits VariableType
        Friend Sub New()
            Me.m_TypeValue = 5
        End Sub
        Public Overrides ReadOnly Property IsArray() As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides ReadOnly Property IsSave() As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return MessageManager.GetText("VariableManager", "StringSave")
            End Get
        End Property

        Public Overrides Function CanParse(ByVal valueString As String) As Boolean
            Return True
        End Function
        Public Overrides ReadOnly Property DefineFormat() As String
            Get
                Return "{0}$$"
            End Get
        End Property
        Public Overrides ReadOnly Property DefaultValue() As String
            Get
                Return ""
            End Get
        End Property
        Public Overrides Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^(.*)\$\$$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

    End Class
    ''' <summary>
    ''' Save form of IntegerArray: suffix &amp;&amp; plus an index list, code 7.
    ''' </summary>
    Protected Class VarTypeIntegerArraySave
        Inherits VariableType
        Friend Sub New()
            Me.m_TypeValue = 7
        End Sub
        Public Overrides ReadOnly Property IsArray() As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property IsSave() As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return MessageManager.GetText("VariableManager", "IntegerArraySave")
            End Get
        End Property

        Public Overrides Function CanParse(ByVal valueString As String) As Boolean
            Dim value As Integer = 0
            Return Integer.TryParse(valueString, value)
        End Function
        Public Overrides ReadOnly Property DefineFormat() As String
            Get
                Return "{0}&&({1})"
            End Get
        End Property
        Public Overrides ReadOnly Property DefaultValue() As String
            Get
                Return "0"
            End Get
        End Property
        ''' <summary>
        ''' The lazy group stops before the first "&amp;&amp;(": "A&amp;&amp;(4)" gives "A".
        ''' </summary>
        Public Overrides Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^(.*?)&&\(.*\)$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

        ''' <summary>
        ''' This group allows an empty list, but "A&amp;&amp;()" still gives {1}: the empty text
        ''' splits to one empty element, which fails to parse and becomes 0 + 1.
        ''' </summary>
        Public Overrides Function GetVarElemFromIdent(ByVal defineCode As String) As Integer()
            Dim elemText As String = Regex.Match(defineCode, "^.*?&&\((.*)\)$", RegexOptions.IgnoreCase).Groups(1).Value
            Dim elems As String() = Split(elemText, ",")
            Dim result(elems.Length - 1) As Integer

            For i As Integer = 0 To elems.Length - 1
                Dim vi As Integer = 0
                Integer.TryParse(elems(i), vi)
                result(i) = vi + 1
            Next
            Return result
        End Function
        Public Overrides Function GetVarElemTextFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^.*?&&\((.*)\)$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

    End Class
    ''' <summary>
    ''' Save form of DoubleArray: suffix ## plus an index list, code 9.
    ''' </summary>
    Protected Class VarTypeDoubleArraySave
        Inherits VariableType
        Friend Sub New()
            Me.m_TypeValue = 9
        End Sub
        Public Overrides ReadOnly Property IsArray() As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property IsSave() As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return MessageManager.GetText("VariableManager", "DoubleArraySave")
            End Get
        End Property

        Public Overrides Function CanParse(ByVal valueString As String) As Boolean
            Dim value As Double = 0.0
            Return Double.TryParse(valueString, value)
        End Function
        Public Overrides ReadOnly Property DefineFormat() As String
            Get
                Return "{0}##({1})"
            End Get
        End Property
        Public Overrides ReadOnly Property DefaultValue() As String
            Get
                Return "0"
            End Get
        End Property
        Public Overrides Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^(.*?)##\(.*\)$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

        ''' <summary>
        ''' Bounds are integers plus one here as well: "D##(1,2)" gives {2, 3}.
        ''' </summary>
        Public Overrides Function GetVarElemFromIdent(ByVal defineCode As String) As Integer()
            Dim elemText As String = Regex.Match(defineCode, "^.*?##\((.+)\)$", RegexOptions.IgnoreCase).Groups(1).Value
            Dim elems As String() = Split(elemText, ",")
            Dim result(elems.Length - 1) As Integer

            For i As Integer = 0 To elems.Length - 1
                Dim vi As Integer = 0
                Integer.TryParse(elems(i), vi)
                result(i) = vi + 1
            Next
            Return result
        End Function
        Public Overrides Function GetVarElemTextFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^.*?##\((.*)\)$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

    End Class
    ''' <summary>
    ''' Save form of StringArray: suffix $$ plus an index list, code 11.
    ''' </summary>
    Protected Class VarTypeStringArraySave
        Inherits VariableType
        Friend Sub New()
            Me.m_TypeValue = 11
        End Sub
        Public Overrides ReadOnly Property IsArray() As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property IsSave() As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return MessageManager.GetText("VariableManager", "StringArraySave")
            End Get
        End Property

        Public Overrides Function CanParse(ByVal valueString As String) As Boolean
            Return True
        End Function
        Public Overrides ReadOnly Property DefineFormat() As String
            Get
                Return "{0}$$({1})"
            End Get
        End Property
        Public Overrides ReadOnly Property DefaultValue() As String
            Get
                Return ""
            End Get
        End Property
        Public Overrides Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^(.*?)\$\$\(.*\)$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

        ''' <summary>
        ''' "S$$( 2 ,N)" gives {3, 1}: " 2 " parses despite its spaces, and "N" fails, so it counts
        ''' as 0.
        ''' </summary>
        Public Overrides Function GetVarElemFromIdent(ByVal defineCode As String) As Integer()
            Dim elemText As String = Regex.Match(defineCode, "^.*?\$\$\((.+)\)$", RegexOptions.IgnoreCase).Groups(1).Value
            Dim elems As String() = Split(elemText, ",")
            Dim result(elems.Length - 1) As Integer

            For i As Integer = 0 To elems.Length - 1
                Dim vi As Integer = 0
                Integer.TryParse(elems(i), vi)
                result(i) = vi + 1
            Next
            Return result
        End Function
        Public Overrides Function GetVarElemTextFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^.*?\$\$\((.*)\)$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

    End Class

    ''' <summary>
    ''' Variant kind: suffix !, code 12. It is not an array, it accepts no value text, and CanSet
    ''' and CanGet are both False.
    ''' </summary>
    Protected Class VarTypeVariant
        Inherits VariableType
        Friend Sub New()
            Me.m_TypeValue = 12
        End Sub
        Public Overrides ReadOnly Property IsArray() As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return MessageManager.GetText("VariableManager", "Variant")
            End Get
        End Property

        Public Overrides Function CanParse(ByVal valueString As String) As Boolean
            Return False
        End Function
        Public Overrides ReadOnly Property DefineFormat() As String
            Get
                Return "{0}!"
            End Get
        End Property
        Public Overrides ReadOnly Property DefaultValue() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' "OBJ!" gives "OBJ", while "OBJ!!" would give "OBJ!".
        ''' </summary>
        Public Overrides Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^(.*?)\!$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

        ''' <summary>
        ''' Only Variant and VariantSave override the base True.
        ''' </summary>
        Public Overrides ReadOnly Property CanSet() As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides ReadOnly Property CanGet() As Boolean
            Get
                Return False
            End Get
        End Property

    End Class
    ''' <summary>
    ''' Variant with the doubled suffix !!, code 13; like Variant, it accepts no value text and can
    ''' be neither set nor read.
    ''' </summary>
    Protected Class VarTypeVariantSave
        Inherits VariableType
        Friend Sub New()
            Me.m_TypeValue = 13
        End Sub
        Public Overrides ReadOnly Property IsArray() As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return MessageManager.GetText("VariableManager", "VariantSave")
            End Get
        End Property

        Public Overrides Function CanParse(ByVal valueString As String) As Boolean
            Return False
        End Function
        Public Overrides ReadOnly Property DefineFormat() As String
            Get
                Return "{0}!!"
            End Get
        End Property
        Public Overrides ReadOnly Property DefaultValue() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' "OBJ!!" gives "OBJ"; text with a single ! does not match and gives empty text.
        ''' </summary>
        Public Overrides Function GetSymbolNameFromIdent(ByVal defineCode As String) As String
            Return Regex.Match(defineCode, "^(.*?)\!\!$", RegexOptions.IgnoreCase).Groups(1).Value
        End Function
        Public Overrides ReadOnly Property CanSet() As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides ReadOnly Property CanGet() As Boolean
            Get
                Return False
            End Get
        End Property

    End Class
#End Region
End Class
