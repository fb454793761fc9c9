Imports System.Windows.Forms
Imports System.IO

Public Class PictureForm
    Public Sub New(ByVal filePath As String, ByVal title As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Text = title

        ' For a missing file the form shows only its title, with no image.
        If File.Exists(filePath) = True Then
            Dim fs As IO.FileStream
            Dim bmp As Bitmap
            fs = New IO.FileStream(filePath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Try
                ' Copying into a new Bitmap lets the stream be closed right away, since a Bitmap
                ' read from a stream needs that stream kept open.
                Using src As New System.Drawing.Bitmap(fs)
                    bmp = New System.Drawing.Bitmap(src)
                End Using
            Finally
                fs.Dispose()
            End Try
            picMain.Image = bmp
            ' Sizes the client area to the image's pixel size.
            Me.ClientSize = bmp.Size
        End If
    End Sub

End Class
