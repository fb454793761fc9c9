' Handles the camera settings screen of NormalForm: it takes calibration sampling points, sends
' white balance, partial readout, shutter speed and gain values, and edits the block of additional
' camera parameters. Values go to and from the unit through the keyed UnitDataN and UnitDataS
' properties and the GetUnitData/SetUnitData calls. The bInit flag is false while controls are
' being filled in code, and the slider handlers then return without writing anything. Handlers
' that correct their own control's value detach themselves first and reattach afterwards, so the
' correction does not raise the same event again.
Imports System.Globalization
Imports FZ_FormBase
Imports System.Text.RegularExpressions

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '**********************************************************************
#Region "宣言など"
    '**********************************************************************

    ' 追加パラメータ数

    ' 追加パラメータの正規表現

    ' 追加パラメータの識別文字列

    ' 再描画用

    ' 追加設定パラメータのテキストボックス編集モード

    ' カルチャ情報(数値の文字列表現に使う)

    ' 部分読み出し可能位置(開始位置)
    ' 部分読み出し可能位置(終端位置)
    ' 部分読込幅
    ' シャッタースピード微調整スライダーの微調整幅

#End Region

    '**********************************************************************
#Region "サンプリング測量関連のイベント"
    '**********************************************************************

    '******************************************************************
    ' キャッシュされた画像をサンプリング測定するボタンのイベント
    '******************************************************************
    Private Sub btnSampling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSampling.Click
        Dim dataNo As Double
        Dim frm As Progress
        Dim d As Double

        ' The current count of sampling points is read before sampling runs and is written to
        ' operateSamplingNo afterwards, before the real contact position is asked for.
        dataNo = UnitDataN("samplingPointNum")

        ' プログレスバー表示
        ' MDI子フォームのため別スレッドでのプログレスバー表示は不具合を起こす
        frm = New Progress
        frm.Text = GetText("ProgressTitle")
        frm.Label1.Text = GetText("ExecuteSampling")
        frm.Owner = Me
        frm.Show()
        ' Refresh paints the progress form at once, because the read that follows runs on the UI
        ' thread and no paint messages are handled until it returns.
        frm.Refresh()

        ' The progress form stays up only around this read of executeSampling; the value returned
        ' into d is not examined.
        d = UnitDataN("executeSampling")

        UnitDataN("operateSamplingNo") = dataNo

        frm.Dispose()

        '----------------------------------------------------
        ' 接触位置を入力する
        '----------------------------------------------------
        Dim dlg As Sampling = New Sampling
        dlg.Owner = Me
        ' OK stores the entered real position and adds a list row. Cancel reads deleteSampling
        ' instead, so no row is added for the point just sampled.
        If dlg.ShowDialog = DialogResult.OK Then
            UnitDataN("realPositionX") = dlg.positionX
            UnitDataN("realPositionY") = dlg.positionY

            ' ポイント点の追加
            Dim itm As New ListViewItem
            ' Each row shows the sampled position and then the real position as "(x,y)" pairs,
            ' formatted with the form's ci culture.
            itm.SubItems.Add("(" & UnitDataN("samplingPositionX").ToString(ci) _
                             & "," & UnitDataN("samplingPositionY").ToString(ci) & ")")
            itm.SubItems.Add("(" & UnitDataN("realPositionX").ToString(ci) _
                            & "," & UnitDataN("realPositionY").ToString(ci) & ")")
            lstPointSet.Items.Add(itm)
            ' The row text is set after Add, so it equals the row's zero-based position; for
            ' example, the third point added is labelled "2".
            lstPointSet.Items.Item(lstPointSet.Items.Count - 1).Text = CStr(lstPointSet.Items.Count - 1)
            ' The new row is selected and focused so that it appears highlighted.
            lstPointSet.Items(lstPointSet.Items.Count - 1).Selected = True
            lstPointSet.Items(lstPointSet.Items.Count - 1).Focused = True
        Else    ' 入力がキャンセルされた
            d = UnitDataN("deleteSampling")
            lstPointSet.Focus()
        End If
        dlg.Dispose()

        ' Button states depend on the new row count, so they are recomputed after every add or
        ' cancel.
        CheckSamplingFase()
        Cursor.Current = Cursors.Default

    End Sub

    '******************************************************************
    ' キャッシュエリアを選択するボタンのイベント
    '******************************************************************
    Private Sub btnRegion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegion.Click
        ' The figure editor is placed on TabPage5 and the sampling and calibration panels are
        ' hidden while the cache area is drawn.
        TabPage5.Controls.Add(figSetArea)

        figSetArea.Visible = True
        GroupPanel6.Visible = False
        grpCalib.Visible = False
        grpPointSet.Visible = False

        ' 操作対象のキャッシュサンプリング点を初期化
        UnitDataN("operateSamplingNo") = -1

        ' 操作対象となるキャッシュエリアを設定し，編集モードに入る
        figSetArea.DataIdentNum_Figure = 11
        ' The figure number is assigned before edit mode is switched on.
        figSetArea.SwitchEditMode()
    End Sub

    '******************************************************************
    ' キャッシュエリア設定状況を基にサンプリングボタンの状態を設定
    '******************************************************************
    Private Sub CheckSamplingFase()
        ' VB gives the upper bound here, so the array has seven elements, 0 to 6.
        Dim intdat(6) As Integer

        ' キャッシュエリアの設定状況を確認
        GetUnitFigure(10, 0, intdat)
        ' Sampling is allowed only when figure 10 reports a first value above &H10000 (65536) and
        ' fewer than 9 points exist; with 9 rows the button is disabled.
        If intdat(0) > &H10000 Then
            If lstPointSet.Items.Count >= 9 Then
                btnSampling.Enabled = False         ' サンプリングボタンを無効化
            Else
                btnSampling.Enabled = True          ' サンプリングボタンを有効化
            End If
        Else
            btnSampling.Enabled = False             ' サンプリングボタンを無効化
        End If

        ' A calibration needs at least two points, while editing or deleting needs at least one
        ' row.
        If lstPointSet.Items.Count > 1 Then
            btnMakeCalib.Enabled = True
        Else
            btnMakeCalib.Enabled = False
        End If

        If lstPointSet.Items.Count > 0 Then
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        Else
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If

    End Sub



#End Region
    '**********************************************************************
#Region "ホワイトバランスのイベントハンドラ"
    '**********************************************************************

    '******************************************************************
    ' スライダーを動かしたときRGB色を計算
    '******************************************************************
    Private Sub sldWhiteBalance_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
         Handles sldWhiteBalanceR.ValueChanged, sldWhiteBalanceG.ValueChanged, sldWhiteBalanceB.ValueChanged
        Dim str As String
        Dim rf, gf, bf As Double

        '再描画中なら処理を打ち切る
        If Not bInit Then
            Return
        End If

        rf = sldWhiteBalanceR.Measurement
        gf = sldWhiteBalanceG.Measurement
        bf = sldWhiteBalanceB.Measurement

        ' The three channel values are joined as "R,G,B"; for example, slider values 120, 100 and
        ' 90 give "120,100,90".
        str = rf.ToString(ci) & "," & gf.ToString(ci) & "," & bf.ToString(ci)
        UnitDataS("whiteBalance") = str

    End Sub

    '******************************************************************
    ' ホワイトバランス調整ボタンのイベントハンドラ
    '******************************************************************
    Private Sub btnAutoWhiteBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoWhiteBalance.Click
        Dim str As String
        Dim sdat() As String

        ' Only the write matters here; afterwards the adjusted result is read back from
        ' whiteBalance.
        UnitDataN("autoWhiteBalance") = 0     ' 値は使わない

        str = UnitDataS("whiteBalance")
        sdat = str.Split(",".ToCharArray)
        ' Only an answer with exactly three comma-separated fields updates the sliders. bInit is
        ' cleared meanwhile so the slider handler does not send the same values back.
        If sdat.Length = 3 Then
            bInit = False
            sldWhiteBalanceR.Measurement = Double.Parse(sdat(0), ci)
            sldWhiteBalanceG.Measurement = Double.Parse(sdat(1), ci)
            sldWhiteBalanceB.Measurement = Double.Parse(sdat(2), ci)
            bInit = True
        End If
    End Sub

#End Region
    '**********************************************************************
#Region "部分読み出し関連のイベントハンドラ"
    '**********************************************************************

    '******************************************************************
    ' スライダー値を修正するイベントハンドラ
    '******************************************************************
    Private Sub limsldPartial_ValueChangedLow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles limsldPartial.ValueChangedLow
        Dim lower As Integer
        Dim upper As Integer
        Dim str As String

        '再描画中なら処理を打ち切る
        If Not bInit Then
            Return
        End If

        ' Setting LowValue below raises ValueChangedLow again, so the handler is detached until
        ' the corrected value is stored.
        RemoveHandler limsldPartial.ValueChangedLow, AddressOf limsldPartial_ValueChangedLow

        With limsldPartial
            lower = CInt(.LowValue)
            upper = CInt(.UppValue)
            ' Rounds (lower - MinValue) to the nearest multiple of SmallChange; MinValue is not
            ' added back. With MinValue 0 and SmallChange 4, a lower value of 9 gives Fix(2.75)*4
            ' = 8.
            lower = CInt(Fix((lower - limsldPartial.MinValue) _
                   / limsldPartial.SmallChange + 0.5) * limsldPartial.SmallChange)
            ' A range narrower than minPartialWidth is widened downward: with upper 99 and width
            ' 16, lower becomes 84.
            If (upper - lower + 1) < minPartialWidth Then
                lower = upper - minPartialWidth + 1
            End If
            ' The start row is made even, for example 85 becomes 84.
            If lower Mod 2 = 1 Then
                lower -= 1
            End If
            ' The clamp runs last, so the start limits take priority over the width and parity
            ' corrections.
            If lower < startYMin Then
                lower = startYMin
            ElseIf startYMax < lower Then
                lower = startYMax
            End If
            .LowValue = lower

            ' The unit receives "0,<start>,-1,<height>" with height = UppValue - LowValue + 1; for
            ' example, rows 84 to 99 give "0,84,-1,16".
            str = 0 & "," & limsldPartial.LowValue & "," & -1 & "," & (limsldPartial.UppValue - limsldPartial.LowValue + 1)
            Me.UnitDataS("partial") = str
        End With

        AddHandler limsldPartial.ValueChangedLow, AddressOf limsldPartial_ValueChangedLow

    End Sub

    Private Sub limsldPartial_ValueChangedUpp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles limsldPartial.ValueChangedUpp
        Dim lower As Integer
        Dim upper As Integer
        Dim str As String
        Dim cameraVirticalSize As Integer

        '再描画中なら処理を打ち切る
        If Not bInit Then
            Exit Sub
        End If

        ' When no vertical camera size is available, the end value is left uncorrected and nothing
        ' is sent.
        cameraVirticalSize = CameraImageSupport.Common.GetCameraYSize(Me, 0)
        If cameraVirticalSize = 0 Then
            Exit Sub
        End If

        RemoveHandler limsldPartial.ValueChangedUpp, AddressOf limsldPartial_ValueChangedUpp

        With limsldPartial
            lower = CInt(.LowValue)
            upper = CInt(.UppValue)
            ' Rounded like the start value and then reduced by one, so the range ends just before
            ' a step boundary. With SmallChange 4, an upper value of 97 gives Fix(24.75)*4 - 1 =
            ' 95.
            upper = CInt(Fix((upper - limsldPartial.MinValue) _
                    / limsldPartial.SmallChange + 0.5) * limsldPartial.SmallChange) - 1
            ' A too-narrow range is widened upward here, keeping the start value fixed.
            If (upper - lower + 1) < minPartialWidth Then
                upper = lower + minPartialWidth - 1
            End If
            ' The end row is made odd, so that with an even start the inclusive height is even,
            ' for example 84 to 99 gives 16 rows.
            If upper Mod 2 = 0 Then
                upper += 1
            End If
            If upper < endYMin Then
                upper = endYMin
            ElseIf endYMax < upper Then
                upper = endYMax
            End If
            .UppValue = upper

            str = 0 & "," & limsldPartial.LowValue & "," & -1 & "," & (limsldPartial.UppValue - limsldPartial.LowValue + 1)
            Me.UnitDataS("partial") = str
        End With

        AddHandler limsldPartial.ValueChangedUpp, AddressOf limsldPartial_ValueChangedUpp

    End Sub

    '******************************************************************
    ' シャッタースピード設定番号による変更
    '******************************************************************
    Private Sub numShutterSpeedDirect_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numShutterSpeedDirect.ValueChanged

        ' Assigning Value re-raises ValueChanged, so the handler is detached while the value is
        ' corrected.
        RemoveHandler numShutterSpeedDirect.ValueChanged, AddressOf numShutterSpeedDirect_ValueChanged

        ' Snaps to the nearest step counted from MinValue. With MinValue 10 and step 20, a value
        ' of 37 gives 10 + 20*Floor(47/20) = 30.
        numShutterSpeedDirect.Value = numShutterSpeedDirect.MinValue _
                + shtSpdSmallChg * Math.Floor((numShutterSpeedDirect.Value - numShutterSpeedDirect.MinValue _
                + shtSpdSmallChg / 2) / shtSpdSmallChg)
        ' Rounding up can pass MaxValue: with MaxValue 45, a value of 44 snaps to 50 and is
        ' clamped back to 45.
        If numShutterSpeedDirect.Value > numShutterSpeedDirect.MaxValue Then
            numShutterSpeedDirect.Value = numShutterSpeedDirect.MaxValue
        End If
        If numShutterSpeedDirect.Value < numShutterSpeedDirect.MinValue Then
            numShutterSpeedDirect.Value = numShutterSpeedDirect.MinValue
        End If

        AddHandler numShutterSpeedDirect.ValueChanged, AddressOf numShutterSpeedDirect_ValueChanged

    End Sub

    ''' <summary>
    ''' A binning change alters the allowed partial readout, so the width and slider step are
    ''' reloaded.
    ''' </summary>
    Private Sub rdoBinnning1_CheckedChanged(sender As Object, e As EventArgs) Handles rdoBinnning1.CheckedChanged
        UpdatePartialValue()
    End Sub

    Private Sub rdoBinning2_CheckedChanged(sender As Object, e As EventArgs) Handles rdoBinning2.CheckedChanged
        UpdatePartialValue()
    End Sub

    ''' <summary>
    ''' Reads the minimum partial width and the slider step from the "_partial" description. The
    ''' string must have at least six "/" fields, and its fourth field at least four comma entries.
    ''' </summary>
    Private Sub UpdatePartialValue()
        Dim str As String
        Dim dat() As String
        Dim [partial]() As String

        str = Me.UnitDataS("_partial")

        dat = str.Split("/".ToCharArray)
        [partial] = dat(3).Split(",".ToCharArray)

        minPartialWidth = CInt(dat(5))          ' 部分読込幅
        limsldPartial.SmallChange = CDbl([partial](3))    ' スライダー微小変化幅

    End Sub

#End Region
    '**********************************************************************
#Region "カメラゲインのイベントハンドラ"
    '**********************************************************************

    '******************************************************************
    ' カメラゲインの上下限チェック
    '******************************************************************
    Private Sub numCameraGain_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCameraGain.ValueChanged
        ' Clamping is skipped while the control is disabled.
        If Not numCameraGain.Enabled Then
            Return
        End If

        RemoveHandler numCameraGain.ValueChanged, AddressOf numCameraGain_ValueChanged

        If numCameraGain.Value > numCameraGain.MaxValue Then
            numCameraGain.Value = numCameraGain.MaxValue
        End If
        If numCameraGain.Value < numCameraGain.MinValue Then
            numCameraGain.Value = numCameraGain.MinValue
        End If

        AddHandler numCameraGain.ValueChanged, AddressOf numCameraGain_ValueChanged

    End Sub

#End Region
    '**********************************************************************
#Region "追加カメラ設定パラメータボタンのイベントハンドラ"
    '**********************************************************************

    '******************************************************************
    ' 編集・反映のトグル
    '******************************************************************
    Private Sub ImageButton_Apply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEditAddParam.Click

        ' 編集中だった場合
        If bAddParamEditMode Then

            ' フォーマットチェック
            If Not CheckAddParamFormat() Then Exit Sub

            ' An input that fails the format check returns above and leaves the editor in edit
            ' mode; only valid text is written and edit mode ended.
            SetAdditionalParam()

            editorAddParam.ReadOnly = True
            btnEditAddParam.Text = GetText("btnEditAddParam")
            btnEditCancel.Visible = False

            ' Level 0 is restored here, and cancel restores it the same way; level 7 is set when
            ' editing starts.
            Me.SetOperationDisabled(0)
            tsbNormal.Enabled = True
            bAddParamEditMode = False

        Else

            editorAddParam.ReadOnly = False
            btnEditAddParam.Text = GetText("btnReflectAddParam")
            btnEditCancel.Visible = True

            Me.SetOperationDisabled(7)
            tsbNormal.Enabled = False
            bAddParamEditMode = True

        End If

    End Sub

    '******************************************************************
    ' カメラ設定パラメータ表示ボタンのイベントハンドラ
    '******************************************************************
    Private Sub ImageButton_GetParam_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGetFeatureParam.Click

        Dim targetName As String = "_featureParam," & txtFeatureTarget.TextString & ">" & txtFeatureParam.TextString
        Dim targetValue As String = ""
        Dim err As Integer

        err = FZ_FormBase.FZ_FormBase.GetUnitData(UnitNo, targetName, targetValue)

        ' A zero return shows the value; any other code shows the error label and clears the old
        ' value.
        If err = 0 Then
            lblGetFeatureError.Visible = False
            rxrFeaturePresentValue.Text = targetValue
        Else
            lblGetFeatureError.Visible = True
            rxrFeaturePresentValue.Text = ""
        End If

    End Sub

    '******************************************************************
    ' 取得された追加パラメータの表示
    '******************************************************************
    Private Sub GetAdditionalParam()
        Dim ident As String
        Dim strAdditionalParam As String
        Dim intLoopCount As Integer

        editorAddParam.Text = ""

        intLoopCount = 0
        ' The loop runs CNT_ADDITIONALPARAM + 1 times, once for each key ADDPARAM_IDENT0 to
        ' ADDPARAM_IDENT<CNT>. Each value is followed by a newline, so the editor ends with an
        ' empty last line.
        Do While intLoopCount <= CNT_ADDITIONALPARAM
            ident = ADDPARAM_IDENT & intLoopCount.ToString()
            strAdditionalParam = ""
            GetUnitData(Me.UnitNo, ident, strAdditionalParam)
            editorAddParam.AppendText(strAdditionalParam & vbNewLine)
            intLoopCount += 1
        Loop

        ' The caret is moved to the top so the first parameter is visible.
        editorAddParam.Focus()
        editorAddParam.SelectionStart = 0
        editorAddParam.ScrollToCaret()

    End Sub

    '******************************************************************
    ' 編集された追加パラメータの設定
    '******************************************************************
    Private Sub SetAdditionalParam()
        Dim intLoopCount As Integer
        Dim ident As String
        Dim strAdditionalParam As String

        ' 格納されていたテキストのループカウント値を記憶
        Dim alreadyExistsParamIdent As Integer = -1 ' 初期値-1には理由有り

        ' 編集されたテキストの各行をパラメータに設定する
        For intLoopCount = 0 To editorAddParam.Lines.Length - 1

            ' パラメータ数を超えたら設定終了
            If CNT_ADDITIONALPARAM < intLoopCount Then Exit Sub

            ' Reaching this line means the index is at most CNT_ADDITIONALPARAM. The early Exit
            ' Sub above happens only after every slot 0 to CNT has been written, so the clearing
            ' loop would have nothing left to clear.
            strAdditionalParam = editorAddParam.Lines(intLoopCount)
            ident = ADDPARAM_IDENT & intLoopCount.ToString()

            ' 設定するルーチン
            SetUnitData(Me.UnitNo, ident, strAdditionalParam)

            ' ループカウント数を記憶
            alreadyExistsParamIdent = intLoopCount

        Next

        ' 編集してあった行数より後ろのパラメータを消す
        For intLoopCount = alreadyExistsParamIdent + 1 To CNT_ADDITIONALPARAM
            ' Slots after the last edited line are emptied. With CNT 9 and three lines, slots 3 to
            ' 9 are cleared; with no lines, the -1 start clears every slot from 0.
            ident = ADDPARAM_IDENT & intLoopCount.ToString()
            SetUnitData(Me.UnitNo, ident, "")
        Next

    End Sub

    ''' <summary>
    ''' Collects every non-empty line that fails REGULAR_ADDPARAM, one per line. If any line fails,
    ''' it shows them together in FormatError and returns False; empty lines always pass.
    ''' </summary>
    Private Function CheckAddParamFormat() As Boolean
        Dim str As String = ""
        Dim lineStr As String
        Dim intLoopCount As Integer

        ' 編集してあった行数
        For intLoopCount = 0 To editorAddParam.Lines.Length - 1
            lineStr = editorAddParam.Lines(intLoopCount)
            If lineStr = "" Then Continue For
            If Not Regex.IsMatch(lineStr, REGULAR_ADDPARAM) Then
                str += editorAddParam.Lines(intLoopCount) & vbNewLine
            End If
        Next

        ' Any is true when at least one character was collected, meaning at least one line failed.
        If str.Any Then
            Dim errmsg As New FormatError(Me, str)
            errmsg.ShowDialog()
            Return False
        End If

        Return True

    End Function


    ''' <summary>
    ''' Ends edit mode like the apply path but without checking or saving, then reloads the values
    ''' from the unit so unsaved edits are discarded.
    ''' </summary>
    Private Sub btnEditCancel_Click(sender As Object, e As EventArgs) Handles btnEditCancel.Click

        editorAddParam.ReadOnly = True
        btnEditAddParam.Text = GetText("btnEditAddParam")
        btnEditCancel.Visible = False

        bAddParamEditMode = False
        SetOperationDisabled(0)
        tsbNormal.Enabled = True

        ' 再度値を取得して表示
        GetAdditionalParam()

    End Sub

#End Region

    ' 最大公約数
    Private Function Fgcm(ByVal A As Long, ByVal B As Long) As Long

        Dim temp, remainder As Long

        ' The values are swapped so that A >= B, and Euclid's steps then apply. For example, (12,
        ' 18) becomes (18, 12); 18 Mod 12 = 6, then 12 Mod 6 = 0, giving 6.
        If A < B Then
            temp = A
            A = B
            B = temp
        End If

        remainder = A Mod B

        If remainder = 0 Then
            Return B

        Else
            Return Fgcm(B, remainder)
        End If

    End Function

    ' 最小公倍数
    Public Function Flcm(ByVal x As Long, ByVal y As Long) As Long

        Dim tmp As Long
        tmp = Fgcm(x, y)            ' 最大公約数

        ' The product is computed before the division; for example, Flcm(12, 18) = 216 \ 6 = 36.
        Return ((x * y) \ tmp)      ' \ : 整数除算
    End Function

End Class

#Region "カメラ番号とカメラ名クラス"
' カメラ番号をもつコンボボックス用のクラス
Public Class clsCameraNo
    ''' <summary>
    ''' Both fields are set only in the constructor and are exposed read-only, so an instance does
    ''' not change after creation.
    ''' </summary>
    Private m_no As Integer
    Private m_name As String = ""
    Public Sub New(no As Integer, name As String)
        m_no = no
        m_name = name
    End Sub

    Public ReadOnly Property No As Integer
        Get
            Return m_no
        End Get
    End Property

    Public ReadOnly Property Name As String
        Get
            Return m_name
        End Get
    End Property

End Class
#End Region
