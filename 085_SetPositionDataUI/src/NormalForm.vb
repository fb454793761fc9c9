' Settings dialog for a processing item that captions four points' X, Y and angle inputs, shows
' the computed position and angle, and closes with OK or Cancel. On load it sets captions from
' GetText and links the point image and toolbar to this form. UpdateTargetData refreshes the
' readouts from UnitDataN and enables the second angle-method combo from the isTwoAngleAverage
' flag, a rule the checkbox handler also applies. Changing tabs moves the OK and Cancel buttons
' onto the selected page.
Imports ProcItemForm

''' <summary>
''' 通常設定フォームクラス
''' </summary>
''' <remarks></remarks>
Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "フォームロード処理"

    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '処理項目Form共通情報設定
        InitConstrol()
        imgPoint.unitNo = unitNo
        Me.tsbNormal.TabControl = tcNormal

    End Sub

#End Region

#Region "初期化処理"

    ''' <summary>
    ''' 画面項目初期化処理
    ''' </summary>
    Private Sub InitConstrol()
        '各コントロールへの設定
        '項目名称の取得・設定
        '処理項目設定テキスト初期化
        Me.tabSetting.Text = GetText("CalSetting")
        Me.tabOutput.Text = GetText("OutPutSetting")

        Me.calcBoxPositionX0.Caption = GetText("p0PositionX")
        Me.calcBoxPositionX1.Caption = GetText("p1PositionX")
        Me.calcBoxPositionX2.Caption = GetText("p2PositionX")
        Me.calcBoxPositionX3.Caption = GetText("p3PositionX")

        Me.calcBoxPositionY0.Caption = GetText("p0PositionY")
        Me.calcBoxPositionY1.Caption = GetText("p1PositionY")
        Me.calcBoxPositionY2.Caption = GetText("p2PositionY")
        Me.calcBoxPositionY3.Caption = GetText("p3PositionY")

        Me.calcBoxPositionAngle0.Caption = GetText("p0Angle")
        Me.calcBoxPositionAngle1.Caption = GetText("p1Angle")
        Me.calcBoxPositionAngle2.Caption = GetText("p2Angle")
        Me.calcBoxPositionAngle3.Caption = GetText("p3Angle")

        ' DropDownList restricts both combos to their listed items, so no free text can be typed.
        Me.cmbAngleCalMethod.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbAngleCalMethod1.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub

#End Region

    ''' <summary>
    ''' 変数値更新処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdateTargetData() As Integer

        ' The "0.0000" pattern fixes four decimals, so 12.5 shows as "12.5000".
        Me.lbPositionXValue.Text = Format(Me.UnitDataN("positionX"), "0.0000")
        Me.lbPositonYValue.Text = Format(Me.UnitDataN("positionY"), "0.0000")
        Me.lbAngleValue.Text = Format(Me.UnitDataN("angle"), "0.0000")

        ' Invalidate makes the point image repaint with the updated values.
        Me.imgPoint.Invalidate()

        ' Only a value of zero disables the second angle-method combo; any nonzero value enables
        ' it.
        If Me.UnitDataN("isTwoAngleAverage") = 0 Then
            Me.cmbAngleCalMethod1.Enabled = False
        Else
            Me.cmbAngleCalMethod1.Enabled = True
        End If

    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '閉じるボタン
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        '閉じるボタン
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim index As Integer = Me.tcNormal.SelectedIndex()
        If 0 <= index Then
            ' Adding a control to another page's Controls moves it there, so one button pair
            ' follows the visible tab; an index of -1, meaning no tab is selected, is skipped.
            Me.tcNormal.TabPages(index).Controls.Add(Me.btnOK)
            Me.tcNormal.TabPages(index).Controls.Add(Me.btnCancel)
        End If
    End Sub

    Private Sub btnJudge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJudge.Click

        Me.UnitDataN("autoMeasure") = 0

    End Sub

    Private Sub chkCalcAvgAngle_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsTwoAngleAverage.CheckStateChanged
        ' The combo follows the checkbox as soon as it changes, without waiting for the next
        ' UpdateTargetData.
        If Me.chkIsTwoAngleAverage.Checked = False Then
            Me.cmbAngleCalMethod1.Enabled = False
        Else
            Me.cmbAngleCalMethod1.Enabled = True
        End If
    End Sub
End Class
