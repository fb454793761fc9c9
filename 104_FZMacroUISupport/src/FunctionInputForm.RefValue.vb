Partial Public Class FunctionInputForm

    Partial Public Class RefValue
        ''' <summary>
        ''' What a reference value refers to, by its type code (Type): unit data ("U&lt;unit&gt;.&lt;ident&gt;"), system data
        ''' ("S.&lt;section&gt;.&lt;ident&gt;"), global data ("G.&lt;ident&gt;"); Unknown where its stored text could not be read.
        ''' </summary>
        Public Enum IdentType
            Unknown = -1
            Ref = 0
            Sign = 1
            [Global] = 2
        End Enum
    End Class
End Class
