Imports System.IO

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Prepares and reads the controller stand-in's data folder (layout: stubs/host/host.c) for a test.
''' </summary>
Public Module HostData
    ''' <summary>A new empty data folder, made the host's (FZ_HOST_DATA) for this process.</summary>
    Public Function Fresh() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "fzhost-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Environment.SetEnvironmentVariable("FZ_HOST_DATA", dir)
        ReleaseEventForms()
        Return dir
    End Function

    ''' <summary>Writes unit unitNo of the current scene (0): its item ident, title and unit data ("ident=value").</summary>
    Public Sub Unit(ByVal unitNo As Integer, ByVal itemIdent As String, ByVal title As String, ByVal ParamArray data() As String)
        Dim dir As String = Path.Combine(Folder(), "scenes", "0")
        Directory.CreateDirectory(dir)
        Dim lines As New List(Of String) From {"itemIdent=" & itemIdent, "title=" & title}
        For Each d As String In data
            lines.Add("d:" & d)
        Next
        File.WriteAllLines(Path.Combine(dir, "unit" & unitNo & ".txt"), lines)
    End Sub

    ''' <summary>The value of key in a file of the data folder, or Nothing.</summary>
    Public Function Value(ByVal relativePath As String, ByVal key As String) As String
        Dim file As String = Path.Combine(Folder(), relativePath)
        If Not IO.File.Exists(file) Then Return Nothing
        For Each line As String In IO.File.ReadAllLines(file)
            If line.StartsWith(key & "=") Then Return line.Substring(key.Length + 1)
        Next
        Return Nothing
    End Function

    ''' <summary>065's event components keep the last form that took them, and every component, in shared fields; those of an earlier test must not stay there.</summary>
    Private Sub ReleaseEventForms()
        For Each name As String In {"ErrorProc", "MeasureDisp", "MeasureInit", "MeasureOut", "MeasureProc", "OptionEvent", "ParallelCommand", "SceneChange", "SerialCommand"}
            Dim t As Type = Type.GetType("FZ_PanDAForm." & name & ", FZ_PanDAForm", False)
            If t Is Nothing Then Continue For
            For Each field As String In {"_userForm", "_userFormHandle"}
                Dim fi As Reflection.FieldInfo = t.GetField(field, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
                If fi IsNot Nothing Then fi.SetValue(Nothing, If(fi.FieldType Is GetType(IntPtr), CObj(IntPtr.Zero), Nothing))
            Next
            ' The components of earlier tests' forms are dropped from the shared list the events go to.
            Dim components As Reflection.FieldInfo = t.GetField("instance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
            If components IsNot Nothing Then CType(components.GetValue(Nothing), ArrayList).Clear()
        Next
    End Sub

    Public Function Folder() As String
        Return Environment.GetEnvironmentVariable("FZ_HOST_DATA")
    End Function
End Module
