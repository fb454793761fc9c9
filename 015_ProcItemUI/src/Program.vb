' Opens a unit setup window. It asks the setup routine which kind of UI to show, checks access
' with an optional login, runs the chosen form, and then ends the setup. Mode 0 builds a property
' form through a presenter. For template units, mode 0 also reads the unit's editable scene data
' before the form runs and writes that text back under the same key afterwards. Mode 1 loads a
' NonstopForm type by reflection from an assembly named after the UI ident. Unhandled exceptions
' show an error dialog and then end the application.
Option Strict Off
Option Explicit On 

Imports System.Runtime.InteropServices
Imports System.Reflection
Module Program
    Const SECURITY_IDENT As String = "NormalForm"
    Const SECURITY_IDENT2 As String = "NonstopForm"
    
    Declare Sub DisableProcessWindowsGhosting Lib "user32" ()

    ''' <summary>
    ''' This stays Nothing when login is cancelled, when the setup result is neither 0 nor 1, or
    ''' when creating the nonstop form fails. In those cases no message loop runs, but the setup is
    ''' still ended.
    ''' </summary>
    Private s_form As System.Windows.Forms.Form = Nothing
    Private s_checked As Boolean = False

    Public Sub Main()
        System.Windows.Forms.Application.EnableVisualStyles()
        ' Keeps Windows from swapping a busy window for a ghost window.
        DisableProcessWindowsGhosting()
        AddHandler System.Windows.Forms.Application.ThreadException, AddressOf Application_ThreadException
        AddHandler System.AppDomain.CurrentDomain.UnhandledException, AddressOf CurrentDomain_UnhandledException
        ' CatchException sends UI-thread exceptions to Application_ThreadException instead of
        ' letting them reach the domain-level handler.
        System.Windows.Forms.Application.SetUnhandledExceptionMode(System.Windows.Forms.UnhandledExceptionMode.CatchException)

        ' 0 selects the property form and 1 selects the nonstop form. Any other value shows
        ' nothing.
        Dim ret As Integer = ProcItemForm.Initialize.BeginSetupUnit()
        Dim unitNo As Integer = ProcItemForm.Initialize.unitNo
        Dim saveToSceneText As String = Nothing

        Select Case ret
            Case 0
                ' The login dialog appears only when the access check returns 0. Cancelling it
                ' skips form creation.
                If FZ_FormBase.FZ_FormBase.CheckAccessControl(SECURITY_IDENT) = 0 Then
                    If FZ_CustomControl.LoginDialog.Show(SECURITY_IDENT) = DialogResult.Cancel Then
                        Exit Select ' ログインキャンセル
                    End If
                End If
                Dim m As DaltaRio.Model = New DaltaRio.Model()
                Dim unitPropertyPresenter As DaltaRio.UnitPropertyPresenter2 = New DaltaRio.UnitPropertyPresenter2(m, Nothing, unitNo)
                s_form = unitPropertyPresenter.CreateForm()
                If unitPropertyPresenter.IsTemplate Then
                    ' A nonzero result counts as a read failure. The text becomes empty rather
                    ' than Nothing, so the empty text is still written back later.
                    If FZ_FormBase.FZ_FormBase.GetSceneData(String.Format("editableData:{0}", unitNo), saveToSceneText) <> 0 Then
                        saveToSceneText = ""
                    End If
                End If
            Case 1
                If FZ_FormBase.FZ_FormBase.CheckAccessControl(SECURITY_IDENT2) = 0 Then
                    If FZ_CustomControl.LoginDialog.Show(SECURITY_IDENT2) = DialogResult.Cancel Then
                        Exit Select ' ログインキャンセル
                    End If
                End If
                s_form = CreateNonstopForm(ProcItemForm.Initialize.unitNo, ProcItemForm.Initialize.uiIdent)

        End Select

        If s_form IsNot Nothing Then
            System.Windows.Forms.Application.Run(s_form)
        End If

        Dim exitMode As Integer = ProcItemForm.Initialize.exitMode
        ProcItemForm.Initialize.EndSetupUnit()

        ' The text is non-Nothing only for template units in mode 0. It is saved only when the
        ' exit mode is 0.
        If saveToSceneText IsNot Nothing AndAlso exitMode = 0 Then
            FZ_FormBase.FZ_FormBase.SetSceneData(String.Format("editableData:{0}", unitNo), saveToSceneText)
        End If
    End Sub

    Private Function CreateNonstopForm(ByVal unitNo As Integer, ByVal ident As String) As System.Windows.Forms.Form
        Dim form As System.Windows.Forms.Form = Nothing

        Try
            ' The assembly name keeps the raw ident, while the namespace may be prefixed. For
            ' example, ident "9X" loads assembly "9X_UI" and looks for type "A9X_UI.NonstopForm".
            Dim assemblyName As String = String.Format("{0}_UI", ident)
            Dim assembly As System.Reflection.Assembly = System.Reflection.Assembly.Load(assemblyName)
            Dim uiNamespace As String = ident
            If IsNumeric(uiNamespace.Chars(0)) Then
                ' 数字で始まるnamespaceは有効でないため、先頭に「A」を追加している
                uiNamespace = "A" & ident
            End If

            Dim uiType As System.Type = assembly.GetType(String.Format("{0}_UI.NonstopForm", uiNamespace))
            form = CType(System.Activator.CreateInstance(uiType), System.Windows.Forms.Form)
            form.FormBorderStyle = FormBorderStyle.FixedSingle

        Catch ex As Exception
            ' Any failure returns Nothing, so no window opens. This covers an empty ident, a
            ' missing assembly or type, or a type that is not a Form.
            Return Nothing
        End Try

        Return form
    End Function

    ''' <summary>
    ''' Matches the field name case-insensitively among public and non-public instance fields. It
    ''' throws when no field matches.
    ''' </summary>
    Friend Sub SetFieldByName(ByVal instance As Object, ByVal name As String, ByVal value As Object)
        ' メンバー変数に値をセットする
        Dim objType As System.Type = instance.GetType()
        Dim fi As System.Reflection.FieldInfo = objType.GetField(name, _
                                                                 Reflection.BindingFlags.IgnoreCase Or _
                                                                 Reflection.BindingFlags.Instance Or _
                                                                 Reflection.BindingFlags.Public Or _
                                                                 Reflection.BindingFlags.NonPublic)
        fi.SetValue(instance, value)
    End Sub

    Private Sub Application_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        Try
            DaltaRio.MessageDialogEx.ShowMessageDialog(Nothing, e.Exception.Message, "ThreadException", e.Exception.StackTrace, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Using frm As DaltaRio.LowMemoryForm = New DaltaRio.LowMemoryForm
                frm.ShowDialog()
            End Using

        Finally
            ' Runs in Finally, so the application exits even if showing the dialogs throws.
            Application.Exit()
        End Try
    End Sub

    Private Sub CurrentDomain_UnhandledException(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        Try
            Dim ex As Exception = CType(e.ExceptionObject, Exception)
            DaltaRio.MessageDialogEx.ShowMessageDialog(Nothing, ex.Message, "UnhandledException", ex.StackTrace, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Using frm As DaltaRio.LowMemoryForm = New DaltaRio.LowMemoryForm
                frm.ShowDialog()
            End Using
        Finally
            ' Ends the process with exit code 1, even when the exception object is not an
            ' Exception and the cast throws.
            Environment.Exit(1)
        End Try
    End Sub
End Module
