' Keeps the mask-setting controls in step with values read from the unit data through UnitDataN.
' RefreshMask reads isMask, maskType and staticMaskType, sets the radio buttons and the check box,
' and picks an edit mode from 0 to 3. It then calls FreeHandEnabled, which calls
' RefreshMaskWindow, which calls ShowErrorMessage; ShowErrorMessage in turn may call
' MemoryErrorDisp. As a result, one refresh also updates the undo button, the mask group and the
' error labels. The check-box and free-hand handlers switch edit modes using the same 0 to 3
' numbering.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'マスク指定用Figure Subnoはこの値に＋１されている

#Region "マスク設定"
    ''' <summary>
    ''' マスクの種類が自由手描きの時、設定終了ボタンを押したとき
    ''' </summary>
    Private Sub btnFreeHandEditFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFreeHandEditFinish.Click
        ' The modes match RefreshMask's indices: staticMaskType 0 gives mode 2, and any other
        ' value gives mode 3.
        If (Me.UnitDataN("staticMaskType") = 0) Then
            Me.ChangeMaskEditMode(2)
        Else
            Me.ChangeMaskEditMode(3)
        End If

        ' Only selections 0, 1 and 2 set subNo. Any other index leaves imgMain.subNo as it was.
        If Me.chkchoose.SelectedIndex = 0 Then
            Me.imgMain.subNo = SUBNO_COMMON_MASKFIG
        ElseIf Me.chkchoose.SelectedIndex = 1 Then
            Me.imgMain.subNo = SUBNO_MASKTWOVALUEIMG_MASKFIG
        ElseIf Me.chkchoose.SelectedIndex = 2 Then
            Me.imgMain.subNo = SUBNO_MASKIMG_MASKFIG
        End If
    End Sub

    ''' <summary>
    ''' マスクのチェック状態が変わったとき、マスク画面の表示状態を変化
    ''' </summary>
    Private Sub chkMaskSet_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMaskSet.CheckStateChanged
        ' RefreshMask itself writes chkMaskSet.Checked. If isMask is 0, it unchecks the box, and
        ' this handler runs again through the Else branch.
        If Me.chkMaskSet.Checked = True Then
            Me.RefreshMask()
            Me.ucbDynMaskUnit.ItemNo = CInt(Me.UnitDataN("DynUnitNo"))
            Me.ucbStaticMaskUnit.ItemNo = CInt(Me.UnitDataN("StaticUnitNo"))
        Else
            Me.ClearMaskSeedFigure()
            Me.ChangeMaskEditMode(0)
        End If
    End Sub

    ''' <summary>
    ''' マスク情報に対し画面の表示を同期する
    ''' </summary>
    Private Sub RefreshMask()
        Dim maskOn As Double = Me.UnitDataN("isMask")
        Dim maskmode As Double = Me.UnitDataN("maskType")
        Dim staticmaskmode As Double = Me.UnitDataN("staticMaskType")

        ' The cases map as 0 for no mask, 1 for dynamic, 2 for static staticMaskType 0, and 3 for
        ' other static masks. For example, isMask=1, maskType=0 and staticMaskType=1 give Index 3.
        ' Every branch overwrites the initial -1.
        Dim Index As Integer = -1
        If maskOn = 0 Then '		マスク指定無し

            Me.chkMaskSet.Checked = False
            Index = 0

        Else '　		マスク指定標準
            Me.chkMaskSet.Checked = True

            If maskmode = 0 Then ' マスクの種類が静的(ST_STATIC)の時
                Me.rdStaticMask.Checked = True

                If staticmaskmode = 0 Then
                    Me.rdAnyMask.Checked = True
                    Index = 2

                Else
                    Me.rdImgMask.Checked = True
                    Index = 3

                End If
            Else ' マスクの種類がスタティック(ST_STATIC)でない時(ST_JDG_DYNAMIC と ST_JDG_DYNMAP)
                ''動的マスク
                Me.rdDynamicMask.Checked = True
                Dim error_flag As Double = -1
                ' The unit-data key that is read depends on the dynamic combo box selection. Any
                ' nonzero result is shown as an error.
                If (Me.ucbDynMaskUnit.SelectedIndex = 0) Then
                    error_flag = Me.UnitDataN("ClearMask")
                Else
                    error_flag = Me.UnitDataN("GetImageFormate")
                End If
                ShowErrorMessage(error_flag, Me.lblDynErrorMes)
                Index = 1

            End If
        End If

        Me.ChangeMaskEditMode(Index)
        Me.FreeHandEnabled()
    End Sub
    ''' <summary>
    ''' A nonzero flag shows the red message and hides the memory label. A zero flag hides the
    ''' message and lets MemoryErrorDisp decide the memory label.
    ''' </summary>
    Private Sub ShowErrorMessage(ByVal flag As Double, ByRef errorMessageLable1 As FZ_CustomControl.LabelEx)
        If flag <> 0 Then
            errorMessageLable1.Visible = True
            errorMessageLable1.ForeColor = Color.Red
            errorMessageLable1.Text = GetText("CannotDoMaskErrorMessage")
            Me.lblMemoryError.Visible = False
            Return
        End If
        errorMessageLable1.Visible = False
        Me.MemoryErrorDisp()
    End Sub

    ''' <summary>
    ''' モデル設定が正しい場合、静的マスクグループを表示する。
    ''' </summary>
    Private Sub RefreshMaskWindow()
        Dim CheckModelData As Double = -1

        CheckModelData = Me.UnitDataN("CheckModelData")
        ' Only a value of exactly 0 enables the group. The same value also drives the static error
        ' label.
        If CheckModelData = 0 Then
            Me.grpMaskSetting.Enabled = True
        Else
            Me.grpMaskSetting.Enabled = False
        End If
        Me.ShowErrorMessage(CheckModelData, Me.lblStaticErrorMes)
    End Sub

    ''' <summary>
    ''' フリーハンドマスクの開始ボタン、元に戻すボタンの可否
    ''' </summary>
    Private Sub FreeHandEnabled()
        Dim imgCount As Integer = Me.figSetMask.FigCount
        ' Undo is enabled only while figSetMask holds at least one figure.
        If imgCount > 0 Then
            Me.btnMaskUndo.Enabled = True
        Else
            Me.btnMaskUndo.Enabled = False
        End If

        Me.RefreshMaskWindow()
    End Sub

    ''' <summary>
    ''' メモリーマスクエラー表示
    ''' </summary>
    Private Sub MemoryErrorDisp()
        Dim flg As Double = Me.UnitDataN("modelMemoryError")
        ' Only a value of exactly -1 shows the label. Any other value hides it.
        If flg = -1 Then
            Me.lblMemoryError.Visible = True
        Else
            Me.lblMemoryError.Visible = False
        End If
    End Sub

#End Region

End Class
