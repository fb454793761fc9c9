Imports System.IO
Imports Xunit

Public Class T100_OutputIOUI
    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks row index of the list.</summary>
    Private Shared Sub SelectRow(ByVal list As ListView, ByVal index As Integer)
        ' The old selection is cleared first, so only the given row is selected and the edit
        ' buttons act on it.
        list.SelectedItems.Clear()
        list.Items(index).Selected = True
    End Sub

    Private Shared Function Open() As OutputIO_UI.NormalForm
        Dim dir As String = HostData.Fresh()
        ' Each output entry holds the type and the offset, then the size and code page for STR,
        ' then the variable. The entries sit at offsets 0, 4 and 12, and the STR entry is 8 bytes
        ' long.
        HostData.Unit(0, "OutputIO", "IO", "output0000=INT,0,SC.COUNT&", "title0000=Count", "output0001=DBL,4,SC.RATIO#", "title0001=Ratio",
                      "output0002=STR,12,8,932,SC.NAME$", "title0002=Name", "ioIdent=1")
        ' B& is declared in the scene but used by no entry, which leaves it free for the entry the
        ' tests add.
        File.WriteAllLines(Path.Combine(dir, "scenes", "0", "scene.txt"), {"variableListEx=COUNT&:RW::;RATIO#:RW::;NAME$:RW::;B&:RW::", "COUNT&=42", "RATIO#=12.5", "NAME$=a,b", "B&=7"})
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' DataTypes maps the shown labels to type names. "-" is the NoSetting label that the blank
        ' last row shows.
        File.WriteAllLines(Path.Combine(dir, "text", "OutputIO.txt"), {"DataTypes=-:NoSetting;Invalid:InvalidSetting;Integer:Integer;Double:Double;String:String",
                                                                         "OutputTargetIOModules=Built-in:0;Fieldbus:1;Serial:2"})
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("OutputIO", 0)
        Dim f As New OutputIO_UI.NormalForm()
        f.Show()
        Return f
    End Function

    ''' <summary>Runs action on the first dialog of type D that opens while click runs.</summary>
    Private Shared Sub WithDialog(Of D As Form)(ByVal click As Action, ByVal action As Action(Of D))
        ' The timer is stopped after click returns as well, so no tick is left pending when no
        ' dialog appeared.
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
    Public Sub AnEntryAddedOnTheBlankRowGetsTheNextOffsetAndAnEditKeepsIt()
        Using f As OutputIO_UI.NormalForm = Open()
            Dim list As ListView = Find(Of ListView)(f, "lstOutputData")
            ' The fourth row is the blank row that new entries are added on.
            Assert.Equal({"Integer", "Double", "String", "-"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text).ToArray())
            ' The value column shows the live scene values: 42, 12.5 and the text "a,b".
            Assert.Equal({"42", "12.5", "a,b"}, Enumerable.Range(0, 3).Select(Function(i) list.Items(i).SubItems(4).Text).ToArray())

            SelectRow(list, 3)
            WithDialog(Of OutputIO_UI.OutputDataEditForm)(Sub() Find(Of Button)(f, "btnInsert").PerformClick(),
                Sub(dlg)
                    Dim type As ComboBox = Find(Of ComboBox)(dlg, "cmbDataType")
                    ' Integer is chosen by the item's value, not by its position, so the order of
                    ' the combo items does not matter.
                    type.SelectedIndex = type.Items.Cast(Of OutputDataSupport.ComboBoxData).ToList().FindIndex(Function(c) CInt(c.Value) = OutputDataSupport.OutputData.DataTypes.Integer)
                    Find(Of FZ_CustomControl.SoftKeyboard2)(dlg, "skbDataValue").TextString = "SC.B&"
                    Find(Of FZ_CustomControl.SoftKeyboard2)(dlg, "skbTitle").TextString = "New"
                    Find(Of Button)(dlg, "btnOK").PerformClick()
                End Sub)
            ' 4 + 8 + 8 bytes come before it.
            Assert.Equal("INT,20,SC.B&", HostData.Value("scenes/0/unit0.txt", "d:output0003"))
            Assert.Equal("New", HostData.Value("scenes/0/unit0.txt", "d:title0003"))
            ' The list now holds four entries and the blank row.
            Assert.Equal(5, list.Items.Count)

            SelectRow(list, 1)
            WithDialog(Of OutputIO_UI.OutputDataEditForm)(Sub() Find(Of Button)(f, "btnEdit").PerformClick(),
                Sub(dlg)
                    Assert.Equal("SC.RATIO#", Find(Of FZ_CustomControl.SoftKeyboard2)(dlg, "skbDataValue").TextString)
                    Find(Of FZ_CustomControl.SoftKeyboard2)(dlg, "skbDataValue").TextString = "SC.B&"
                    Find(Of Button)(dlg, "btnOK").PerformClick()
                End Sub)
            ' The edit changes only the variable. The DBL type and the offset of 4 stay as they
            ' were.
            Assert.Equal("DBL,4,SC.B&", HostData.Value("scenes/0/unit0.txt", "d:output0001"))
        End Using
    End Sub

    <Fact>
    Public Sub AValueNamingNoVariableIsClearedCancelKeepsTheEntryAndTheTargetIsWrittenOnOk()
        Using f As OutputIO_UI.NormalForm = Open()
            SelectRow(Find(Of ListView)(f, "lstOutputData"), 0)
            WithDialog(Of OutputIO_UI.OutputDataEditForm)(Sub() Find(Of Button)(f, "btnEdit").PerformClick(),
                Sub(dlg)
                    Dim value As FZ_CustomControl.SoftKeyboard2 = Find(Of FZ_CustomControl.SoftKeyboard2)(dlg, "skbDataValue")
                    value.TextString = "SC.NONE&"
                    ' SC.NONE& names no declared variable, so the box empties itself.
                    Assert.Equal("", value.TextString)
                    value.TextString = "SC.B&"
                    Find(Of Button)(dlg, "btnCancel").PerformClick()
                End Sub)
            ' Cancel drops the edit to SC.B&, and entry 0 stays as it was.
            Assert.Equal("INT,0,SC.COUNT&", HostData.Value("scenes/0/unit0.txt", "d:output0000"))

            WithDialog(Of OutputIO_UI.OutputSelectForm)(Sub() Find(Of Button)(f, "btnOutputSelect").PerformClick(),
                Sub(dlg)
                    Dim target As ComboBox = Find(Of ComboBox)(dlg, "cmbOutputTarget")
                    ' ioIdent=1 preselects the Fieldbus item at index 1. Choosing index 2 (Serial)
                    ' is written back as "2".
                    Assert.Equal(1, target.SelectedIndex)
                    target.SelectedIndex = 2
                    Find(Of Button)(dlg, "btnOK").PerformClick()
                End Sub)
            Assert.Equal("2", HostData.Value("scenes/0/unit0.txt", "d:ioIdent"))
        End Using
    End Sub

    <Fact>
    Public Sub SettingTextsParseByTypeAndBadOnesAreInvalid()
        Dim str As New OutputIO_UI.OutputIOData(0, "STR,16,10,65001,x,y", "t")
        Assert.Equal(OutputDataSupport.OutputData.DataTypes.String, str.DataType)
        ' Everything after the code page becomes the value, commas included, so "x,y" stays whole.
        ' The size is 10 and the code page 65001.
        Assert.Equal("x,y", str.DataValue)
        Assert.Equal(10, str.DataSize)
        Assert.Equal(65001, str.StringCfg.CodePage)
        ' A DBL entry is 8 bytes whatever the setting text says.
        Assert.Equal(8, New OutputIO_UI.OutputIOData(0, "DBL,0,1", "").DataSize)
        ' The bad texts are one with too few fields, one with an unknown type, one with a size
        ' that is not a number, and an empty string. Each is parsed as InvalidSetting and keeps
        ' its original text.
        For Each bad As String In {"INT,10", "XYZ,0,1", "STR,0,big,0,v", ""}
            Dim d As New OutputIO_UI.OutputIOData(0, bad, "t")
            Assert.Equal(OutputDataSupport.OutputData.DataTypes.InvalidSetting, d.DataType)
            Assert.Equal(bad, d.OriginalOutputData)
        Next
    End Sub
End Class
