''' <summary>
''' Four text boxes each hold one part of a dotted address: the IpAddress getter joins them and the
''' setter splits a dotted string across them. The getter returns an empty string unless every
''' trimmed part is non-empty and parses as an Integer. A shared KeyPress handler limits typing in
''' all four boxes to digits and Backspace.
''' </summary>
Public Class IPAddressTextBox

    ''' <summary>
    ''' IPアドレス
    ''' </summary>
    Public Property IpAddress() As String
        Get
            '各パートを取得します。
            Dim strPart1 As String = txtPart1.Text.Trim
            Dim strPart2 As String = txtPart2.Text.Trim
            Dim strPart3 As String = txtPart3.Text.Trim
            Dim strPart4 As String = txtPart4.Text.Trim

            '[.]を除いて何も入力がなかった場合
            If [String].IsNullOrEmpty(strPart1) OrElse [String].IsNullOrEmpty(strPart2) OrElse _
                [String].IsNullOrEmpty(strPart3) OrElse [String].IsNullOrEmpty(strPart4) Then
                Return ""
            End If

            ' TryParse overwrites i each time and only its Boolean result is used, so the joined
            ' string keeps the trimmed text as typed, e.g. "010" stays "010".
            Dim i As Integer '数値変換された結果を破棄するためのもの
            'ドット以外の全てのパートに何か入力されており
            'TryParseで全てのパートが正常に変換できた場合
            If Integer.TryParse(strPart1, i) AndAlso Integer.TryParse(strPart2, i) AndAlso _
                Integer.TryParse(strPart3, i) AndAlso Integer.TryParse(strPart4, i) Then
                'TextBoxに入力された値を全て結合します。
                Return [String].Format("{0}.{1}.{2}.{3}", strPart1, strPart2, strPart3, strPart4)
            Else
                '空文字を返します。
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            If [String].IsNullOrEmpty(value) Then
                Return
            End If

            Dim strAddresses As String() = value.Split("."c)
            ' "10.0.0" splits into three pieces and leaves the boxes unchanged; the pieces are not
            ' checked for digits here.
            If strAddresses.Length <> 4 Then
                Return
            End If

            txtPart1.Text = strAddresses(0)
            txtPart2.Text = strAddresses(1)
            txtPart3.Text = strAddresses(2)
            txtPart4.Text = strAddresses(3)

        End Set
    End Property

    Private Sub txtPart_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPart2.KeyPress, txtPart1.KeyPress, txtPart4.KeyPress, txtPart3.KeyPress

        '半角の0～9と制御キー(バックスペースキーのみ)の入力のみを許可します。
        If ((e.KeyChar < "0"c OrElse "9"c < e.KeyChar)) AndAlso e.KeyChar <> ControlChars.Back Then
            'キー入力を無効にします。
            e.Handled = True
        End If

    End Sub

End Class
