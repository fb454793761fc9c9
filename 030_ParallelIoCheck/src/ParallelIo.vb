<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ParallelIo
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a Handles clause anywhere in this partial class attach handlers to these
    ''' controls' events.
    ''' </summary>
    Friend WithEvents lblStep5 As FZ_CustomControl.LabelEx
    Friend WithEvents ipnlStep4 As FZ_CustomControl.ImagePanel
    Friend WithEvents lblStep4 As FZ_CustomControl.LabelEx
    Friend WithEvents ipnlDILine1 As FZ_CustomControl.ImagePanel
    Friend WithEvents lblDILine1 As FZ_CustomControl.LabelEx
    Friend WithEvents ipnlDILine2 As FZ_CustomControl.ImagePanel
    Friend WithEvents lblDILine2 As FZ_CustomControl.LabelEx
    Friend WithEvents ipnlDILine0 As FZ_CustomControl.ImagePanel
    Friend WithEvents lblDILine0 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx24 As FZ_CustomControl.LabelEx
    Friend WithEvents btnAck As FZ_CustomControl.ImageButton
    Friend WithEvents LabelEx25 As FZ_CustomControl.LabelEx
    Friend WithEvents ipnlDsa7 As FZ_CustomControl.ImagePanel
    Friend WithEvents lblDsa7 As FZ_CustomControl.LabelEx
    Friend WithEvents ipnlDsa6 As FZ_CustomControl.ImagePanel
    Friend WithEvents lblDsa6 As FZ_CustomControl.LabelEx
    Friend WithEvents ipnlDsa5 As FZ_CustomControl.ImagePanel
    Friend WithEvents lblDsa5 As FZ_CustomControl.LabelEx
    Friend WithEvents ipnlDsa4 As FZ_CustomControl.ImagePanel
    Friend WithEvents lblDsa4 As FZ_CustomControl.LabelEx
    Friend WithEvents ipnlDsa3 As FZ_CustomControl.ImagePanel
    Friend WithEvents lblDsa3 As FZ_CustomControl.LabelEx
    Friend WithEvents ipnlDsa2 As FZ_CustomControl.ImagePanel
    Friend WithEvents lblDsa2 As FZ_CustomControl.LabelEx
    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' A Const with no access modifier is Private, so only this class can read it.
    ''' </summary>
    Const maxStepNum = 8

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from finalization, so managed components are
        ' skipped. The container is also skipped when it was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
