Imports System.IO
Imports Xunit

Public Class T089_AppFrameLib

    ''' <summary>
    ''' Records every update type delivered to the view, in order, so the test can check both that
    ''' updates arrive and how many.
    ''' </summary>
    Private Class RecordingView
        Inherits AppFrameLib.PanDAView
        Public ReadOnly Types As New List(Of Integer)
        Public Overrides Sub OnUpdate(ByVal sender As Object, ByVal type As Integer)
            Types.Add(type)
            ' An update raised while one is handled is dropped.
            DirectCast(sender, AppFrameLib.PanDAPresenter).RaiseUpdate(type + 100)
        End Sub
    End Class

    ''' <summary>
    ''' A plain recorder with no raise of its own, used to check that the item presenter delivers to
    ''' its view as well.
    ''' </summary>
    Private Class RecordingItemView
        Inherits AppFrameLib.ProcItemView
        Public ReadOnly Types As New List(Of Integer)
        Public Overrides Sub OnUpdate(ByVal sender As Object, ByVal type As Integer)
            Types.Add(type)
        End Sub
    End Class

    <Fact>
    Public Sub SerializerWritesASettingsFileAndReadsItBack()
        Dim file As String = Path.GetTempFileName()
        ' The one-argument constructor starts an empty document with root Setting. The
        ' two-argument form used below reads a file and checks its root against that name.
        Dim settings As New AppFrameLib.Serializer("Setting")
        ' A dotted path nests Size under Window. Because of that, GetChildName("Window") later
        ' lists only Size, while title and visible are values on Window itself.
        settings.SetValue("Window.Size", "width", GetType(Integer), 640)
        settings.SetValue("Window", "title", GetType(String), "Main")
        settings.SetValue("Window", "visible", GetType(Boolean), True)
        settings.Save(file)

        Dim loaded As New AppFrameLib.Serializer(file, "Setting")
        Dim width As Object = Nothing, title As Object = Nothing, visible As Object = Nothing, missing As Object = Nothing
        ' errFlag stays False because the saved root matches the expected Setting.
        Assert.False(loaded.errFlag)
        Assert.True(loaded.GetValue("Window.Size", "width", GetType(Integer), width))
        Assert.True(loaded.GetValue("Window", "title", GetType(String), title))
        Assert.True(loaded.GetValue("Window", "visible", GetType(Boolean), visible))
        ' A path that was never written makes GetValue return False.
        Assert.False(loaded.GetValue("Window.Position", "x", GetType(Integer), missing))
        ' Values come back typed by the GetType argument, so 640 must equal an Integer and True a
        ' Boolean, not their text.
        Assert.Equal(New Object() {640, "Main", True}, New Object() {width, title, visible})
        Assert.Equal(New String() {"Size"}, loaded.GetChildName("Window"))
        System.IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub SerializerReadsAMissingAttributeAsNotFoundAndKeepsTheDefault()
        Dim settings As New AppFrameLib.Serializer("Setting")
        settings.SetValue("Window", "title", GetType(String), "Main")
        ' width holds a default before the lookup, and the False return leaves that ByRef value
        ' unchanged.
        Dim width As Object = 640
        Assert.False(settings.GetValue("Window", "width", GetType(Integer), width))
        Assert.Equal(640, width)
    End Sub

    <Fact>
    Public Sub SerializerFlagsAFileWithAnotherRoot()
        Dim file As String = Path.GetTempFileName()
        ' The XML is well formed but its root is Other rather than Setting, so the flag reflects a
        ' root mismatch rather than a parse error.
        System.IO.File.WriteAllText(file, "<?xml version=""1.0""?><Other />")
        Assert.True(New AppFrameLib.Serializer(file, "Setting").errFlag)
        System.IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub PresentersRaiseUpdateIntoTheirViewOnce()
        Using presenter As New AppFrameLib.PanDAPresenter()
            Dim view As New RecordingView()
            presenter.SetView(view)
            ' Each RaiseUpdate reaches the view exactly once. The type+100 update that OnUpdate
            ' raises never appears in Types.
            presenter.RaiseUpdate(3)
            presenter.RaiseUpdate(4)
            Assert.Equal(New Integer() {3, 4}, view.Types.ToArray())
        End Using
        Using presenter As New AppFrameLib.ProcItemPresenter()
            Dim view As New RecordingItemView()
            presenter.SetView(view)
            presenter.RaiseUpdate(5)
            Assert.Equal(New Integer() {5}, view.Types.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub LocalizedTextComesFromTheTextDataItNames()
        ' Fresh returns the data folder. Localized texts are read from text/<name>.txt under it as
        ' key=value lines.
        Dim dir As String = HostData.Fresh()
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        System.IO.File.WriteAllLines(Path.Combine(dir, "text", "VariableManager.txt"), {"VarName=Variable name"})
        ' A text of the form \Name\Key is looked up in text/Name.txt. Plain text, and keys the
        ' file lacks, come back unchanged.
        Assert.Equal("Variable name", AppFrameLib.MessageManager.ConvertToLocalizedText("\VariableManager\VarName"))
        Assert.Equal("plain text", AppFrameLib.MessageManager.ConvertToLocalizedText("plain text"))
        Assert.Equal("\VariableManager\Unknown", AppFrameLib.MessageManager.ConvertToLocalizedText("\VariableManager\Unknown"))
    End Sub

    <Fact>
    Public Sub CsvKeepsQuotedCommasQuotesAndLineBreaks()
        ' The first record holds a quoted comma, doubled quotes and a quoted CRLF. The second has
        ' an empty middle field. The final CRLF produces no third, empty record.
        Dim records As String()() = AppFrameLib.Csv.CsvToArray("""a,b"",""say """"hi"""""",""x" & vbCrLf & "y""" & vbCrLf & "c,,d" & vbCrLf)
        Assert.Equal(2, records.Length)
        Assert.Equal(New String() {"a,b", "say ""hi""", "x" & vbCrLf & "y"}, records(0))
        Assert.Equal(New String() {"c", "", "d"}, records(1))
    End Sub

End Class
