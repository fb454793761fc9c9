' This form edits a figure and a few numeric settings while showing a camera image in imgMain,
' keeping its state in UnitDataN values. On load it stores the camera format and size, localizes
' captions and binds the figure editor to imgMain only when "dispTransImage" is 0. Figure edits,
' slider and value changes and the chkTransImage checkbox all repaint through RefreshTransImage,
' which zeroes "ImageRefresh" before each Refresh. imgMain.subNo picks the view: SUBNO_COMMON
' while recording or when no figure is stored, SUBNO_COMMON + 1 or SUBNO_OUTPUTIMAGE otherwise.
Imports FZ_CustomControl
Imports FZ_FormBase

Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Windows フォーム デザイナで生成されたコード "
#End Region
#Region "変数、定数宣言"

    ''' <summary>
    ''' View codes given to imgMain.subNo; SUBNO_COMMON + 1 (10001) is the third code used with
    ''' these two.
    ''' </summary>
    Private Const SUBNO_COMMON As Integer = 10000
    Private Const SUBNO_OUTPUTIMAGE As Integer = 40032
    Private Const SUBNO_COMMON_REGION As Integer = 1
    Const HELPFILE As String = "cmp_circle_expand.html"
#End Region

#Region "フォームイベント処理"

#Region "コンストラクタ"

#End Region

#Region "Loadイベント処理 : Private Sub 画像処理フィルタ_Load(～"
    Private Sub NormalForm_Load(ByVal sender As Object, _
                    ByVal e As System.EventArgs) Handles MyBase.Load
        imgMain.magnification = -1
        imgMain.unitNo = Me.unitNo
        ' InitControl runs before the first repaint so the camera width, height and format are
        ' already in unit data when imgMain draws.
        Call InitControl()
        tsbNormal.TabControl = tcNormal
        Me.UnitDataN("ImageRefresh") = 0
        imgMain.Refresh()
    End Sub
#End Region

#Region "実行処理 : Private Sub btnOK_Click(～"
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
#End Region

#Region "戻る処理 : Private Sub btnCancel_Click(～"
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region "画面タブ選択時 : Private Sub tcNormal_SelectedIndexChanged(～"
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim iSelectedIndex As Integer = tcNormal.SelectedIndex
        If iSelectedIndex >= 0 Then
            ' Adding a control to another parent removes it from its old one, so the buttons and
            ' image window move onto whichever tab is shown; an index of -1 (no tab selected) is
            ' skipped.
            tcNormal.TabPages(iSelectedIndex).Controls.Add(Me.btnOK)
            tcNormal.TabPages(iSelectedIndex).Controls.Add(Me.btnCancel)
            tcNormal.TabPages(iSelectedIndex).Controls.Add(Me.imgMain)
            tcNormal.TabPages(iSelectedIndex).Controls.Add(Me.imgMainToolStrip)
        End If
    End Sub
#End Region

#End Region '畳む

#Region "独自メソッド"
#Region "初期化処理"

    Private Sub InitControl()

        Me.UnitDataN("cameraColor") = Me.GetImageFormat(0)

        Me.AttachFigureSetting()

        '表示設定
        Dim iWidth As Integer
        Dim iHeight As Integer
        ' A return of 0 means the size was read; any other result falls back to 640 x 480, so
        ' cameraWidth and cameraHeight are always set.
        If Me.GetImageSize(0, iWidth, iHeight) = 0 Then
            Me.UnitDataN("cameraWidth") = iWidth
            Me.UnitDataN("cameraHeight") = iHeight
        Else
            iWidth = 640
            iHeight = 480
            Me.UnitDataN("cameraWidth") = iWidth
            Me.UnitDataN("cameraHeight") = iHeight
        End If

        Me.tabAreaSetting.Text = Me.GetText("TabAreaSetting")

        Me.figsetSetting.CautionMessage = Me.GetText("Message1") 

        Me.btnOK.Text = Me.GetText("OK")
        Me.btnCancel.Text = Me.GetText("Cancel")

        ''Circle選択時の設定パネル有効・無効
        Me.SetCirclePanelEnable()

    End Sub
#End Region

#Region "編集反映処理"

    ''' <summary>
    ''' Picks the view from the stored unit figure and returns GetUnitFigure's result unchanged. The
    ''' mask keeps the upper 16 bits of flg(0): for &amp;H00010003 they are nonzero, so the figure
    ''' branch runs; for &amp;H00000003 they are zero and SUBNO_COMMON is used.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        Dim flg(0) As Integer
        Dim subno As Integer
        Dim ret As Integer = Me.GetUnitFigure(0, subno, flg)

        If (flg(0) And &HFFFF0000) = 0 Then
            imgMain.subNo = SUBNO_COMMON
        Else
            '図形入り
            Dim dispTransImage As Double = Me.UnitDataN("dispTransImage")
            If dispTransImage = 1 Then
                imgMain.subNo = SUBNO_OUTPUTIMAGE
            Else
                imgMain.subNo = SUBNO_COMMON + 1
            End If
        End If

        Call Me.RefreshTransImage(Nothing, Nothing)

        Return ret
    End Function
#End Region

#Region "Circle選択時の設定制御処理"

    ''' <summary>
    ''' Only a "CheckCircle" value of exactly 1 enables the three controls; 0 or any other value
    ''' disables them.
    ''' </summary>
    Private Sub SetCirclePanelEnable()
        ''Circle選択時の設定パネル有効・無効
        If CInt(Me.UnitDataN("CheckCircle")) = 1 Then
            Me.sldCutOut.Enabled = True
            Me.vsetOverlapStart.Enabled = True
            Me.vsetOverlapEnd.Enabled = True
        Else
            Me.sldCutOut.Enabled = False
            Me.vsetOverlapStart.Enabled = False
            Me.vsetOverlapEnd.Enabled = False
        End If
    End Sub

#End Region

#Region "図形・画像変更時の処理制御処理"

    ''' <summary>
    ''' CheckModelRegister runs first because it may replace the editor's figure with the stored
    ''' one, and the repaint and panel state must reflect the result.
    ''' </summary>
    Private Sub figsetSetting_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetSetting.FigureChanged
        ''領域モデルレジスト 変更時の処理
        Me.CheckModelRegister()

        Call Me.RefreshTransImage(sender, e)

        ''Circle選択時の設定パネル有効・無効
        Call SetCirclePanelEnable()

        Me.imgMain.Refresh()
    End Sub

    Private Sub figsetSetting_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetSetting.ModeChanged
        ' Read before the branch so the zoom reset below depends on the value at entry, whichever
        ' mode is chosen.
        Dim dispTransImage As Double = Me.UnitDataN("dispTransImage")

        ' While recording, the editor is bound to imgMain even if the other view was active, and
        ' the settings and checkbox are disabled so the view cannot change mid-record.
        If e.Mode = FigEditMode.Record Then
            figsetSetting.ImageWindow = imgMain
            imgMain.subNo = SUBNO_COMMON
            Me.sldCutOut.Enabled = False
            Me.vsetOverlapStart.Enabled = False
            Me.vsetOverlapEnd.Enabled = False
            Me.chkTransImage.Enabled = False
            imgMain.Refresh()
        Else
            If Me.chkTransImage.Checked Then
                imgMain.subNo = SUBNO_OUTPUTIMAGE
            Else
                imgMain.subNo = SUBNO_COMMON + 1
            End If
            Call SetCirclePanelEnable()

            ' Leaving record mode rebinds the editor by "dispTransImage", which may detach it
            ' again.
            Call Me.AttachFigureSetting()

            imgMain.Refresh()
            Me.chkTransImage.Enabled = True
        End If

        If dispTransImage = 1 Then
            imgMainToolStrip.ZoomReset()
        End If

    End Sub
#End Region

#Region "変換前画像・変換後画像切り替え時処理"

    ''' <summary>
    ''' Figure editing works on imgMain only when "dispTransImage" is 0; any other value sets
    ''' ImageWindow to Nothing.
    ''' </summary>
    Private Sub AttachFigureSetting()
        '変換前・変換後の切り替え
        Dim dispTransImage As Double = Me.UnitDataN("dispTransImage")
        If dispTransImage = 0 Then
            figsetSetting.ImageWindow = imgMain
        Else
            figsetSetting.ImageWindow = Nothing
        End If
    End Sub

    ''' <summary>
    ''' sender and e are ignored, so the method is also called directly with Nothing.
    ''' </summary>
    Private Sub RefreshTransImage(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
       sldCutOut.ValueChanged, vsetOverlapStart.ValueChanged, vsetOverlapEnd.ValueChanged

        Me.UnitDataN("ImageRefresh") = 0
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' The editor is rebound before repainting, and subNo is set afterwards, so imgMain is
    ''' refreshed a second time with the new view.
    ''' </summary>
    Private Sub chkTransImage_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTransImage.CheckStateChanged
        AttachFigureSetting()
        Call RefreshTransImage(sender, e)
        imgMainToolStrip.ZoomReset()

        If Me.chkTransImage.Checked Then
            imgMain.subNo = SUBNO_OUTPUTIMAGE
        Else
            imgMain.subNo = SUBNO_COMMON + 1
        End If

        imgMain.Refresh()
    End Sub

#End Region

#Region "変換領域モデルレジスト書き換え確認処理"

    ''' <summary>
    ''' Compares the editor's figure with the stored unit figure; the low 16 bits of element 0 hold
    ''' the figure count. With equal counts, the first Ceiling(count / 4) elements are compared: a
    ''' count of 5 gives Ceiling(1.25) = 2, so elements 0 and 1. A count of 0 compares nothing and
    ''' keeps the editor's data.
    ''' </summary>
    Private Sub CheckModelRegister()

        Dim blFigChange As Boolean
        Dim lFigData(), lUnitFig() As Integer
        Dim Val_FigureNum As Integer, Val_UnitNum As Integer


        ''図形設定行数
        ReDim lFigData(0)

        ''図形設定
        Me.figsetSetting.GetFigureData(lFigData)

        ''レジスト用回転領域設定
        ReDim lUnitFig(0)

        ''レジスト用回転領域設定
        Dim iflag As Integer
        Me.GetUnitFigure(0, iflag, lUnitFig)

        ''書き換えフラグ
        blFigChange = True

        'レジスト確認
        Val_FigureNum = lFigData(0) And 65535
        Val_UnitNum = lUnitFig(0) And 65535

        ''ゲットした図形数が同じ場合
        If Val_FigureNum = Val_UnitNum Then
            ''カウントの計算
            Dim iCounter As Integer = System.Math.Ceiling(Val_UnitNum / 4)

            Dim i As Integer
            For i = 0 To iCounter - 1
                ''レジストと現在の図形を比較して判定する
                If lFigData(i) <> lUnitFig(i) Then
                    ''書き換え
                    blFigChange = False
                    Exit For

                End If

            Next

            ''ゲットした図形数が異なる場合は書き換え
        Else
            ' Differing counts always count as a change.
            blFigChange = False

        End If

        ''書き換えフラグによる判定
        If blFigChange = False Then
            ''書き換える
            figsetSetting.FigureKind = iflag
            ' On any mismatch the stored figure and its kind from GetUnitFigure overwrite the
            ' editor's figure, and Message2 is shown.
            figsetSetting.SetFigureData(lUnitFig)

            'カスタムダイアログボックス表示
            MessageDialog.Show(Me.GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

    End Sub

#End Region

#End Region
End Class
