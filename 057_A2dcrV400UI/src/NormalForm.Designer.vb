Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    Private indexNo As Integer = 0
    Private autoMeasureFlag As Integer = 0
    Private isDetailSetting As Boolean = False
    Private referenceFigure As New FZ_CustomControl.Figure(FZ_CustomControl.FIG_TYPE.ACCURATE_CIRCLE, FZ_CustomControl.DRAW_MODE.NORMAL, Color.Green)
    Private mouseFlag As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
