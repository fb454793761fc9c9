''' <summary>
''' Shows a two-button dialog that gives both buttons a vertical gradient on load, then stores "0"
''' (Button1) or "1" (Button2) under the global key "MsgBoxResult" and closes.
''' </summary>
Public Class MsgBox2Btn

    Private Sub MsgBox2Btn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SetBtnImage(Me.Button1, &HFFF1F0F0)
        Me.SetBtnImage(Me.Button2, &HFFF1F0F0)
    End Sub
    ''' <summary>
    ''' ダイアログボックスをクリックしたとき
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click
        Dim result As String
        ' Only Button1 and Button2 raise this handler, so "1" always means Button2.
        result = If(sender.Equals(Me.Button1), "0", "1")
        FZ_FormBase.FZ_FormBase.SetGlobalData("MsgBoxResult", result)
        Me.Close()
    End Sub
    ''' <summary>ボタンのImageを設定する</summary>
    Private Sub SetBtnImage(ByRef button As Button, ByVal btnBackColor As Integer)

        ' Splits the color into 0–255 channels; &HFFF1F0F0 gives R=241, G=240, B=240.
        Dim btnR As Long = (btnBackColor And &HFF0000) >> 16
        Dim btnG As Long = (btnBackColor And &HFF00) >> 8
        Dim btnB As Long = (btnBackColor And &HFF)


        ' Each channel is darkened by 31 and kept at 0 or above, so 241,240,240 becomes
        ' 210,209,209.
        btnR = btnR - 31
        If btnR < 0 Then btnR = 0
        btnG = btnG - 31
        If btnG < 0 Then btnG = 0
        btnB = btnB - 31
        If btnB < 0 Then btnB = 0

        ' Adding &HFF000000 makes the end color fully opaque.
        Dim endBtnColor As Integer = &HFF000000 + (btnR << 16) + (btnG << 8) + (btnB)

        button.BackColor = Color.FromArgb(endBtnColor)

        ' The bitmap takes the button's size at load time.
        Dim bmp As New Bitmap(button.Width, button.Height)

        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim gbrush As New Drawing2D.LinearGradientBrush( _
                g.VisibleClipBounds, Color.FromArgb(btnBackColor), _
                Color.FromArgb(endBtnColor), Drawing2D.LinearGradientMode.Vertical)

        g.FillRectangle(gbrush, g.VisibleClipBounds)

        ' The bitmap is kept because the button displays it.
        gbrush.Dispose()
        g.Dispose()

        button.Image = bmp

    End Sub

End Class
