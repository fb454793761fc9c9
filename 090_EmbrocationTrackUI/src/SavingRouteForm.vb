' Small fixed-border message window that the mask-creation handler shows while createMask is read.
Partial Public Class SavingRouteForm
    Inherits ProcItemForm.ProcItemForm

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private Sub SavingRouteForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

    End Sub
End Class
