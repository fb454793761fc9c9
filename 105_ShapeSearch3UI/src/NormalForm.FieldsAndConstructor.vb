' Partial form class holding its mode flags and status codes (which start at False, 0 or -1),
' building its designer controls in the constructor and releasing the designer component container
' on dispose.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナーで必要です。

    Private viewModelImage As Boolean = False
    Private prevSaveModelFlag As Boolean = False

    '登録形状の詳細情報を参照している状態であれば、<See cref="NormalForm.modelDetailView"/>にTrueが設定されます。
    Private modelDetailView As Boolean = False

    '検査項目詳細入力画面が開かれている状態であればTrue
    Private _isinputDetailSettingmode As Boolean = False

    'モデル詳細表示画面が開かれている状態であればTrue
    Private _ismodelDetailSettingmode As Boolean = False

    'モデルカラー情報設定状態であればTrue
    Private _ismodelcolorSettingmode As Boolean = False

    Private _preinputType As Integer = 0

    '0 : 未
    '1 : モデル作成むしを表示
    '2 : 輪郭抽出を変更するために表示
    '-1 : 該当メッセージ表示は終了
    Private _displayalart As Integer = -1

    '0:閉じる
    '1:閉じない
    '-1:デフォルト
    Private _closing As Integer = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when the designer created none, and managed cleanup runs only when
        ' disposing is True.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs for both disposing values so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
