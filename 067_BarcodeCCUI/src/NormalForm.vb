' Declares the Normal tab form as a designer-generated partial class deriving from ProcItemForm,
' with its WithEvents controls, help file name, result codes and sub-number constants. The
' constructor runs InitializeComponent, and Dispose releases the components container before
' passing disposal to the base form.
Imports System.ComponentModel
Imports ProcItemForm
Imports FZ_CustomControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new instance moves
    ''' those handlers to it.
    ''' </summary>
    Friend WithEvents grpReplaceGS As FZ_CustomControl.GroupPanel
    Friend WithEvents lblReplaceString As FZ_CustomControl.LabelEx
    Friend WithEvents skbReplaceString As FZ_CustomControl.SoftKeyboard
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

#Region "定数宣言"
    ''' <summary>ヘルプファイル名称</summary>
    Private Const HELPFILE As String = "msr_bcr+.html"
#End Region

#Region "メンバー変数"
    '==================================================================================
    '***   機能：FZ-S-DP11-9 -15個別仕様書[Normalタブ]   Ver1.0
    '***   日付：2011/03/24
    '==================================================================================

    '''<summary>
    '''生成されるシンボル数
    '''</summary>
    Private numIndex As Integer = 36

    Private indexNo As Integer = 0

#End Region

#Region "定数宣言"
    ''' <summary>成功 </summary>
    ''' <remarks>(CORE_FntResultの返り値）</remarks>
    Private Const E_SUCCESS As Integer = 0
    ''' <summary>計測パラメータ設定なし </summary>
    ''' <remarks>(CORE_BCR_UI_FntResultの返り値)</remarks>
    Private Const E_NOT_PARAM As Integer = 151
    ''' <summary>共通処理 </summary>
    ''' <remarks>(チャネル毎にちゃんとセットされているか不明)</remarks>
    Private Const SUBNO_COMMON As Integer = 10000
    ''' <summary>計測パラメータ設定 </summary>
    ''' <remarks>(Normalタブのサブセット）</remarks>
    Private Const SUBNO_MEASUREPARAM As Integer = SUBNO_COMMON + 32
#End Region

    Private _updateFlag As Integer = 0 '更新フラグ

    ''' <summary>
    ''' Field initializers such as numIndex = 36 have already run by the time InitializeComponent
    ''' executes here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose and only if it was created, so
        ' finalizer calls never touch it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs whatever disposing is, so ProcItemForm can release its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
