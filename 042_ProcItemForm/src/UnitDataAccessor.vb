Imports System.Runtime.CompilerServices

Namespace Global
    ''' <summary>
    ''' The setup screens call the unit data properties of ProcItemForm in accessor form
    ''' (get_UnitDataN(ident), set_UnitDataN(ident, value)); these forward to the properties.
    ''' </summary>
    Public Module UnitDataAccessor
        <Extension()>
        Public Function get_UnitDataN(ByVal form As ProcItemForm.ProcItemForm, ByVal dataIdent As String) As Double
            Return form.UnitDataN(dataIdent)
        End Function

        <Extension()>
        Public Sub set_UnitDataN(ByVal form As ProcItemForm.ProcItemForm, ByVal dataIdent As String, ByVal value As Double)
            form.UnitDataN(dataIdent) = value
        End Sub

        <Extension()>
        Public Function get_UnitDataS(ByVal form As ProcItemForm.ProcItemForm, ByVal dataIdent As String) As String
            Return form.UnitDataS(dataIdent)
        End Function

        <Extension()>
        Public Sub set_UnitDataS(ByVal form As ProcItemForm.ProcItemForm, ByVal dataIdent As String, ByVal value As String)
            form.UnitDataS(dataIdent) = value
        End Sub
    End Module
End Namespace
