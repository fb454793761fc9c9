' Keeps the form's display and state flags and handles construction and disposal: the constructor
' builds the designer controls, and Dispose releases the designer component container before the
' base form cleans up.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "メンバー変数"

    'Windows フォーム デザイナで必要です。

    ''' <summary>モノトーン表示を行う色番号[0-]</summary>
    ''' <remarks></remarks>
    Private MonoColor As Integer = 0

    Private dispAllTab As Boolean = False

    ''' <summary>初期化が終わっているフラグ</summary>
    ''' <remarks></remarks>
    Private bInit As Boolean = False

    Private flgJudgePage As Integer = 0

    Private DrawFigureFlag As Boolean = False

    Private DrawFlag As Boolean = False

    Private flag As Integer = -1


    ''' <summary>画像をアクティブにしようとしているか</summary>
    ''' <remarks></remarks>
    Private _activateFlag As Object = 0

    ''' <summary>現在画像を更新中か</summary>
    ''' <remarks></remarks>
    Private _updateFlag As Object = 0

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not from the finalizer, and
        ' only if the designer created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs, so the base form still frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
