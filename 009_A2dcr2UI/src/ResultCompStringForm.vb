' A dialog for entering a string, showing its length live as it is typed, and closing with OK or
' Cancel. A button opens an on-screen keyboard: on Windows CE it toggles the input panel through
' SipShowIM, and elsewhere it calls ScreenKeyboard.Show.
Imports FZ_CustomControl
Public Class ResultCompStringForm

    ''' <summary>
    ''' Holds the last state requested from SipShowIM; it starts False, so the first press requests
    ''' showing.
    ''' </summary>
    Private _keyBord As Boolean = False
    Public Declare Function SipShowIM Lib "coredll" (ByVal flags As Integer) As Integer

    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.lblCmpStrCount.Text = GetText("lblCmpStrCount")
        Me.lblCmpStrC.Text = GetText("lblCharter")
        ' Sets the length for any text present at load.
        Me.lblCmpStrValue.Text = Me.txbReadStr.Text.Length.ToString
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnShowKeyBord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowKeyBord.Click
        Dim vInfo As OperatingSystem = System.Environment.OSVersion
        If vInfo.Platform = PlatformID.WinCE Then
            Dim vParam As Integer = 0
            ' Passes 1 when the panel is tracked as hidden and 0 when shown; the first press
            ' passes 1 and sets _keyBord to True.
            If Not _keyBord Then
                vParam = 1
            End If

            SipShowIM(vParam)
            _keyBord = Not _keyBord
        Else
            ' The Windows CE toggle state is left unchanged here.
            ScreenKeyboard.Show()
        End If
    End Sub

    Private Sub txbReadStr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbReadStr.TextChanged
        Me.lblCmpStrValue.Text = Me.txbReadStr.Text.Length.ToString
    End Sub
End Class
