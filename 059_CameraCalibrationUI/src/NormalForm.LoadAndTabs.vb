' Drives the calibration form: loading, OK/Cancel, tab switching, the live/frozen display toggle,
' figure lookup and the end of figure editing. Load fills localized control text first, then reads
' point and sampling data, builds the unit list, resolves the reference unit and refreshes
' calibration data, and only then sets bInit, which every handler here checks before doing
' anything. Tab switching moves the single OK/Cancel buttons, and on the first four pages the
' image view, its toolbar and the display group, onto the selected page, then shows that page's
' controls. imgMain.subNo is switched per tab and restored from the form's subNo when figure
' editing ends, and thrFrzDisp carries the display choice across editing.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ' The controls rioDimModePoint .. imgMainToolStrip and tmrCalibCursor (created there) are declared once, in NormalForm.vb.

#Region "Private Method Form"

#If True Then  'Add 2013/07/22
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        imgMain.magnification = -1
        imgMain.unitNo = Me.unitNo

        ' InitControl sits outside this Try because it swallows its own exceptions; a failure in
        ' any data step below only shows a message, skipping the remaining steps.
        InitControl()
        tsbNormal.TabControl = Me.tcNormal   'ライン型の処理ボタン作成時に、下記を描画対象にする。

        Try
            'GetDataのコール
            GetDataPoint()
            GetDataSampling()

            'コントロール設定
            MakeUnitList()

            '参照ユニットの解決
            SelectRefUnitNo()

            'パラメータ選択項目非表示
            numCalibASrc.Visible = False
            numCalibBSrc.Visible = False
            numCalibCSrc.Visible = False
            numCalibDSrc.Visible = False
            numCalibESrc.Visible = False
            numCalibFSrc.Visible = False
            lblCalibASrcVal.Visible = True
            lblCalibBSrcVal.Visible = True
            lblCalibCSrcVal.Visible = True
            lblCalibDSrcVal.Visible = True
            lblCalibESrcVal.Visible = True
            lblCalibFSrcVal.Visible = True

            '現在の校正値作成法メッセージ書き込み（リライトメッセージ）
            RefreshMakeCalibMessage(makeCalibMethod)

            '校正データ設定
            RefreshAllCalibrationData() 'Add 2013/07/16

        Catch ex As Exception
            MsgBox("DataLoad Catch")
        End Try
        ' bInit becomes True whether or not loading succeeded, so the handlers are enabled even
        ' after a partial load; events raised during setup are ignored because it is still False
        ' until here.
        bInit = True
        selectDlgFlag = False   'choice change 2013/08/05

        ' The view starts in the point-setup sub-number, the same value the point-set tab selects.
        imgMain.subNo = SUBNO_POINTSETUP
    End Sub

    'OKボタンクリック
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Clicks before loading has finished are ignored; the OK result goes back to whoever
        ' showed the form as a dialog.
        If bInit = False Then Exit Sub

        'OK押下時は結果返却
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    'キャンセルボタンクリック
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If bInit = False Then Exit Sub

        'キャンセルは値返さず
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End If

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        If bInit = False Then Exit Sub

        ' The cursor timer is stopped on every tab change; only the point-set branch starts it
        ' again.
        tmrCalibCursor.Enabled = False

        Dim tabPageNo As Integer = tcNormal.SelectedIndex  'タブ番号取得

        '画像コントロール、ボタンの貼付
        tcNormal.TabPages(tabPageNo).Controls.Add(btnOK)
        tcNormal.TabPages(tabPageNo).Controls.Add(btnCancel)
        ' Only pages 0 to 3 share the image view, toolbar and display group; higher pages leave
        ' them where they were.
        If tabPageNo >= 0 And tabPageNo < 4 Then
            tcNormal.TabPages(tabPageNo).Controls.Add(imgMain)
            tcNormal.TabPages(tabPageNo).Controls.Add(imgMainToolStrip)
            tcNormal.TabPages(tabPageNo).Controls.Add(grpDisplay)
        End If

        If tabPageNo = RESULT_INDEX Then
            '校正データ設定
            RefreshAllCalibrationData()
        ElseIf tabPageNo = POINT_SET_INDEX Then
            ' Timer intervals are in milliseconds, so MAX_POINT also sets the cursor refresh
            ' period.
            tmrCalibCursor.Interval = MAX_POINT
            tmrCalibCursor.Enabled = True
            lblPintMemo.Visible = True
            btnDeletePoint.Visible = True   'Add 2013/07/18
            btnEditPoint.Visible = True   'Add 2013/07/18
            lstPointSet.Visible = True
            btnSampling.Visible = False
            PointRefreshUISetting() 'Add 2011/08/30
            imgMain.subNo = SUBNO_POINTSETUP
        ElseIf tabPageNo = VALUE_SET_INDEX Then
            '座標系、ユニット設定の背面制御
            lblCoordinate.Visible = True    'Add 2013/07/18
            lblOrigin.Visible = True    'Add 2013/07/18
            lblBai.Visible = True    'Add 2013/07/18

            cmbCoordinate.Visible = True
            cmbOrigin.Visible = True
            numBai.Visible = True

            ' Index 3 is the fourth origin item ("PointSet") added in InitControl; the camera and
            ' change coordinate inputs are only shown for it, and nothing here hides them again.
            If cmbOrigin.SelectedIndex = 3 Then 'Modi 2013/07/18
                lblCameraX.Visible = True
                lblCameraY.Visible = True

                lblChangeX.Visible = True
                lblChangeY.Visible = True

                numCameraX.Visible = True
                numCameraY.Visible = True

                numChangeX.Visible = True
                numChangeY.Visible = True
            End If

            ' InitControl disables this button, so it becomes usable only after the value tab has
            ' been opened.
            btnMakeCalibPoint.Enabled = True 'Add 2013/07/18

            imgMain.subNo = SUBNO_MEASUREIMAGE
        ElseIf tabPageNo = SAMPLING_SET_INDEX Then
            btnDeletePoint.Visible = True   'Add 2013/07/18
            btnEditPoint.Visible = True   'Add 2013/07/18
            lstSamplingSet.Visible = True
            btnModelX.Visible = True
            btnRegionX.Visible = True
            btnModelY.Visible = True
            btnRegionY.Visible = True
            btnSampling.Visible = True 'Add 2013/07/18

            ' DataIdent is set before the sub-number change and refreshes, so figSetArea works on
            ' sampling data rather than the dimension setup.
            figSetArea.DataIdent = "Sampling"
            SampSubNoChange()
            SamplingRefreshUISetting()  'Add 2011/08/30
            DispSetSamplingRefresh()
        ElseIf tabPageNo = DIMENSION_SET_INDEX Then
            figSetArea.DataIdent = "DimSetup" 'Add 2014/02/12
            DimeSubNoChange()
            DimRefreshUISetting()
            DispSetDimRefresh()
        End If
    End Sub

    ''' <summary>
    ''' Fills every caption through GetText, sets up the point and sampling list columns and the
    ''' coordinate and origin combos; item order matters because the tab handler tests cmbOrigin
    ''' index 3. Any exception is swallowed silently, leaving the remaining controls unconfigured.
    ''' </summary>
    Private Sub InitControl()
        Dim ex As Exception
        Try
            '各タブタイトル
            tabResult.Text = Me.GetText("tabResult")
            tabDimesion.Text = Me.GetText("DimSetup")
            tabSampling.Text = Me.GetText("Sampling")
            tabValue.Text = Me.GetText("ValueSetup")
            tabPoint.Text = Me.GetText("PointSetup")

            'OK,Cancel
            btnOK.Text = Me.GetText("OK")
            btnCancel.Text = Me.GetText("Cancel")

            lblthrFreese.Text = Me.GetText("lblthrFreese")
            btnEditEnable.Text = Me.GetText("btnEditEnable")

            '[Set Point]--------------------------------------------------------------
            'Message
            lblPintMemo.Text = Me.GetText("PointClickMes")

            'Point List
            With lstPointSet
                .View = View.Details
                .Columns.Add(Me.GetText("No"), 37, HorizontalAlignment.Center)
                .Columns.Add(Me.GetText("Point"), 125, HorizontalAlignment.Center)
                .Columns.Add(Me.GetText("Actual"), 125, HorizontalAlignment.Center)
                .FullRowSelect = True
            End With

            ' BeginUpdate/EndUpdate suppress redrawing while items are added; setting Text
            ' afterwards selects the matching item, so Lefthand (index 1) is the default.
            With cmbCoordinate
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(Me.GetText("Righthand"))
                .Items.Add(Me.GetText("Lefthand"))
                .EndUpdate()
                .Text = Me.GetText("Lefthand")
            End With

            With cmbOrigin
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(Me.GetText("Upperleft"))
                .Items.Add(Me.GetText("Lowerleft"))
                .Items.Add(Me.GetText("Center"))
                .Items.Add(Me.GetText("PointSet"))
                .EndUpdate()
                .Text = Me.GetText("Upperleft")
            End With

            '[Sampling]---------------------------------------------------------------
            'Sampling List
            With lstSamplingSet
                .View = View.Details
                .Columns.Add(Me.GetText("No"), 37, HorizontalAlignment.Center)
                .Columns.Add(Me.GetText("Point"), 125, HorizontalAlignment.Center)
                .Columns.Add(Me.GetText("Actual"), 125, HorizontalAlignment.Center)
                .FullRowSelect = True
            End With

            '[Rect]-------------------------------------------------------------------
            With cmbDimCoordinate
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(Me.GetText("Righthand"))
                .Items.Add(Me.GetText("Lefthand"))
                .EndUpdate()
                .Text = Me.GetText("Lefthand")
            End With

            With cmbDimOrigin
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(Me.GetText("Upperleft"))
                .Items.Add(Me.GetText("Lowerleft"))
                .Items.Add(Me.GetText("Center"))
                .Items.Add(Me.GetText("PointSet"))
                .EndUpdate()
                .Text = Me.GetText("Upperleft")
            End With

            btnMakeCalibPoint.Enabled = False
            ' DropDownList stops free typing, so each combo's SelectedIndex always refers to one
            ' of the added items.
            cmbOrigin.DropDownStyle = ComboBoxStyle.DropDownList
            cmbCoordinate.DropDownStyle = ComboBoxStyle.DropDownList
            cmbUnitSelectY.DropDownStyle = ComboBoxStyle.DropDownList
            cmbUnitSelectX.DropDownStyle = ComboBoxStyle.DropDownList
            cmbPointUnitNo1.DropDownStyle = ComboBoxStyle.DropDownList
            cmbPointUnitNo2.DropDownStyle = ComboBoxStyle.DropDownList
            cmbDimCoordinate.DropDownStyle = ComboBoxStyle.DropDownList
            cmbWidthUnitNo.DropDownStyle = ComboBoxStyle.DropDownList
            cmbDimOrigin.DropDownStyle = ComboBoxStyle.DropDownList


        Catch ex
        End Try

    End Sub

    Private Sub btnDispChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispChange.Click
        ' Toggles between live and frozen image; thrFrzDisp remembers the choice so
        ' figSetArea_EditFinished can turn the live view back on after editing.
        imgMain.throughDisp = Not imgMain.throughDisp

        '表示状態の変更
        If imgMain.throughDisp = True Then
            lblthrFreese.Text = Me.GetText("lblthrThrough")
            thrFrzDisp = True
        Else
            lblthrFreese.Text = Me.GetText("lblthrFreese")
            thrFrzDisp = False
        End If
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Repeats the last two loading steps so the form follows a changed target; with no Return
    ''' statement the function yields 0.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer 'Add 2013/07/30
        ''参照ユニットの解決
        SelectRefUnitNo()
        ''校正データ設定
        RefreshAllCalibrationData() 'Add 2013/07/16
    End Function

    ''' <summary>
    ''' Maps a figure number to a unit setting: 0, 2, 5 and 7 read that unit's CalibModelNo, while
    ''' 1, 3, 4, 6 and 8 read its CalibRegionNo; any other number returns -1 without a lookup.
    ''' GetUnitData is treated as returning 0 on success and writing its value into figureCount.
    ''' </summary>
    Private Function GetFigureMax(figureNo As Integer) As Integer
        Dim retVal As Integer = -1
        Dim figureCount As Double = -1
        Dim trgUnitNo As Integer = -1

        Select Case figureNo
            Case 0, 2, 5, 7     '校正モデルの読み込み
                Select Case figureNo
                    Case 0
                        trgUnitNo = CInt(Me.UnitDataN("samplingUnitX"))
                    Case 2
                        trgUnitNo = CInt(Me.UnitDataN("samplingUnitY"))
                    Case 5
                        trgUnitNo = CInt(Me.UnitDataN("dimPointUnit1"))
                    Case 7
                        trgUnitNo = CInt(Me.UnitDataN("dimPointUnit2"))
                End Select
                retVal = FZ_FormBase.FZ_FormBase.GetUnitData(trgUnitNo, "CalibModelNo", figureCount)
            Case 1, 3, 4, 6, 8   '変化領域設定,'線の部分
                Select Case figureNo
                    Case 1
                        trgUnitNo = CInt(Me.UnitDataN("samplingUnitX"))
                    Case 3
                        trgUnitNo = CInt(Me.UnitDataN("samplingUnitY"))
                    Case 4
                        trgUnitNo = CInt(Me.UnitDataN("dimWidthUnit"))
                    Case 6
                        trgUnitNo = CInt(Me.UnitDataN("dimPointUnit1"))
                    Case 8
                        trgUnitNo = CInt(Me.UnitDataN("dimPointUnit2"))
                End Select
                retVal = FZ_FormBase.FZ_FormBase.GetUnitData(trgUnitNo, "CalibRegionNo", figureCount) 'Add 2013/07/29
            Case Else
                retVal = -1
        End Select

        ' Example: figureNo 3 uses the samplingUnitY unit; if its CalibRegionNo is 2, FigureNum
        ' becomes 2 and the key "FigureNum2" is read, and that value is returned. If the second
        ' read fails, the 0 from the first read is returned and FigureNum keeps the new value.
        If retVal = 0 Then
            Me.UnitDataN("FigureNum") = CInt(figureCount)
            If FZ_FormBase.FZ_FormBase.GetUnitData(trgUnitNo, "FigureNum" & CInt(figureCount).ToString(), figureCount) = 0 Then 'Modi 2014/03/19 FigureNum1,2ではなく、figureCountをキーとする
                Return CInt(figureCount)
            End If
        End If
        Return retVal
    End Function

    ''' <summary>
    ''' Ends figure editing: on the sampling or dimension tab it shows that tab's group boxes again
    ''' and hides figSetArea, then restores the view's sub-number and, if the user had chosen it,
    ''' the live display. Nothing runs before loading has finished.
    ''' </summary>
    Private Sub figSetArea_EditFinished(ByVal sender As Object, ByVal e As System.EventArgs)
        If bInit = False Then Exit Sub

        Dim iTabNo As Integer = tcNormal.SelectedIndex
        If iTabNo = SAMPLING_SET_INDEX Then 'Modi 2012/04/20 唯一のみだったので、Caseは止める
            grpDisplay.Visible = True
            grpSamplingSet.Visible = True
            figSetArea.Visible = False
            lstSamplingSet.Focus()

        ElseIf iTabNo = DIMENSION_SET_INDEX Then 'Modi 2012/04/20 唯一のみだったので、Caseは止める
            grpDisplay.Visible = True
            grpDimensionSet.Visible = True
            figSetArea.Visible = False
        End If
        imgMain.subNo = subNo
        ' Only the live display is restored here; a frozen choice leaves throughDisp as it is.
        If thrFrzDisp = True Then
            imgMain.throughDisp = True
        End If

        imgMain.Refresh()
    End Sub
    Private Sub figSetArea_FigureCanceled(ByVal sender As Object, ByVal e As System.EventArgs) Handles figSetArea.FigureCanceled
        ' Cancelling a figure follows the same restore path as finishing an edit, so the screen
        ' state is identical either way.
        figSetArea_EditFinished(sender, e)
    End Sub

#End Region

End Class
