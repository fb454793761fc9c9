' Builds the form's designer controls on construction and, on explicit disposal, releases the
' designer component container before the base form cleans up.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Dim selectIndex As Integer = 0
    Dim selectIndexM As Integer = 0
    Dim flagIndexChange As Boolean = False
    Dim updateFlag As Integer = 0

    Private _machineType As Integer = 0
    Private _unitIdent As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed cleanup runs only when disposing is true and the designer created a container.
        If (disposing AndAlso components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
