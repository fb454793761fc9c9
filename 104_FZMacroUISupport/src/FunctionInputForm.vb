' Declares the state of a macro-editing form: validation events it can raise, key and
' reference-value-type constants, regex pieces for matching keywords, the P/Invoke entry points it
' can call, and the fields for its child controls. Dispose releases the component container before
' handing off to the base form's Dispose.
Imports System.Runtime.InteropServices
Imports System.Diagnostics

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FunctionInputForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "Variiables"

    ''' <summary>
    ''' Listeners subscribe through these events, so the form itself holds no validation logic for
    ''' macro or scene-macro code here.
    ''' </summary>
    Public Event MacroCodeValidate As MacroCodeValidateEventHandler

    Public Event SceneMacroCodeValidate As SceneMacroCodeValidateEventHandler
    Public Event RestoreTemplateSceneMacro As RestoreTemplateSceneMacroEventHandler

    ''' <summary>
    ''' These are the standard Windows virtual-key codes for Enter, Backspace, Delete and Space, in
    ''' the single-byte form that the bVk parameter of keybd_event takes.
    ''' </summary>
    Private Const VK_ENTER As Integer = &HD
    Private Const VK_BS As Integer = &H8
    Private Const VK_DEL As Integer = &H2E
    Private Const VK_SPACE As Integer = &H20
    ''' <summary>
    ''' The reference-value type is kept as a one-character string code, so comparisons must be
    ''' against these strings and not against integers.
    ''' </summary>
    Private Const RefValueTypeUnit As String = "0"
    Private Const RefValueTypeSystem As String = "1"
    Private Const RefValueTypeGlobal As String = "2"

    ''' <summary>
    ''' Prefixing a keyword with \b stops a match that starts in the middle of a longer identifier.
    ''' </summary>
    Private Const REGEX_MATCH_KEYWORD_BEFORE As String = "\b"
    ''' <summary>
    ''' This lookahead requires whitespace, an arithmetic, comparison or assignment operator, a
    ''' parenthesis, a comma or end of text after the keyword without consuming it; for example
    ''' "SIN" matches in "SIN(X)" but not in "SINX".
    ''' </summary>
    Private Const REGEX_MATCH_KEYWORD_AFTER As String = "(?=\s|\+|-|\*|/|\^|<|>|\(|\)|=|,|$)"


    Private _functions As FunctionInfo()
    Private _unitItems As UIInfo()
    Private _macroIdent As String
    Private _backupValiables As List(Of IValueInfo)
    Private _msgConst As String
    Private _msgVariable As String
    Private _msgIndex As String
    ''' <summary>
    ''' Holds a started external process so the form can refer to it again later.
    ''' </summary>
    Private _oskProcess As Process

    Private _unitData As ReferenceDataInfo()
    Private _sysData As ReferenceDataInfo()
    Private refValueStr As String()

    ''' <summary>
    ''' SipShowIM is imported from coredll, so calling it needs that library present at run time.
    ''' </summary>
    Public Declare Function SipShowIM Lib "coredll" Alias "SipShowIM" _
        (ByVal flags As Int32) As Int32
    ''' <summary>
    ''' Declaring this as Public lets code outside the form inject keystrokes through the same
    ''' import.
    ''' </summary>
    Public Declare Sub keybd_event Lib "Win32API.dll" Alias "keybd_event" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)

    Dim labelListData As Dictionary(Of String, String)

#End Region

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Child components are disposed only on an explicit Dispose and only if the container was
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on every path, including finalization, so the base form always
        ' gets to release its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The WithEvents declarations let Handles clauses in the other part of this partial class wire
    ''' each control's events.
    ''' </summary>
    Friend WithEvents btnInsert As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOk As FZ_CustomControl.ImageButton
    Friend WithEvents txtMacro As RichTextEditor
    Friend WithEvents grpReference As FZ_CustomControl.GroupPanel
    Friend WithEvents grpArgment As FZ_CustomControl.GroupPanel
    Friend WithEvents ItemTree1 As System.Windows.Forms.TreeView
    Friend WithEvents btnLineDelete As FZ_CustomControl.ImageButton
    Friend WithEvents btnShowKeyBord As FZ_CustomControl.ImageButton
    Friend WithEvents btnEnter As FZ_CustomControl.ImageButton
    Friend WithEvents btnBackSpace As FZ_CustomControl.ImageButton
    Friend WithEvents btnDelete As FZ_CustomControl.ImageButton
    Friend WithEvents btnSpace As FZ_CustomControl.ImageButton
    Friend WithEvents lblDetail As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As FZ_CustomControl.ImageButton
    Friend WithEvents Recovery As System.Windows.Forms.Button
    Friend WithEvents AddRefValueBtn As FZ_CustomControl.ImageButton
    Friend WithEvents DelRefValueBtn As FZ_CustomControl.ImageButton
    Friend WithEvents EditRefValueBtn As FZ_CustomControl.ImageButton
    Friend WithEvents grpRefValue As FZ_CustomControl.GroupPanel
    Friend WithEvents RefValueListView As System.Windows.Forms.ListView
    Friend WithEvents btnRead As FZ_CustomControl.ImageButton
    Friend WithEvents btnRightLeft As FZ_CustomControl.ImageButton
    Friend WithEvents SurplusCharacterlbl As FZ_CustomControl.LabelEx
    Friend WithEvents SurplusCharacterNum As FZ_CustomControl.LabelEx
    Friend WithEvents btnParaLoad As FZ_CustomControl.ImageButton
    Friend WithEvents btnParaSave As FZ_CustomControl.ImageButton
    Friend WithEvents lblGuide As System.Windows.Forms.Label
    Friend WithEvents btnDisp As FZ_CustomControl.ImageButton
    Friend WithEvents grpFuncList As FZ_CustomControl.GroupPanel
    Friend WithEvents btnClear As FZ_CustomControl.ImageButton
    Friend WithEvents tcSupport As System.Windows.Forms.TabControl
    Friend WithEvents tbpFunc As System.Windows.Forms.TabPage
    Friend WithEvents tbpRefValue As System.Windows.Forms.TabPage
    Friend WithEvents tbpLabel As System.Windows.Forms.TabPage
    Friend WithEvents tscBtns As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents lstLabel As System.Windows.Forms.ListView
    Friend WithEvents btnEditLabel As FZ_CustomControl.ImageButton
    Friend WithEvents btnSetEditableState As FZ_CustomControl.ImageButton
    Friend WithEvents btnInsertRefValue As FZ_CustomControl.ImageButton
    Friend WithEvents btnInsertLabel As FZ_CustomControl.ImageButton
    Friend WithEvents IntellisenseImage As System.Windows.Forms.ImageList
    Friend WithEvents IntellisenseMenu1 As FZ_MacroUISupport.IntellisenseMenu

End Class
