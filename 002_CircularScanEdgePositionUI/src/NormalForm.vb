' Partial designer form class that inherits ProcItemForm.ProcItemForm, builds its controls in the
' constructor and releases its component container on disposal. It holds constants for tab indexes
' and sub-number codes, plus flags and counters.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
  Inherits ProcItemForm.ProcItemForm

  Public Sub New()
    InitializeComponent()
  End Sub

  'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' Only a disposing call releases the container, and only when one was created, so a form
    ' without designer components skips it.
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    ' Runs on every path so the inherited form always releases its own resources.
    MyBase.Dispose(disposing)
  End Sub

  'Windows フォーム デザイナで必要です。
  Private components As System.ComponentModel.IContainer

#Region "定数定義"
  '-------------------------------------------------------------------------------
  '　地　座標定義
  '-------------------------------------------------------------------------------
  Private Const SMAX As Integer = 3600

  '-------------------------------------------------------------------------------
  '　フィギュア種類
  '-------------------------------------------------------------------------------
  Private Const FIGURE_KIND_CIRCUMFERENCE As Integer = 256


  ''' <summary>
  ''' Consecutive values 0 through 5, one per named tab.
  ''' </summary>
  Private Const REGION_TAB As Integer = 0
  Private Const EDGECOLOR_TAB As Integer = 1
  Private Const STDSETTING_TAB As Integer = 2
  Private Const MEASURECOLOR_TAB As Integer = 3
  Private Const MEASUREMONO_TAB As Integer = 4
  Private Const JUDGEMENT_TAB As Integer = 5
  ''' <summary>
  ''' The related codes sit at offsets 1, 16 and 32 from this 10000 base.
  ''' </summary>
  Private Const SUBNO_COMMON As Integer = 10000
  Private Const SUBNO_COMMON_REGION As Integer = 10001
  Private Const SUBNO_COMMON_REF As Integer = 10016
  Private Const SUBNO_COMMON_JUDGE As Integer = 10032
  Private Const SUBNO_MASKIMAGE As Integer = 30001

  '-----------------------------------------------------------------------------
  '　オリジナル画像
  '-----------------------------------------------------------------------------
  Private Const SUBNO_ORIGINAL As Integer = 100001
#End Region

#Region "変数定義"
  ''' <summary>
  ''' VB bounds are inclusive, so this array has 11 elements, indexes 0 to 10.
  ''' </summary>
  Private SubNo(10) As Integer
  Private IsFigFlag As Boolean = True  '赤枠判定フラグ
  Private IsLoadFlag As Boolean = False
  Private IsSortFlag As Boolean = True
  Private IsImgUpdataFlag As Boolean = True
  Private isFixScanLine As Boolean = True

  ''' <summary>
  ''' Both counters start at zero.
  ''' </summary>
  Private _editScannum As Integer = 0
  Private _editNotchangle As Integer = 0
  Private _updateFlag As Integer = 0   '背景更新許可2005/4/10

  Private _jumpIdent As String = ""   '2006/9/20
#End Region

End Class
