' Shows a settings dialog for a measurement unit, where the user picks a target unit and an image
' number beside a live image view. On load, the unit's image count sets the bounds of the
' image-number control and the unit combo gets its range, then SetMessage applies localized
' captions. Changing the target unit saves it to unit data and reads the image count again, so the
' image bounds follow the selection. OK and Cancel only set the dialog result and close.
Option Strict Off
Option Explicit On

Imports FZ_FormBase.FZ_FormBase
Public Class NormalForm

    ''' <summary>
    ''' Lowest image number, used when the unit reports no more than one image.
    ''' </summary>
    Dim MinImageNo As Integer = 0

    ''' <summary>
    ''' ロード時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Holds the highest zero-based image index, e.g. a count of 4 gives 3; a count of 1 or 0
        ' gives 0 or -1 and takes the Else branch.
        Dim maxImageCount As Integer = get_UnitDataN("maxImageCount") - 1
        imgMain.magnification = -1
        imgMain.unitNo = unitNo
        If maxImageCount > 0 Then
            valImageNo.MaxValue = maxImageCount
            ' Clamps a previously stored value so it stays inside the new upper bound.
            If maxImageCount < valImageNo.Value Then
                valImageNo.Value = maxImageCount
            End If
        Else
            valImageNo.MaxValue = MinImageNo
            valImageNo.Value = MinImageNo
        End If
        ' Normally only units numbered below this one are offered; for unit 0 MinUnitNo becomes
        ' the last unit index and MaxUnitNo becomes 0.
        unitcmbTarget.MaxUnitNo = unitNo - 1
        If unitNo = 0 Then
            unitcmbTarget.MinUnitNo = GetUnitCount() - 1
            unitcmbTarget.MaxUnitNo = 0
        End If

        SetMessage()

        ' タブ切り換え設定
        tsbNormal.TabControl = tcNormal

    End Sub

    ''' <summary>
    ''' メッセージ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetMessage()
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        tabMenu1.Text = GetText("PramSet")

        'ユニット選択
        grpTarget.TitleText = GetText("ResetTarget")
        unitcmbTarget.NothingString = GetText("Nothing")
        lblTarget.Text = GetText("TargetUnit")
        lblImageNo.Text = GetText("TargetImage")
        grpCalibData.TitleText = GetText("CalibReference_Title")
        chkCalibReference.Text = GetText("Flow_ComboBox_calibReference_2")

    End Sub

    ''' <summary>
    ''' OKボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' ダイアログリザルト設定
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancelボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' ダイアログリザルト設定
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' タブ切り換え時の設定変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        ' SelectedIndex is -1 when no tab is selected, so the guard keeps it from indexing
        ' TabPages.
        Dim index As Integer = tcNormal.SelectedIndex

        If index >= 0 Then
            ' A control has a single parent, so adding these to the selected page moves them off
            ' the previous page and keeps the buttons and image view visible on every tab.
            tcNormal.TabPages(index).Controls.Add(Me.btnOK)
            tcNormal.TabPages(index).Controls.Add(Me.btnCancel)
            tcNormal.TabPages(index).Controls.Add(Me.imgMain)
            tcNormal.TabPages(index).Controls.Add(Me.imgMainToolStrip)
        End If

    End Sub

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function UpdateTargetData() As Integer
        ' Only redraws the image view; with no value assigned, the function returns 0.
        Me.imgMain.Refresh()
    End Function

    ''' <summary>
    ''' 対象ユニット(コンボボックス)インデックス変更時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub unitcmbTarget_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unitcmbTarget.SelectedIndexChanged

        imgMain.SetZoomFit()                    ' 表示画面を更新する
        ' The new target is saved before the image count is read again, and the bound below is
        ' then reapplied.
        set_UnitDataN("unitNo", unitcmbTarget.ItemNo)
        Dim maxImageCount As Integer = get_UnitDataN("maxImageCount") - 1
        ' A count of 0 gives -1, so the value and the bound are forced to 0. Otherwise a value
        ' above the bound is clamped before MaxValue drops, e.g. value 5 with a count of 3 becomes
        ' 2.
        If maxImageCount = -1 Then
            valImageNo.Value = 0
            maxImageCount = 0
        ElseIf valImageNo.Value > maxImageCount Then
            valImageNo.Value = maxImageCount
        End If
        valImageNo.MaxValue = maxImageCount
    End Sub

    ''' <summary>
    ''' No値変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub valImageNo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valImageNo.ValueChanged
        imgMain.SetZoomFit()                    ' 表示画面を更新する
    End Sub

End Class
