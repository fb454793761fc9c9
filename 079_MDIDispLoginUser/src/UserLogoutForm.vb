''' <summary>
''' Logout window whose constructor opens the text data before reading its LogoutTitle caption.
''' Closing the form, by the close button or any other way, releases that text data, and Load fixes
''' the border as a single non-resizable line.
''' </summary>
Public Class UserLogoutForm

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub UserLogoutForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Private Sub UserLogoutForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
    End Sub

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        OpenTextData("FZ-PanDA")
        Me.Text = GetText("LogoutTitle")
    End Sub

End Class
