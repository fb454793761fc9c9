' Lets the user view and adjust the red, green, blue and infrared gains of the light attached to
' one camera, kept in the parent form's unit data as a hex string. InitControl must run first to
' set the parent form and the button list. DataLoad then reads the model, range, always-light and
' gain data and fills the sliders, a one-row list and a drawn preview. Each channel slider saves
' through SaveLightGain; when the parent form rejects a value, the slider is disabled and its
' EnabledChanged handler restores the last accepted value. The colour buttons send a preset number
' and the pattern slider sends a magnification, and both then reload the gains. The isValueChange
' flag is shared by all handlers so they ignore events raised while the code itself fills
' controls.
Imports System.Windows.Forms
Imports ProcItemForm
Imports FZ_CustomControl

''' <summary>
''' Holds two copies of the gains: lightGainArray is the current value, and originLightGainArray is
''' the last value the parent form accepted, which is used for rollback.
''' </summary>
Public Class FHV_LightSettingControlLTM_MultiColor
#Region "定数宣言"
    'パート数
    Private Const NUMBEROFPART As Integer = 1
    'チャンネル数
    Private Const NUMBEROFCHANNEL As Integer = 4
    '分割数
    Private Const NUMBEROFDIVISION As Integer = 4
    '最大輝度値
    Private Const MAXINTENSITY As Integer = 255
    '一区画の縦線の大きさ
    Private Const DIAGRAMLONGSIDE As Integer = 100
    '一区画の横線の大きさ
    Private Const DIAGRAMSHORTSIDE As Integer = 10
    '一区画の構成点数
    Private Const DIAGRAMNUMBEROFPOINT As Integer = 4
    '正方形座標
    Private Const SQUARECOORDINATA As Integer = 30
    '正方形の大きさ
    Private Const SQUARESIZE As Integer = 60
    'リストビューのIndex番号
    Private Const INDEXSUBITEM As Integer = 1
#End Region

#Region "メンバ宣言"
    ''' <summary>
    ''' Camera number as text, added to every unit-data key; it is empty after a DataLoad call with
    ''' hdrFlg.
    ''' </summary>
    Private strCameraNo As String = ""
    ''' <summary>
    ''' Set by InitControl; every read and write of unit data goes through it, so it must be set
    ''' before DataLoad or any handler runs.
    ''' </summary>
    Private parentForm As ProcItemForm.ProcItemForm = Nothing
    '照明機器の種類
    Private lightTypeName As String = ""
    '有効チャンネル数
    Private lightEnabledChannelMax As Integer = 0
    '光量データ
    Private lightGainArray() As Integer = New Integer(4) {}
    'スライダー設定前の値
    Private originLightGainArray() As Integer = New Integer(4) {}
    'スライダー変更したときに既存の値を保存
    Private selectedIndexAtSlider As Integer = -1
    '値更新処理中かどうかの判断フラグ
    Private isValueChange As Boolean = False
    'パターン選択色
    Private colorButtonPushFlag As Boolean = False
    '光量を超えた時フラグ
    Private lightGainOverFlagr As Boolean = False
    'パターン選択色インデックス
    Private varSelectColor As Integer = -1
    '各区分の点灯パート (0:消灯, 1:点灯)
    Private arrayLightingTargetPart() As Byte = New Byte(3) {0, 0, 0, 0}
    '色パターン選択のボタンリスト
    Private listPatternColorButton As New List(Of ImageButton)
    '各区画の座標
    Private arrayLightingDiagramPoint(1, 4) As Point
    ' 常時点灯の情報
    Private alwaysLightEnableArray() As String
    'チェックボックスの常時点灯をセットする
    Private alwaysLightCheck As Integer
#End Region

    '赤スライダーの色を塗る
    Private Sub sldBrightnessValueRed_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
        Handles sldBrightnessValueRed.Paint
        ' Runs on every repaint of the slider, so any repaint while the flag is off copies the
        ' slider value into the gains and saves it.
        If isValueChange Then
            Exit Sub
        End If

        ' 移動するスライダーの光量値を設定する
        Dim i As Integer
        ' With NUMBEROFPART = 1 only part 0 is visited, so red is gain index 0, list row 0, column
        ' 1.
        For i = 0 To NUMBEROFPART - 1
            If arrayLightingTargetPart(i) = 1 Then
                'スライダーの値
                lightGainArray(i) = CInt(sldBrightnessValueRed.Measurement)
                'リストビューの値
                lstLightSetting.Items(i Mod NUMBEROFPART).SubItems(1).Text = lightGainArray(i).ToString
            End If
        Next

        ' A non-zero result from the parent form sets lightGainOverFlagr; an accepted save copies
        ' the gains into originLightGainArray as the new rollback point.
        SaveLightGain()

        ' The slider is disabled only when the gain parameter is in the editable list.
        ' Disabling it raises EnabledChanged, which does the rollback.
        If lightGainOverFlagr = True Then
            If (isEditableParam("internalLightGain0") Or isEditableParam("allEditable")) Then
                sldBrightnessValueRed.Enabled = False
            End If
        Else
            ' An accepted value hides any error left by an earlier rejection.
            lblErrorIndication.Visible = False
        End If

        '調整光の更新
        UpdatePatternDiagramAll()

    End Sub

    '赤スライダーの使用可否を切り替える
    Private Sub sldBrightnessValueRed_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles sldBrightnessValueRed.EnabledChanged
        ' The label is shown on every Enabled change, including the re-enable below, so after a
        ' rollback the error stays visible until a later accepted save or a reload hides it.
        lblErrorIndication.Visible = True
        ' Only a disable that follows a rejected save rolls the value back; a disable for any
        ' other reason leaves the slider value alone.
        If sldBrightnessValueRed.Enabled = False AndAlso lightGainOverFlagr Then
            'スライダーを移動する前の光量値にセットする
            sldBrightnessValueRed.Measurement = originLightGainArray(0)
            If (isEditableParam("internalLightGain0") Or isEditableParam("allEditable")) Then
                ' Re-enabling raises this handler again, but Enabled is then True, so the rollback
                ' is not repeated; the flag is cleared only after that.
                sldBrightnessValueRed.Enabled = True
            End If

            lightGainOverFlagr = False
        End If
    End Sub

    '緑色スライダーの色を塗る
    Private Sub sldBrightnessValueGreen_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
        Handles sldBrightnessValueGreen.Paint
        If isValueChange Then
            Exit Sub
        End If

        ' 移動するスライダーの光量値を設定する
        Dim i As Integer
        ' The loop runs once with i = 1, which is green gain index 1, while 1 Mod NUMBEROFPART = 0
        ' selects part 0 and list row 0, column 2.
        For i = 1 To 1
            If arrayLightingTargetPart(i Mod NUMBEROFPART) = 1 Then
                'スライダーの値
                lightGainArray(i) = CInt(sldBrightnessValueGreen.Measurement)
                'リストビューの値
                lstLightSetting.Items(i Mod NUMBEROFPART).SubItems(2).Text = lightGainArray(i).ToString
            End If
        Next

        ' Same rejection handling as the red slider, with green rolled back to
        ' originLightGainArray(1).
        SaveLightGain()

        If lightGainOverFlagr = True Then
            If (isEditableParam("internalLightGain0") Or isEditableParam("allEditable")) Then
                sldBrightnessValueGreen.Enabled = False
            End If
        Else
            lblErrorIndication.Visible = False
        End If

        '調整光の更新
        UpdatePatternDiagramAll()

    End Sub

    '緑色スライダー使用可否を切り替える
    Private Sub sldBrightnessValueGreen_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles sldBrightnessValueGreen.EnabledChanged
        lblErrorIndication.Visible = True
        If sldBrightnessValueGreen.Enabled = False AndAlso lightGainOverFlagr Then
            'スライダーを移動する前の光量値にセットする
            sldBrightnessValueGreen.Measurement = originLightGainArray(1)
            If (isEditableParam("internalLightGain0") Or isEditableParam("allEditable")) Then
                sldBrightnessValueGreen.Enabled = True
            End If

            lightGainOverFlagr = False
        End If
    End Sub

    '青色スライダーの色を塗る
    Private Sub sldBrightnessValueBlue_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
        Handles sldBrightnessValueBlue.Paint
        If isValueChange Then
            Exit Sub
        End If

        ' 移動するスライダーの光量値を設定する
        Dim i As Integer
        ' The loop runs once with i = 2, which is blue gain index 2, part 0 and list row 0, column
        ' 3.
        For i = 2 To 2
            If arrayLightingTargetPart(i Mod NUMBEROFPART) = 1 Then
                'スライダーの値
                lightGainArray(i) = CInt(sldBrightnessValueBlue.Measurement)
                'リストビューの値
                lstLightSetting.Items(i Mod NUMBEROFPART).SubItems(3).Text = lightGainArray(i).ToString

            End If
        Next

        SaveLightGain()

        ' Unlike the other channels, the rejection handling runs here only while the slider is
        ' enabled; when it is disabled, the error label is left as it is.
        If sldBrightnessValueBlue.Enabled Then
            If lightGainOverFlagr = True Then
                If (isEditableParam("internalLightGain0") Or isEditableParam("allEditable")) Then
                    sldBrightnessValueBlue.Enabled = False
                End If
            Else
                lblErrorIndication.Visible = False
            End If
        End If

        '調整光の更新
        UpdatePatternDiagramAll()

    End Sub

    '青色スライダーの使用可否を切り替える
    Private Sub sldBrightnessValueBlue_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles sldBrightnessValueBlue.EnabledChanged
        lblErrorIndication.Visible = True
        If lightGainOverFlagr AndAlso sldBrightnessValueBlue.Enabled = False Then
            'スライダーを移動する前の光量値にセットする
            sldBrightnessValueBlue.Measurement = originLightGainArray(2)
            If (isEditableParam("internalLightGain0") Or isEditableParam("allEditable")) Then
                sldBrightnessValueBlue.Enabled = True
            End If

            lightGainOverFlagr = False
        End If
    End Sub

    '赤外色スライダーの色を塗る
    Private Sub sldBrightnessValueIR_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
        Handles sldBrightnessValueIR.Paint
        If isValueChange Then
            Exit Sub
        End If

        ' 移動するスライダーの光量値を設定する
        Dim i As Integer
        ' The loop runs once with i = 3, which is IR gain index 3, part 0 and list row 0, column
        ' 4.
        For i = 3 To 3
            If arrayLightingTargetPart(i Mod NUMBEROFPART) = 1 Then
                'スライダーの値
                lightGainArray(i) = CInt(sldBrightnessValueIR.Measurement)
                'リストビューの値
                lstLightSetting.Items(i Mod NUMBEROFPART).SubItems(4).Text = lightGainArray(i).ToString

            End If
        Next

        SaveLightGain()

        ' On rejection, disabling the slider makes its EnabledChanged handler restore
        ' originLightGainArray(3).
        If lightGainOverFlagr = True Then
            If (isEditableParam("internalLightGain0") Or isEditableParam("allEditable")) Then
                sldBrightnessValueIR.Enabled = False
            End If
        Else
            lblErrorIndication.Visible = False
        End If

        '調整光の更新
        UpdatePatternDiagramAll()

    End Sub

    '赤外色スライダーの使用可否を切り替える
    Private Sub sldBrightnessValueIR_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles sldBrightnessValueIR.EnabledChanged
        lblErrorIndication.Visible = True
        If sldBrightnessValueIR.Enabled = False AndAlso lightGainOverFlagr Then
            'スライダーを移動する前の光量値にセットする
            sldBrightnessValueIR.Measurement = originLightGainArray(3)
            If (isEditableParam("internalLightGain0") Or isEditableParam("allEditable")) Then
                sldBrightnessValueIR.Enabled = True
            End If

            lightGainOverFlagr = False
        End If

    End Sub

    '色パターン選択のボタン押下時処理
    Private Sub btnTurnOnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles btnTurnOnWhite.Click, btnTurnOnRed.Click, btnTurnOnBlue.Click, btnTurnOnGreen.Click, _
               btnTurnOnCyan.Click, btnTurnOnMagenta.Click, btnTurnOnYellow.Click, btnTurnOff.Click, btnTurnOnIR.Click

        If isValueChange Then
            Exit Sub
        End If

        ' Preset selection is allowed only when the gain parameter, or everything, is listed as
        ' editable.
        If Not (isEditableParam("internalLightGain0") Or isEditableParam("allEditable")) Then
            Exit Sub
        End If

        colorButtonPushFlag = True

        Dim choiceColor As FZ_CustomControl.ImageButton = CType(sender, FZ_CustomControl.ImageButton)
        ' The button's position in listPatternColorButton is the preset number; InitControl must
        ' have filled the list, or IndexOf returns -1.
        Dim choice As Integer = listPatternColorButton.IndexOf(choiceColor)
        'ボタンをクリックしたときに光量スライダー部分をイネーブル
        varSelectColor = choice
        sldPatternSelectBrightness.Enabled = True
        Dim i As Integer
        ' The chosen button shows the imglstOnOff image at its own index, and every other button
        ' shows image 0.
        For i = 0 To listPatternColorButton.Count - 1
            If i = choice Then
                choiceColor.ImageEnabledOFF = imglstOnOff.Images(choice)
            Else
                listPatternColorButton(i).ImageEnabledOFF = imglstOnOff.Images(0)
            End If
        Next

        ' Sends the preset to the parent form and reloads the resulting gains; on rejection a
        ' dialog is shown and the old gains stay.
        LoadLightPreset()

        Dim n As Integer
        For n = 0 To NUMBEROFPART - 1
            ' With one part this runs once with indexes 0, 1, 2 and 3, mapping red, green, blue
            ' and IR to gains 0 to 3.
            UpdateListValuRGB(n, n + 1, n + 2, n + 3)
            ChangeValueAtRGBSlider(n, n + 1, n + 2, n + 3)
        Next
        ' Saving here makes the preset's gains the rollback point when the parent form accepts
        ' them.
        SaveLightGain()

        UpdatePatternDiagramAll()
    End Sub

    '色パターン選択の光量スライダーの値を調整する
    Private Sub sldPatternSelectBrightness_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles sldPatternSelectBrightness.ValueChanged
        If isValueChange Then
            Exit Sub
        End If

        ' With no preset chosen, the magnification is not sent and the gains are unchanged; the
        ' list, sliders and preview are only redrawn from the current values.
        If varSelectColor <> -1 Then
            ' The magnification is stored first and the gains are re-read afterwards, so the
            ' values shown are whatever the parent form holds once the new magnification is set.
            SaveLightMagnification()
            LoadLightGain()
        End If

        Dim n As Integer
        For n = 0 To NUMBEROFPART - 1
            UpdateListValuRGB(n, n + 1, n + 2, n + 3)
            ChangeValueAtRGBSlider(n, n + 1, n + 2, n + 3)
        Next

        UpdatePatternDiagramAll()
    End Sub

    '親フォームの設定 (DataLoadの前に呼ぶ)
    Public Sub InitControl(ByVal form As ProcItemForm.ProcItemForm)
        parentForm = form
        ' The list order is the preset number and the image index in imglstOnOff (tab order).
        listPatternColorButton.Clear()
        listPatternColorButton.AddRange(New ImageButton() {btnTurnOnWhite, btnTurnOnRed, btnTurnOnGreen, btnTurnOnBlue, _
            btnTurnOnCyan, btnTurnOnMagenta, btnTurnOnYellow, btnTurnOnIR, btnTurnOff})
        ' One part: a closed square ring around the centre square.
        Dim x0 As Integer = SQUARECOORDINATA + SQUARESIZE \ 2 - DIAGRAMLONGSIDE \ 2
        ' x0 = 30 + 60\2 - 100\2 = 10, so the ring runs from (10,10) to (110,110) and is centred
        ' on the black square that spans 30 to 90; the fifth point repeats the first to close the
        ' outline.
        Dim pts() As Point = {New Point(x0, x0), New Point(x0 + DIAGRAMLONGSIDE, x0), _
            New Point(x0 + DIAGRAMLONGSIDE, x0 + DIAGRAMLONGSIDE), New Point(x0, x0 + DIAGRAMLONGSIDE), New Point(x0, x0)}
        ' DIAGRAMNUMBEROFPOINT is 4, so five points fill indexes 0 to 4 of row 0; row 1 of the
        ' array is not filled.
        For j As Integer = 0 To DIAGRAMNUMBEROFPOINT
            arrayLightingDiagramPoint(0, j) = pts(j)
        Next
    End Sub

    'データを画面にアップロード
    Public Sub DataLoad(ByVal cameraNo As Integer, Optional hdrFlg As Boolean = False)
        ' Set for the whole load so the handlers ignore events raised while controls are filled.
        isValueChange = True

        If hdrFlg = True Then
            strCameraNo = ""    '使用不能に設定している関係上、カメラ№が取得できないため
            ' 標準　ここから

            lblNotConnected.Visible = True
            picImage.Visible = False
            lstLightSetting.Visible = False
            grpControlRGB.Visible = False
            grpPatternSelectColor.Visible = False
            ' 標準　ここまで

            Exit Sub
        End If

        strCameraNo = cameraNo.ToString

        ' Slider ranges come from the light's info before any gains are put into the sliders.
        InitSldBrightness()

        ' All four sliders share one key, and the checkbox has its own key; both end in the camera
        ' number.
        sldBrightnessValueIR.DataIdent = "internalLightGain" & strCameraNo
        sldBrightnessValueBlue.DataIdent = "internalLightGain" & strCameraNo
        sldBrightnessValueGreen.DataIdent = "internalLightGain" & strCameraNo
        sldBrightnessValueRed.DataIdent = "internalLightGain" & strCameraNo

        ' 常時点灯の情報の取得
        chbAlwaysLight.DataIdent = "internalLightAlwaysLight" & strCameraNo

        'チェックボックスの常時点灯をセットする
        Dim alwaysLightInfo As String
        ' The info is comma separated and needs at least four fields; field 3, read as a number,
        ' decides whether the checkbox is shown. Fewer fields raise IndexOutOfRangeException.
        alwaysLightInfo = parentForm.UnitDataS("internalLightAlwaysLightInfo" & strCameraNo)
        alwaysLightEnableArray = alwaysLightInfo.Split(",".ToCharArray)
        '常時点灯パラメータがない場合は
        If CType(alwaysLightEnableArray(3), Double) = 0 Then
            ' チェックボックスを非表示にする
            chbAlwaysLight.Visible = False
        Else
            ' チェックボックスを表示にする
            chbAlwaysLight.Visible = True

            alwaysLightCheck = parentForm.UnitDataN("internalLightAlwaysLight" & strCameraNo)
            If alwaysLightCheck = 1 Then
                ' Changing Checked raises CheckStateChanged, which writes the same flag back
                ' through IsAlwaysLight.
                chbAlwaysLight.Checked = True
            Else
                chbAlwaysLight.Checked = False
            End If
        End If

        Dim lightInfo As String = parentForm.UnitDataS("internalLightModelInfo" & strCameraNo)
        ' An empty info string and an empty first field are handled alike: the not-connected label
        ' is shown and the controls are hidden.
        If lightInfo <> "" Then
            Dim lightControlParam() As String = lightInfo.Split(",".ToCharArray)

            '照明機器名がある場合のみ実施
            If lightControlParam(0) <> "" Then
                lightTypeName = lightControlParam(0)
                'データのロードに伴うコントロールの初期化
                InitializeComponentsWhenDataLoad()
                ' InitializeComponentsWhenDataLoad has already cleared isValueChange, so events
                ' raised from here on are not suppressed. The gains are read from the key chosen
                ' by the always-light flag.
                LoadLightGain()

                Dim idx As Integer
                ' Clamping keeps each gain within two hex digits, and the clamped values become
                ' the first rollback point; for example, 300 becomes 255.
                For idx = 0 To NUMBEROFCHANNEL - 1
                    '255以上だった場合は、255にする
                    If lightGainArray(idx) > MAXINTENSITY Then
                        lightGainArray(idx) = MAXINTENSITY
                    End If
                    originLightGainArray(idx) = lightGainArray(idx)
                Next

                'パターン選択時の光量調節リストを表示
                UpdatePatternDiagramAll()

                Dim i As Integer

                ' Builds the single list row: its text is the part number 0, and columns 1 to 4
                ' hold red, green, blue and IR, the same columns the slider Paint handlers and
                ' UpdateListValuRGB write.
                For i = 0 To NUMBEROFPART - 1

                    Dim newItem As New ListViewItem
                    newItem.Text = i.ToString
                    newItem.SubItems.Add(lightGainArray(i).ToString)
                    newItem.SubItems.Add(lightGainArray(i + 1).ToString)
                    newItem.SubItems.Add(lightGainArray(i + 2).ToString)
                    newItem.SubItems.Add(lightGainArray(i + 3).ToString)
                    lstLightSetting.Items.Add(newItem)
                Next

                ' The sliders are set with isValueChange raised, so their own handlers do not save
                ' during the load.
                ChangeValueAtRGBSlider(0, 1, 2, 3)

            Else
                'ない場合は 接続されていないこと通知、コントロールを非表示。
                lblNotConnected.Visible = True
                picImage.Visible = False
                lstLightSetting.Visible = False
                grpControlRGB.Visible = False
                grpPatternSelectColor.Visible = False
                sldPatternSelectBrightness.Visible = False
            End If
        Else
            '照明が接続されていない場合は、接続されていないこと通知、コントロールを非表示。
            lblNotConnected.Visible = True
            picImage.Visible = False
            lstLightSetting.Visible = False
            grpControlRGB.Visible = False
            grpPatternSelectColor.Visible = False
            sldPatternSelectBrightness.Visible = False
        End If
        isValueChange = False

    End Sub

    'カラー選択ボタンのenable条件
    Public Sub setColorbuttonEnable()
        '電子シャッタ、絞り、GAINのいずれもenableの場合のみ、光量調整ボタンを表示
        If isEditableParam("internalLightGain0") Or isEditableParam("allEditable") Then
            ' All nine preset buttons follow one editability test on the gain parameter.
            btnTurnOnCyan.Enabled = True
            btnTurnOnMagenta.Enabled = True
            btnTurnOnYellow.Enabled = True
            btnTurnOff.Enabled = True
            btnTurnOnBlue.Enabled = True
            btnTurnOnGreen.Enabled = True
            btnTurnOnRed.Enabled = True
            btnTurnOnWhite.Enabled = True
            btnTurnOnIR.Enabled = True
        Else
            ' When gains are not editable, the error label is hidden as well, because no slider
            ' can be rolled back.
            btnTurnOnCyan.Enabled = False
            btnTurnOnMagenta.Enabled = False
            btnTurnOnYellow.Enabled = False
            btnTurnOff.Enabled = False
            btnTurnOnBlue.Enabled = False
            btnTurnOnGreen.Enabled = False
            btnTurnOnRed.Enabled = False
            btnTurnOnWhite.Enabled = False
            btnTurnOnIR.Enabled = False
            lblErrorIndication.Visible = False
        End If
    End Sub

    'スライダーの値を変更する
    Private Sub ChangeValueAtRGBSlider(ByVal indexRed As Integer, ByVal indexGreen As Integer, ByVal indexBlue As Integer, ByVal indexIR As Integer)
        ' Only events raised during these four assignments see the flag set.
        isValueChange = True

        sldBrightnessValueRed.Measurement = lightGainArray(indexRed)
        sldBrightnessValueGreen.Measurement = lightGainArray(indexGreen)
        sldBrightnessValueBlue.Measurement = lightGainArray(indexBlue)
        sldBrightnessValueIR.Measurement = lightGainArray(indexIR)

        isValueChange = False

        selectedIndexAtSlider = indexRed 'チャンネル0と1は共通のため
    End Sub

    'データのロードに伴いコントロールの初期化処理を行う
    Private Sub InitializeComponentsWhenDataLoad()
        isValueChange = True

        '前回移動したスライダーのNoを初期化する
        selectedIndexAtSlider = -1
        varSelectColor = -1

        '各区分の点灯パートを初期化する
        For i As Integer = 0 To NUMBEROFPART - 1
            arrayLightingTargetPart(i) = 1
        Next

        lblNotConnected.Visible = False
        lblErrorIndication.Visible = False
        'グループパネルを表示する。
        picImage.Visible = True
        lstLightSetting.Visible = True
        grpControlRGB.Visible = True
        grpPatternSelectColor.Visible = True

        'スライダーの値の初期化
        If (isEditableParam("internalLightGain0") Or isEditableParam("allEditable")) Then
            lstLightSetting.Enabled = True
            grpControlRGB.Enabled = True
            sldBrightnessValueRed.Enabled = True
            sldBrightnessValueGreen.Enabled = True
            sldBrightnessValueBlue.Enabled = True
            sldBrightnessValueIR.Enabled = True
            grpPatternSelectColor.Enabled = True
        End If

        '光量倍率の初期化
        LoadLightMagnification()

        lstLightSetting.Items.Clear()

        isValueChange = False
    End Sub

    '光量の保存
    Private Sub SaveLightGain()
        Dim strLightGain As String = ""
        Dim result As Integer

        ' 2012.03.21 SPC00520改 追加 開始 ------------------------------------------------------------------------------>
        For i As Integer = 0 To (NUMBEROFPART * NUMBEROFCHANNEL) - 1
            ' Each of the four gains becomes two upper-case hex digits, channel 0 first; for
            ' example, gains 255, 128, 0 and 16 give "FF800010".
            strLightGain = strLightGain & lightGainArray(i).ToString("X2")
        Next

        ' 常時点灯の情報の取得
        alwaysLightCheck = parentForm.UnitDataN("internalLightAlwaysLight" & strCameraNo)

        ' The always-light flag is read again from the unit on every save. A value of 0 sends the
        ' gains to the normal key and any other value sends them to the always-light key.
        ' LoadLightGain reads from the same key.
        If alwaysLightCheck = 0 Then
            result = parentForm.SetUnitData("internalLightGain" & strCameraNo, strLightGain)
        Else
            result = parentForm.SetUnitData("internalLightAlwaysLightGain" & strCameraNo, strLightGain)
        End If

        ' A non-zero result marks the value as rejected; the Paint handlers then disable the
        ' slider so it rolls back to originLightGainArray.
        If result <> 0 Then
            lightGainOverFlagr = True 'フラグを立てる
        Else
            lightGainOverFlagr = False
            '保存する前の値を保持する
            For i As Integer = 0 To NUMBEROFPART * NUMBEROFCHANNEL - 1
                ' Only an accepted save moves the rollback point.
                originLightGainArray(i) = lightGainArray(i)
            Next
        End If
        ' 2012.03.21 SPC00520改 追加 終了 <------------------------------------------------------------------------------

    End Sub

    'プロパティから照明の光量を取得する
    Private Sub LoadLightGain()

        Dim lightGainValue As String

        ' Any non-zero flag selects the always-light key, the same choice SaveLightGain makes.
        If parentForm.UnitDataN("internalLightAlwaysLight" & strCameraNo) = 0 Then
            lightGainValue = parentForm.UnitDataS("internalLightGain" & strCameraNo)
        Else
            lightGainValue = parentForm.UnitDataS("internalLightAlwaysLightGain" & strCameraNo)
        End If

        Dim idx As Integer
        For idx = 0 To NUMBEROFCHANNEL - 1
            ' Parses two hex characters per channel, so "FF800010" yields 255, 128, 0 and 16. A
            ' string shorter than eight characters makes Substring throw
            ' ArgumentOutOfRangeException, and index 4 of the array is not set here.
            lightGainArray(idx) = Convert.ToInt32(lightGainValue.Substring(idx * 2, 2), 16)
        Next

    End Sub

    '選択された順序を参照機器に反映する
    Private Sub LoadLightPreset()
        Dim result As Integer
        ' The preset number is the index of the pressed button in listPatternColorButton.
        result = parentForm.SetUnitData("internalLightGainPreset" & strCameraNo, varSelectColor)
        If result = 0 Then
            LoadLightGain()

            Dim idx As Integer
            For idx = 0 To NUMBEROFCHANNEL - 1
                '255以上だった場合は、255にする
                If lightGainArray(idx) > MAXINTENSITY Then
                    ' The clamped values are not saved here; the click handler saves them after
                    ' this method returns.
                    lightGainArray(idx) = MAXINTENSITY
                End If
            Next

            ' The pattern slider is reloaded from unit data after the preset has been written.
            LoadLightMagnification()
        Else
            ' On a non-zero result, the gains and magnification are left as they were and a modal
            ' dialog reports the error.
            Dim ErrItem As String
            ErrItem = ("Preset ER")
            'エラーの場合、画面をブロックさせる。
            'SPC00526 Dialog修正 Start
            MessageDialog.Show("setting OverValue", ErrItem, MessageBoxButtons.OK)
            'SPC00526 Dialog修正 End
        End If

    End Sub

    '将来的に必要となるかもしれないルーチン
    Private Sub LoadLightMagnificationInfo()
        Dim varMag As Integer
        ' Takes the model name from field 0 of the magnification info; any exception while reading
        ' or splitting is caught and ignored.
        Try
            Dim infoMagnification As String = parentForm.UnitDataS("internalLightMagnificationInfo" & strCameraNo)
            If infoMagnification <> "" Then
                Dim lightControlParam() As String = infoMagnification.Split(",".ToCharArray)
                lightTypeName = lightControlParam(0)
                sldPatternSelectBrightness.Measurement = varMag
            End If
        Catch ex As Exception

        End Try
    End Sub

    '旧ルーチン
    Private Sub LoadLightMagnification()
        Dim varMag As Integer
        ' The stored magnification for this camera goes straight into the pattern slider.
        varMag = parentForm.UnitDataN("internalLightMagnification" & strCameraNo)
        sldPatternSelectBrightness.Measurement = varMag

    End Sub

    ''' <summary>
    ''' Writes the pattern slider's value as this camera's magnification; the parent form's result
    ''' is not checked, so a rejection does not change anything in the control.
    ''' </summary>
    Private Sub SaveLightMagnification()
        Dim varMag As Integer
        Dim result As Integer
        varMag = sldPatternSelectBrightness.Measurement
        result = parentForm.SetUnitData("internalLightMagnification" & strCameraNo, varMag)

    End Sub

    'すべてのパターン選択を更新する
    Private Sub UpdatePatternDiagramAll()
        ' Redraws the preview into a new bitmap the size of picImage and swaps it in; after the
        ' swap, picImage holds the bitmap.
        Dim bmp As New Bitmap(picImage.Width, picImage.Height)
        Using g As Graphics = Graphics.FromImage(bmp)
            '線の設定
            Dim largePen As Pen = New Pen(Color.FromArgb(120, 120, 120), 1)
            Dim middlePen As Pen = New Pen(Color.Black, 4)
            Dim orangePen As Pen = New Pen(Color.Orange, 13)

            Dim redBrush As New SolidBrush(Color.Red)
            Dim greenBrush As New SolidBrush(Color.Green)
            Dim blueBrush As New SolidBrush(Color.Blue)
            Dim yellowBrush As New SolidBrush(Color.Yellow)
            Dim magentaBrush As New SolidBrush(Color.Magenta)
            Dim cyanBrush As New SolidBrush(Color.Cyan)
            Dim whiteBrush As New SolidBrush(Color.White)
            Dim glayBrush As New SolidBrush(Color.FromArgb(130, 130, 130))
            Dim blackBrush As New SolidBrush(Color.Black)

            '調整光の部分を塗りつぶす。
            '点灯する色の組み合わせに応じて塗りつぶし色を選択する。
            Dim i As Integer
            ' The fill colour is the additive mix of whichever of red, green and blue are
            ' non-zero, and IR does not affect it. For example, gains 200, 0 and 50 give magenta,
            ' and all three at zero give grey.
            For i = 0 To NUMBEROFPART - 1
                ' Five points, matching the second dimension of arrayLightingDiagramPoint;
                ' DIAGRAMNUMBEROFPOINT and NUMBEROFDIVISION are both 4, and each serves as an
                ' upper bound in one of these loops.
                Dim drawPart() As Point = New Point(DIAGRAMNUMBEROFPOINT) {}
                Dim j As Integer
                For j = 0 To DIAGRAMNUMBEROFPOINT
                    drawPart(j) = arrayLightingDiagramPoint(i, j)
                Next

                If lightGainArray(i) <> 0 Then 'R
                    If lightGainArray(i + 1) <> 0 Then 'G
                        If lightGainArray(i + 2) <> 0 Then 'B
                            g.FillPolygon(whiteBrush, drawPart)
                        Else 'B=OFF
                            g.FillPolygon(yellowBrush, drawPart)
                        End If
                    Else 'G=OFF
                        If lightGainArray(i + 2) <> 0 Then 'B
                            g.FillPolygon(magentaBrush, drawPart)
                        Else 'B=OFF
                            g.FillPolygon(redBrush, drawPart)
                        End If
                    End If

                Else 'R 
                    If lightGainArray(i + 1) <> 0 Then 'G
                        If lightGainArray(i + 2) <> 0 Then 'B
                            g.FillPolygon(cyanBrush, drawPart)
                        Else 'B=OFF
                            g.FillPolygon(greenBrush, drawPart)
                        End If
                    Else 'G=OFF
                        If lightGainArray(i + 2) <> 0 Then 'B
                            g.FillPolygon(blueBrush, drawPart)
                        Else 'B=OFF
                            '全て消灯
                            g.FillPolygon(glayBrush, drawPart)
                        End If
                    End If
                End If
            Next

            Dim idxDiagramLine As Integer
            For idxDiagramLine = 0 To NUMBEROFPART - 1
                Dim drawLine() As Point = New Point(NUMBEROFDIVISION) {}
                Dim idx As Integer
                For idx = 0 To NUMBEROFDIVISION
                    drawLine(idx) = arrayLightingDiagramPoint(idxDiagramLine, idx)
                Next
                ' An unlit part gets a thin grey outline. A lit part gets a 4-pixel black outline,
                ' drawn over a 13-pixel orange one when the IR gain (index part + 3) is non-zero,
                ' which leaves an orange edge around the black line.
                If arrayLightingTargetPart(idxDiagramLine) = 0 Then
                    g.DrawPolygon(largePen, drawLine)
                Else
                    '線を描画する
                    If lightGainArray(idxDiagramLine + 3) <> 0 Then
                        '光量値が「消灯」ではない場合に描画
                        g.DrawPolygon(orangePen, drawLine)
                    End If
                    g.DrawPolygon(middlePen, drawLine)
                End If
            Next

            '中央の四角を塗りつぶす。
            g.FillRectangle(blackBrush, SQUARECOORDINATA, SQUARECOORDINATA, SQUARESIZE, SQUARESIZE)

            'メモリリークの防止
            If Not picImage.Image Is Nothing Then
                ' The previous bitmap is disposed before it is replaced, so repeated redraws do
                ' not pile up images.
                picImage.Image.Dispose()
            End If
            picImage.Image = bmp

            ' The pens and brushes are created on each redraw and released here, inside the Using
            ' block.
            largePen.Dispose()
            middlePen.Dispose()
            orangePen.Dispose()
            redBrush.Dispose()
            greenBrush.Dispose()
            blueBrush.Dispose()
            yellowBrush.Dispose()
            magentaBrush.Dispose()
            cyanBrush.Dispose()
            glayBrush.Dispose()
            whiteBrush.Dispose()
            blackBrush.Dispose()

        End Using
    End Sub

    'パターン選択のリスト内容をスライダーの値にする
    Private Sub UpdateListValuRGB(ByVal indexRed As Integer, ByVal indexGreen As Integer, ByVal indexBlue As Integer, ByVal indexIR As Integer)
        Dim selectedRow As Integer

        '選択中リストのindexを取得
        Dim i As Integer
        ' Takes the first selected row.
        For i = 0 To lstLightSetting.Items.Count - 1
            ' selectedRow stays 0 when no row is selected, so row 0 is written.
            If lstLightSetting.Items(i).Selected = True Then
                selectedRow = i
                Exit For
            End If
        Next

        ' The integer gains are converted to text on assignment. With no rows, the Items(0) access
        ' throws, so DataLoad must have added the row first.
        isValueChange = True

        lstLightSetting.Items(selectedRow).SubItems(1).Text = lightGainArray(indexRed)
        lstLightSetting.Items(selectedRow).SubItems(2).Text = lightGainArray(indexGreen)
        lstLightSetting.Items(selectedRow).SubItems(3).Text = lightGainArray(indexBlue)
        lstLightSetting.Items(selectedRow).SubItems(4).Text = lightGainArray(indexIR)

        isValueChange = False
    End Sub

    'スライダーの最大値、最小値、移動刻み幅を照明の内容にあわせる
    Private Sub InitSldBrightness()
        ' The info is comma separated: fields 1, 2 and 3 give the minimum, maximum and step for
        ' all four sliders alike. Field 0 is not used here, and an empty string leaves the sliders
        ' as they were.
        Dim infoLight As String = parentForm.UnitDataS("internalLightGainInfo" & strCameraNo)
        If infoLight <> "" Then
            'パラメータをカンマの部分で分割
            Dim arrInfoLightArray As String() = infoLight.Split(",".ToCharArray)
            sldBrightnessValueRed.MinValue = arrInfoLightArray(1)
            sldBrightnessValueRed.MaxValue = arrInfoLightArray(2)
            sldBrightnessValueRed.SmallChange = arrInfoLightArray(3)
            sldBrightnessValueGreen.MinValue = arrInfoLightArray(1)
            sldBrightnessValueGreen.MaxValue = arrInfoLightArray(2)
            sldBrightnessValueGreen.SmallChange = arrInfoLightArray(3)
            sldBrightnessValueBlue.MinValue = arrInfoLightArray(1)
            sldBrightnessValueBlue.MaxValue = arrInfoLightArray(2)
            sldBrightnessValueBlue.SmallChange = arrInfoLightArray(3)
            sldBrightnessValueIR.MinValue = arrInfoLightArray(1)
            sldBrightnessValueIR.MaxValue = arrInfoLightArray(2)
            sldBrightnessValueIR.SmallChange = arrInfoLightArray(3)
        End If
    End Sub

#Region "常時点灯の設定"
    '--------------------------------------------------------------------
    '　常時点灯する（チェックボックス）
    '--------------------------------------------------------------------
    Private Property IsAlwaysLight() As Boolean
        Get
            ' Only the value 1 reads as True here, while SaveLightGain and LoadLightGain treat any
            ' non-zero value as always-on.
            Dim tempAlwaysLight As Integer
            ' 常時点灯を取得する
            tempAlwaysLight = parentForm.UnitDataN("internalLightAlwaysLight" & strCameraNo)
            If tempAlwaysLight = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim tempAlwaysLight As Integer
            ' 状態をセットする
            If value Then
                tempAlwaysLight = 1
            Else
                tempAlwaysLight = 0
            End If
            ' Stores 1 or 0, which SaveLightGain and LoadLightGain use to pick between the normal
            ' and always-light gain keys.
            parentForm.UnitDataN("internalLightAlwaysLight" & strCameraNo) = tempAlwaysLight
        End Set
    End Property

    ' 常時点灯の有無
    Private Sub chbAlwaysLight_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAlwaysLight.CheckStateChanged
        ' Writes the flag at once, with no isValueChange check. The gains are not reloaded, so the
        ' next SaveLightGain writes the current values under the newly chosen key.
        IsAlwaysLight = chbAlwaysLight.Checked
    End Sub

#End Region

    ''' <summary>
    ''' Reads the semicolon-separated editableData list from the parent form on every call and looks
    ''' for an exact entry; for example, "a;b" matches "a" but not "ab". Callers test the fixed
    ''' names internalLightGain0 and allEditable, whatever strCameraNo holds.
    ''' </summary>
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        '書き込み可能かどうか確認
        Dim strEditalbleList As String = ""
        strEditalbleList = parentForm.UnitDataS("editableData")
        Dim arrEditableList() As String = strEditalbleList.Split(";"c)

        If arrEditableList.Contains(Ident) Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
