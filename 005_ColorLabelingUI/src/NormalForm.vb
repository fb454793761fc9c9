' Partial designer-generated form that extends ProcItemForm, declaring the form's custom controls
' and the constants for its help file name, result codes, setting sub-numbers and colour
' selection.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, methods with Handles clauses bind to whichever
    ''' control the field currently holds, and reassigning a field moves those handlers to the new
    ''' control.
    ''' </summary>
    Friend WithEvents rdoNeighborhoodMode8 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpNeighborhoodMode As FZ_CustomControl.GroupPanel
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
    Friend WithEvents grpMeasureParaDetail As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoRectLongSide As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoRectShortSide As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblRotRectAngleRefAxis As FZ_CustomControl.LabelEx
    Friend WithEvents btnMeasureDetail As FZ_CustomControl.ImageButton
    Friend WithEvents btnMeasureBack As FZ_CustomControl.ImageButton

#Region "定数定義"
    Private Const HELPFILE As String = "msr_label.html"

    ''' <summary>画像取り込みでエラーが発生したことを示す定数</summary>
    Private Const IMAGEERROR As Integer = -10
    ''' <summary>処理が正常に終わったことを示す定数</summary>
    Private Const NORMAL As Integer = 0
    ''' <summary>残留検出輪郭数エラー</summary>
    Private Const SIZE_ERROR As Integer = -1
    ''' <summary>共通項設定枝番</summary>
    Private Const SUBNO_COMMON As Integer = 10000    '計測処理項目用
    ''' <summary>マスク画像抽出枝番</summary>
    Private Const SUBNO_MASKIMG As Integer = 30000
    ''' <summary>マスク画像抽出枝番2値化処理枝番</summary>
    Private Const SUBNO_MASKIMG_BINARY As Integer = 256
    ''' <summary>抽出画像抽出項目枝番</summary>
    Private Const SUBNO_EXTRACTIMG As Integer = 50000
    ''' <summary>抽出画像抽出項目枝番計測処理枝番</summary>
    Private Const SUBNO_EXTRACTIMG_MEA As Integer = 256
    ''' <summary>抽出画像抽出項目枝番マスク化処理枝番</summary>
    Private Const SUBNO_EXTRACTIMG_MASK As Integer = 512
    ''' <summary>マスク画像枝番</summary>
    Private Const SUBNO_MASKFIGURE As Integer = 2
    ''' <summary>基準エリアヘッダ枝番</summary>
    Private Const SUBNO_REF As Integer = 16
    ''' <summary>計測結果ヘッダ枝番</summary>
    Private Const SUBNO_MEASURERESULT As Integer = 32
    ''' <summary>モノクロ選択</summary>
    Private Const MONOCHROME As Integer = 1
    ''' <summary>カラー選択</summary>
    Private Const RGBCOLOR As Integer = 0

#End Region

End Class
