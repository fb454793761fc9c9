Imports Xunit

''' <summary>
''' Checks the date verification screen's code slots and expression editor against a single unit 0
''' whose year-1 and month-1 codes are switched on. Open writes the unit data and shows the form,
''' and the tests read the host data file back to see what each edit stored.
''' </summary>
Public Class T008_DateVerificationUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        ' Takes the first match by name among all nested controls; a name that is not found throws
        ' at the (0) index.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A date verification unit whose year-1 and month-1 codes are in use, shown.</summary>
    Private Shared Function Open() As DateVerification_UI.NormalForm
        HostData.Fresh()
        ' targetString and stringExpress feed the expression tab, the two flags enable the year-1
        ' and month-1 choices, and stringYear1 and stringMonth1 give the codes shown in the slots.
        HostData.Unit(0, "DateVerification", "Date", "targetString=2024/05/06", "stringExpress=Y1/M1", "flagYear1=1", "flagMonth1=1",
                      "year1=0", "stringYear1=A", "stringMonth1=B")
        ProcItemForm.Initialize.unitNo = 0
        Dim f As New DateVerification_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheCodeSlotsFollowTheValueChosenAndAnEditedCodeIsStoredForItsSlot()
        Using f As DateVerification_UI.NormalForm = Open()
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 2
            Dim slot As FZ_CustomControl.SoftKeyboard = Find(Of FZ_CustomControl.SoftKeyboard)(f, "skc05")
            Assert.Equal("A", slot.TextString)
            ' The slot's data ident joins the code key with the slot number, "stringYear1" and
            ' "05".
            Assert.Equal("stringYear105", slot.DataIdent)
            Assert.True(Find(Of Control)(f, "skc99").Visible)
            ' No flagMonth2 entry is given, and the month-2 choice is disabled.
            Assert.False(Find(Of Control)(f, "rbMonth2").Enabled)

            Find(Of RadioButton)(f, "rbMonth1").Checked = True
            ' The month slots are numbered from 0, so label 11 reads "12:" and slot 12 is hidden,
            ' while the year showed slot 99.
            Assert.Equal("12:", Find(Of Control)(f, "lblc11").Text)
            Assert.False(Find(Of Control)(f, "lblc12").Visible)
            Assert.False(Find(Of Control)(f, "skc12").Visible)
            ' After the switch, the same slot shows the month-1 code.
            Assert.Equal("B", slot.TextString)

            Find(Of FZ_CustomControl.SoftKeyboard)(f, "skc03").TextString = "Q"
            ' Editing a slot stores its number in operateStringNo, and the new text under the key
            ' of the chosen value.
            Assert.Equal("3", HostData.Value("scenes/0/unit0.txt", "d:operateStringNo"))
            Assert.Equal("Q", HostData.Value("scenes/0/unit0.txt", "d:stringMonth1"))
        End Using
    End Sub

    <Fact>
    Public Sub TheExpressionEditorStoresTheExpressionOnOKOnly()
        Using f As DateVerification_UI.NormalForm = Open()
            Dim expression As TextBox = Find(Of TextBox)(f, "txtStringExpress")
            Assert.Equal("Y1/M1", expression.Text)
            Assert.Equal("2024/05/06", Find(Of Control)(f, "lblExpression").Text)
            ' Cancel runs first, so the OK pass also checks that the editor reopens with the
            ' stored, unchanged expression.
            For Each ok As Boolean In {False, True}
                ' The expression editor is modal; this timer finds it from within its message
                ' loop, edits the text and presses the chosen button.
                Dim editor As New Timer With {.Interval = 200}
                AddHandler editor.Tick, Sub()
                                            Dim dlg As DateVerification_UI.ExpressionForm = Application.OpenForms.OfType(Of DateVerification_UI.ExpressionForm)().FirstOrDefault()
                                            If dlg Is Nothing Then Return
                                            editor.Stop()
                                            Dim text As TextBox = Find(Of TextBox)(dlg, "txtString")
                                            Assert.Equal("Y1/M1", text.Text)
                                            text.Text = "Y1-M1"
                                            Find(Of Button)(dlg, If(ok, "btnOK", "btnCancel")).PerformClick()
                                        End Sub
                editor.Start()
                Find(Of Button)(f, "btnExpress").PerformClick()
                ' Stopped in case the editor never opened, so the timer cannot act later.
                editor.Stop()
                Assert.Equal(If(ok, "Y1-M1", "Y1/M1"), expression.Text)
                Assert.Equal(If(ok, "Y1-M1", "Y1/M1"), HostData.Value("scenes/0/unit0.txt", "d:stringExpress"))
            Next
        End Using
    End Sub
End Class
