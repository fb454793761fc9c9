' Stand-in for the SDK's FZ_FormBaseXP.MLDataTable: named by 003's DictionaryTable import alias only; no member of it is used.
Public Class MLDataTable
End Class
