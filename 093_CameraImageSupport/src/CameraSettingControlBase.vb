''' <summary>
''' Camera setting panel of the camera image setup screens: exposure time and gain of one camera,
''' each a slider bound to the unit data exposureTime&lt;n&gt; / gain&lt;n&gt;; the range comes from
''' _exposureTime&lt;n&gt; / _gain&lt;n&gt; ("name,min,max,step"; step 0 or none: fixed).
''' </summary>
Public Class CameraSettingControlBase
    Inherits UserControl

    Protected parentForm As ProcItemForm.ProcItemForm
    Protected WithEvents sldShutterSpeed As New FZ_CustomControl.SliderSet
    Protected WithEvents sldGain As New FZ_CustomControl.SliderSet

    Public Sub New()
        Size = New Size(340, 110)
        sldShutterSpeed.SetBounds(0, 0, 330, 50)
        sldGain.SetBounds(0, 55, 330, 50)
        Controls.Add(sldShutterSpeed)
        Controls.Add(sldGain)
    End Sub

    Public Sub InitControl(ByVal form As ProcItemForm.ProcItemForm)
        parentForm = form
        sldShutterSpeed.Title = form.GetText("Shutterspeed")
        sldGain.Title = form.GetText("CameraGain")
    End Sub

    ''' <summary>With hdrFlg the unit data idents carry no camera number.</summary>
    Public Sub DataLoad(ByVal cameraNo As Integer, Optional ByVal hdrFlg As Boolean = False)
        Dim suffix As String = If(hdrFlg, "", cameraNo.ToString)
        LoadSlider(sldShutterSpeed, "exposureTime" & suffix)
        LoadSlider(sldGain, "gain" & suffix)
    End Sub

    Private Sub LoadSlider(ByVal slider As FZ_CustomControl.SliderSet, ByVal ident As String)
        Dim info() As String = parentForm.UnitDataS("_" & ident).Split(","c)
        slider.DataIdent = ident
        Dim adjustable As Boolean = info.Length > 3 AndAlso info(3) <> "" AndAlso info(3) <> "0"
        slider.Enabled = adjustable
        If adjustable Then
            slider.MinValue = Double.Parse(info(1), Globalization.CultureInfo.InvariantCulture)
            slider.MaxValue = Double.Parse(info(2), Globalization.CultureInfo.InvariantCulture)
            slider.SmallChange = Double.Parse(info(3), Globalization.CultureInfo.InvariantCulture)
        End If
        slider.UpdateTargetData()
    End Sub
End Class
