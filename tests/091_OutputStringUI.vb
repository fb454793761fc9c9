Imports System.IO
Imports Xunit

Public Class T091_OutputStringUI
    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub SelectRow(ByVal list As ListView, ByVal index As Integer)
        ' Clears the selection first so only the given row is selected, since a ListView allows
        ' several selected rows by default.
        list.SelectedItems.Clear()
        list.Items(index).Selected = True
    End Sub

    Private Shared Function Open() As OutputString_UI.NormalForm
        ' Unit 0 holds two output items, a number for SC.A# and a string for SC.S$, with their
        ' titles, plus the ready-made output text and data the previews show.
        Dim dir As String = HostData.Fresh()
        HostData.Unit(0, "OutputString", "String", "output0000=NUM,5,2,1,1,SC.A#", "title0000=Count", "output0001=STR,0,0,SC.S$", "title0001=Name",
                      "outputString=  42.00ABC", "outputData=20 20 34 32 2E 30 30 41 42 43", "offset_wcs=0,7,7,3,10,0", "offset_mbs=0,7,7,3,10,0",
                      "ioIdent=0", "separator=,")
        ' Declares A#, S$ and T$ but gives values only to A# and S$. T$ is the target of the row
        ' inserted later.
        File.WriteAllLines(Path.Combine(dir, "scenes", "0", "scene.txt"), {"variableListEx=A#:RW::;S$:RW::;T$:RW::", "A#=42", "S$=ABC"})
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' Each DataTypes pair's left side is what the list shows for a row of that type, so the
        ' list reads Number, String and -.
        File.WriteAllLines(Path.Combine(dir, "text", "OutputString.txt"), {"DataTypes=-:Null;Invalid:Invalid;Number:Numerical;String:String",
                                                                             "OutputTargetIOModules=Built-in:0;Serial:1"})
        ProcItemForm.Initialize.unitNo = 0
        ' The text handle is opened after OutputString.txt exists and before the form is created,
        ' so the form reads its texts through it.
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("OutputString", 0)
        Dim f As New OutputString_UI.NormalForm()
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' A click that opens a modal dialog blocks until the dialog closes. The timer polls for the
    ''' first visible D, stops itself so the action runs only once, and the action must close the
    ''' dialog for click() to return.
    ''' </summary>
    Private Shared Sub WithDialog(Of D As Form)(ByVal click As Action, ByVal action As Action(Of D))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dlg As D = Application.OpenForms.OfType(Of D)().FirstOrDefault()
                                   If dlg Is Nothing OrElse Not dlg.Visible Then Return
                                   timer.Stop()
                                   action(dlg)
                               End Sub
        timer.Start()
        click()
        timer.Stop()
    End Sub

    <Fact>
    Public Sub TheListAndPreviewsShowAndAnEditedNumberFormatIsWritten()
        Using f As OutputString_UI.NormalForm = Open()
            Dim list As ListView = Find(Of ListView)(f, "lstOutputData")
            ' Three rows: the two items and a trailing row whose type shows as -.
            Assert.Equal({"Number", "String", "-"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())
            Assert.Equal("ABC", list.Items(1).SubItems(3).Text)
            Assert.Equal("10 Byte", Find(Of Control)(f, "lblTotalByte").Text)
            SelectRow(list, 1)
            ' Selecting the string row highlights its part of the preview text.
            Assert.Equal("ABC", Find(Of TextBox)(f, "txtPreviewString").SelectedText)

            SelectRow(list, 0)
            ' Edit opens on the selected row. Raising decimals from 2 to 3 and choosing zero
            ' suppression with zero turn NUM,5,2,1,1 into NUM,5,3,0,1.
            WithDialog(Of OutputString_UI.OutputDataEditForm)(Sub() Find(Of Button)(f, "btnEdit").PerformClick(),
                Sub(dlg)
                    Assert.Equal(2.0, Find(Of FZ_CustomControl.NumericBox)(dlg, "numDecimalDegit").Value)
                    Find(Of FZ_CustomControl.NumericBox)(dlg, "numDecimalDegit").Value = 3
                    Find(Of RadioButton)(dlg, "rdoZeroSuppressZero").Checked = True
                    Find(Of Button)(dlg, "btnOK").PerformClick()
                End Sub)
            Assert.Equal("NUM,5,3,0,1,SC.A#", HostData.Value("scenes/0/unit0.txt", "d:output0000"))

            SelectRow(list, 2)
            WithDialog(Of OutputString_UI.OutputDataEditForm)(Sub() Find(Of Button)(f, "btnInsert").PerformClick(),
                Sub(dlg)
                    Dim type As ComboBox = Find(Of ComboBox)(dlg, "cmbDataType")
                    ' The combo holds ComboBoxData items, so the String entry is found by its
                    ' Value rather than by position.
                    type.SelectedIndex = type.Items.Cast(Of OutputDataSupport.ComboBoxData).ToList().FindIndex(Function(c) CInt(c.Value) = OutputDataSupport.OutputData.DataTypes.String)
                    Find(Of FZ_CustomControl.SoftKeyboard2)(dlg, "skbDataValue").TextString = "SC.T$"
                    Find(Of RadioButton)(dlg, "rdoLengthFixed").Checked = True
                    Find(Of FZ_CustomControl.NumericBox)(dlg, "numSize").Value = 12
                    Find(Of RadioButton)(dlg, "rdoLocationRight").Checked = True
                    Find(Of Button)(dlg, "btnOK").PerformClick()
                End Sub)
            ' The inserted row becomes the third item, output0002.
            Assert.Equal("STR,12,1,SC.T$", HostData.Value("scenes/0/unit0.txt", "d:output0002"))
        End Using
    End Sub

    <Fact>
    Public Sub TheOutputTargetAndFormatAreWrittenOnOk()
        Using f As OutputString_UI.NormalForm = Open()
            WithDialog(Of OutputString_UI.OutputSelectForm)(Sub() Find(Of Button)(f, "btnOutputSelect").PerformClick(),
                Sub(dlg)
                    Find(Of ComboBox)(dlg, "cmbOutputTarget").SelectedIndex = 1
                    Find(Of FZ_CustomControl.SoftKeyboard2)(dlg, "skbSeparator").TextString = ";"
                    Find(Of Button)(dlg, "btnOK").PerformClick()
                End Sub)
            ' OK writes the chosen target index as ioIdent, the separator, and an empty fileName.
            Assert.Equal("1", HostData.Value("scenes/0/unit0.txt", "d:ioIdent"))
            Assert.Equal(";", HostData.Value("scenes/0/unit0.txt", "d:separator"))
            Assert.Equal("", HostData.Value("scenes/0/unit0.txt", "d:fileName"))
        End Using
    End Sub

    <Fact>
    Public Sub SettingTextsReadBackAsWrittenAndOthersAreInvalid()
        ' After the type and four numbers, the rest of the text, commas included, is kept as the
        ' data value, so a,b survives.
        Dim num As New OutputString_UI.OutputStringData(0, "NUM,6,1,0,1,a,b", "t")
        Assert.Equal(OutputDataSupport.OutputData.DataTypes.Numerical, num.DataType)
        Assert.Equal("a,b", num.DataValue)
        Assert.False(num.NumericCfg.IsZeroSuppressSpace)
        Dim str As New OutputString_UI.OutputStringData(0, "STR,0,0,x", "t")
        ' Length 0 reads as automatic. SetFixedStringConfig switches to fixed length 8,
        ' right-aligned, and ChangedOutputData renders text that parses back to those settings.
        Assert.True(str.StringCfg.IsAuto)
        str.SetFixedStringConfig(8, OutputString_UI.StringConfig.LocationTypes.Right)
        Dim again As New OutputString_UI.OutputStringData(0, str.ChangedOutputData, "t")
        Assert.Equal(8, again.StringCfg.MaxLength)
        Assert.Equal(OutputString_UI.StringConfig.LocationTypes.Right, again.StringCfg.Location)
        ' A non-numeric number field, a non-numeric string length, an unknown type tag and an
        ' empty text each yield DataType Invalid rather than an exception.
        For Each bad As String In {"NUM,6,1,0,x", "STR,x,0,v", "TXT,1", ""}
            Assert.Equal(OutputDataSupport.OutputData.DataTypes.Invalid, New OutputString_UI.OutputStringData(0, bad, "t").DataType)
        Next
    End Sub
End Class
