' Designer-side part of a Windows Forms setup form derived from ProcItemForm, holding the controls
' it shows, such as area radio buttons, limit boxes, combo boxes and an image tool strip. It
' releases its component container on disposal. It also defines figure numbers and sub-number
' constants, along with a few private state flags.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Runs only on an explicit Dispose, not finalization, and only if a container was created,
        ' so managed components are not touched twice or from the finalizer thread.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called outside the If so ProcItemForm still releases its own resources when components
        ' is Nothing or disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls; rdArea0 through rdArea7 are eight
    ''' separate radio buttons.
    ''' </summary>
    Friend WithEvents rdArea7 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdArea6 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdArea5 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdArea4 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdArea3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdArea2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdArea1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdArea0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents GroupPanel4 As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbImageKind As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblImageKind As FZ_CustomControl.LabelEx
    Friend WithEvents grpDispSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents CheckBoxEx10 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents btnClear As FZ_CustomControl.ImageButton
    Friend WithEvents lblBackColor As FZ_CustomControl.LabelEx
    Friend WithEvents chkOrNot As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cmbBackground As FZ_CustomControl.ComboBoxEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents RadioButtonEx2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx4 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents LabelEx7 As FZ_CustomControl.LabelEx
    Friend WithEvents RadioButtonEx1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents RadioButtonEx3 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents GroupPanel6 As FZ_CustomControl.GroupPanel
    Friend WithEvents GroupPanel5 As FZ_CustomControl.GroupPanel
    Friend WithEvents GroupPanel7 As FZ_CustomControl.GroupPanel
    Friend WithEvents LimitBox1 As FZ_CustomControl.LimitBox
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents btnEndLine As FZ_CustomControl.ImageButton
    Friend WithEvents cmbInspectionKind As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblInspectionKind As FZ_CustomControl.LabelEx
    Friend WithEvents lblLenShortValue As FZ_CustomControl.LabelEx
    Friend WithEvents lmtLenShort As FZ_CustomControl.LimitBox
    Friend WithEvents lmtLenLong As FZ_CustomControl.LimitBox
    Friend WithEvents lblShortLen As FZ_CustomControl.LabelEx
    Friend WithEvents lblLenLongValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblLongLen As FZ_CustomControl.LabelEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

    ''' <summary>
    ''' Four distinct figure indexes, 0 to 3, one each for area, line, ignore and end line.
    ''' </summary>
    Private Const FIGURE_NO_AREA As Integer = 0
    Private Const FIGURE_NO_LINE As Integer = 1
    Private Const FIGURE_NO_IGNORE As Integer = 2
    Private Const FIGURE_NO_END_LINE As Integer = 3

    Private Const SUBNO_COMMON As Integer = 10000

    Private Const SUBNO_EXTRACTIMAGE As Integer = 50000

    ''' <summary>
    ''' The small sub numbers 1, 2, 4 and 8 are distinct powers of two, so they can be combined with
    ''' Or without overlap, for example 1 Or 2 = 3.
    ''' </summary>
    Private Const SUBNO_REGIONFIGURE As Integer = 1

    Private Const SUBNO_MASKFIGURE As Integer = 2

    ''' <summary>
    ''' &amp;H100 is 256 and &amp;H200 is 512, the same values as SUBNO_ORIGINAL_EDIT_REGION and
    ''' SUBNO_ORIGINAL_EDIT_MASK, so a bare value does not tell them apart.
    ''' </summary>
    Private Const SUBNO_STARTLINE As Integer = &H100

    Private Const SUBNO_ENDLINE As Integer = &H200

    ''' <summary>
    ''' The full flag sum 1+2+4+8+256+512+1024+2048 is 3855, which stays below the 10000 gap to
    ''' SUBNO_ORIGINAL_ROUTE.
    ''' </summary>
    Private Const SUBNO_ORIGINAL_BIN As Integer = 100000
    Private Const SUBNO_ORIGINAL_ROUTE As Integer = 110000
    Private Const SUBNO_ORIGINAL_EDGEFILL As Integer = 4
    Private Const SUBNO_ORIGINAL_STOPGAP As Integer = 8
    Private Const SUBNO_ORIGINAL_EDIT_REGION As Integer = &H100
    Private Const SUBNO_ORIGINAL_EDIT_MASK As Integer = &H200
    Private Const SUBNO_ORIGINAL_EDIT_STARTLINE As Integer = &H400
    Private Const SUBNO_ORIGINAL_EDIT_ENDLINE As Integer = &H800

    '--- Member data
    ' Single-color image flag
    Private MonoColor As Integer = 0

    ' *** Flag to displayt all tab pages
    ' *** ** True = displayt all tab pages, False = only dispDefMenu tab page
    Private dispAllTab As Boolean = False

    Private bInit As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents fields hold controls before the form is
    ''' used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
