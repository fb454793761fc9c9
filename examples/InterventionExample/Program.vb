Imports System.Windows.Forms

' Shows the intervention screen on the data of the measurement (global data FPS_*, unit in FPS_unitNo);
' "NoMeasure <unitNo>" as arguments: on that unit's data.
Module Program
    <STAThread>
    Sub Main(ByVal args() As String)
        Using form As New Intervention_UI.Intervention_UI()
            If args.Length > 1 AndAlso args(0) = "NoMeasure" Then
                form.FormType = Intervention_UI.Intervention_UI.FORM_TYPE_NOMEASURE
                form.UnitNo = CInt(args(1))
            End If
            form.ShowDialog()
        End Using
    End Sub
End Module
