' Handles the setup form's load and close. Load creates the two manager objects and stops
' redrawing. It then reads the camera number from UnitDataN, sizes the per-camera arrays, marks
' setup mode, and prepares the image windows and controls. After loading data it sets bInit, and
' the Finally block always turns redrawing back on. The OK, Cancel, Help and FormClosing handlers
' do nothing until bInit is True. OK saves, refreshes the image and clears the setup flags; Cancel
' clears the flags without saving; FormClosing clears them again and saves only when DialogResult
' is OK.
Imports System.Runtime.CompilerServices
Imports System.ComponentModel
Imports FZ_FormBase.FZ_FormBase
Imports ProcItemDatDef
Imports ProcItemForm
Imports FZ_CustomControl
Imports CameraImageFHV_Support
Imports CameraImageSupport
Imports ProcItemUtil.ProcItemUtil
Imports System.Runtime.InteropServices

Imports System.Drawing.Imaging
Imports System.Windows.Forms

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ' カメラ取り込み処理管理クラス
    ' カメラ画像切出し処理管理クラス

    ' メイン画面プログラムのウィンドウ表示クラス

    ' カメラ最大使用数
    Private ReadOnly Property UseCameraNoMax As Integer
        Get
            ' Read on every access, so each use in the load handler queries the system info again.
            Return FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.MAX_CAMERA_NO)
        End Get
    End Property


#Region "フォームロード"
    '*********************************************************
    '*Name   : NormalForm_Load
    '*Func   : フォームの初期処理
    '*Inpu   : ByVal sender As System.Object
    '*       : ByVal e As System.EventArgs
    '*Output : None
    '*Return : None
    '*Comment:
    '*********************************************************
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' 初期化処理
        Try
            ' カメラ取り込み処理管理クラスオブジェクト生成
            clsTypeOffsetManager = New TypeOffsetManager(Me)
            ' 画像切り出し管理クラスオブジェクト生成
            clsTypeOutImageManager = New TypeOutImageManager(Me)

            'ウィンドウ描画 抑止 
            '  フォームロード中のウィンドウ描画を抑止することにより、
            '  コントロール設定時のちらつきを防止し、ロード時間を短縮する。
            ChangeUpdateImage(True)

            '共通変数を内部変数に保持
            iCameraNo = CInt(UnitDataN("cameraNo"))     ' カメラ№

            'カメラNo設定
            '編集元のカメラNoが使用可能最大カメラ数以上の場合は、
            'カメラ数を１大きいカメラ数とする。
            If (UseCameraNoMax() - 1) < iCameraNo Then
                ' Makes room for one extra slot when the edited camera number is out of range.
                ' Example: with a maximum of 4 and iCameraNo 5, 3 < 5 gives maxCameraCount 5 and
                ' overCameraNo 5.
                maxCameraCount = UseCameraNoMax() + 1
                overCameraNo = iCameraNo
            Else
                ' Example: with a maximum of 4 and iCameraNo 2, the count stays 4 and overCameraNo
                ' 0 marks that no number is out of range.
                maxCameraCount = UseCameraNoMax()
                overCameraNo = 0
            End If

            ' Each array gets indices 0 to maxCameraCount-1, so the camera number stored in
            ' iCameraNo can always index it; Preserve keeps any existing entries.
            ReDim Preserve bSetMagnification(maxCameraCount - 1)            'サイズ指定(追加)
            ReDim Preserve magnification(maxCameraCount - 1)                'サイズ指定(追加)
            ReDim Preserve pointOrigin(maxCameraCount - 1)                  'サイズ指定(追加)

            '設定中フラグを設定する
            UnitDataN("setupDisp") = 1

            ' カスタム描画したコントロール(SetupImageWindow)のユニットNoを設定
            ' ImageWindowMap に登録してある ImageWindow を全て処理
            For Each win As SetupImageWindow In ImageWindowMap.Values
                ' 倍率を初期化
                win.magnification = -1.0
                ' 処理ユニットNo
                win.unitNo = unitNo
            Next

            'すべてのコントロールの初期値設定
            InitControl()

            ' Input pattern 0 selects the four-entry image list; any other value selects the
            ' eight-entry list.
            If UnitDataN("inputPattern") = 0 Then
                Call SetDispImageSetting(TypeCommonMacro.DispImageKind.IMAGE_LIST_4)

            Else
                Call SetDispImageSetting(TypeCommonMacro.DispImageKind.IMAGE_LIST_8)
            End If

            '表示中のカメラ№を保持
            prevCameraNo = cmbCameraNo.SelectedIndex

            ' タブスイッチボタンにタブコントロールを設定
            tsbNormal.TabControl = tcNormal
            ' Done before DataLoad, so the tab switch buttons are linked before ChangeTabDispay
            ' runs.
            tsbFilter.TabControl = tcFilter

            'データロード処理
            Call DataLoad()


            Dim sampling As Double = UnitDataN("SetupSampling")

            ' 倍率フラグ初期化
            For i As Integer = 0 To maxCameraCount - 1
                ' Runs after DataLoad, so each camera's magnification flag starts False whatever
                ' the load set.
                bSetMagnification(i) = False
            Next

            ChangeTabDispay()
            ChangeThroughDisp(False)

            ' Reached only when every step above succeeded; an OutOfMemoryException leaves it
            ' False, so the button and closing handlers return without acting.
            bInit = True

        Catch oom As System.OutOfMemoryException
            ' Any error while reporting or exiting is swallowed, so the Finally block still
            ' restores drawing.
            Try
                ' メモリ不足、閉じる
                SharedClass.ExceptionOutOfMemory(oom, True)
                System.Windows.Forms.Application.Exit()
            Catch
            End Try
        Finally
            ' ウィンドウ描画 抑止 解除
            ChangeUpdateImage(False)
        End Try


    End Sub

#End Region

#Region "Close処理"
    ' 終了ボタン処理
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Guards against clicks when loading did not complete.
        If bInit = False Then
            Return
        End If

        ' Saves before DialogResult is set; Me.Close then raises FormClosing, which sees OK and
        ' calls DataSave again.
        Call DataSave()
        Dim sampling As Double = UnitDataN("InitialSampling")

        ' ライン描画　消す
        ChangeVisibleLineBright(False)

        ' Set before Me.Close so that NormalForm_Closing can tell an OK close from any other
        ' close.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        ' 画像更新
        FZ_FormBase.FZ_FormBase.ImageUpdate()

        ''設定中フラグを解除する
        UnitDataN("setupDisp") = 0
        ' Clears the filter and white balance flags together with setupDisp, which load set to 1.
        UnitDataN("setupFilterFlag") = 0
        UnitDataN("whiteBalanceFlag") = 0

        '閉じる
        Me.Close()

    End Sub

    ' キャンセルボタン処理
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        If bInit = False Then
            Return
        End If

        Dim sampling As Double = UnitDataN("InitialSampling")

        ' ライン描画　消す
        ChangeVisibleLineBright(False)

        ' A Cancel result makes NormalForm_Closing skip both DataSave and ImageUpdate.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        ''設定中フラグを解除する
        UnitDataN("setupDisp") = 0
        UnitDataN("setupFilterFlag") = 0
        UnitDataN("whiteBalanceFlag") = 0

        '閉じる
        Me.Close()

    End Sub


    'アプリケーションヘルプ表示(F1)
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Help is shown only after a successful load.
        If bInit = False Then
            Return
        End If
        FZ_FormBase.FZ_FormBase.ShowHelp(HELPFILE)
    End Sub


    '*********************************************************
    '*Name   : NormalForm_Closing
    '*Func   : フォームのClose処理
    '*Inpu   : ByVal sender As System.Object
    '*       : ByVal e As System.EventArgs
    '*Output : None
    '*Return : None
    '*Comment:
    '*********************************************************
    Private Sub NormalForm_Closing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        ' Also covers closes through the title bar, Cancel and OK; after a failed load the
        ' UnitDataN flags are left unchanged.
        If bInit = False Then
            Return
        End If
        ' 終了ボタン選択時はデータを保存
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Call DataSave()
        End If

        Dim sampling As Double = UnitDataN("InitialSampling")

        ' ライン描画　消す
        ChangeVisibleLineBright(False)

        ' 画像更新
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            ' The image is refreshed only when closing with OK, matching the save above.
            FZ_FormBase.FZ_FormBase.ImageUpdate()
        End If

        ''設定中フラグを解除する
        UnitDataN("setupDisp") = 0
        UnitDataN("setupFilterFlag") = 0
        UnitDataN("whiteBalanceFlag") = 0

    End Sub


#End Region


End Class
