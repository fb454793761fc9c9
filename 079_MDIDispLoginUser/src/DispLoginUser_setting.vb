''' <summary>
''' A settings form that edits the font size, font style flags and foreground/background colors of a
''' login-user display, and previews them on a sample label. LoadSettingData turns the stored
''' SettingData string into a DispLoginUser.DataDef, applies it to the label and then to the input
''' controls. SaveSettingData reads it back and serializes it into SettingData. The sample label is
''' the shared state: the font controls rebuild its Font, and one RGB color control edits either its
''' fore or back color, depending on which radio button is checked.
''' </summary>
Public Class DispLoginUser_setting

    Private TextFont As String

#Region "SaveSettingData メソッドの重写し"
    Protected Overrides Function SaveSettingData() As Boolean

        Dim data As New DispLoginUser.DataDef

        '表示データの取得
        data.fontSize = CInt(sldFontSize.Measurement)
        data.fontStyleBold = cbFontStyleBold.Checked
        data.fontStyleItalic = cbFontStyleItalic.Checked
        data.fontStyleUnderLine = cbFontStyleUnderLine.Checked
        data.fontStyleStrikeout = cbFontStyleStrikeout.Checked
        ' Both colors are read from the label rather than the color control, because the control
        ' shows only the currently selected one of the two.
        data.foreColor = Me.lblSample.ForeColor.ToArgb
        data.backColor = Me.lblSample.BackColor.ToArgb

        '表示データの設定
        Try
            SettingData = DispLoginUser.ObjToString(data)
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function
#End Region

#Region "LoadSettingDataメソッドの重写し"
    Protected Overrides Sub LoadSettingData()

        '設定データの読込み
        Dim data As DispLoginUser.DataDef = DispLoginUser.StringToObj(SettingData)
        ' If the stored string cannot be turned into data, the default setting string is used
        ' instead, so later lines always have a DataDef to read.
        If data Is Nothing Then data = DispLoginUser.StringToObj(DispLoginUser.DefaultSetting)
        Dim style As System.Drawing.FontStyle = DispLoginUser.GetFontStyle(data)

        ' The font family is fixed here. SetFontStyle later keeps whatever family the label
        ' already has.
        Me.lblSample.Font = New System.Drawing.Font("ＭＳ ゴシック", CSng(data.fontSize), style)
        Me.lblSample.ForeColor = System.Drawing.Color.FromArgb(data.foreColor)
        Me.lblSample.BackColor = System.Drawing.Color.FromArgb(data.backColor)

        '画面への反映
        Me.sldFontSize.Measurement = data.fontSize
        Me.cbFontStyleBold.Checked = data.fontStyleBold
        Me.cbFontStyleItalic.Checked = data.fontStyleItalic
        Me.cbFontStyleUnderLine.Checked = data.fontStyleUnderLine
        Me.cbFontStyleStrikeout.Checked = data.fontStyleStrikeout

        ' Syncs the RGB control to whichever color the checked radio button selects.
        SetColorControl()

    End Sub
#End Region

    'メッセージテキスト設定
    Protected Overrides Sub SetMessageText()

        Dim MyName As String

        MyBase.SetMessageText()

        MyName = Me.GetType.Name

        Me.Text = MyName
        Using f As New MsgFile("MDI_DispLoginUser")
            Me.grpFormat.TitleText = f.GetText("Format")
            Me.lblSample.Text = f.GetText("Sample")
            Me.grpFontSet.TitleText = f.GetText("FontSet")
            Me.sldFontSize.Title = f.GetText("FontSize")
            Me.lblFontStyle.Text = f.GetText("FontStyle")
            Me.cbFontStyleBold.Text = f.GetText("Bold")
            Me.cbFontStyleItalic.Text = f.GetText("Italic")
            Me.cbFontStyleUnderLine.Text = f.GetText("Underline")
            Me.cbFontStyleStrikeout.Text = f.GetText("Strikeout")
            Me.grpColorSet.TitleText = f.GetText("ColorSet")
            Me.rbFontColor.Text = f.GetText("ForeColor")
            Me.rbBackColor.Text = f.GetText("BackColor")
        End Using

    End Sub

#Region "画面の操作による処理"
    Private Sub sldFontSize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldFontSize.ValueChanged
        SetFontStyle()
    End Sub

    Private Sub cbFontStyle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbFontStyleBold.CheckedChanged, cbFontStyleItalic.CheckedChanged, cbFontStyleStrikeout.CheckedChanged, cbFontStyleUnderLine.CheckedChanged
        SetFontStyle()
    End Sub

    Private Sub SetFontStyle()

        'サンプル欄の作成
        Dim style As FontStyle = CType((If(cbFontStyleBold.Checked, 1, 0)) Or _
                                 (If(cbFontStyleItalic.Checked, 2, 0)) Or _
                                 (If(cbFontStyleUnderLine.Checked, 4, 0)) Or _
                                 (If(cbFontStyleStrikeout.Checked, 8, 0)), FontStyle)
        Dim size As Single = CSng(Me.sldFontSize.Measurement)

        'ラベル欄へのセット
        Me.lblSample.Font = New Font(Me.lblSample.Font.FontFamily, size, style)
    End Sub

    Private Sub rbColor_CheckedChanged( _
ByVal sender As Object, ByVal e As System.EventArgs) _
Handles rbFontColor.CheckedChanged, rbBackColor.CheckedChanged
        SetColorControl()
    End Sub

    Private Sub SetColorControl()
        'カラーコントロールに表示する色の決定
        Dim col As System.Drawing.Color

        ' If neither radio button is checked, the color control keeps its current values.
        If Me.rbFontColor.Checked = True Then
            col = Me.lblSample.ForeColor
        ElseIf Me.rbBackColor.Checked = True Then
            col = Me.lblSample.BackColor
        Else
            Exit Sub
        End If

        'カラーコントロールの表示
        Me.csColorSet.R = col.R
        Me.csColorSet.G = col.G
        Me.csColorSet.B = col.B
    End Sub

    Private Sub csColorSet_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles csColorSet.ValueChanged
        'カラーコントロールに表示する色の決定
        Dim col As System.Drawing.Color = System.Drawing.Color.FromArgb(Me.csColorSet.R, Me.csColorSet.G, Me.csColorSet.B)

        'サンプルラベルへの表示
        If Me.rbFontColor.Checked = True Then
            Me.lblSample.ForeColor = col
        ElseIf Me.rbBackColor.Checked = True Then
            Me.lblSample.BackColor = col
        End If
    End Sub

#End Region


End Class
