Imports Xunit

Public Class T082_ImageLoggingUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub TheStoredLoggingModeIsShownAndOnlySaveOnNGTakesTheExpression()
        HostData.Fresh()
        ' The unit stores imageLogging=1, an expression and a measurement of 12.5.
        HostData.Unit(0, "ImageLogging", "Logging", "imageLogging=1", "expression=U1.measurement", "measurement=12.5")
        ProcItemForm.Initialize.unitNo = 0
        Using f As New ImageLogging_UI.NormalForm()
            f.Show()
            Assert.Equal("1", HostData.Value("scenes/0/unit0.txt", "d:imageLogging"))
            ' A stored 1 selects the NG radio button and leaves the stored value unchanged.
            Assert.True(Find(Of RadioButton)(f, "rdoImgCaseNG0").Checked)
            ' The measurement is shown with four decimals.
            Assert.Equal("12.5000", Find(Of Label)(f, "lblResultValue0").Text)
            Dim calc As Control = Find(Of Control)(f, "calcboxEdit0")
            Assert.True(calc.Enabled)
            Assert.True(Find(Of Control)(f, "limitJudge0").Enabled)

            ' Choosing save-all stores 2 and disables the expression and judge controls, which are
            ' only enabled in the NG mode.
            Find(Of RadioButton)(f, "rdoImgSaveAll0").PerformClick()
            Assert.Equal("2", HostData.Value("scenes/0/unit0.txt", "d:imageLogging"))
            Assert.False(calc.Enabled)
            Assert.False(Find(Of Control)(f, "limitJudge0").Enabled)
        End Using
    End Sub
End Class
