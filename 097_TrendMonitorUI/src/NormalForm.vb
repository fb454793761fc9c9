' Holds the designer part of a form derived from ProcItemForm.ProcItemForm, with its image
' buttons, labels, numeric box, value-set control, radio buttons and list column headers, plus
' private constants and fields. The constructor sets up the base form before this form's own
' components. Dispose releases the component container and then hands off to the base class.
Option Explicit On 
Option Strict On

Imports FZ_CustomControl

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm

#Region " Windows Form Designer generated code "

    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Calls the base constructor before InitializeComponent, so the base form is set up before
    ''' this form's own components.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'フォームが Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True. On a False call, only the base
        ' class Dispose is reached.
        If disposing Then
            ' The container can be Nothing, so it is checked before Dispose is called on it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on every call, whatever the value of disposing, so the base class always gets its
        ' own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer


    'lblOkCount

    Friend WithEvents btnL As FZ_CustomControl.ImageButton
    Friend WithEvents btnLL As FZ_CustomControl.ImageButton
    Friend WithEvents lblGraphPage As FZ_CustomControl.LabelEx
    Friend WithEvents numCurrentPage As FZ_CustomControl.NumericBox
    Friend WithEvents lblMaxPageCount As FZ_CustomControl.LabelEx
    Friend WithEvents vscPage As FZ_CustomControl.ValueSetControl
    Friend WithEvents btnMinPage As FZ_CustomControl.ImageButton
    Friend WithEvents lblHistoryPage As FZ_CustomControl.LabelEx
    Friend WithEvents btnMaxPage As FZ_CustomControl.ImageButton
    Friend WithEvents rdoFZ2Format As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblFileFormat As FZ_CustomControl.LabelEx
    Friend WithEvents rdoFZ3Format As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoJudgeAll As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoJudgeOkOnly As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoJudgeNgOnly As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblJudgment As FZ_CustomControl.LabelEx
    Friend WithEvents lblGroupingCount As FZ_CustomControl.LabelEx
    'clmJudge
    Friend WithEvents clmJudge As System.Windows.Forms.ColumnHeader
    'clmCount
    Friend WithEvents clmCount As System.Windows.Forms.ColumnHeader
    'clmData
    Friend WithEvents clmData As System.Windows.Forms.ColumnHeader
    'clmTime
    Friend WithEvents clmTime As System.Windows.Forms.ColumnHeader

#End Region

    Private Const HELPFILE As String = "msp_monitor.html"
    Private Const MOVEVALUE As Integer = 1
    Private Const MAXITEMCOUNT As Integer = 1000

    ''' <summary>
    ''' Every Boolean flag starts False, btnUpDiv starts at 0, and both move units start at 1 when a
    ''' form is created.
    ''' </summary>
    Private bInit As Boolean = False
    Private btnUpDiv As Integer = 0
    Private MoveUnit As Double = 1
    Private JudgeMoveUnit As Double = 1
    Private bFunc As Boolean = False
    Private bWarningMax As Boolean = False
    Private bJudgeMin As Boolean = False

    ''' <summary>
    ''' These two sub-number constants are 10000 apart.
    ''' </summary>
    Private Const SUBNO_ORIGINAL_TRENDGRAPH As Integer = 100000
    Private Const SUBNO_ORIGINAL_HISTOGRM As Integer = 110000
End Class
