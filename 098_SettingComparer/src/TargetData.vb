' Declares the common shape of a comparison target, whose subclasses fill one or two DataGridView
' controls, reset them, compare against another TargetData and search up or down, using the shared
' highlight colours kept here.
Imports System.Runtime.InteropServices

Public MustInherit Class TargetData

#Region "データメンバ"


    Protected m_isEditable As Boolean              ' 編集可能かどうか

    ' ハイライト色
    Protected m_hl_backColor As Color = Color.Yellow
    ''' <summary>
    ''' Highlighting can use red or black foreground text on a yellow background; the selection
    ''' colour follows the system highlight.
    ''' </summary>
    Protected m_hl_foreColor_red As Color = Color.Red
    Protected m_hl_foreColor_black As Color = Color.Black
    Protected m_hl_selectionBackColor As Color = SystemColors.Highlight

    ' 比較ターゲットのコントロール
    Public parent As Form

#End Region

#Region "メソッド"

    ' データリストの初期化
    Public MustOverride Sub Initialize(ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing)

    ' データリストのリセット
    Public MustOverride Sub Reset(ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing)

    ' データの比較
    Public MustOverride Sub Compare(ByVal dstData As TargetData, ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing)

    ' 上検索
    Public MustOverride Sub SearchUp(ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing, Optional ByVal tabIndex As Integer = 0)

    ' 下検索
    Public MustOverride Sub SearchDown(ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing, Optional ByVal tabIndex As Integer = 0)

#End Region

End Class
