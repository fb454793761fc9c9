' Form whose constructor only runs the designer initialization.
Partial Public Class Progress
    Inherits FZ_FormBase.FZ_FormBase

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
