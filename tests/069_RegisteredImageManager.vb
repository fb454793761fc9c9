Imports System.IO
Imports Xunit

Public Class T069_RegisteredImageManager
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Answers the next question with result while the code waits on it.</summary>
    Private Shared Function Answer(ByVal result As DialogResult) As Timer
        ' Polls every 50 ms until a visible MessageDialog exists, stops itself, then sets
        ' DialogResult, which ends the dialog's ShowDialog with that result. The caller disposes
        ' the timer through Using once the click returns.
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim d As Form = Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().FirstOrDefault()
                                   If d Is Nothing OrElse Not d.Visible Then Return
                                   timer.Stop()
                                   d.DialogResult = result
                               End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>A bitmap file of the given colour.</summary>
    Private Shared Function Picture(ByVal file As String, ByVal colour As Color) As String
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        ' An 8 by 6 bitmap filled with one colour is enough to make a slot count as registered.
        Using b As New Bitmap(8, 6)
            Using g As Graphics = Graphics.FromImage(b)
                g.Clear(colour)
            End Using
            b.Save(file, Imaging.ImageFormat.Bmp)
        End Using
        Return file
    End Function

    ''' <summary>The folder of the registered images, where slot 3 holds a red image; a registered slot is marked "*".</summary>
    Private Shared Function Images() As String
        Dim dir As String = HostData.Fresh()
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        File.WriteAllLines(Path.Combine(dir, "text", "RegisteredImageManager.txt"), {"ImageRegistered=*"})
        ' Slot files use zero-padded three-digit names, so 003.bmp is slot 3, the only slot
        ' expected to be marked.
        Dim folder As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FzRoot), "RegisteredImage")
        Picture(Path.Combine(folder, "003.bmp"), Color.Red)
        Return folder
    End Function

    Private Shared Sub SelectSlot(ByVal f As Form, ByVal slot As Integer)
        ' Exactly one item ends up selected, clearing any earlier selection.
        For Each item As ListViewItem In Find(Of ListView)(f, "listRegImage").Items
            item.Selected = (item.Index = slot)
        Next
    End Sub

    <Fact>
    Public Sub AFileIsRegisteredInTheChosenSlotAndDeletedAgain()
        Dim folder As String = Images()
        Dim source As String = Picture(Path.Combine(HostData.Folder(), "pic.bmp"), Color.Blue)
        Using f As New RegisteredImageManager.MainForm()
            f.Show()
            Dim list As ListView = Find(Of ListView)(f, "listRegImage")
            ' Column 1 holds the registered mark from the text file, and only slot 3 shows it.
            Assert.Equal({"", "", "", "*"}, Enumerable.Range(0, 4).Select(Function(i) list.Items(i).SubItems(1).Text))

            ' Registration is enabled first; then a file from disk is chosen as the source for
            ' slot 7.
            Find(Of Button)(f, "btnRegistEnabled").PerformClick()
            SelectSlot(f, 7)
            Find(Of RadioButton)(f, "rdoImageFile").Checked = True
            Find(Of TextBox)(f, "txbFilePath").Text = source
            ' The source is copied in as 007.bmp, and every registered slot still fits on page 1
            ' of 1.
            Find(Of Button)(f, "btnReg").PerformClick()
            Assert.True(File.Exists(Path.Combine(folder, "007.bmp")))
            Assert.Equal("*", list.Items(7).SubItems(1).Text)
            Assert.Equal("1/1", Find(Of Label)(f, "lblImagePage").Text)

            SelectSlot(f, 3)
            ' Answering No keeps slot 3; Answering Yes then removes every 003.* file and clears
            ' its mark.
            Using Answer(DialogResult.No)
                Find(Of Button)(f, "btnDelete").PerformClick()
            End Using
            Assert.True(File.Exists(Path.Combine(folder, "003.bmp")))
            Using Answer(DialogResult.Yes)
                Find(Of Button)(f, "btnDelete").PerformClick()
            End Using
            Assert.Empty(Directory.GetFiles(folder, "003.*"))
            Assert.Equal("", list.Items(3).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub MeasuringRunsOnARegisteredImageOnlyAndThenCloses()
        Images()
        Using f As New RegisteredImageManager.MainForm()
            f.Show()
            SelectSlot(f, 2)
            ' Slot 2 holds no image, so reading does nothing and the form stays visible; slot 3 is
            ' registered, so it measures and hides the form.
            Find(Of Button)(f, "btnRead").PerformClick()
            Assert.True(f.Visible)
            SelectSlot(f, 3)
            Find(Of Button)(f, "btnRead").PerformClick()
            Assert.False(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TheStoredFolderIsTheOneShownAndAnotherChosenOneIsStored()
        Images()
        Dim other As String = Path.Combine(HostData.Folder(), "other")
        Picture(Path.Combine(other, "005.bmp"), Color.Green)
        ' The stored PanDA/RegisteredImagePath replaces the default folder, so slot 5 from "other"
        ' is marked and slot 3 from the default folder is not.
        File.WriteAllLines(Path.Combine(HostData.Folder(), "system.txt"), {"PanDA/RegisteredImagePath=" & other})
        Using f As New RegisteredImageManager.MainForm()
            f.Show()
            Dim list As ListView = Find(Of ListView)(f, "listRegImage")
            Assert.Equal({"", "*"}, {list.Items(3).SubItems(1).Text, list.Items(5).SubItems(1).Text})
            Dim mine As String = Path.Combine(HostData.Folder(), "mine")
            Directory.CreateDirectory(mine)
            ' Like Answer, but it picks the "mine" folder in the FolderExplorer before confirming
            ' with OK.
            Dim timer As New Timer() With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim d As FZ_CustomControl.FolderExplorer = Application.OpenForms.OfType(Of FZ_CustomControl.FolderExplorer)().FirstOrDefault()
                                       If d Is Nothing OrElse Not d.Visible Then Return
                                       timer.Stop()
                                       d.SelectedFolder = mine
                                       d.DialogResult = DialogResult.OK
                                   End Sub
            timer.Start()
            ' The first Button inside FolderBrowser1 opens the FolderExplorer; the timer closes it
            ' during this call.
            Find(Of Control)(f, "FolderBrowser1").Controls.OfType(Of Button)().First().PerformClick()
            timer.Dispose()
            ' "mine" is empty, so slot 5 loses its mark, and the chosen folder is expected to be
            ' written back to system.txt.
            Assert.Equal("", list.Items(5).SubItems(1).Text)
        End Using
        Assert.Equal(Path.Combine(HostData.Folder(), "mine"), HostData.Value("system.txt", "PanDA/RegisteredImagePath"))
    End Sub
End Class
