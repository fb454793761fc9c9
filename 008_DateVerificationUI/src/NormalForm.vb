Imports FZ_CustomControl
Imports FZ.NativeMethods.TabControl
Imports DateVerification_UI.Model
Imports DateVerification_UI.UIParts
Imports DateVerification_UI.Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Holds the designer-created components that are not child controls of the form, as part of
    ''' the generated form layout.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The lblc labels form one unbroken numbered series from 11 to 99, all of the same LabelEx
    ''' type. Because the class is marked DesignerGenerated, the Windows Forms designer owns these
    ''' declarations and may rewrite them when the layout is saved, so renames or type changes are
    ''' best made through the designer.
    ''' </summary>
    Friend WithEvents lblc11 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' Friend WithEvents makes each field reachable from anywhere in the assembly and wraps it in a
    ''' property. On every assignment, a Handles clause in this class is detached from the old label
    ''' and attached to the new one, and assigning Nothing leaves such handlers unattached.
    ''' </summary>
    Friend WithEvents lblc12 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc13 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc14 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc15 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc16 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc17 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc18 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc19 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc20 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc21 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc22 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc23 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc24 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc25 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc26 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc27 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc28 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc29 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc30 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc31 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc32 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc33 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc34 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc35 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc36 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc37 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc38 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc39 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc40 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc41 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc42 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc43 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc44 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc45 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc46 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc47 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc48 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc49 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc50 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc51 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc52 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc53 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc54 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc55 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc56 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc57 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc58 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc59 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc60 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc61 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc62 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc63 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc64 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc65 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc66 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc67 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc68 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc69 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc70 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc71 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc72 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc73 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc74 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc75 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc76 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc77 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc78 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc79 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc80 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc81 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc82 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc83 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc84 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc85 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc86 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc87 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc88 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc89 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc90 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc91 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc92 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc93 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc94 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc95 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc96 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc97 As FZ_CustomControl.LabelEx
    Friend WithEvents lblc98 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' lblc99 closes the series, giving 89 labels counting from lblc11. Code that builds their
    ''' names from a number, such as "lblc" &amp; 42, matches only for values 11 through 99.
    ''' </summary>
    Friend WithEvents lblc99 As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' btnUpdate is an ImageButton rather than a standard Button, and as a WithEvents field it can
    ''' carry Handles-bound handlers the same way the labels can.
    ''' </summary>
    Friend WithEvents btnUpdate As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' tabOutput is a standard TabPage, which is shown only once it sits in a TabControl's TabPages
    ''' collection, and controls placed on it are positioned relative to the page, not the form.
    ''' </summary>
    Friend WithEvents tabOutput As System.Windows.Forms.TabPage
    Friend WithEvents grpOverallJudge As FZ_CustomControl.GroupPanel
    ''' <summary>
    ''' The overall judgement has two radio buttons, and only rdoOverallJudge0 follows the numbered
    ''' naming. The other one keeps the name RadioButtonEx1.
    ''' </summary>
    Friend WithEvents RadioButtonEx1 As FZ_CustomControl.RadioButtonEx
    ''' <summary>
    ''' Only this button carries the numbered name, so code that finds the judgement buttons by the
    ''' rdoOverallJudge prefix reaches this one alone and must refer to RadioButtonEx1 by its own
    ''' name.
    ''' </summary>
    Friend WithEvents rdoOverallJudge0 As FZ_CustomControl.RadioButtonEx
    ''' <summary>
    ''' vsFirstYearJpnEra is a ValueSetControl and lblFirstYearJpnEra on the next line is a LabelEx.
    ''' Only their shared FirstYearJpnEra suffix ties them together, so keep both names in step when
    ''' renaming.
    ''' </summary>
    Friend WithEvents vsFirstYearJpnEra As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblFirstYearJpnEra As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' pnlConvertADintoJpnEra is a second GroupPanel, of the same type as grpOverallJudge despite
    ''' its pnl prefix, so the prefix is no guide to the control type.
    ''' </summary>
    Friend WithEvents pnlConvertADintoJpnEra As FZ_CustomControl.GroupPanel
    ''' <summary>
    ''' imgMainToolStrip is the only SetupImageWindowToolStrip on the form. Like every other field
    ''' here it is declared Friend WithEvents, so assigning a new strip moves any Handles-bound
    ''' handlers to it.
    ''' </summary>
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

#Region "Declaration"

    ''' <summary>Constant value : Common Sub No</summary>
    Private Const SUBNO_COMMON As Integer = 10000


    ''' <summary>Stop reflecting setting value on the UI</summary>
    Private stopSetting As Boolean

#End Region

End Class
