' Application entry point: creates the form, runs its initializer, and enters the message loop
' only if initialization returns True.
#Region "Option宣言"
Option Explicit On
Option Strict On
#End Region

#Region "Imports"
Imports System
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports System.Windows.Forms
Imports FZ_FormBase
Imports FZ_CustomControl
Imports FZ_PanDASupport
#End Region

Partial Public Class FlowViewerForm
    Inherits FZ_PanDAForm.FZ_PanDAForm
#Region "Main Function"
    <STAThread()>
    Public Shared Function Main(ByVal CmdArgs() As String) As Integer
        Dim MyForm As New FlowViewerForm
        Dim StartFlag As Boolean = MyForm.FlowViewerFormInitialize

        ' On False the form is never shown and the process exits.
        If StartFlag = True Then
            Application.Run(MyForm)
        End If

        ' Returns 0 whether or not the form ran.
        Return 0
    End Function
#End Region

End Class
