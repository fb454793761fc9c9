' Holds the per-instance values of this partial form, which derives from ProcItemForm, and on
' disposal releases the designer's component container before handing off to the base class.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "Var"
    ''' <summary>
    ''' Coordinate pairs, centre and four R and TH values, all Double and starting at zero.
    ''' </summary>
    Private UX_Backup As Double = 0
    Private UY_Backup As Double = 0
    Private VX_Backup As Double = 0
    Private VY_Backup As Double = 0
    Private WX_Backup As Double = 0
    Private WY_Backup As Double = 0
    Private RX_Backup As Double = 0
    Private RY_Backup As Double = 0
    Private CenterX_Backup As Double = 0
    Private CenterY_Backup As Double = 0
    Private R1_Backup As Double = 0
    Private R2_Backup As Double = 0
    Private R3_Backup As Double = 0
    Private R4_Backup As Double = 0
    Private TH1_Backup As Double = 0
    Private TH2_Backup As Double = 0
    Private TH3_Backup As Double = 0
    Private TH4_Backup As Double = 0

    Private sameFlag As Integer = 0
    Private return_Flag As Integer = 0
    Private updateFlag As Integer = 0

    Private _machineType As Integer = 0
    Private _unitIdent As String = ""

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call, not from finalization, and
        ' is skipped when it was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the inherited form releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。

End Class
