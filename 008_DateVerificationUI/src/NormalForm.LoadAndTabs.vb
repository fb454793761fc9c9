' Sets up the form on load by localizing the button and tab captions, binding the tool strip to
' the tab control and configuring the image viewer's unit and sub numbers. As tabs change, it
' moves the single OK/Cancel button pair and the image viewer onto the selected page. It keeps the
' expression label in step with the unit's target string.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        tabOcv.Text = GetText("tabOcv")
        tabDate.Text = GetText("tabDate")
        tabString.Text = GetText("tabString")
        tabOutput.Text = GetText("tabOutput")

        tsbNormal.TabControl = tcNormal
        '個別設定.画像
        imgMain.unitNo = Me.unitNo
        ' リスト設定
        SetControls()
        ' 共通設定.画像
        imgMain.subNo = SUBNO_COMMON

        txtStringExpress.BackColor = Color.White

    End Sub


    ''' <summary>
    ''' There is no Return statement, so callers always get the Integer default of 0.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        lblExpression.Text = UnitDataS("targetString")
        CodeRefresh()
        Me.imgMain.Invalidate()
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        ' A control has one parent, so adding the buttons to the new page takes them off the old
        ' one. SelectedIndex is -1 when no page is selected, which the guard skips.
        Dim i As Integer = tcNormal.SelectedIndex
        If i >= 0 Then
            tcNormal.TabPages(i).Controls.Add(btnOK)
            tcNormal.TabPages(i).Controls.Add(btnCancel)
        End If
        ' Only pages 0 and 1 host the viewer. Switching from page 1 to page 3 leaves it on page 1.
        If i = 0 Or i = 1 Then
            tcNormal.TabPages(i).Controls.Add(Me.imgMain)
            tcNormal.TabPages(i).Controls.Add(Me.imgMainToolStrip)
        End If

        If i = 0 Then
            lblExpression.Text = UnitDataS("targetString")
        End If

        If i = 2 Then
            FlagRefresh()
        End If

    End Sub

    Private Sub btnExpress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpress.Click

        Dim dlg As New ExpressionForm(Me)
        dlg.txtString.Text = Me.txtStringExpress.Text
        ' The edited text is copied back only when the dialog returns OK. Cancel keeps the
        ' previous expression.
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtStringExpress.Text = dlg.txtString.Text()
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        dlg.Dispose()

        Dim no As Integer = CInt(UnitDataN("updateString"))
        lblExpression.Text = UnitDataS("targetString")

    End Sub


    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        Dim no As Integer = CInt(UnitDataN("dateUpdate"))

        no = CInt(UnitDataN("updateString"))

    End Sub
End Class
