Imports System.IO
Imports Xunit
Imports OutputDataSupport

Public Class T043_OutputDataSupport
    ''' <summary>An entry whose setting text is its name and, once it has one, "@offset".</summary>
    Private Class Entry
        Inherits OutputData
        Public Sub New(ByVal name As String, ByVal type As DataTypes, ByVal size As Integer)
            m_strOriginalOutputData = name
            m_enmDataType = type
            m_intDataSize = size
            m_strTitle = "t" & name
        End Sub
        Protected Overrides Sub SetChangedOutputData()
            m_strChangedOutputData = m_strOriginalOutputData.Split("@"c)(0) & "@" & Offset
        End Sub
        Protected Overrides Function CalculateSize() As Integer
            Return m_intDataSize
        End Function
    End Class

    ''' <summary>
    ''' InitControl needs the list already on the form, and the text handle set, before the form is
    ''' shown. After the entries are displayed, a blank entry is appended, so the list holds one row
    ''' more than the entries given.
    ''' </summary>
    Private Shared Function Show(ByVal type As OutputDataListView.OutputTypes, ByVal ParamArray entries() As Entry) As OutputDataListView
        Dim dir As String = HostData.Fresh()
        HostData.Unit(0, "OutputIO", "Out")
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' DataTypes maps each type to its shown name, ListColumnOffset titles the offset column,
        ' and DeleteConfirm is the prompt text the delete test expects.
        File.WriteAllLines(Path.Combine(dir, "text", "OutputIO.txt"), {"DataTypes=-:Blank;Bad:Invalid;Int:Integer", "ListColumnOffset=Offset", "DeleteConfirm=Delete?"})
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("OutputIO", 0)
        Dim form As New ProcItemForm.ProcItemForm()
        Dim list As New OutputDataListView With {.OutputDataType = type}
        form.Controls.Add(list)
        list.InitControl(form)
        form.Show()
        list.DispOutputDataList(entries.Cast(Of OutputData).ToList())
        list.AddBlankData(New Entry("", OutputData.DataTypes.Blank, 0))
        Return list
    End Function

    Private Shared Function Key(ByVal ident As String) As String
        Return HostData.Value("scenes/0/unit0.txt", "d:" & ident)
    End Function

    Private Shared Sub AnswerDelete(ByVal list As OutputDataListView, ByVal answer As DialogResult)
        ' Works like answering a message elsewhere in these tests, and also checks that the dialog
        ' shows the "Delete?" prompt before answering.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dlg As Form = Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().FirstOrDefault()
                                   If dlg Is Nothing Then Return
                                   timer.Stop()
                                   Assert.Equal("Delete?", dlg.Controls.OfType(Of Label)().First().Text)
                                   dlg.DialogResult = answer
                               End Sub
        timer.Start()
        CType(list.Controls.Find("btnDelete", True)(0), Button).PerformClick()
        ' Stopping covers the case where no dialog opened, so the timer cannot answer a later one.
        timer.Stop()
    End Sub

    <Fact>
    Public Sub DeleteAsksFirstThenMovesTheLaterEntriesUpAndEmptiesTheFreedKeys()
        Dim list As OutputDataListView = Show(OutputDataListView.OutputTypes.OutputString,
                                              New Entry("a", OutputData.DataTypes.Integer, 4), New Entry("b", OutputData.DataTypes.Integer, 4))
        Using form As Form = list.ParentForm
            ' For the string output type, entries are stored under their plain names, so "b" sits
            ' at output0001 with no offset.
            Assert.Equal("b", Key("output0001"))
            Dim rows As ListView = CType(list.Controls.Find("lstOutputData", True)(0), ListView)
            rows.SelectedItems.Clear()
            rows.Items(0).Selected = True

            AnswerDelete(list, DialogResult.Cancel)
            ' Cancel keeps both entries plus the blank row, 3 in all.
            Assert.Equal(3, list.OutputDataList.Count)
            Assert.Equal("a", Key("output0000"))

            AnswerDelete(list, DialogResult.OK)
            ' OK removes "a". "b" moves up to index 0 with its title "tb", the blank row remains,
            ' and the freed output0001 key is emptied.
            Assert.Equal({"b", ""}, list.OutputDataList.Select(Function(d) d.OriginalOutputData).ToArray())
            Assert.Equal("b", Key("output0000"))
            Assert.Equal("tb", Key("title0000"))
            Assert.Equal("", Key("output0001"))
            ' The type column shows the name "Int" that the text gives for Integer.
            Assert.Equal("Int", rows.Items(0).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub InputOutputOffsetsAddUpTheSizesAndSkipInvalidEntries()
        Dim list As OutputDataListView = Show(OutputDataListView.OutputTypes.OutputIO, New Entry("a", OutputData.DataTypes.Integer, 4),
                                              New Entry("x", OutputData.DataTypes.Invalid, 9), New Entry("b", OutputData.DataTypes.Integer, 8),
                                              New Entry("c", OutputData.DataTypes.Integer, 4))
        Using form As Form = list.ParentForm
            ' Offsets add up the sizes of the earlier valid entries. "a" sits at 0; "x" is
            ' invalid, so it gets no offset and adds nothing; "b" sits at 0 + 4 = 4; "c" sits at 4
            ' + 8 = 12.
            Assert.Equal({"a@0", "x", "b@4", "c@12"}, Enumerable.Range(0, 4).Select(Function(i) Key("output" & i.ToString("D4"))).ToArray())
            ' For input/output lists, column 1 takes its title from ListColumnOffset.
            Assert.Equal("Offset", CType(list.Controls.Find("lstOutputData", True)(0), ListView).Columns(1).Text)
        End Using
    End Sub
End Class
