' Declares part of a form derived from ProcItemForm: its custom controls from FZ_CustomControl,
' along with integer constants for tab indices, sub numbers, figure numbers and negative error
' codes. The Imports lets LabelEx, CheckBoxEx and ValueSetControl be named without their
' namespace.
Imports FZ_CustomControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so event handlers elsewhere in the partial class can bind to these
    ''' controls with Handles clauses.
    ''' </summary>
    Friend WithEvents lblModelDispError As LabelEx
    Friend WithEvents lblEdgeDispError As LabelEx
    Friend WithEvents lblCandidateLvRough As LabelEx
    Friend WithEvents lblCandidateLvRoughAuto As CheckBoxEx
    Friend WithEvents valCandidateLvRough As ValueSetControl
    ''' <summary>
    ''' Written with its full namespace, though the Imports above would also resolve it.
    ''' </summary>
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

    ''' <summary>
    ''' ヘルプ呼び出し
    ''' </summary>
    Const HELPFILE As String = "msr_searchdot.html"
    ''' <summary>
    ''' タブインデックス(モデル登録情報)
    ''' </summary>
    Const TAB_MODEL As Integer = 0
    ''' <summary>
    ''' タブインデックス(登録範囲)
    ''' </summary>
    Const TAB_REGION As Integer = 1
    ''' <summary>
    ''' タブインデックス(検出座標)
    ''' </summary>
    Const TAB_DETECTPOINT As Integer = 2
    ''' <summary>
    ''' タブインデックス(基準座標)
    ''' </summary>
    Const TAB_REFPOINT As Integer = 3
    ''' <summary>
    ''' タブインデックス(計測パラメータ設定)
    ''' </summary>
    Const TAB_MEAS As Integer = 4
    ''' <summary>
    ''' タブインデックス(出力項目)
    ''' </summary>
    Const TAB_OUTPUT As Integer = 5

    '' 各タグ番号
    Private Const SUBNO_NORMAL As Integer = 0 '0
    Private Const SUBNO_MODEL As Integer = 1
    Private Const SUBNO_CREATEMODEL As Integer = 2
    Private Const SUBNO_FIGURE As Integer = 3
    ''' <summary>
    ''' From here through SUBNO_MODELREGISTORED2, each value is a distinct single bit (16, 32, 64,
    ''' 256, 512, 1024), unlike 1 to 3, where 3 equals 1 Or 2.
    ''' </summary>
    Private Const SUBNO_MEASRESULT As Integer = &H10
    Private Const SUBNO_MEASRESULTEDGE As Integer = &H20
    Private Const SUBNO_MODELEDGE As Integer = &H40
    Private Const SUBNO_MODELREGISTORED0 As Integer = &H100 'カテゴリ256
    Private Const SUBNO_MODELREGISTORED1 As Integer = &H200
    Private Const SUBNO_MODELREGISTORED2 As Integer = &H400
    Private Const SUBNO_DETPOINT As Integer = 6
    Private Const SUBNO_REFPOINT As Integer = 7
    ''' <summary>
    ''' At 100000 it is larger than every other SUBNO constant, the largest being &amp;H400 = 1024.
    ''' </summary>
    Private Const SUBNO_OFFSET As Integer = 100000

    '' フィギュア番号
    Private Const FIGNO_MODEL As Integer = 0
    Private Const FIGNO_REGION As Integer = 1

    ''' <summary>
    ''' Every error code here is negative and distinct.
    ''' </summary>
    Private Const ERROR_MEMORY As Integer = -7
    Private Const ERROR_DEFAULT As Integer = -1
    Private Const ERROR_2000MODEL As Integer = -2000

End Class
