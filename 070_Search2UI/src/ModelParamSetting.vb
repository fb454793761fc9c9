' A user control for editing model search parameters, kept in unit data as one comma-separated
' string. Initialize sets the captions from the host form's texts and then calls DataUpdate, which
' reads the string with GetUnitData and applies it through SettingData. Any later change on a
' slider, the step value or the checkbox goes through DataChanged, which writes the whole string
' back with SetUnitData. The initializing flag stops that write-back while values are being set
' from code.
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase
Imports ProcItemForm


Public Class ModelParamSetting
    Inherits UserControl

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で、初期化を追加します。

    End Sub

    ''' <summary>
    ''' This starts True so that control events raised before the first load write nothing;
    ''' Initialize clears it.
    ''' </summary>
    Private initializing As Boolean = True
    Private _dataident As String
    Private unitno As Integer = -1
    ''' <summary>
    ''' No control edits this value; it is read from the fifth field and written back unchanged.
    ''' </summary>
    Private modelRegistMode As Integer = 0

    Public Property DataIdent() As String
        Get
            Return _dataident
        End Get
        Set(ByVal Value As String)
            _dataident = Value
        End Set
    End Property

    Public Property SettingData As String
        Get
            ' The five fields are accuracy, stability, auto flag, step and mode. The flag is
            ' inverted: a checked box gives "0". For example, 50, 60, checked, 10 and 0 give
            ' "50,60,0,10,0".
            Dim datastr As String = ""
            datastr &= sliderSetActually.Measurement.ToString & ","
            datastr &= sliderSetStability.Measurement.ToString & ","
            datastr += IIf(chkRotationStepMode.Checked, "0", "1") + ","
            datastr &= valSetRotationStep.Value.ToString & ","
            datastr &= modelRegistMode.ToString
            Return datastr
        End Get
        Set(ByVal value As String)
            Dim vals() As String = value.Split(",".ToCharArray)
            ' A string that does not split into five fields, including an empty one, leaves the
            ' controls as they are.
            If vals.Length <> 5 Then
                Exit Property
            End If
            Dim acc As Double = Double.Parse(vals(0))
            Dim stab As Double = Double.Parse(vals(1))
            Dim rotationStepMode As Boolean = IIf(vals(2) = "0", True, False)
            Dim rotationStep As Integer = Integer.Parse(vals(3))
            modelRegistMode = Integer.Parse(vals(4))
            ' This prevents the setters below from triggering DataChanged and storing a
            ' half-applied string.
            initializing = True
            sliderSetActually.Measurement = acc
            sliderSetStability.Measurement = stab
            lblStabValue.Text = stab.ToString("0.#")
            lblSeidoValue.Text = acc.ToString("0.#")
            chkRotationStepMode.Checked = rotationStepMode
            valSetRotationStep.Value = rotationStep
            ' The step field is enabled here too, because no check event fires when Checked is
            ' already at the new value.
            valSetRotationStep.Enabled = Not chkRotationStepMode.Checked
            initializing = False
        End Set
    End Property

    Public Sub Initialize()
        Me.Size = grpModelParam.Size
        grpModelParam.Location = New Point(0, 0)
        ' DirectCast throws if the host form is not a ProcItemForm, so the control must already be
        ' placed on the form.
        Dim pif As ProcItemForm.ProcItemForm = DirectCast(Me.FindForm(), ProcItemForm.ProcItemForm)
        grpModelParam.TitleText = pif.GetText("ModelParameter")
        lblAntei1.Text = pif.GetText("ModelStability")
        lblSeido1.Text = pif.GetText("ModelActually")
        lblStab.Text = pif.GetText("ModelHighStability")
        lblHighSeido1.Text = pif.GetText("ModelHighActually")
        lblHighSpeed1.Text = pif.GetText("ModelHighspeed")
        lblHighSpeed1A.Text = pif.GetText("ModelHighspeed")
        lblRotationStep.Text = pif.GetText("ModelRotateStep")
        chkRotationStepMode.Text = pif.GetText("ModelRotateStepAuto")
        DataUpdate()
        initializing = False
    End Sub

    Public Sub DataUpdate()
        Dim pif As ProcItemForm.ProcItemForm = DirectCast(Me.FindForm(), ProcItemForm.ProcItemForm)
        unitno = pif.unitNo
        Dim wP_ModelSettingData As String = ""
        GetUnitData(unitno, _dataident, wP_ModelSettingData)
        Me.SettingData = wP_ModelSettingData
    End Sub

    Private Sub DataChanged()
        If initializing Then Exit Sub
        SetUnitData(unitno, _dataident, Me.SettingData)
        ' These labels show plain ToString output, not the "0.#" format that the setter uses.
        lblStabValue.Text = sliderSetStability.Measurement.ToString
        lblSeidoValue.Text = sliderSetActually.Measurement.ToString
    End Sub

    Private Sub settingValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sliderSetStability.ValueChanged, sliderSetActually.ValueChanged, valSetRotationStep.ValueChanged, chkRotationStepMode.CheckStateChanged
        DataChanged()
    End Sub
    ''' <summary>
    ''' The checkbox's change event also reaches settingValueChanged, so both handlers run.
    ''' </summary>
    Private Sub chkRotationStepMode_CheckStateChanged(sender As Object, e As EventArgs) Handles chkRotationStepMode.CheckStateChanged
        valSetRotationStep.Enabled = Not chkRotationStepMode.Checked
    End Sub
End Class
