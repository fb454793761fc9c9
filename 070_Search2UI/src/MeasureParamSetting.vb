''' <summary>
''' A settings panel edits search measurement parameters and keeps them in step with stored unit
''' data. Initialize must run after the panel sits on a ProcItemForm. It localizes the labels, fills
''' the sort choices, reads the unit's stored string and loads it through SettingData. SettingData
''' converts between the controls and an eight-field comma string. The initializing flag stops
''' control change events from writing back while values are loaded; after that, each user change
''' saves the whole string and refreshes which controls are enabled.
''' </summary>
Public Class MeasureParamSetting
    ''' <summary>
    ''' Starts True so change events raised before Initialize finishes do not write unit data.
    ''' </summary>
    Dim initializing As Boolean = True
    Dim _dataident As String
    ''' <summary>
    ''' Stays -1 until Initialize copies the parent form's unit number.
    ''' </summary>
    Dim unitno As Integer = -1

    Public Property DataIdent() As String
        Get
            Return _dataident
        End Get
        Set(ByVal value As String)
            _dataident = value
        End Set
    End Property

    Public Property SettingData() As String
        Get
            Dim val As String = ""

            ' Field order is rotation flag, low angle, upper angle, multi flag, count, candidate
            ' level, sort index, search number, for example "1,-30,30,0,5,60,2,0".
            val = IIf(chkRotation.Checked, "1", "0") & ","
            val += limitboxRotationRange.LowValue.ToString & ","
            val += limitboxRotationRange.UppValue.ToString & ","
            val += IIf(chkMultiDetect.Checked, "1", "0") & ","
            val += valsetCount.Value.ToString & ","
            val += valCandidateLv.Value.ToString & ","
            val += cmbSort.SelectedIndex.ToString & ","
            val += valSearchNo.Value.ToString
            Return val
        End Get

        Set(ByVal val As String)
            Dim vals As String() = val.Split(",".ToCharArray)

            ' Input without exactly eight fields is ignored and the controls keep their values.
            If vals.Length <> 8 Then
                Return
            End If

            Dim isRotation As Boolean = IIf(vals(0) = "1", True, False)
            Dim lowAngle As Double = Double.Parse(vals(1))
            Dim uppAngle As Double = Double.Parse(vals(2))
            Dim isMulti As Boolean = IIf(vals(3) = "1", True, False)
            Dim extractCount As Integer = Integer.Parse(vals(4))
            Dim candidateLevel As Integer = Integer.Parse(vals(5))
            Dim sort As Integer = Integer.Parse(vals(6))
            Dim searchNo As Integer = Integer.Parse(vals(7))

            ' Every field is parsed before any control is touched, so a parse exception leaves the
            ' controls unchanged.
            initializing = True

            chkRotation.Checked = isRotation
            limitboxRotationRange.LowValue = lowAngle
            limitboxRotationRange.UppValue = uppAngle
            chkMultiDetect.Checked = isMulti
            valsetCount.Value = extractCount
            valCandidateLv.Value = candidateLevel
            cmbSort.SelectedIndex = sort
            valSearchNo.Value = searchNo

            ' Change events do not fire when a value is already equal, so enabled states are
            ' refreshed here explicitly.
            updateMenuAppearance()

            initializing = False
        End Set
    End Property
    Public Sub Initialize()
        Me.Size = grpMeasureParameter.Size

        cmbSort.DropDownStyle = ComboBoxStyle.DropDownList


        ' The form holding this panel must be a ProcItemForm, so call this only after the panel is on
        ' that form.
        Dim parent As ProcItemForm.ProcItemForm = Me.FindForm()
        unitno = parent.unitNo
        Dim tmp As String = ""

        grpMeasureParameter.TitleText = parent.GetText("MeasureCond")

        lblCandidateLv.Text = parent.GetText("CandidateLv")
        chkRotation.Text = parent.GetText("Rotation")
        lblRotationRange.Text = parent.GetText("RotationAngle")
        chkMultiDetect.Text = parent.GetText("MultipleOutput")
        lblMaxDetectCount.Text = parent.GetText("MaxNumberOfDetections")
        lblSort.Text = parent.GetText("Sort")
        lblSearchNo.Text = parent.GetText("SearchNo")

        ' The order of these six items defines the sort index stored in the seventh field.
        cmbSort.Items.Clear()
        cmbSort.Items.Add(parent.GetText("CAsc"))
        cmbSort.Items.Add(parent.GetText("CDesc"))
        cmbSort.Items.Add(parent.GetText("XAsc"))
        cmbSort.Items.Add(parent.GetText("XDesc"))
        cmbSort.Items.Add(parent.GetText("YAsc"))
        cmbSort.Items.Add(parent.GetText("YDesc"))

        ' The stored string comes back through tmp by reference.
        FZ_FormBase.FZ_FormBase.GetUnitData(unitno, _dataident, tmp)
        SettingData = tmp
        ' Cleared here too, because SettingData leaves the flag unchanged when it rejects the
        ' string.
        initializing = False
    End Sub

    Private Sub DataChanged()
        If initializing Then
            Return
        End If
        ' Saves the entire eight-field string, not only the field that changed.
        FZ_FormBase.FZ_FormBase.SetUnitData(unitno, _dataident, SettingData)
    End Sub

    Private Sub settingValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRotation.CheckStateChanged, limitboxRotationRange.ValueChanged, chkMultiDetect.CheckStateChanged, cmbSort.SelectedIndexChanged, valsetCount.ValueChanged, valCandidateLv.ValueChanged, valSearchNo.ValueChanged
        DataChanged()
        updateMenuAppearance()
    End Sub

    Private Sub updateMenuAppearance()
        limitboxRotationRange.Enabled = chkRotation.Checked
        cmbSort.Enabled = chkMultiDetect.Checked
        valSearchNo.Enabled = chkMultiDetect.Checked
        valsetCount.Enabled = chkMultiDetect.Checked
    End Sub

End Class
