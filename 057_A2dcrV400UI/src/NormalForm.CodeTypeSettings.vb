' Drives the settings screen of a 2D-code reading item. The code-type combo decides which of the
' Data Matrix, QR and MicroQR groups and the common group are editable. Checkbox handlers enable
' or disable their dependent controls. detailDataLoad copies stored UnitDataN values into the
' controls, and those assignments raise the same change handlers a user would. A 36-row list of
' comparison strings, keyed "compString00" to "compString35", is kept in step with UnitDataS
' through the shared indexNo field. InitComboBox fills every combo with localized text. Those
' lists need filling before any SelectedIndex is assigned, because WinForms throws when an index
' is past the item count.
Imports FZ
Imports FZ_CustomControl
Imports FZ_FormBaseXP
Imports ProcItemFormXP

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "アプリケーション固有処理"
    ''' <summary>
    ''' コードタイプ変更
    ''' </summary>
    Private Sub cmbCodeType_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCodeType.SelectedValueChanged
        ' その他コントロールの設定
        ChgCodeTypeOtherCtrlSetting()
        ' When the type is auto, code length is forced to auto. Setting Checked raises
        ' chkCodeLengthAuto_CheckStateChanged only if the state actually changes, so numCodeLength
        ' is also disabled here directly to cover the case where the box was already checked.
        If Me.cmbCodeType.SelectedIndex = indexAuto Then
            Me.chkCodeLengthAuto.Checked = True
            Me.numCodeLength.Enabled = False
        End If
        CheckJudgeGrade()

        ' chkQZ is disabled for PDF417 and MicroPDF and re-enabled for every other type. Only
        ' Enabled changes; the checked state is kept as it was.
        If Me.cmbCodeType.SelectedIndex = indexPDF417 Or Me.cmbCodeType.SelectedIndex = indexMicroPDF Then
            Me.chkQZ.Enabled = False
        Else
            Me.chkQZ.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Data Matrixの形状変更
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmbDMShape_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDMShape.SelectedValueChanged
        ' Shape index 0 is auto. The square size combo stays visible but locked on its first
        ' entry, and the rectangle combo is hidden and reset. Indexes 1 and 2 unlock the square or
        ' the rectangle combo respectively. Any other index, such as -1, leaves both combos as
        ' they were.
        If Me.cmbDMShape.SelectedIndex = 0 Then
            With Me.cmbDMSizeSquare
                ' 正方形セル設定
                .SelectedIndex = 0
                .Enabled = False
                .Visible = True
            End With
            With Me.cmbDMSizeRectangle
                ' 長方形セル高さ設定
                .SelectedIndex = 0
                .Enabled = False
                .Visible = False
            End With
        ElseIf Me.cmbDMShape.SelectedIndex = 1 Then
            Me.cmbDMSizeSquare.Enabled = True
            Me.cmbDMSizeSquare.Visible = True
            Me.cmbDMSizeRectangle.Enabled = False
            Me.cmbDMSizeRectangle.Visible = False
        ElseIf Me.cmbDMShape.SelectedIndex = 2 Then
            Me.cmbDMSizeSquare.Enabled = False
            Me.cmbDMSizeSquare.Visible = False
            Me.cmbDMSizeRectangle.Enabled = True
            Me.cmbDMSizeRectangle.Visible = True
        End If
        ' With autoMeasureFlag at 0, every shape change resets both size combos to their first
        ' entry, so a previously chosen size is discarded. With any other value, sizes survive
        ' shape changes, except in the auto branch, which always resets them.
        If Me.autoMeasureFlag = 0 Then
            Me.cmbDMSizeSquare.SelectedIndex = 0
            Me.cmbDMSizeRectangle.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' 最大8文字列インデックス変更処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub listIndex_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listIndex.SelectedIndexChanged
        ' Focused limits this to selections made while the list has focus. The count check skips
        ' the intermediate event a ListView raises when the old row is deselected, at which point
        ' SelectedIndices is empty.
        If Me.listIndex.Focused AndAlso Me.listIndex.SelectedIndices.Count <> 0 Then
            ' 選択インデックス振り分け
            indexNo = Me.listIndex.SelectedIndices(0)
            ' インデックス№受け渡し
            Me.lblIndex.Text = indexNo.ToString()
            ' 最大8文字列設定項目を設定
            Me.skbResultCompString.TextString = Me.listIndex.Items(indexNo).SubItems(1).Text
            ' Builds the same two-digit key used by RefreshList and the value-changed handler, so
            ' row 7 binds to "compString07".
            Me.skbResultCompString.DataIdent = "compString" & Me.listIndex.SelectedIndices(0).ToString("00")
        End If
    End Sub

    ''' <summary>
    ''' 最大8文字列ダイレクトコントロール更新処理（ListViewに表示されるのは事前のデータロードまたは計算結果）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshList()
        ' Rebuilds the list from scratch. After Clear, the position of each new row equals its
        ' loop counter, so Items(i) straight after Add addresses the row just created.
        Me.listIndex.Items.Clear()
        Me.listIndex.Columns(0).Text = GetText("Index")
        Me.listIndex.Columns(1).Text = GetText("CompStr")

        ' The range is inclusive, giving 36 rows numbered 0 to 35. indexNo and the compString keys
        ' must stay inside this range.
        For i As Integer = 0 To 35
            Dim lvwItem As New ListViewItem(i.ToString())
            lvwItem.SubItems.Add("")
            Me.listIndex.Items.Add(lvwItem)

            Me.listIndex.Items(i).SubItems(1).Text = UnitDataS("compString" & i.ToString("00"))

            ' Rows for which isVariableSet returns True for their key are painted cyan. Other rows
            ' keep the default background.
            If isVariableSet("compString" & i.ToString("00")) Then
                Me.listIndex.Items(i).BackColor = Color.Cyan
            End If
        Next

    End Sub

    ''' <summary>
    ''' 最大8文字列データを取得する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub detectionResultLoad()
        ' 読み取り文字数設定
        Me.lblReadStrNumOut.Text = Format(UnitDataN("decodeCharNum"), "0")
        ' 読み取り文字列設定
        Me.lblCompStrOut.Text = UnitDataS("decodeCharStr")
        ' 総合品位スコア設定
        Me.lblIntegratedQualityScore.Text = UnitDataN("overallQualityD").ToString("0.0")
    End Sub

    '------------------------------------------
    ' [swxxx] 詳細設定ロード処理
    '------------------------------------------       
    Private Sub detailDataLoad()
        ' Values are assigned without range checks, so stored numbers must fit the items and
        ' limits of each control.
        Me.numTimeout.Value = UnitDataN("timeout")

        ' 高速モード [0:標準, 1:高速]
        Me.cmbSpeedMode.SelectedIndex = UnitDataN("speedmode")

        ' データロード時、boolean型のバグ対策
        Me.cmbCodeType.DataType = DATATYPE.VARIABLE_STRING
        ' Each control switched to VARIABLE_STRING here is set back to VARIABLE_NUMERIC after all
        ' values are loaded. Only the assignments in between run under the string data type.
        Me.cmbCodeColor.DataType = DATATYPE.VARIABLE_STRING
        Me.chkCodeLengthAuto.DataType = DATATYPE.VARIABLE_STRING
        Me.cmbMirrorImage.DataType = DATATYPE.VARIABLE_STRING
        Me.chkMagnifyAuto.DataType = DATATYPE.VARIABLE_STRING
        Me.cmbDMShape.DataType = DATATYPE.VARIABLE_STRING
        Me.cmbDMSizeRectangle.DataType = DATATYPE.VARIABLE_STRING
        Me.cmbQRShape.DataType = DATATYPE.VARIABLE_STRING
        Me.cmbQRSize.DataType = DATATYPE.VARIABLE_STRING
        Me.cmbQRModel.DataType = DATATYPE.VARIABLE_STRING
        Me.cmbQREccLevel.DataType = DATATYPE.VARIABLE_STRING
        Me.cmbMicroQRSize.DataType = DATATYPE.VARIABLE_STRING
        Me.cmbMicroQREccLevel.DataType = DATATYPE.VARIABLE_STRING
        ' Set true for the whole load and cleared again near the end, so numCodeLength and
        ' valMagnify are populated with this flag raised.
        Me.numCodeLength.StopChangeEvent = True
        Me.valMagnify.StopChangeEvent = True

        ' Assigning the code type raises cmbCodeType_SelectedValueChanged when the index actually
        ' changes. That enables the matching groups and, for auto, may check chkCodeLengthAuto.
        ' The code_lengthAuto assignment that follows then overrides that, so these two lines must
        ' stay in this order.
        Me.cmbCodeType.SelectedIndex = UnitDataN("code_type") ' 適用対象コード種類
        Me.cmbCodeColor.SelectedIndex = UnitDataN("code_color") ' コードカラー[0:自動、1:黒、2:白]
        ' Only a stored value of exactly 1 checks the box. 0, 2 or any other number leaves it
        ' unchecked.
        If UnitDataN("code_lengthAuto") = 1 Then ' コード長の自動設定有効[0:固定、1:自動]
            Me.chkCodeLengthAuto.Checked = True
        Else
            Me.chkCodeLengthAuto.Checked = False
        End If
        ' Loaded after the auto checkbox, so the checkbox handler has already decided whether this
        ' field is enabled when the value arrives.
        Me.numCodeLength.Value = UnitDataN("code_length") ' 適用対象コード長[1-256]
        Me.cmbMirrorImage.SelectedIndex = UnitDataN("mirrorimage") ' ミラー設定 [0:なし, 1:鏡像, 2:表＋鏡像]
        ' The value passes through CInt before the comparison, so it is rounded to an integer
        ' first. Only a result of exactly 1 checks the box.
        If CInt(UnitDataN("magnifyAuto")) = 1 Then  '適用対象コード幅の自動設定を行う
            Me.chkMagnifyAuto.Checked = True
        Else
            Me.chkMagnifyAuto.Checked = False
        End If
        Me.valMagnify.Value = CInt(UnitDataN("magnifyLevel")) ' 適用対象コード幅拡大率[1:2[ピクセル], 2:4[ピクセル]]

        ' Only the group belonging to the loaded code type is filled. The auto branch is empty,
        ' and PDF417 or MicroPDF match no branch, so in those cases the DM, QR and MicroQR
        ' controls keep their current values.
        If Me.cmbCodeType.SelectedIndex = indexAuto Then
        ElseIf Me.cmbCodeType.SelectedIndex = indexDM Then
            ' The shape is set before the sizes because it raises cmbDMShape_SelectedValueChanged,
            ' which can reset both size combos to 0. Loading sizes afterwards means the stored
            ' sizes win; reversing the order would lose them.
            Me.cmbDMShape.SelectedIndex = UnitDataN("dm_shape") ' Data Matrixコードの形状[0:auto,1:正方形,2:長方形]
            Me.cmbDMSizeSquare.SelectedIndex = UnitDataN("dm_squSize") ' Data Matrixコードサイズ(正方形)[0-16] 
            Me.cmbDMSizeRectangle.SelectedIndex = UnitDataN("dm_recSize") ' Data Matrixコードサイズ(長方形)[0-6]
        ElseIf Me.cmbCodeType.SelectedIndex = indexQR Then
            Me.cmbQRShape.SelectedIndex = UnitDataN("qr_shape") ' QRコードの形状[0:モデル1、1:モデル2]
            Me.cmbQRSize.SelectedIndex = UnitDataN("qr_size") ' QRコードサイズ[0-10]
            Me.cmbQRModel.SelectedIndex = UnitDataN("qr_model") ' QRコードバージョン[0:自動、1:特定(ver.1[μ QRコード])、2:イメージング用(モデル1 ver.9、モデル2 ver.13)]
            Me.cmbQREccLevel.SelectedIndex = UnitDataN("qr_ecclevel") ' QRコード誤り訂正レベル[0:各レベル指定なし、1:レベルL、2:レベルM、3:レベルQ、4:レベルH]
        ElseIf Me.cmbCodeType.SelectedIndex = indexMicroQR Then
            Me.cmbMicroQRSize.SelectedIndex = UnitDataN("microqr_size") ' microQRコードのコードサイズ[0-4]
            Me.cmbMicroQREccLevel.SelectedIndex = UnitDataN("microqr_ecclevel") ' microQRコードの誤り訂正レベル[0:各レベル指定なし、1:レベルL、2:レベルM、3:レベルQ]
        End If

        ' Data types are restored only after every value is in, so change handlers fired during
        ' the load ran under the string type.
        Me.cmbCodeType.DataType = DATATYPE.VARIABLE_NUMERIC
        Me.cmbCodeColor.DataType = DATATYPE.VARIABLE_NUMERIC
        Me.chkCodeLengthAuto.DataType = DATATYPE.VARIABLE_NUMERIC
        Me.cmbMirrorImage.DataType = DATATYPE.VARIABLE_NUMERIC
        Me.chkMagnifyAuto.DataType = DATATYPE.VARIABLE_NUMERIC
        Me.cmbDMShape.DataType = DATATYPE.VARIABLE_NUMERIC
        Me.cmbDMSizeRectangle.DataType = DATATYPE.VARIABLE_NUMERIC
        Me.cmbQRShape.DataType = DATATYPE.VARIABLE_NUMERIC
        Me.cmbQRSize.DataType = DATATYPE.VARIABLE_NUMERIC
        Me.cmbQRModel.DataType = DATATYPE.VARIABLE_NUMERIC
        Me.cmbQREccLevel.DataType = DATATYPE.VARIABLE_NUMERIC
        Me.cmbMicroQRSize.DataType = DATATYPE.VARIABLE_NUMERIC
        Me.cmbMicroQREccLevel.DataType = DATATYPE.VARIABLE_NUMERIC

        ' 数値入力関連のプロパティ
        Me.numCodeLength.StopChangeEvent = False
        ' Change events on the numeric inputs resume only after all values are in place.
        Me.valMagnify.StopChangeEvent = False

        ' 画像の再描画を行う
        Me.imgMain.Refresh()
    End Sub

#End Region

#Region "イベントハンドラ"

    '------------------------------------------       
    ' 最大8文字列
    ' [swxxx] 文字列テキスト変更処理
    '------------------------------------------       
    Private Sub skbResultCompString_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles skbResultCompString.ValueChanged
        ' スキャンパラメータの設定
        Me.listIndex.Items(indexNo).SubItems(1).Text = Me.skbResultCompString.TextString
        ' The edited text goes to both the visible row and UnitDataS under the same key, so
        ' RefreshList will show it again later. indexNo is whatever row
        ' listIndex_SelectedIndexChanged last recorded.
        UnitDataS("compString" & indexNo.ToString("00")) = Me.skbResultCompString.TextString
        ' Focus is given before selecting so that, if the row was not already selected,
        ' listIndex_SelectedIndexChanged passes its Focused check. It then reloads the text box
        ' from the row just updated, which holds the same text.
        Me.listIndex.Focus()
        Me.listIndex.Items(indexNo).Selected = True
    End Sub

#End Region


    ''' <summary>
    ''' Each combo is cleared and refilled from GetText keys, and an item's position is the number
    ''' stored for it. For example, cmbCodeColor entries 0, 1 and 2 are the code_color values loaded
    ''' in detailDataLoad. Reordering or inserting items changes what stored numbers mean.
    ''' </summary>
    Private Sub InitComboBox()

        '----------------------------------
        ' [基本設定]
        '----------------------------------
        With cmbSpeedMode
            .Items.Clear()
            .BeginUpdate()
            ' Two entries, matching the speedmode values 0 and 1 that detailDataLoad assigns as
            ' the index.
            .Items.Add(GetText("SpeedMode0"))      ' 標準
            .Items.Add(GetText("SpeedMode1"))      ' 高速
            .EndUpdate()
        End With

        With cmbDispColor
            .Items.Clear()
            .BeginUpdate()
            .Items.Add(GetText("DispColor0"))      ' 自動
            .Items.Add(GetText("DispColor1"))      ' 赤
            .Items.Add(GetText("DispColor2"))      ' 緑
            .Items.Add(GetText("DispColor3"))      ' 青
            .Items.Add(GetText("DispColor4"))      ' グレースケール
            .EndUpdate()
        End With


        '-----------------------------------------
        ' [読取り設定]
        '-----------------------------------------

        With cmbCodeColor
            .Items.Clear()
            .BeginUpdate()
            ' Three entries for code_color 0 to 2.
            .Items.Add(GetText("autoColor"))
            .Items.Add(GetText("blackColor"))
            .Items.Add(GetText("whiteColor"))
            .EndUpdate()
        End With

        With cmbMirrorImage
            .Items.Clear()
            .BeginUpdate()
            ' Three entries for mirrorimage 0 to 2.
            .Items.Add(GetText("mirror0"))
            .Items.Add(GetText("mirror1"))
            .Items.Add(GetText("mirror2"))
            .EndUpdate()
        End With

        With cmbDMShape
            .Items.Clear()
            .BeginUpdate()
            ' Entry order must match cmbDMShape_SelectedValueChanged, which treats index 0 as
            ' auto, 1 as square and 2 as rectangle.
            .Items.Add(GetText("auto"))
            .Items.Add(GetText("square"))
            .Items.Add(GetText("rectangle"))
            .EndUpdate()
        End With

        With cmbDMSizeSquare
            .Items.Clear()
            .BeginUpdate()
            ' Seventeen entries, indexes 0 to 16, which is the range dm_squSize is loaded into.
            .Items.Add(GetText("square0"))
            .Items.Add(GetText("square1"))
            .Items.Add(GetText("square2"))
            .Items.Add(GetText("square3"))
            .Items.Add(GetText("square4"))
            .Items.Add(GetText("square5"))
            .Items.Add(GetText("square6"))
            .Items.Add(GetText("square7"))
            .Items.Add(GetText("square8"))
            .Items.Add(GetText("square9"))
            .Items.Add(GetText("square10"))
            .Items.Add(GetText("square11"))
            .Items.Add(GetText("square12"))
            .Items.Add(GetText("square13"))
            .Items.Add(GetText("square14"))
            .Items.Add(GetText("square15"))
            .Items.Add(GetText("square16"))
            .EndUpdate()
        End With

        With cmbDMSizeRectangle
            .Items.Clear()
            .BeginUpdate()
            ' Seven entries, indexes 0 to 6, the range used for dm_recSize.
            .Items.Add(GetText("rectangle0"))
            .Items.Add(GetText("rectangle1"))
            .Items.Add(GetText("rectangle2"))
            .Items.Add(GetText("rectangle3"))
            .Items.Add(GetText("rectangle4"))
            .Items.Add(GetText("rectangle5"))
            .Items.Add(GetText("rectangle6"))
            .EndUpdate()
        End With

        With cmbQRShape
            .Items.Clear()
            .BeginUpdate()
            .Items.Add(GetText("QRShape0"))
            .Items.Add(GetText("QRShape1"))
            .EndUpdate()
        End With

        With cmbQRSize
            .Items.Clear()
            .BeginUpdate()
            ' Eleven entries so that qr_size values 0 to 10 are valid indexes.
            .Items.Add(GetText("sizeQ0"))
            .Items.Add(GetText("sizeQ1"))
            .Items.Add(GetText("sizeQ2"))
            .Items.Add(GetText("sizeQ3"))
            .Items.Add(GetText("sizeQ4"))
            .Items.Add(GetText("sizeQ5"))
            .Items.Add(GetText("sizeQ6"))
            .Items.Add(GetText("sizeQ7"))
            .Items.Add(GetText("sizeQ8"))
            .Items.Add(GetText("sizeQ9"))
            .Items.Add(GetText("sizeQ10"))
            .EndUpdate()
        End With

        With cmbQRModel
            .Items.Clear()
            .BeginUpdate()
            .Items.Add(GetText("QRModel0"))
            .Items.Add(GetText("QRModel1"))
            .Items.Add(GetText("QRModel2"))
            .EndUpdate()
        End With

        With cmbQREccLevel
            .Items.Clear()
            .BeginUpdate()
            ' Five entries for qr_ecclevel 0 to 4.
            .Items.Add(GetText("QREccLevel0"))
            .Items.Add(GetText("QREccLevel1"))
            .Items.Add(GetText("QREccLevel2"))
            .Items.Add(GetText("QREccLevel3"))
            .Items.Add(GetText("QREccLevel4"))
            .EndUpdate()
        End With

        With cmbMicroQRSize
            .Items.Clear()
            .BeginUpdate()
            ' Five entries for microqr_size 0 to 4.
            .Items.Add(GetText("sizeMircroQR0"))
            .Items.Add(GetText("sizeMircroQR1"))
            .Items.Add(GetText("sizeMircroQR2"))
            .Items.Add(GetText("sizeMircroQR3"))
            .Items.Add(GetText("sizeMircroQR4"))
            .EndUpdate()
        End With

        With cmbMicroQREccLevel
            .Items.Clear()
            .BeginUpdate()
            ' Four entries for microqr_ecclevel 0 to 3.
            .Items.Add(GetText("MircroQREccLevel0"))
            .Items.Add(GetText("MircroQREccLevel1"))
            .Items.Add(GetText("MircroQREccLevel2"))
            .Items.Add(GetText("MircroQREccLevel3"))
            .EndUpdate()
        End With

        '-----------------------------------------
        ' [通信設定]
        '-----------------------------------------
        With cmbRsHeader
            .Items.Clear()
            .BeginUpdate()
            .Items.Add(GetText("RsHeader0"))         ' 0
            .Items.Add(GetText("RsHeader1"))         ' 1
            .Items.Add(GetText("RsHeader2"))         ' 2
            .EndUpdate()
        End With

        With cmbRsFooter
            .Items.Clear()
            .BeginUpdate()
            .Items.Add(GetText("RsFooter0"))          ' 0
            .Items.Add(GetText("RsFooter1"))          ' 1
            .Items.Add(GetText("RsFooter2"))          ' 2
            .Items.Add(GetText("RsFooter3"))          ' 3
            .EndUpdate()
        End With

        With Me.cmbCharLength
            .Items.Clear()
            .BeginUpdate()
            ' The index of this combo drives countCharFlag: the first entry gives 1 and the second
            ' gives 2.
            .Items.Add(GetText("CharLength0"))  ' 〜
            .Items.Add(GetText("CharLength1"))      ' ＝
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Each known code type maps to one fixed on/off pattern for the four groups. The common group
    ''' is on for every type except PDF417 and MicroPDF, and at most one type-specific group is on
    ''' at a time. An index matching none of the constants, such as -1, leaves all groups unchanged.
    ''' </summary>
    Private Sub ChgCodeTypeOtherCtrlSetting()
        If Me.cmbCodeType.SelectedIndex = indexAuto Then
            Me.grpCommon2.Enabled = True
            Me.grpDataMatrix.Enabled = False
            Me.grpQRCode.Enabled = False
            Me.grpMicroQR.Enabled = False

        ElseIf Me.cmbCodeType.SelectedIndex = indexDM Then
            Me.grpCommon2.Enabled = True
            Me.grpDataMatrix.Enabled = True
            Me.grpQRCode.Enabled = False
            Me.grpMicroQR.Enabled = False

        ElseIf Me.cmbCodeType.SelectedIndex = indexQR Then
            Me.grpCommon2.Enabled = True
            Me.grpDataMatrix.Enabled = False
            Me.grpQRCode.Enabled = True
            Me.grpMicroQR.Enabled = False

        ElseIf Me.cmbCodeType.SelectedIndex = indexMicroQR Then
            Me.grpCommon2.Enabled = True
            Me.grpDataMatrix.Enabled = False
            Me.grpQRCode.Enabled = False
            Me.grpMicroQR.Enabled = True

        ElseIf Me.cmbCodeType.SelectedIndex = indexPDF417 Then
            Me.grpCommon2.Enabled = False
            Me.grpDataMatrix.Enabled = False
            Me.grpQRCode.Enabled = False
            Me.grpMicroQR.Enabled = False

        ElseIf Me.cmbCodeType.SelectedIndex = indexMicroPDF Then
            Me.grpCommon2.Enabled = False
            Me.grpDataMatrix.Enabled = False
            Me.grpQRCode.Enabled = False
            Me.grpMicroQR.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Only Enabled follows the checkbox. The number in numCodeLength is kept, so unchecking brings
    ''' back the previous value.
    ''' </summary>
    Private Sub chkCodeLengthAuto_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCodeLengthAuto.CheckStateChanged
        If Me.chkCodeLengthAuto.Checked Then
            Me.numCodeLength.Enabled = False
        Else
            Me.numCodeLength.Enabled = True
        End If
    End Sub

    Private Sub chkCharOutput_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCharOutput.CheckStateChanged
        ' All three output groups follow this one checkbox together.
        If Me.chkCharOutput.Checked Then
            Me.grpCommunicationOutput.Enabled = True
            Me.grpReadCharOutput.Enabled = True
            Me.grpErrorOutput.Enabled = True
        Else
            Me.grpCommunicationOutput.Enabled = False
            Me.grpReadCharOutput.Enabled = False
            Me.grpErrorOutput.Enabled = False
        End If
    End Sub

    Private Sub chkOutCharIOFlag_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutCharIOFlag.CheckStateChanged
        ' The range list is enabled only when both this flag and chkOutputRangeSpecify are
        ' checked. Re-checking the flag therefore restores the list's state from the inner
        ' checkbox instead of always enabling it.
        If Me.chkOutCharIOFlag.Checked Then
            Me.chkOutputRangeSpecify.Enabled = True

            If Me.chkOutputRangeSpecify.Checked Then
                Me.lbxOutputRangeSpecify.Enabled = True
            Else
                Me.lbxOutputRangeSpecify.Enabled = False
            End If
        Else
            Me.chkOutputRangeSpecify.Enabled = False
            Me.lbxOutputRangeSpecify.Enabled = False
        End If
    End Sub
    Private Sub chkOutputRangeSpecify_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutputRangeSpecify.CheckStateChanged
        ' This handler looks only at its own checkbox. While chkOutCharIOFlag is off this box is
        ' disabled, so a user can toggle it only while the outer flag is on.
        If Me.chkOutputRangeSpecify.Checked Then
            Me.lbxOutputRangeSpecify.Enabled = True
        Else
            Me.lbxOutputRangeSpecify.Enabled = False

        End If
    End Sub
    Private Sub chkCharLength_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCharLength.CheckStateChanged
        If Me.chkCharLength.Checked Then
            Me.cmbCharLength.Enabled = True

            ' The flag is 0 when the checkbox is off. When it is on, the flag is 1 for the first
            ' entry or no selection (-1), and SelectedIndex + 1 otherwise, so the second entry
            ' gives 2.
            If Me.cmbCharLength.SelectedIndex <= 0 Then
                Me.UnitDataN("countCharFlag") = 1
            Else
                Me.UnitDataN("countCharFlag") = Me.cmbCharLength.SelectedIndex + 1
            End If
        Else
            Me.cmbCharLength.Enabled = False
            Me.UnitDataN("countCharFlag") = 0
        End If

    End Sub
    Private Sub cmbCharLength_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCharLength.SelectedValueChanged
        ' Applies the same index-to-flag mapping as chkCharLength_CheckStateChanged, and the two
        ' must be changed together. Unlike that handler, it does not look at chkCharLength.
        If Me.cmbCharLength.SelectedIndex <= 0 Then
            Me.UnitDataN("countCharFlag") = 1
        Else
            Me.UnitDataN("countCharFlag") = Me.cmbCharLength.SelectedIndex + 1
        End If
    End Sub
    Private Sub chkErrorOut_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkErrorOut.CheckStateChanged
        If Me.chkErrorOut.Checked Then
            Me.skbErrorMessage.Enabled = True
        Else
            Me.skbErrorMessage.Enabled = False
        End If
        ' データバインド関連の設定
        Dim imbErrorMessage As FZ_CustomControl.ImageButton
        ' The second child of skbErrorMessage is cast to ImageButton. CType throws
        ' InvalidCastException if that child is of another type. Its binding to "errorMessage" as
        ' a string is set again on every toggle, whichever way the box changed.
        imbErrorMessage = CType(Me.skbErrorMessage.Controls(1), FZ_CustomControl.ImageButton)
        imbErrorMessage.DataIdent = "errorMessage"
        imbErrorMessage.DataType = DATATYPE.VARIABLE_STRING
    End Sub
    '－－－－－－－－－－－－－－－ 描画領域設定ボタンクリク処理 －－－－－－－－－－－－－－－
    '＊＊概説＊＊
    '　描画領域設定ボタンを押してから、任意領域を設定し、それを認識領域とする処理

    '＊＊代入値の説明なし＊＊


    '＊＊変更履歴＊＊
    '[swxxx]
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    '------------------------------------------
    ' 描画領域設定処理イベント関連の定義
    '   FigureRegionSetting_FigureChanged
    '------------------------------------------
    Private Sub figureRegionSetting_FigureChanged(ByVal sender As Object, ByVal e As EventArgs) Handles figureRegionSetting.FigureChanged
        ' On every figure change, passes index 0, the drawing control and the localized Message1
        ' text to CheckFigureRegister.
        CheckFigureRegister(0, figureRegionSetting, GetText("Message1"))
    End Sub
End Class
