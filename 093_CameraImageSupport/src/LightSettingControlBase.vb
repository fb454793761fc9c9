''' <summary>
''' Light setting panel of the camera image setup screens: one slider per light channel. The unit
''' data internalLightGain&lt;n&gt; holds two hex digits a channel ("FF8000" is 255, 128, 0), the
''' range comes from internalLightGainInfo&lt;n&gt; ("name,min,max,step"); a light is connected when
''' the first field of internalLightModelInfo&lt;n&gt; names a model.
''' </summary>
Public Class LightSettingControlBase
    Inherits UserControl

    Private Const MAX_CHANNEL As Integer = 8
    Protected parentForm As ProcItemForm.ProcItemForm
    Private gainIdent As String = ""
    Private channelCount As Integer
    Private loading As Boolean
    Private sliders As New List(Of FZ_CustomControl.SliderSet)
    Private lblNotConnected As New FZ_CustomControl.LabelEx

    Public Sub New()
        lblNotConnected.SetBounds(5, 5, 320, 20)
        Controls.Add(lblNotConnected)
        For ch As Integer = 0 To MAX_CHANNEL - 1
            Dim sld As New FZ_CustomControl.SliderSet
            sld.SetBounds(5, 5 + ch * 50, 320, 45)
            sld.MaxValue = 255
            AddHandler sld.ValueChanged, AddressOf sldChannel_ValueChanged
            sliders.Add(sld)
            Controls.Add(sld)
        Next
    End Sub

    Public Sub InitControl(ByVal form As ProcItemForm.ProcItemForm)
        parentForm = form
        lblNotConnected.Text = form.GetText("InLightNotConnect")
    End Sub

    ''' <summary>With hdrFlg the unit data idents carry no camera number.</summary>
    Public Sub DataLoad(ByVal cameraNo As Integer, Optional ByVal hdrFlg As Boolean = False)
        Dim suffix As String = If(hdrFlg, "", cameraNo.ToString)
        gainIdent = "internalLightGain" & suffix
        Dim connected As Boolean = parentForm.UnitDataS("internalLightModelInfo" & suffix).Split(","c)(0) <> ""
        Dim gains As String = If(connected, parentForm.UnitDataS(gainIdent), "")
        Dim info() As String = parentForm.UnitDataS("internalLightGainInfo" & suffix).Split(","c)
        lblNotConnected.Visible = Not connected
        channelCount = Math.Min(MAX_CHANNEL, gains.Length \ 2)
        loading = True
        For ch As Integer = 0 To MAX_CHANNEL - 1
            Dim sld As FZ_CustomControl.SliderSet = sliders(ch)
            sld.Visible = ch < channelCount
            If ch >= channelCount Then Continue For
            sld.Title = "CH" & ch.ToString
            If info.Length > 3 Then
                sld.MinValue = CDbl(Val(info(1)))
                sld.MaxValue = CDbl(Val(info(2)))
                sld.SmallChange = CDbl(Val(info(3)))
            End If
            sld.Measurement = Convert.ToInt32(gains.Substring(ch * 2, 2), 16)
        Next
        loading = False
    End Sub

    ''' <summary>Writes all channels back; a refused value puts the stored gains back on screen.</summary>
    Private Sub sldChannel_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If loading OrElse parentForm Is Nothing Then Return
        Dim gains As New System.Text.StringBuilder
        For ch As Integer = 0 To channelCount - 1
            gains.Append(CInt(sliders(ch).Measurement).ToString("X2"))
        Next
        If parentForm.SetUnitData(gainIdent, gains.ToString) <> 0 Then
            loading = True
            Dim stored As String = parentForm.UnitDataS(gainIdent)
            For ch As Integer = 0 To Math.Min(channelCount, stored.Length \ 2) - 1
                sliders(ch).Measurement = Convert.ToInt32(stored.Substring(ch * 2, 2), 16)
            Next
            loading = False
        End If
    End Sub
End Class
