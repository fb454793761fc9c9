' Builds and switches the image-window layout of the NormalForm camera-image settings screen, and
' handles several of its camera, light and lens controls. The constructor fills two lookup tables:
' ImageWindowMap ties each window number to its on-form SetupImageWindow, and DispImageLocationMap
' gives, for each display kind, the position and size of every window that kind shows.
' SetDispImageSetting pairs those tables with a per-kind choice of image number, moving, resizing
' and re-pointing the listed windows and hiding all the others. The bInit flag decides whether
' these routines wrap their changes in BeginUpdate/EndUpdate and refresh, and whether the
' input-pattern radio buttons are synced from unit data.
Imports FZ_CustomControl
Imports FZ_ImageWindow
Imports ImageWindowSettingInfo
Imports CameraImageSupport
Imports TypePtnMacro
Imports TypeCommonMacro
Imports BasePtnManagerMacro
Imports TypeParamManager
Imports TypePtnMngMacro
Imports TypePtnMng
Imports TypeFigMng
Imports TypeFigMngMacro
Imports TypeFilterMng
Imports TypeMeasureMng
Imports TypeCalibrationMng
Imports FHV_LensSettingControl
Imports TypeUnitMng
Imports TypeImgMng
Imports TypeViewImageManager
Imports FZ_FormBase.FZ_FormBase
Imports ProcItemForm
Imports TypeSelectedItemManager
Imports TypeOutImageManager
Imports TypeOffsetManager

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "初期処理"
    ''' <summary>
    ''' InitializeComponent must run before the maps are filled, because the maps store references
    ''' to img1–img9, imgMain and grppnlImageSetF, which the designer code creates; before that call
    ''' those fields are still Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()

        'イメージウィンドウの対応づけ
        ImageWindowMap = New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, SetupImageWindow)
        ' Each window number maps to one control; Dictionary.Add throws on a duplicate key, so a
        ' window number can be added only once here.
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_1, img1)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_2, img2)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_3, img3)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_4, img4)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_5, img5)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_6, img6)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_7, img7)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_8, img8)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_9, img9)
        ImageWindowMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, imgMain)


        'イメージウィンドウの配置表示割り当て
        DispImageLocationMap = New Dictionary(Of DispImageKind, Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))

        'イメージリスト4
        DispImageLocationMap.Add(DispImageKind.IMAGE_LIST_4, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        ' Grid layouts use three columns at x 373, 587 and 801 and three rows at y 13, 175 and
        ' 337: each step is 214 across and 162 down, which is the 208 by 156 window size plus a
        ' 6-pixel gap. IMAGE_LIST_4 fills only the middle cross of that grid: top middle, the
        ' whole middle row and bottom middle.
        With DispImageLocationMap(DispImageKind.IMAGE_LIST_4)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_2, New ImageWindowSettingInfo(New Point(587, 337), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_4, New ImageWindowSettingInfo(New Point(373, 175), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_5, New ImageWindowSettingInfo(New Point(587, 175), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_6, New ImageWindowSettingInfo(New Point(801, 175), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_8, New ImageWindowSettingInfo(New Point(587, 13), New Size(208, 156)))
        End With

        'イメージリスト8
        DispImageLocationMap.Add(DispImageKind.IMAGE_LIST_8, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        ' IMAGE_LIST_8 fills all nine cells; windows 7–9 form the top row (y 13), 4–6 the middle
        ' and 1–3 the bottom, so window numbers run bottom-up.
        With DispImageLocationMap(DispImageKind.IMAGE_LIST_8)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_1, New ImageWindowSettingInfo(New Point(373, 337), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_2, New ImageWindowSettingInfo(New Point(587, 337), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_3, New ImageWindowSettingInfo(New Point(801, 337), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_4, New ImageWindowSettingInfo(New Point(373, 175), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_5, New ImageWindowSettingInfo(New Point(587, 175), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_6, New ImageWindowSettingInfo(New Point(801, 175), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_7, New ImageWindowSettingInfo(New Point(373, 13), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_8, New ImageWindowSettingInfo(New Point(587, 13), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_9, New ImageWindowSettingInfo(New Point(801, 13), New Size(208, 156)))
        End With

        'フィルタイメージ一覧
        DispImageLocationMap.Add(DispImageKind.FILTER_LIST, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        ' FILTER_LIST places windows 7–9 in a row at y 75 and window 2 alone at y 299, 224 pixels
        ' lower, leaving the top and bottom bands of the grid empty.
        With DispImageLocationMap(DispImageKind.FILTER_LIST)
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_2, New ImageWindowSettingInfo(New Point(587, 299), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_7, New ImageWindowSettingInfo(New Point(373, 75), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_8, New ImageWindowSettingInfo(New Point(587, 75), New Size(208, 156)))
            .Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_9, New ImageWindowSettingInfo(New Point(801, 75), New Size(208, 156)))
        End With

        'メイン 個別画像
        DispImageLocationMap.Add(DispImageKind.INDIVIDUAL, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        ' Every single-image kind places only IMAGE_MAIN at (373, 13) with 640 by 480, which
        ' covers the same area as the nine-cell grid: 373 + 640 = 1013 against 801 + 208 = 1009
        ' across, and 13 + 480 = 493 equals 337 + 156 down.
        DispImageLocationMap(DispImageKind.INDIVIDUAL).Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))

        'メイン 輪郭ラインごとの画像
        DispImageLocationMap.Add(DispImageKind.FILTER_SET_SHAPE, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        DispImageLocationMap(DispImageKind.FILTER_SET_SHAPE).Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))

        'メイン テクスチャランク
        DispImageLocationMap.Add(DispImageKind.FILTER_SET_TEXTURE, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        DispImageLocationMap(DispImageKind.FILTER_SET_TEXTURE).Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))

        'メイン 均一色画像
        DispImageLocationMap.Add(DispImageKind.FILTER_SET_FULLLIGHT, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        DispImageLocationMap(DispImageKind.FILTER_SET_FULLLIGHT).Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))

        '出力画像選択
        DispImageLocationMap.Add(DispImageKind.OUTIMAGE_SET, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        DispImageLocationMap(DispImageKind.OUTIMAGE_SET).Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))

        '自動白バランス
        DispImageLocationMap.Add(DispImageKind.WHITEBALANCE, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        DispImageLocationMap(DispImageKind.WHITEBALANCE).Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))

        '自動キャリブレーション
        DispImageLocationMap.Add(DispImageKind.CALIBRATION, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        DispImageLocationMap(DispImageKind.CALIBRATION).Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))

        'ピント調整
        DispImageLocationMap.Add(DispImageKind.LENS_SET, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        DispImageLocationMap(DispImageKind.LENS_SET).Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))


        'ピント調整パネル準備
        ctrLensSetting = New FHV_LensSettingControl.FHV_LensSettingControl
        ' The lens-focus panel is created in code and placed at the top-left of grppnlImageSetF,
        ' 362 by 560; it is added once here, so the form holds a single instance of it.
        ctrLensSetting.Location = New Point(2, 0)
        ctrLensSetting.Size = New Size(362, 560)
        grppnlImageSetF.Controls.Add(ctrLensSetting)

        'カメラ選択
        DispImageLocationMap.Add(DispImageKind.CAMERASELECT, New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
        ' CAMERASELECT reuses the main-window placement of the other single-image kinds, and
        ' SetDispImageSetting handles it in the same branch as OUTIMAGE_SET.
        DispImageLocationMap(DispImageKind.CAMERASELECT).Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, New ImageWindowSettingInfo(New Point(373, 13), New Size(640, 480)))


    End Sub
#End Region

#Region "メンバー変数"

    '2010.12.02 Add Start
    Dim bThFreDiv As Boolean = False
    Dim shtSpdSmallChg As Short = 1S
    Dim stgoutCameraNo As Short = 0S
    Dim strOutImageOnText As String = ""
    Dim strOutImageOffText As String = ""
    '2010.12.02 Add End

    Friend gpointX As Double = 0.0             '追加 2011.06.21
    Friend gpointY As Double = 0.0
    Friend gActualX As Double = 0.0
    Friend gActualY As Double = 0.0
    ''' <summary>
    ''' Gates SetDispImageSetting and both InternalLightSelectSetting routines: while False, windows
    ''' are laid out without BeginUpdate/EndUpdate or Refresh, and the input-pattern radio buttons
    ''' are left untouched.
    ''' </summary>
    Private bInit As Boolean = False

    Private iCameraColor As Integer = 0             'カラーカメラのタイプNo 0:モノクロ以外
    ''' <summary>
    ''' Appended to unit-data keys in the light-customize handlers, so camera 1 reads and writes
    ''' keys such as "cameraModel1" and "lightMode1".
    ''' </summary>
    Private iCameraNo As Integer = 0                '現在のカメラIndex
    ''' <summary>
    ''' Reloaded from unit data after each internal light model change; only the value 1 makes that
    ''' handler re-check the warning label.
    ''' </summary>
    Private lightMode As Integer = 0                '光源モードIndex　0:カメラ内蔵ライト　1:コントローラーライト

    '2011.12.02
    Private bPrevfigSetAreaThFreDiv As Boolean = bThFreDiv
    '2011.02.14 Add Start
    '2011.02.14 Add End

    '2013.08.10
    Friend existCameraImage As Boolean = False


    ''' <summary>キャリブレーション時のカーソル表示制御タイマー</summary>
    Private WithEvents tmrCalibCursor As New Timer

#Region "ｶﾒﾗ切り換え"
    ''' <summary>
    ''' Field initializer: GetSystemInfo is called once when the form object is created, before the
    ''' constructor body runs, so the field keeps that value rather than following later changes.
    ''' </summary>
    Private actMode As Integer = GetSystemInfo(SystemInfoKind.ACTMODE)
#Region "ﾎﾜｲﾄﾊﾞﾗﾝｽ"
    ''' <summary>
    ''' Declared with upper bound 0, so it starts as a one-element array whose element is Nothing.
    ''' </summary>
    Private lightTypeName(0) As String

#End Region


#End Region

#End Region

#Region "コントロールハンドル処理"
#Region "実画面移動"

    ''' <summary>
    ''' Switches the tab to figure editing: moves figSetArea onto TabPage5, hides the view, shot,
    ''' calibration and point-set panels, and puts figSetArea in edit mode for one figure with
    ''' multi-delete off. Adding the control to TabPage5's Controls takes it out of any previous
    ''' parent, so repeated clicks do not duplicate it.
    ''' </summary>
    Private Sub btnRegion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegion.Click


        '2013.04.16 図形追加位置変更
        TabPage5.Controls.Add(figSetArea)

        '実画面管理

        figSetArea.Visible = True
        GroupPanel6.Visible = False
        btnViewChange.Visible = False
        btn1Shot.Visible = False
        grpCalib.Visible = False
        grpPointSet.Visible = False

        '図形選択画面では、ユニットデータのサンプリングNoを一旦クリアしておく必要がある
        '(図形選択の状態で戻った場合と、位置合わせの状態で戻った場合を判別するため)
        '未選択状態であることを必ず通知する
        UnitDataN("operateSamplingNo") = -1

        ' The identifier and delete restriction are assigned before SwitchEditMode, so the switch
        ' sees these values.
        figSetArea.DataIdentNum_Figure = 1
        figSetArea.DeleteDisable = True                                    ' 複数削除不可

        figSetArea.SwitchEditMode()

        ' Redraws the main image so the figure area is painted in its new state.
        imgMain.Refresh()


    End Sub


    ''' <summary>
    ''' サンプリングボタンの押下可否を更新
    ''' </summary>
    Private Sub CheckSamplingFase()

        ' GetUnitFigure fills figNum and the seven-element figs array (indices 0 to 6) for unit 0;
        ' only figs(0) is checked here, and a value above 65536 counts as a valid figure ID.
        Dim figNum As Integer
        Dim figs(6) As Integer

        '現在設定されている図形面数情報を取得
        Call GetUnitFigure(0, figNum, figs)

        ' With a valid ID, sampling stays enabled until nine points are listed: at 8 points the
        ' button is on, at 9 it turns off.
        If figs(0) > 65536 Then
            '最大登録数に達していなければ、サンプリングを許可
            If lstPointSet.Items.Count >= 9 Then
                btnSampling.Enabled = False
            Else
                btnSampling.Enabled = True
            End If

        Else                                                            'IDが取得できてなかったら処理なし
            btnSampling.Enabled = False

        End If

        ' Building a calibration needs at least two points; with exactly one point, edit and
        ' delete are enabled but make-calibration is not.
        If lstPointSet.Items.Count > 1 Then
            btnMakeCalib.Enabled = True

        Else
            btnMakeCalib.Enabled = False

        End If

        '編集/削除は１つ以上でＯＮ
        If lstPointSet.Items.Count > 0 Then
            btnEdit.Enabled = True
            btnDelete.Enabled = True

        Else
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If


    End Sub
#End Region


#Region "カメラ機種変更イベントハンドラ"
    ''' <summary>
    ''' Stores the new model name under the plain "cameraModel" key (an empty string when the new
    ''' model is Nothing), then runs the camera-number handler directly with bIsCameraModelChanging
    ''' raised, so that handler can tell it was triggered by a model change; the flag is lowered as
    ''' soon as the call returns.
    ''' </summary>
    Private Sub ctlCameraModelSelect_CameraModelChanged(ByVal sender As CameraImageSupport.CameraModelSelectBox, _
    ByVal beforeCameraModel As CameraImageSupport.CameraModel, ByVal afterCameraModel As CameraImageSupport.CameraModel) Handles ctlCameraModelSelect0.CameraModelChanged

        Dim str As String = ""
        If Not (afterCameraModel Is Nothing) Then str = afterCameraModel.Model
        SetUnitData("cameraModel", str)

        bIsCameraModelChanging = True
        cmbCameraNo_SelectedIndexChanged(cmbCameraNo, EventArgs.Empty)
        bIsCameraModelChanging = False

    End Sub
#End Region

    ''' <summary>
    ''' Pads Hex output to at least two digits: 10 gives "0A", 255 gives "FF" and 4096 gives "1000"
    ''' unchanged. Negative values produce eight hex digits, for example -1 gives "FFFFFFFF".
    ''' </summary>
    Protected Function HexStr(ByVal val As Integer) As String
        Dim a As String = Hex(val)

        If Len(a) = 1 Then
            a = "0" & a
        End If
        Return a
    End Function


    ''' <summary>
    ''' 画面素をdisable/enableで一括変更する
    ''' </summary>
    Private Sub ChangeUpdateImage(ByVal isDisable As Boolean, ByVal ParamArray ignoreImages() As SetupImageWindow)

        Dim result As Boolean = False

        '設置されている各のイメージウィンドウに対し、有効無効を処理する
        For Each img As SetupImageWindow In ImageWindowMap.Values


            ' result records whether the current window appears in ignoreImages, compared by
            ' reference. Windows not ignored get BeginUpdate when isDisable is True and EndUpdate
            ' when it is False, so a disable call should be paired with an enable call using the
            ' same ignore list to keep each window's update state balanced.
            result = False
            For i As Integer = 0 To ignoreImages.Length - 1
                If ignoreImages(i) Is img Then
                    result = True
                    Exit For
                End If
            Next

            If result = False Then
                If isDisable Then
                    img.BeginUpdate()
                Else
                    img.EndUpdate()
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' 画面の設定及び割り当てを行う
    ''' </summary>
    Private Sub SetDispImageSetting(ByVal dispImageKind As DispImageKind)

        '対応づけをする設定となるタイプと、作成するイメージキーの対応づけをする
        Dim imageNoMap As New Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageNo)
        ' First builds imageNoMap, the image number each window of this kind shows. Its keys must
        ' cover every window listed for the same kind in DispImageLocationMap, because the loop
        ' below reads imageNoMap(imagekind) for each listed window and the indexer throws
        ' KeyNotFoundException on a missing key.
        Select Case dispImageKind
            Case DispImageKind.IMAGE_LIST_4

                ' Window numbers and input image numbers differ here: window 6 shows input 1,
                ' window 2 input 2, window 4 input 3, window 8 input 4, and window 5, the centre,
                ' input 5.
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_2, ImageNo.IN_IMAGE_2)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_4, ImageNo.IN_IMAGE_3)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_5, ImageNo.IN_IMAGE_5)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_6, ImageNo.IN_IMAGE_1)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_8, ImageNo.IN_IMAGE_4)

            Case DispImageKind.IMAGE_LIST_8

                ' The full-light image goes in the centre (window 5) with the eight inputs around
                ' it: inputs 4, 3, 2 along the bottom row, 5 and 1 either side of the centre, and
                ' 6, 7, 8 along the top.
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_1, ImageNo.IN_IMAGE_4)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_2, ImageNo.IN_IMAGE_3)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_3, ImageNo.IN_IMAGE_2)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_4, ImageNo.IN_IMAGE_5)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_5, ImageNo.IN_IMAGE_FULLLIGHT8)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_6, ImageNo.IN_IMAGE_1)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_7, ImageNo.IN_IMAGE_6)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_8, ImageNo.IN_IMAGE_7)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_9, ImageNo.IN_IMAGE_8)

            Case DispImageKind.FILTER_LIST

                ' The texture output goes to the lone lower window and the three shape outputs to
                ' the row above, left to right.
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_2, ImageNo.OUT_IMAGE_TEXTURE)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_7, ImageNo.OUT_IMAGE_SAHPE_1)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_8, ImageNo.OUT_IMAGE_SAHPE_2)
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_9, ImageNo.OUT_IMAGE_SAHPE_3)


            Case DispImageKind.INDIVIDUAL

                '2010.08.01
                Dim numinputPattern As Double = UnitDataN("inputPattern")

                ' 2010.07.30 右キーで、7の次を押したときに、”画像選択”の表示がなかったのを修正
                '2010.08.20
                Dim numViewImage As Integer = GetValueFromIndex(cmbViewImage.SelectedIndex, numinputPattern)


                ' GetValueFromIndex converts the cmbViewImage index, together with the input
                ' pattern, into the image number shown; the Integer result is stored in the
                ' ImageNo-typed map.
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, numViewImage)

            Case DispImageKind.FILTER_SET_SHAPE

                Dim imageKind As ImageNo
                ' The gradient checkbox takes priority over the filter tab: when it is checked,
                ' the X/Y radio choice picks the gradient image; otherwise tab 0, 1 or 2 picks
                ' shape output 1, 2 or 3.
                If ckbViewGrad.Checked = True Then
                    If rdoViewGradX.Checked Then
                        imageKind = ImageNo.OUT_IMAGE_GRADX
                    Else
                        imageKind = ImageNo.OUT_IMAGE_GRADY
                    End If
                Else
                    Select Case tcFilter.SelectedIndex
                        Case 0
                            imageKind = ImageNo.OUT_IMAGE_SAHPE_1
                        Case 1
                            imageKind = ImageNo.OUT_IMAGE_SAHPE_2
                        Case 2
                            imageKind = ImageNo.OUT_IMAGE_SAHPE_3
                    End Select
                End If

                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, imageKind)

            Case DispImageKind.FILTER_SET_TEXTURE

                '2010.07.31
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, ImageNo.OUT_IMAGE_TEXTURE)


                '2010.08.20
            Case DispImageKind.FILTER_SET_FULLLIGHT

                Dim inputPattern As Double = UnitDataN("inputPattern")
                Dim imageNum As Integer = ImageNo.IN_IMAGE_FULLLIGHT8
                ' Only inputPattern 0 picks the 4-image full light. Every other value picks the
                ' 8-image one.
                If inputPattern = 0 Then
                    imageNum = ImageNo.IN_IMAGE_FULLLIGHT4
                End If
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, imageNum)


            Case DispImageKind.OUTIMAGE_SET, DispImageKind.CAMERASELECT
                '2011.02.01
                Dim inputPattern As Double = UnitDataN("inputPattern")

                Dim intInOutImagindex As Integer = cmbOutImage.SelectedIndex
                ' OUTIMAGE_SET and CAMERASELECT both show the output image selected in
                ' cmbOutImage, converted together with the input pattern by
                ' clsTypeOutImageManager.GetValueFromIndex.
                Dim imagekind As Integer = clsTypeOutImageManager.GetValueFromIndex(intInOutImagindex, inputPattern)

                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, imagekind)

            Case DispImageKind.LENS_SET


                'ピント調整時
                Dim imageIndex As ImageNo = ImageNo.IN_IMAGE_FULLLIGHT8
                ' As in FILTER_SET_FULLLIGHT, only inputPattern 0 picks IN_IMAGE_5, and any other
                ' value picks IN_IMAGE_FULLLIGHT8. CALIBRATION picks the same way.
                If UnitDataN("inputPattern") = 0 Then
                    imageIndex = ImageNo.IN_IMAGE_5
                End If

                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, imageIndex)


            ' White balance shows the texture output, the same image as FILTER_SET_TEXTURE.
            Case DispImageKind.WHITEBALANCE

                'ホワイトバランス調整時
                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, ImageNo.OUT_IMAGE_TEXTURE)

            Case DispImageKind.CALIBRATION

                Dim imageIndex As ImageNo = ImageNo.IN_IMAGE_FULLLIGHT8
                If UnitDataN("inputPattern") = 0 Then
                    imageIndex = ImageNo.IN_IMAGE_5
                End If

                imageNoMap.Add(ImageWindowSettingInfo.ImageWindowNo.IMAGE_MAIN, imageIndex)

        End Select

        '上記マップに基づき、各イメージウィンドウのサブ画像設定、及び位置を設定する
        'その他設定されておらず表示されているイメージウィンドウは未表示とする

        Dim imageWindowMapLocationInfo As Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo) = DispImageLocationMap(dispImageKind)


        Dim exist As Boolean = False


        ' Walks every window, not just the ones this kind lists: listed windows are placed,
        ' re-pointed and shown, and all others are hidden. For IMAGE_LIST_4, img2, img4, img5,
        ' img6 and img8 are shown, while img1, img3, img7, img9 and imgMain are hidden.
        For Each itemKeyValue As KeyValuePair(Of ImageWindowSettingInfo.ImageWindowNo, SetupImageWindow) In ImageWindowMap
            Dim imagekind As ImageWindowSettingInfo.ImageWindowNo = itemKeyValue.Key
            Dim img As SetupImageWindow = itemKeyValue.Value

            exist = imageWindowMapLocationInfo.ContainsKey(imagekind)

            If exist Then
                Dim info As ImageWindowSettingInfo = imageWindowMapLocationInfo(imagekind)
                Dim needRefresh As Boolean

                ' When bInit is True, each shown window's changes are wrapped in BeginUpdate, with
                ' the matching EndUpdate further down in the same branch; before initialisation
                ' the properties are only set.
                If bInit = True Then : img.BeginUpdate() : End If


                '画面位置、サイズを設定する
                If Not (img.Location = info.Location) Then
                    img.Location = info.Location
                End If
                If Not (img.Size = info.Size) Then
                    img.Size = info.Size
                End If

                'デフォルトの設定を反映する
                Dim subImageNo As Integer = imageNoMap(imagekind)
                ' subNo selects which image the window draws, and it is assigned only when it
                ' changes.
                If img.subNo <> subImageNo Then
                    img.subNo = subImageNo
                    needRefresh = (img Is imgMain)    'サブ画像ナンバーが異なっていた場合画像入れ替えなので画像更新する
                End If


                '表示有り設定とする
                If Not (img.Visible = exist) Then
                    img.Visible = exist
                    needRefresh = (img Is imgMain)
                End If

                ' imgMain is always marked for refresh regardless of the checks above, so when
                ' bInit is True it is redrawn on every call, while other windows are never
                ' refreshed here.
                If img Is imgMain Then
                    needRefresh = True
                End If


                If bInit = True Then
                    If needRefresh Then
                        img.Refresh()
                    End If
                    img.EndUpdate()
                End If

            Else

                '非表示とする
                If Not (img.Visible = exist) Then
                    ' Windows not listed for this kind are only hidden; their position and subNo
                    ' keep whatever the last kind that showed them set.
                    img.Visible = exist
                End If

            End If

        Next


    End Sub


#Region "輪郭ライン"


#End Region

#End Region


#Region "イベントハンドラ"


#End Region

#Region " ライトカスタマイズ 2011/07/06"
    ''' <summary>
    ''' Saves the chosen camera model under the per-camera key, for example "cameraModel0" when
    ''' iCameraNo is 0. A nonzero result from SetUnitData is shown as a selection error, and the
    ''' combo keeps the new selection.
    ''' </summary>
    Private Sub cmbCameraModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCameraModel.SelectedIndexChanged
        Dim cameraModel As String
        cameraModel = cmbCameraModel.SelectedItem
        Dim result As Integer = Me.SetUnitData("cameraModel" & iCameraNo, cameraModel)
        If (result <> 0) Then
            FZ_CustomControl.MessageDialog.Show(Me.GetText("ERMessageCmosSelect"), Me.GetText("MsgboxTitle"), MessageBoxButtons.OK)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the internal light model; after a successful save it also re-reads
    ''' lightMode for the current camera and, in mode 1, updates the type warning.
    ''' </summary>
    Private Sub cmbInternalLightModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInternalLightModel.SelectedIndexChanged
        Dim internalLightModel As String
        internalLightModel = cmbInternalLightModel.SelectedItem
        Dim result As Integer = Me.SetUnitData("internalLightModelInfo" & iCameraNo, internalLightModel)
        If (result <> 0) Then
            FZ_CustomControl.MessageDialog.Show(Me.GetText("ERMessageInternalLightSelect"), Me.GetText("MsgboxTitle"), MessageBoxButtons.OK)
            Exit Sub
        End If
        lightMode = CInt(UnitDataN("lightMode" & iCameraNo.ToString()))

        If lightMode = 1 Then
            Dim tmpStr As String = UnitDataS("internalLightPSInfo" & iCameraNo.ToString())
            ' internalLightPSInfo is a comma-separated string whose fourth field (index 3) decides
            ' the warning: "0" shows lblTypeWarnMsg and anything else hides it. The string must
            ' hold at least four fields or the indexing throws IndexOutOfRangeException; an empty
            ' string leaves the label as it was.
            If tmpStr <> "" Then
                If tmpStr.Split(",".ToCharArray())(3) <> "0" Then
                    lblTypeWarnMsg.Visible = False
                Else
                    lblTypeWarnMsg.Visible = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the lens model under the per-camera "lensModelInfo" key and reports a nonzero result
    ''' as a lens selection error.
    ''' </summary>
    Private Sub cmbLensModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLensModel.SelectedIndexChanged
        Dim lensModel As String
        lensModel = cmbLensModel.SelectedItem
        Dim result As Integer = Me.SetUnitData("lensModelInfo" & iCameraNo, lensModel)
        If (result <> 0) Then
            FZ_CustomControl.MessageDialog.Show(Me.GetText("ERMessageLensSelect"), Me.GetText("MsgboxTitle"), MessageBoxButtons.OK)
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Compact lighting layout: hides the input-pattern group and the light width and channel
    ''' offset controls, and moves the lighting group up to y 8 with height 150.
    ''' InternalLightSelectSetting_Release undoes each of these changes, so the two must be kept in
    ''' step when a control is added to either.
    ''' </summary>
    Private Sub InternalLightSelectSetting()
        If bInit = True Then
            ' Only after initialisation are the radio buttons synced to unit data: inputPattern 0
            ' checks the 4-image button, and any other value checks the 8-image one.
            If UnitDataN("inputPattern") = 0 Then
                rboInputPattern4.Checked = True
            Else
                rboInputPattern8.Checked = True
            End If
        End If

        grpSetInputPattern.Visible = False

        ' Inside the group, the gain slider moves from y 48 to 23 and the warning label from 150
        ' to 85, closing the gap left by the hidden controls.
        grpSetLighting.Location = New Point(3, 8)
        lblLightWidth.Visible = False
        rdoLightWidthNormal.Visible = False
        rdoLightWidthTight.Visible = False
        lblChannelOffset.Visible = False
        lblChannelOffsetValue.Visible = False
        sldChannelOffset.Visible = False
        sldLightGain.Location = New Point(12, 23)
        lblTypeWarnMsg.Location = New Point(12, 85)

        grpSetLighting.Size = New Size(361, 150)

    End Sub

    Private Sub InternalLightSelectSetting_Release()
        If bInit = True Then
            If UnitDataN("inputPattern") = 0 Then
                rboInputPattern4.Checked = True
            Else
                rboInputPattern8.Checked = True
            End If
        End If
        ' Restores the full layout: the group returns to y 68 and height 205, which is 60 pixels
        ' lower and 55 taller than the compact form.
        grpSetLighting.Size = New Size(361, 205)
        grpSetLighting.Location = New Point(3, 68)

        grpSetInputPattern.Visible = True
        sldLightGain.Location = New Point(12, 48)
        lblTypeWarnMsg.Location = New Point(12, 150)

        lblLightWidth.Visible = True
        rdoLightWidthNormal.Visible = True
        rdoLightWidthTight.Visible = True
        lblChannelOffset.Visible = True
        lblChannelOffsetValue.Visible = True
        sldChannelOffset.Visible = True

    End Sub
#End Region

End Class
