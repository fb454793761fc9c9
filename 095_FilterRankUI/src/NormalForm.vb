''' <summary>
''' Sets up a filter settings dialog whose shared image view, `imgMain`, shows one of two display
''' sub-numbers depending on the unit's "filteredImage" value. On load, and again whenever the tab
''' or the filtered-image checkbox changes, the sub-number is recomputed and the view repainted.
''' Switching tabs moves the OK/Cancel buttons, image view and its tool strip onto the newly
''' selected page. `ChangeMethodType` resets slider defaults and resizes the advanced group
''' according to "correctionMethod".
''' </summary>
Public Class NormalForm

    ''' <summary>
    ''' Base sub-number for the common view; the second tab uses this plus one, giving 10001.
    ''' </summary>
    Private Const SUBNO_COMMON As Integer = 10000
    Private Const SUBNO_OUTPUTIMAGE As Integer = 40000

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        imgMain.unitNo = Me.unitNo
        ' Only a value of 1 selects the output image; any other value falls back to the common
        ' view.
        If UnitDataN("filteredImage") = 1 Then
            imgMain.subNo = SUBNO_OUTPUTIMAGE
        Else
            imgMain.subNo = SUBNO_COMMON
        End If
        ' `InitControl` calls `ChangeMethodType`, which sets `cmbDirection.SelectedIndex` before
        ' the drop-down style is fixed below.
        Call InitControl()

        tsbNormal.TabControl = tcNormal

        cmbDirection.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click

        DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub tcNormal_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim nowPage As Integer
        nowPage = tcNormal.SelectedIndex
        ' `SelectedIndex` is -1 when no page is selected, so nothing is moved then.
        If nowPage >= 0 Then
            ' A WinForms control has one parent, so adding it here removes it from the previously
            ' shown page.
            tcNormal.TabPages(nowPage).Controls.Add(btnOK)
            tcNormal.TabPages(nowPage).Controls.Add(btnCancel)
            tcNormal.TabPages(nowPage).Controls.Add(imgMain)
            tcNormal.TabPages(nowPage).Controls.Add(imgMainToolStrip)
        End If

        ' Page index 1 shows the base plus one, for example 40001 when "filteredImage" is 1; every
        ' other page uses the base.
        If nowPage = 1 Then
            If UnitDataN("filteredImage") = 1 Then
                imgMain.subNo = SUBNO_OUTPUTIMAGE + 1
            Else
                imgMain.subNo = SUBNO_COMMON + 1
            End If
        Else
            If UnitDataN("filteredImage") = 1 Then
                imgMain.subNo = SUBNO_OUTPUTIMAGE
            Else
                imgMain.subNo = SUBNO_COMMON
            End If
        End If
        imgMain.Refresh()
    End Sub

    Private Sub InitControl()

        imgMain.unitNo = Me.unitNo
        figsetSetting.DataIdentNum_Figure = 0

        'モード表示
        tabMenu1.Text = GetText("FilterSetting")
        tabMenu2.Text = GetText("RegionSet")

        lblthrFreese.Text = GetText("Freeze")
        Call ChangeMethodType()
        Call ChangeFilterSizeText()

    End Sub

    Private Sub btnDispChange_Click(sender As System.Object, e As System.EventArgs) Handles btnDispChange.Click

        imgMain.throughDisp = Not imgMain.throughDisp

        If imgMain.throughDisp = True Then
            lblthrFreese.Text = GetText("Through")
        Else
            lblthrFreese.Text = GetText("Freeze")
        End If

    End Sub

    Private Sub sldFilterSize_ValueChanged(sender As System.Object, e As System.EventArgs) Handles sldFilterSize.ValueChanged

        Call ChangeFilterSizeText()

    End Sub

    Private Sub ChangeFilterSizeText()
        ' The text comes from stored unit data rather than the slider, so a stored value of 5
        ' shows "5 X 5".
        Dim filterSize As Integer = CInt(UnitDataN("filterSize"))
        lblFilterSizeValue.Text = String.Format("{0} X {1}", filterSize, filterSize)

    End Sub

    Private Sub rdoMethodType_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoPinstripeOff.CheckedChanged, _
                                                                                                    rdoThickStripeOff.CheckedChanged
        ' `CheckedChanged` fires on both check and uncheck, so one click can run this twice.
        Call ChangeMethodType()
    End Sub

    Private Sub ChangeMethodType()

        ' Each call overwrites the user's slider values with these defaults.
        sldFilterSize.Measurement = 3
        rdoLightAndDarkness.Checked = True
        sldGain.Measurement = 1
        sldOffset.Measurement = 128

        ' Method 0 enables gain and offset and gives the 255-high group; any other value disables
        ' them and shrinks it to 97.
        If UnitDataN("correctionMethod") = 0 Then
            lblDefectBrightness.Text = GetText("DefectBrightness")    '欠陥輝度
            cmbDirection.SelectedIndex = 0
            sldGain.Enabled = True
            sldOffset.Enabled = True
            grpAdvancedSetting.Height = 255
        Else
            lblDefectBrightness.Text = GetText("StripeBrightness")    '縞部輝度
            cmbDirection.SelectedIndex = 0
            sldGain.Enabled = False
            sldOffset.Enabled = False
            grpAdvancedSetting.Height = 97
        End If

    End Sub

    Private Sub chkFilteredImage_CheckStateChanged(sender As System.Object, e As System.EventArgs) Handles chkFilteredImage.CheckStateChanged

        ' Unlike the tab handler, this ignores which page is shown and always uses the base
        ' sub-number.
        If chkFilteredImage.Checked Then
            imgMain.subNo = SUBNO_OUTPUTIMAGE
        Else
            imgMain.subNo = SUBNO_COMMON
        End If
        imgMain.Refresh()

    End Sub

End Class
