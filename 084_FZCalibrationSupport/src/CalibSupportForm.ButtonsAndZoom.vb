' Drives a calibration-support form: it localizes and sets up the controls, moves the shared
' drawing panels and buttons between tabs, saves and loads settings files, zooms and pans the two
' drawing panels, and edits how each drawn line looks. The handlers share form-level state:
' setData, para, refUnitArray, the zoom/pan values in setting, and the lineFlag, editFlag and
' mouseFlag flags. Each handler updates that state first and then refreshes pnlMain and pnlZoom so
' that painting reflects it. Save and load reset exceptRet, run the file routine inside a progress
' dialog, and read exceptRet afterwards. The zoom buttons write setting.ratio and then
' numRatio.Value, which raises numRatio_ValueChanged to derive the ratio again and repaint.
Imports System.Math
Imports FZ_FormBase
Imports PRMData
Imports System.IO
Imports FZ_CustomControl
Imports FZ_PanDASupport

Partial Public Class CalibSupportForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "Initialize Form"
    ''' <summary>
    ''' Fills captions and combo items from GetText in a fixed order. The order matters because
    ''' later handlers store SelectedIndex itself as the setting. For example, cmbLineStyle index 0
    ''' is the style that enables the width slider, and cmbLineColor index 2 is the choice that
    ''' shows clrLineRGB. The loop writes items 0 to 7, so lstDisplayData must already hold at least
    ''' eight items.
    ''' </summary>
    Private Sub InitControl()
        Me.Text = GetText("Title")
        tabPage1.Text = GetText("tcCalibData")
        tabPage2.Text = GetText("tcDispSetting")

        lstDisplayData.Columns(0).Text = GetText("DispData")
        For i = 0 To 7
            lstDisplayData.Items(i).Text = GetText("DispData") + i.ToString
        Next
        chkDispGridLine.Checked = False
        chkDispPoint.Checked = False

        cmbStdAxis.Items.Clear()
        cmbStdAxis.Items.Add(GetText("cmbCalibAxisXP"))
        cmbStdAxis.Items.Add(GetText("cmbCalibAxisXN"))
        cmbStdAxis.Items.Add(GetText("cmbCalibAxisYP"))
        cmbStdAxis.Items.Add(GetText("cmbCalibAxisYN"))

        cmbAxisDir.Items.Clear()
        cmbAxisDir.Items.Add(GetText("cmbAxisRight"))
        cmbAxisDir.Items.Add(GetText("cmbAxisDown"))
        cmbAxisDir.Items.Add(GetText("cmbAxisLeft"))
        cmbAxisDir.Items.Add(GetText("cmbAxisUp"))

        cmbRotation.Items.Clear()
        cmbRotation.Items.Add(GetText("cmbClockwise"))
        cmbRotation.Items.Add(GetText("cmbAntiClockwise"))

        cmbLineStyle.Items.Clear()
        cmbLineStyle.Items.Add(GetText("style0"))
        cmbLineStyle.Items.Add(GetText("style1"))

        cmbLineColor.Items.Clear()
        cmbLineColor.Items.Add(GetText("color0"))
        cmbLineColor.Items.Add(GetText("color1"))
        cmbLineColor.Items.Add(GetText("color2"))

        ' grpDisplay starts hidden and sits at the same location as grpDispSettting, so the two
        ' groups take turns occupying one spot instead of needing separate room.
        grpDisplay.Visible = False
        grpDisplay.Location = grpDispSettting.Location
        btnReturn.Visible = False
        btnReturn.Location = New Point(250, 350)

        lstDisplayData.Items(0).Focused = True
        lstDisplayData.Focus()

        ' DropDownList stops typed text, so each combo's SelectedIndex is always one of the items
        ' added above, or -1.
        cmbAxisDir.DropDownStyle = ComboBoxStyle.DropDownList
        cmbLineColor.DropDownStyle = ComboBoxStyle.DropDownList
        cmbLineStyle.DropDownStyle = ComboBoxStyle.DropDownList
        cmbRotation.DropDownStyle = ComboBoxStyle.DropDownList
        cmbStdAxis.DropDownStyle = ComboBoxStyle.DropDownList
        cmbUnitNo.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    ''' <summary>
    ''' Adding a control to another Controls collection removes it from its previous parent, so this
    ''' moves the one shared set of panels and buttons into whichever tab page is now selected. That
    ''' lets both tabs show the same controls.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabControl.SelectedIndexChanged
        Dim nowTabIndex As Integer = tabControl.SelectedIndex

        ' SelectedIndex is -1 when no tab is selected, and TabPages.Item(-1) would throw.
        If nowTabIndex >= 0 Then
            'Add From Designer
            With tabControl.TabPages.Item(nowTabIndex)
                .Controls.Add(pnlMain)
                .Controls.Add(pnlZoom)
                .Controls.Add(btnRatioUp)
                .Controls.Add(btnInit)
                .Controls.Add(btnRatioDown)
                .Controls.Add(btnRatioFit)
                .Controls.Add(numRatio)
                .Controls.Add(grpSpecPoint)
                .Controls.Add(btnLoad)
                .Controls.Add(btnSave)
                .Controls.Add(btnCancel)
                .Controls.Add(grpDataInterval)
            End With
        End If

        ' The panels have just been reparented, so they are repainted in their new tab.
        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

#End Region

#Region "Button Click"
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save flow: remote check, file dialog in save mode, folder access check, progress dialog
    ''' running FileSaveProcess, then a check of exceptRet. Every failure path shows a message and
    ''' exits without further change.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        'Message Title
        Dim Title As String = GetText("SaveTitle")
        Dim Message As String
        'Successful or Failed (Write)
        exceptRet = EXCEPTION_RETURN.SUCCEESS
        Dim FolderPath As String

        Try
            ' While a remote operation is active (IsRemoteOperation returns 1), saving is refused
            ' with a message before any dialog opens.
            If IsRemoteOperation() = 1 Then
                'Remote Operation
                Message = GetText("ErrorRemote")
                ShowMsg(Title, Message, ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If

            Using sFileExp As New FileExplorer

                sFileExp.Filter = GetText("IniFile") + "|*" + GetFileExtension(FILE_EXT.FZ_INI)
                sFileExp.FilterIndex = 0
                sFileExp.RootFolder = GetFolderPath(FOLDERNAME.TOP)
                sFileExp.SelectedFolder = GetFolderPath(FOLDERNAME.CALIBRATION)
                sFileExp.ExSupportFolder = New String() {"RAMDISK"}
                ' The dialog opens in the calibration folder under the top folder, offers the
                ' RAMDISK folder as well, filters on the INI extension and proposes DEFINITION_INI
                ' as the file name.
                sFileExp.SelectedFile = DEFINITION_INI

                'Set Mode
                sFileExp.ModeOpen = False
                ' SaveFileName joins the chosen folder, passed through SetTerminateBackslash, with
                ' the chosen file name. It is the target the save routine uses.
                checkRet = sFileExp.ShowDialog()
                FolderPath = sFileExp.SelectedFolder
                SaveFileName = SetTerminateBackslash(sFileExp.SelectedFolder) + _
                               sFileExp.SelectedFile

                'User Cancel Save
                If checkRet = CONFIRM_RETURN.CANCEL Then
                    Exit Sub
                End If

                'Check is Access Right (using Folder)
                If CheckFolderPath(FolderPath) = False Then
                    Message = GetText("SaveErrorAccess1") + vbCrLf + _
                              GetText("SaveErrorAccess2")

                    ShowMsg(Title, Message, ConfirmForm.BUTTON_TYPE.OK, False)
                    Exit Sub
                End If

                ' The progress form runs FileSaveProcess. A Cancel result ends the save silently,
                ' without the failure message.
                Using sSaveProgress As New SaveProgressForm(AddressOf FileSaveProcess, _
                                                            Nothing, 1, 0)
                    If sSaveProgress.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If
                End Using

                'Error Check
                If exceptRet = EXCEPTION_RETURN.FAILED Then

                    Message = GetText("SaveErrorAccess4") + vbCrLf + _
                              GetText("SaveErrorAccess5")

                    ShowMsg(Title, Message, ConfirmForm.BUTTON_TYPE.OK, False)
                    Exit Sub
                End If
            End Using

        Catch ex As Exception

            ' Any exception in the flow, including from the dialogs, gets the same message as a
            ' failed write.
            Message = GetText("SaveErrorAccess4") + vbCrLf + _
                      GetText("SaveErrorAccess5")

            ShowMsg(Title, Message, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Load mirrors the save flow, but it opens a file with no name preset. Only after a successful
    ''' read does it replace the form's data and refresh the UI.
    ''' </summary>
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click

        'Message Title
        Dim Title As String = GetText("LoadTitle")
        Dim Message As String
        'File Name
        LoadFileName = ""
        'Successful or Failed (Write)
        exceptRet = EXCEPTION_RETURN.SUCCEESS

        Try
            ' Loading is refused during remote operation, just as saving is.
            If IsRemoteOperation() = 1 Then
                'Remote Operation
                Message = GetText("ErrorRemote")
                ShowMsg(Title, Message, ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If

            Using sFileExp As New FileExplorer
                sFileExp.Filter = GetText("IniFile") + "|*" + GetFileExtension(FILE_EXT.FZ_INI)
                sFileExp.FilterIndex = 0
                sFileExp.RootFolder = GetFolderPath(FOLDERNAME.TOP)
                sFileExp.SelectedFolder = GetFolderPath(FOLDERNAME.CALIBRATION)
                sFileExp.ExSupportFolder = New String() {"RAMDISK"}
                sFileExp.SelectedFile = ""

                'Set Mode
                sFileExp.ModeOpen = True
                checkRet = sFileExp.ShowDialog()
                LoadFileName = SetTerminateBackslash(sFileExp.SelectedFolder) + _
                               sFileExp.SelectedFile

                'User Cancel Load
                If checkRet = CONFIRM_RETURN.CANCEL Then
                    Exit Sub
                End If

                ' The progress form runs FileLoadProcess, which reads from LoadFileName. Cancel
                ' exits and leaves the current data untouched.
                Using sSaveProgress As New SaveProgressForm(AddressOf FileLoadProcess, _
                                                            Nothing, 1, 2)
                    If sSaveProgress.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If
                End Using

                'Error Check
                If exceptRet = EXCEPTION_RETURN.FAILED Then

                    Message = GetText("LoadErrorRead1") + vbCrLf + _
                              GetText("LoadErrorRead2")

                    ShowMsg(Title, Message, ConfirmForm.BUTTON_TYPE.OK, False)
                    Exit Sub
                End If

                '正常にLoad完了した場合は読み込んだファイルを反映する
                setData = SaveLoad.loadData
                para = SaveLoad.loadPara
                ReDim refUnitArray(SaveLoad.loadRefUnit.Length - 1)
                refUnitArray = SaveLoad.loadRefUnit

                'UI更新
                RefreshUISetting()
                RefreshColorSetting()

                pnlMain.Refresh()
                pnlZoom.Refresh()
            End Using

        Catch ex As Exception

            Message = GetText("LoadErrorRead1") + vbCrLf + _
                      GetText("LoadErrorRead2")

            ShowMsg(Title, Message, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End Try

    End Sub

#End Region

#Region "Control Value Change"
    ''' <summary>
    ''' Switches which display slot is edited. editFlag is False while the slot's values are pushed
    ''' into the controls, so handlers raised by those programmatic changes (for example
    ''' cmbLineColor's) skip their user-edit work such as setLineDataRGB.
    ''' </summary>
    Private Sub valDispDataNo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valDispDataNo.ValueChanged

        'データ番号取得
        setData.dispDataNo = CInt(Me.valDispDataNo.Value)

        'コントロールの値変更関連の各メソッドを呼ぶときはeditFlagをfalseにする
        editFlag = False

        'ユニット追加
        SelectRefUnitNo(setData.dispDataNo)

        'Dataタブのデータ番号を変更
        If para(setData.dispDataNo).dataNo <> -1 Then
            Me.valDataNo.Value = para(setData.dispDataNo).dataNo
        End If

        'Dataタブのデータを取得し直す
        RefreshText(setData.dispDataNo)

        pnlMain.Refresh()
        pnlZoom.Refresh()

        'コントロールの値変更関連の各メソッドを呼ぶときはeditFlagをfalseにする
        editFlag = True
    End Sub

    ''' <summary>
    ''' A unit change updates the reference unit for the displayed slot first. It then reloads the
    ''' calibration data and text for that slot, and repaints. The data-interval range is
    ''' recalculated last so it uses the refreshed data.
    ''' </summary>
    Private Sub cmbUnitNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnitNo.SelectedIndexChanged

        'ユニット増やす
        SetRefUnitNo(CInt(Me.valDispDataNo.Value))
        'Dataタブのデータを取得し直す
        RefreshCalibData(CInt(Me.valDispDataNo.Value))
        'データ取得直す
        RefreshText(CInt(Me.valDispDataNo.Value))

        pnlMain.Refresh()
        pnlZoom.Refresh()

        Dim ret As Integer

        'データ範囲表示のため取得開始データ番号と取得終了データ番号を取得
        Dim tab = Me.tabControl.SelectedIndex
        Dim valStart As Integer = CInt(Me.ValCPIntervalDataNo1.Value)
        Dim valEnd As Integer = CInt(Me.ValCPIntervalDataNo2.Value)

        ' The interval range comes from ValCPIntervalDataNo1 and ValCPIntervalDataNo2 as start and
        ' end data numbers.
        CalDataInterval(sender, valStart, valEnd)

    End Sub

    ''' <summary>
    ''' Stores the chosen data number into para for the displayed slot, then reloads calibration
    ''' data and text and recalculates the interval range, in the same order as the unit handler.
    ''' </summary>
    Private Sub valDataNo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valDataNo.ValueChanged

        'データ番号取得
        para(CInt(Me.valDispDataNo.Value)).dataNo = CInt(Me.valDataNo.Value)
        'データ設定
        RefreshCalibData(CInt(Me.valDispDataNo.Value))
        'データ表示
        RefreshText(CInt(Me.valDispDataNo.Value))

        pnlMain.Refresh()
        pnlZoom.Refresh()

        Dim ret As Integer

        'データ範囲表示のため取得開始データ番号と取得終了データ番号を取得
        Dim tab = Me.tabControl.SelectedIndex
        Dim valStart As Integer = CInt(Me.ValCPIntervalDataNo1.Value)
        Dim valEnd As Integer = CInt(Me.ValCPIntervalDataNo2.Value)

        CalDataInterval(sender, valStart, valEnd)

    End Sub

    ''' <summary>
    ''' numRatio holds percent, so 250 becomes a ratio of 2.5. Every zoom button routes through here
    ''' by setting numRatio.Value.
    ''' </summary>
    Private Sub numRatio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numRatio.ValueChanged

        'ズーム率取得
        setting.ratio = numRatio.Value / 100.0

        'ガイド表示していたらガイドの点を再計算
        If setData.dispPointFlg = 1 Then
            Call RefreshGraphAndZoom()
        End If

        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

#End Region

#Region "Zoom Button Click"
    ''' <summary>
    ''' Resets only the zoom ratio, not the pan origin. If numRatio is already 100, no ValueChanged
    ''' is raised, which is why the ratio is set directly first.
    ''' </summary>
    Private Sub btnInit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInit.Click
        setting.ratio = 1.0
        'Updateかかります
        numRatio.Value = 100
    End Sub

    ''' <summary>
    ''' Doubles the ratio, capped at 16: 4 becomes 8, 8 becomes 16, and at 16 the product 32 clamps
    ''' back to 16. numRatio then receives ratio times 100, so 16 gives 1600.
    ''' </summary>
    Private Sub btnRatioUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRatioUp.Click
        If setting.ratio * 2 >= 16.0 Then
            setting.ratio = 16.0
        Else
            setting.ratio = setting.ratio * 2
        End If

        numRatio.Value = setting.ratio * 100
    End Sub

    ''' <summary>
    ''' Halves the ratio and clamps it at RATIO_MIN, so repeated presses settle on RATIO_MIN instead
    ''' of approaching zero.
    ''' </summary>
    Private Sub btnRatioDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRatioDown.Click
        If setting.ratio / 2 <= RATIO_MIN Then
            setting.ratio = RATIO_MIN
        Else
            setting.ratio = setting.ratio / 2
        End If

        numRatio.Value = setting.ratio * 100
    End Sub

    ''' <summary>
    ''' Resets both pan and zoom. The explicit guide recalculation and repaint are needed because
    ''' numRatio may already be 100, in which case its handler would not run.
    ''' </summary>
    Private Sub btnRatioFit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRatioFit.Click
        'マウス移動量と倍率を初期化
        setting.originX = 0
        setting.originY = 0
        setting.ratio = 1
        numRatio.Value = 100

        'ガイド表示していたらガイドの点を再計算
        If setData.dispPointFlg = 1 Then
            Call RefreshGraphAndZoom()
        End If

        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub
#End Region

#Region "Mouse Over"
    ''' <summary>
    ''' Starts a drag by recording the press position. MouseMove then pans only while mouseFlag is
    ''' set.
    ''' </summary>
    Private Sub pnlZoom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlZoom.MouseDown
        mouseFlag = True
        mousePosX = e.X
        mousePosY = e.Y
    End Sub

    Private Sub pnlZoom_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlZoom.MouseMove
        If mouseFlag = True Then
            Dim tmpX, tmpY As Double
            '移動量 = 移動量 + ドラッグ量 * (座標幅 / PictureBoxサイズ)
            setting.originX = setting.originX + ((e.X - mousePosX) * valDispWidth.Value) / pnlZoom.Width
            setting.originY = setting.originY + ((e.Y - mousePosY) * valDispWidth.Value) / pnlZoom.Width
            ' The last position is updated on each move, so every event adds only the step since
            ' the previous one.
            mousePosX = e.X
            mousePosY = e.Y

            'データポイントがONならデータポイントを描く
            If setData.dispPointFlg = 1 Then
                ' AntiCalAxisAjust fills tmpX and tmpY from the specified calibration point. These
                ' are the coordinates mapped onto the panel below.
                Call AntiCalAxisAjust(specCalibPointX, specCalibPointY, tmpX, tmpY)

                'マウス移動量を計算
                Dim tmpOriginX As Double = ((-setting.originX * pnlMain.Width / valDispWidth.Value) * setting.ratio) + (pnlMain.Width / 2)
                Dim tmpOriginY As Double = ((-setting.originY * pnlMain.Width / valDispWidth.Value) * setting.ratio) + (pnlMain.Height / 2)
                'ガイド点のPictureBox座標を計算
                specGraphPointX = (tmpX * pnlMain.Width / valDispWidth.Value) * setting.ratio + tmpOriginX
                specGraphPointY = (tmpY * pnlMain.Width / valDispWidth.Value) * setting.ratio + tmpOriginY
            End If

            pnlMain.Refresh()
            pnlZoom.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Releasing the button ends panning; moves without a press change nothing.
    ''' </summary>
    Private Sub pnlZoom_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlZoom.MouseUp
        mouseFlag = False
    End Sub
#End Region

    'Color Setting

#Region "Graphic Color Button Click"

    ''' <summary>
    ''' lineFlag (0 to 7) picks which of the eight line settings is edited, and the style is stored
    ''' as the combo index. The four preview boxes for that line show only for a non-zero style.
    ''' </summary>
    Private Sub cmbLineStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLineStyle.SelectedIndexChanged
        Select Case lineFlag
            Case 0 'CameraX
                setData.lineCameraX.lineStyle = cmbLineStyle.SelectedIndex
                picCameraX1.Visible = setData.lineCameraX.lineStyle <> 0
                picCameraX2.Visible = setData.lineCameraX.lineStyle <> 0
                picCameraX3.Visible = setData.lineCameraX.lineStyle <> 0
                picCameraX4.Visible = setData.lineCameraX.lineStyle <> 0
            Case 1 'CameraY
                setData.lineCameraY.lineStyle = cmbLineStyle.SelectedIndex
                picCameraY1.Visible = setData.lineCameraY.lineStyle <> 0
                picCameraY2.Visible = setData.lineCameraY.lineStyle <> 0
                picCameraY3.Visible = setData.lineCameraY.lineStyle <> 0
                picCameraY4.Visible = setData.lineCameraY.lineStyle <> 0
            Case 2 'RealXPositive
                setData.lineRealXPositive.lineStyle = cmbLineStyle.SelectedIndex
                picRealXPositive1.Visible = setData.lineRealXPositive.lineStyle <> 0
                picRealXPositive2.Visible = setData.lineRealXPositive.lineStyle <> 0
                picRealXPositive3.Visible = setData.lineRealXPositive.lineStyle <> 0
                picRealXPositive4.Visible = setData.lineRealXPositive.lineStyle <> 0
            Case 3 'RealXNegative
                setData.lineRealXNegative.lineStyle = cmbLineStyle.SelectedIndex
                picRealXNegative1.Visible = setData.lineRealXNegative.lineStyle <> 0
                picRealXNegative2.Visible = setData.lineRealXNegative.lineStyle <> 0
                picRealXNegative3.Visible = setData.lineRealXNegative.lineStyle <> 0
                picRealXNegative4.Visible = setData.lineRealXNegative.lineStyle <> 0
            Case 4 'RealYPositive
                setData.lineRealYPositive.lineStyle = cmbLineStyle.SelectedIndex
                picRealYPositive1.Visible = setData.lineRealYPositive.lineStyle <> 0
                picRealYPositive2.Visible = setData.lineRealYPositive.lineStyle <> 0
                picRealYPositive3.Visible = setData.lineRealYPositive.lineStyle <> 0
                picRealYPositive4.Visible = setData.lineRealYPositive.lineStyle <> 0
            Case 5 'RealYNegative
                setData.lineRealYNegative.lineStyle = cmbLineStyle.SelectedIndex
                picRealYNegative1.Visible = setData.lineRealYNegative.lineStyle <> 0
                picRealYNegative2.Visible = setData.lineRealYNegative.lineStyle <> 0
                picRealYNegative3.Visible = setData.lineRealYNegative.lineStyle <> 0
                picRealYNegative4.Visible = setData.lineRealYNegative.lineStyle <> 0
            Case 6 'GridLine
                setData.lineGrid.lineStyle = cmbLineStyle.SelectedIndex
                picGridLine1.Visible = setData.lineGrid.lineStyle <> 0
                picGridLine2.Visible = setData.lineGrid.lineStyle <> 0
                picGridLine3.Visible = setData.lineGrid.lineStyle <> 0
                picGridLine4.Visible = setData.lineGrid.lineStyle <> 0
            Case 7 'DataInterval
                setData.lineDataInterval.lineStyle = cmbLineStyle.SelectedIndex
                picDataIntervalLine1.Visible = setData.lineDataInterval.lineStyle <> 0
                picDataIntervalLine2.Visible = setData.lineDataInterval.lineStyle <> 0
                picDataIntervalLine3.Visible = setData.lineDataInterval.lineStyle <> 0
                picDataIntervalLine4.Visible = setData.lineDataInterval.lineStyle <> 0
        End Select

        ' Width is adjustable only for style 0. Together with the slider handler below, this keeps
        ' a non-default style and a width other than 1 from being set at once.
        If cmbLineStyle.SelectedIndex = 0 Then
            sldLineWidth.Enabled = True
        Else
            sldLineWidth.Enabled = False
        End If

        pnlMain.Refresh()
        pnlZoom.Refresh()

    End Sub

    ''' <summary>
    ''' The slider's Measurement is stored as an Integer via CInt, which rounds to the nearest whole
    ''' number, for the line chosen by lineFlag.
    ''' </summary>
    Private Sub sldLineWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldLineWidth.ValueChanged
        Select Case lineFlag
            Case 0 'CameraX
                setData.lineCameraX.lineWidth = CInt(sldLineWidth.Measurement)
            Case 1 'CameraY
                setData.lineCameraY.lineWidth = CInt(sldLineWidth.Measurement)
            Case 2 'RealXPositive
                setData.lineRealXPositive.lineWidth = CInt(sldLineWidth.Measurement)
            Case 3 'RealXNegative
                setData.lineRealXNegative.lineWidth = CInt(sldLineWidth.Measurement)
            Case 4 'RealYPositive
                setData.lineRealYPositive.lineWidth = CInt(sldLineWidth.Measurement)
            Case 5 'RealYNegative
                setData.lineRealYNegative.lineWidth = CInt(sldLineWidth.Measurement)
            Case 6 'GridLine
                setData.lineGrid.lineWidth = CInt(sldLineWidth.Measurement)
            Case 7 'DataInterval
                setData.lineDataInterval.lineWidth = CInt(sldLineWidth.Measurement)
        End Select

        ' Only a width of 1 allows a style choice. Any other width forces the style back to 0,
        ' which raises cmbLineStyle_SelectedIndexChanged to store style 0 for the same line and
        ' hide its previews. The combo is then disabled.
        If sldLineWidth.Measurement = 1 Then
            cmbLineStyle.Enabled = True
        Else
            cmbLineStyle.SelectedIndex = 0
            cmbLineStyle.Enabled = False
        End If

        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub


    ''' <summary>
    ''' Stores the color index for the line chosen by lineFlag and shows the resulting color in that
    ''' line's preview box. setLineDataRGB runs only for user edits (editFlag True), not while
    ''' another handler is pushing values into the controls.
    ''' </summary>
    Private Sub cmbLineColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLineColor.SelectedIndexChanged
        Select Case lineFlag
            Case 0 'CameraX
                setData.lineCameraX.lineColor = cmbLineColor.SelectedIndex
                If editFlag Then
                    setLineDataRGB(setData.lineCameraX)
                End If
                picCameraX.BackColor = GetLineColor(setData.lineCameraX)
            Case 1 'CameraY
                setData.lineCameraY.lineColor = cmbLineColor.SelectedIndex
                If editFlag Then
                    setLineDataRGB(setData.lineCameraY)
                End If
                picCameraY.BackColor = GetLineColor(setData.lineCameraY)
            Case 2 'RealXPositive
                setData.lineRealXPositive.lineColor = cmbLineColor.SelectedIndex
                If editFlag Then
                    setLineDataRGB(setData.lineRealXPositive)
                End If
                picRealXPositive.BackColor = GetLineColor(setData.lineRealXPositive)
            Case 3 'RealXNegative
                setData.lineRealXNegative.lineColor = cmbLineColor.SelectedIndex
                If editFlag Then
                    setLineDataRGB(setData.lineRealXNegative)
                End If
                picRealXNegative.BackColor = GetLineColor(setData.lineRealXNegative)
            Case 4 'RealYPositive
                setData.lineRealYPositive.lineColor = cmbLineColor.SelectedIndex
                If editFlag Then
                    setLineDataRGB(setData.lineRealYPositive)
                End If
                picRealYPositive.BackColor = GetLineColor(setData.lineRealYPositive)
            Case 5 'RealYNegative
                setData.lineRealYNegative.lineColor = cmbLineColor.SelectedIndex
                If editFlag Then
                    setLineDataRGB(setData.lineRealYNegative)
                End If
                picRealYNegative.BackColor = GetLineColor(setData.lineRealYNegative)
            Case 6 'GridLine
                setData.lineGrid.lineColor = cmbLineColor.SelectedIndex
                If editFlag Then
                    setLineDataRGB(setData.lineGrid)
                End If
                picGridLine.BackColor = GetLineColor(setData.lineGrid)
            Case 7 'DataInterval
                setData.lineDataInterval.lineColor = cmbLineColor.SelectedIndex
                If editFlag Then
                    setLineDataRGB(setData.lineDataInterval)
                End If
                picDataIntervalLine.BackColor = GetLineColor(setData.lineDataInterval)
        End Select

        ' The RGB picker is shown only for the third color entry (index 2); the other entries hide
        ' it.
        If cmbLineColor.SelectedIndex = 2 Then
            clrLineRGB.Visible = True
        Else
            clrLineRGB.Visible = False
        End If

        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

#End Region

End Class
