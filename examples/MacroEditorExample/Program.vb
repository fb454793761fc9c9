' Example of the macro host's part for 104 FZ_MacroUISupport: the host keeps a scene's macro (here scenes/<S>/macro.mcr of the
' host data, copied out and back by system data Macro_IO "save" / "load"), hands the editor a file of it and takes it back on OK.
'   MacroEditorExample.exe                   the current scene's macro (macro ident SceneMacro)
'   MacroEditorExample.exe <unitNo> <file>   the macro file of a unit (macro ident: the unit's item ident)
' The macro engine is the controller's and is not rebuilt: the code's check (MacroCodeValidate) accepts it as it is.
' Prints the dialog result.
Imports FZ_FormBase.FZ_FormBase

Module Program
    Private Const MaxCharNum As Integer = 65536

    Sub Main(ByVal args As String())
        InstallTextData()
        Dim unitNo As Integer = -1
        Dim file As String
        Dim ident As String = "SceneMacro"
        If args.Length >= 2 Then
            unitNo = CInt(args(0))
            file = IO.Path.GetFullPath(args(1))
            ident = GetUnitItemIdent(unitNo)
        Else
            file = IO.Path.Combine(IO.Path.GetTempPath(), "SceneMacro" & Process.GetCurrentProcess().Id & ".mcr")
            SetSystemData("Macro_IO", "save", file)
        End If
        Dim enabled As String = ""
        GetSceneData("macroEnabled", enabled)

        Using form As New FZ_MacroUISupport.FunctionInputForm(ident)
            form.MacroTempFile = file
            form.UnitNo = unitNo
            form.MaxCharNum = MaxCharNum
            form.MacroEnabled = enabled = "1"
            AddHandler form.MacroCodeValidate, AddressOf MacroCodeValidate
            AddHandler form.SceneMacroCodeValidate, AddressOf SceneMacroCodeValidate
            AddHandler form.RestoreTemplateSceneMacro, Sub() IO.File.WriteAllText(file, "")
            form.ShowDialog()
            If unitNo = -1 Then
                If form.DialogResult = System.Windows.Forms.DialogResult.OK Then SetSystemData("Macro_IO", "load", file)
                IO.File.Delete(file)
            End If
            Console.WriteLine(form.DialogResult.ToString())
        End Using
    End Sub

    Private Sub MacroCodeValidate(ByVal macroCode As String, ByRef result As Boolean)
        result = True
    End Sub

    ''' <summary>The scene's macro is accepted; whether it runs follows the editor (macroEnabled).</summary>
    Private Sub SceneMacroCodeValidate(ByVal macroCode As String, ByRef result As Boolean, ByVal macEnabled As Boolean)
        SetSceneData("macroEnabled", If(macEnabled, "1", "0"))
        result = True
    End Sub

    ''' <summary>The editor's texts are the controller's text data FZ-MacroUISupport: put in place where the host data has none.</summary>
    Private Sub InstallTextData()
        Dim folder As String = If(Environment.GetEnvironmentVariable("FZ_HOST_DATA"), "/tmp/fzhost")
        Dim target As String = IO.Path.Combine(folder, "text", "FZ-MacroUISupport.txt")
        If IO.File.Exists(target) Then Return
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(target))
        IO.File.Copy(IO.Path.Combine(GetCoreRAPath(), "text", "FZ-MacroUISupport.txt"), target)
    End Sub
End Module
