' Nests a five-Integer structure inside the NormalForm partial class.
Imports System.Runtime.InteropServices

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Sequential layout keeps fields in declared order when marshaled, so reordering them changes
    ''' the layout.
    ''' </summary>
    <StructLayoutAttribute(LayoutKind.Sequential)> _
    Public Structure PosStruct
        Dim areaLX As Integer
        Dim areaLY As Integer
        Dim areaRX As Integer
        Dim areaRY As Integer
        Dim areaW As Integer
    End Structure
End Class
