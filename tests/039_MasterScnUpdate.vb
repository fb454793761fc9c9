Imports Xunit
Imports System.Reflection

Public Class T039_MasterScnUpdate
    ''' <summary>
    ''' Invokes a non-public instance method by name through reflection. It throws if no such method
    ''' exists.
    ''' </summary>
    Private Shared Function Call039(ByVal form As Object, ByVal method As String, ByVal ParamArray args() As Object) As Object
        Return form.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, args)
    End Function

    Private Shared Function IsInitial(ByVal macro As String) As Boolean
        ' Writes the text as the macro of scene 0 in a fresh host folder, runs CheckMacro, then
        ' reads the private _isInitial flag.
        Dim dir As String = IO.Path.Combine(HostData.Fresh(), "scenes", "0")
        IO.Directory.CreateDirectory(dir)
        IO.File.WriteAllText(IO.Path.Combine(dir, "macro.mcr"), macro)
        Using f As New MasterScnUpdate.MasterScnUpdate()
            Call039(f, "CheckMacro")
            Return CBool(f.GetType().GetField("_isInitial", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
        End Using
    End Function

    <Fact>
    Public Sub SceneMacroWithTheInitializeMarkerSelectsInitialMode()
        Assert.True(IsInitial("*SCENEINITIALIZE" & vbLf & "Measure"))
        ' The marker is matched case-sensitively, so the lower-case form does not select initial
        ' mode.
        Assert.False(IsInitial("*sceneinitialize" & vbLf & "Measure"))
        ' After the check, no MacroCodeCheck.mcr file is left in the GetCoreRAPath folder.
        Assert.False(IO.File.Exists(FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "MacroCodeCheck.mcr"))
    End Sub

    <Fact>
    Public Sub RfzPathIsTheParentOfTheGivenFolder()
        Using f As New MasterScnUpdate.MasterScnUpdate()
            ' The last folder is dropped and the trailing backslash kept: "C:\A\B\" gives "C:\A\".
            ' An empty path gives an empty result.
            Assert.Equal("C:\A\", Call039(f, "GetRFZPath", "C:\A\B\"))
            Assert.Equal("", Call039(f, "GetRFZPath", ""))
        End Using
    End Sub
End Class
