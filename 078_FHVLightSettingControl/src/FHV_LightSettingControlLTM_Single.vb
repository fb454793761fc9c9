' Provides a panel for adjusting the gain of a four-part light: one list row per channel, and a
' slider that edits either the selected row or all rows at once. InitControl must run first to
' attach the parent form and build the part outlines. DataLoad then reads the light model, the
' gain range and the stored hex gain string from the parent form's unit data, and fills the list.
' Each edit goes from the list through SaveLightGain back to the parent form, and
' UpdatePatternDiagramAll redraws each part as lit or grey from the gain arrays. The
' internalLightAlwaysLight flag selects which of two gain sets, normal or always-on, every read
' and write uses.
Imports FZ_CustomControl
Imports System.Text

Public Class FHV_LightSettingControlLTM_Single
    Inherits System.Windows.Forms.UserControl

    Const NUMBEROFPART As Integer = 4      '部品数
    Const NUMBEROFCHANNEL As Integer = 4      'チャンネル数
    Const NUMBEROFDIVISION As Integer = 4    '分割数
    Const MAXINTENSITY As Integer = 127     '輝度の最大値
    Const INITIALINTENSITY As Integer = 64       '輝度の初期値
    Const PARTOFNUMBER As Integer = 1        '充電パターン数
    Const DIAGRAMINTERVAL As Integer = 6       '照明パターン間隔
    Const DIAGRAMLONGSIDE As Integer = 52      '照明パターン1長辺
    Const DIAGRAMSHORTSIDE As Integer = 10     '照明パターン短辺
    Const DIAGRAMX As Integer = 1            '照明パターン開始点X
    Const DIAGRAMY As Integer = 1            '照明パターン開始点Y
    Const DIAGRAMNUMBEROFPOINT As Integer = 4   '頂点数
    ''' <summary>
    ''' Becomes True only once DataLoad finds a connected light; until then the list and slider
    ''' handlers return at once.
    ''' </summary>
    Private bInit As Boolean = False
    ''' <summary>
    ''' Suffix appended to every unit data key. It is empty when DataLoad is called with hdrFlg, so
    ''' the unsuffixed keys are used.
    ''' </summary>
    Private strCameraNo As String = ""
    Private iSelectPattern As Integer = -1
    ''' <summary>
    ''' Row currently shown in the slider. It starts at 0 to match the row UpdateList focuses and
    ''' selects.
    ''' </summary>
    Private iSelectPart As Integer = 0

    ''' <summary>
    ''' Set by InitControl; every method reads and writes its settings through this form's UnitDataS
    ''' and UnitDataN, so it must be set before DataLoad or any handler runs.
    ''' </summary>
    Private parentForm As ProcItemForm.ProcItemForm = Nothing
    Private selectImageIndexTable As New System.Collections.Hashtable

    Private Sub lstLightSetting_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstLightSetting.SelectedIndexChanged
        If lstLightSetting.Items.Count = 0 Or bInit = False Then Return

        Try
            '選択されているCHの情報を表示
            Dim sel As Integer = lstLightSetting.FocusedItem.Index
            Dim ch As Integer = CInt(lstLightSetting.Items(sel).SubItems.Item(0).Text)
            ' Reselecting the row already shown leaves the slider untouched.
            If iSelectPart = sel Then
                Return
            End If

            iSelectPart = sel
            Me.gpnAdjSet.TitleText = "CH " & lstLightSetting.Items(sel).SubItems.Item(0).Text
            ' Column 2 holds the gain text, so the slider shows the stored gain of the newly
            ' selected row.
            sldPartsValue.Measurement = Val(lstLightSetting.Items(sel).SubItems.Item(2).Text)
        Catch ex As Exception

        End Try
    End Sub
    Private loading As Boolean = False

    Private Sub sldPartsValue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldPartsValue.ValueChanged
        If lstLightSetting.Items.Count = 0 Or bInit = False Then Return
        Try
            '選択中のパーツのSliderSetが変わった時の処理
            If chbBulkDimming.Checked = False Then
                '一括チェックOFF
                lstLightSetting.Focus()
                '現在選択されているチャンネルを知る
                Dim idx As Integer = lstLightSetting.FocusedItem.Index
                ' The list row is updated first because SaveLightGain builds the stored string
                ' from this column, not from the arrays.
                lstLightSetting.Items(idx).SubItems(2).Text = sldPartsValue.Measurement.ToString
                '常時点灯、通常光量の選択によってデータの保存先を変更
                alwaysLightCheck = parentForm.UnitDataN("internalLightAlwaysLight" + strCameraNo)
                ' The mode flag is re-read from the parent form on each change, so the value lands
                ' in the gain set of the current mode.
                If (alwaysLightCheck = 1) Then
                    '常時点灯
                    lightAlwaysGainArray(idx) = CInt(sldPartsValue.Measurement)
                Else
                    lightGainArray(idx) = CInt(sldPartsValue.Measurement)
                End If
                ' Redraw so a part switches between lit and grey as its gain moves to or from
                ' zero.
                UpdatePatternDiagramAll()
            Else
                '一括チェックON
                For idx As Integer = 0 To 3
                    lstLightSetting.Items(idx).SubItems(2).Text = sldPartsValue.Measurement.ToString
                    alwaysLightCheck = parentForm.UnitDataN("internalLightAlwaysLight" + strCameraNo)
                    If (alwaysLightCheck = 1) Then
                        '常時点灯
                        lightAlwaysGainArray(idx) = CInt(sldPartsValue.Measurement)
                    Else
                        lightGainArray(idx) = CInt(sldPartsValue.Measurement)
                    End If
                Next
                UpdatePatternDiagramAll()
            End If
            ' Runs after both branches, so every slider change is written back to the parent form
            ' at once.
            SaveLightGain()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the parent form (before DataLoad), the list columns and the outline of the four parts:
    ''' trapezoids on the top, right, bottom and left sides of a square, DIAGRAMINTERVAL apart.
    ''' </summary>
    Public Sub InitControl(ByVal form As ProcItemForm.ProcItemForm)
        parentForm = form
        ' List columns: channel, part number, gain (UpdateList fills them in this order).
        lstLightSetting.Columns.Add("CH", 40)
        lstLightSetting.Columns.Add("No", 40)
        lstLightSetting.Columns.Add("Gain", 80)
        ' Side of the square the parts sit in: 52 + 2 * (10 + 6) = 84.
        Dim w As Integer = DIAGRAMLONGSIDE + 2 * (DIAGRAMSHORTSIDE + DIAGRAMINTERVAL)
        Dim i As Integer = DIAGRAMINTERVAL, s As Integer = DIAGRAMSHORTSIDE
        ' The top part as a trapezoid. With i = 6 and s = 10 its corners are (6,0), (78,0),
        ' (68,10), (16,10).
        Dim top() As Point = {New Point(i, 0), New Point(w - i, 0), New Point(w - i - s, s), New Point(i + s, s)}
        For p As Integer = 0 To NUMBEROFPART - 1
            ' Five vertices per part: j Mod 4 makes vertex 4 repeat vertex 0, so the polygon is
            ' closed.
            For j As Integer = 0 To DIAGRAMNUMBEROFPOINT
                Dim pt As Point = top(j Mod DIAGRAMNUMBEROFPOINT)
                ' Each part is the top one turned by a quarter turn more about the square's centre.
                For r As Integer = 1 To p
                    ' (x, y) becomes (w - y, x), which leaves the centre (42,42) fixed. For
                    ' example, (6,0) maps to (84,6), so the second part's outer edge lies on x =
                    ' 84.
                    pt = New Point(w - pt.Y, pt.X)
                Next
                ' Every point is shifted by DIAGRAMX and DIAGRAMY, placing the figure at 1..85 in
                ' the picture box.
                arrayLightingDiagramPoint(p, j) = New Point(DIAGRAMX + pt.X, DIAGRAMY + pt.Y)
            Next
        Next
    End Sub

    Public Sub DataLoad(ByVal cameraNo As Integer, Optional ByVal hdrFlg As Boolean = False)
        'コントロールのデータをカメラNoに設定する
        If hdrFlg Then
            ' In HDR mode the camera number is dropped and the unsuffixed keys are used.
            strCameraNo = ""
        Else
            strCameraNo = cameraNo.ToString()
        End If

        iSelectPattern = -1
        '常時点灯の有効設定
        Me.chbAlwaysLight.DataIdent = "internalLightAlwaysLight" + strCameraNo
        Dim str As String = parentForm.UnitDataS("internalLightAlwaysLightInfo" + strCameraNo)
        alwaysLightEnableArray = str.Split(",".ToCharArray)
        ' Field 3 of the always-on info decides whether the always-on checkbox can be used. When
        ' it is zero, the checkbox stays disabled and the slider's DataIdent is left unchanged
        ' here.
        If CDbl(alwaysLightEnableArray(3)) = 0 Then
            '使用不可
            Me.chbAlwaysLight.Enabled = False
        Else
            '使用可
            Me.chbAlwaysLight.Enabled = True
            alwaysLightCheck = parentForm.UnitDataN("internalLightAlwaysLight" + strCameraNo)
            If alwaysLightCheck = 1 Then
                Me.chbAlwaysLight.Checked = True
                ' The slider's data key follows the mode, so it points at whichever gain string is
                ' in use.
                sldPartsValue.DataIdent = "internalLightAlwaysLightGain" + strCameraNo
            Else
                Me.chbAlwaysLight.Checked = False
                sldPartsValue.DataIdent = "internalLightGain" + strCameraNo
            End If
        End If
        Dim iRet As Integer = 0
        Dim cpLightInfo() As String
        Dim strLightInfo As String = parentForm.UnitDataS("internalLightModelInfo" + strCameraNo)
        If strLightInfo <> "" Then
            cpLightInfo = strLightInfo.Split(",".ToCharArray)
            ' A non-empty first field of the model info counts as a connected light; its text is
            ' the model name the diagram compares against.
            If cpLightInfo(0) <> "" Then
                '照明が接続されている
                '画像コントロール、リストコントロール等、必要なもの以外のコントロールを非表示にする
                Me.picImage.Visible = True
                Me.lstLightSetting.Visible = True
                Me.lblNotConnected.Visible = False
                Me.gpnAdjSet.Visible = True
                Me.grpAlwaysLight.Visible = True
                lightTypeName = cpLightInfo(0)
                part = NUMBEROFPART 'パーツ数
                chNum = NUMBEROFCHANNEL 'チャンネル数
                partOfCh = PARTOFNUMBER 'ch当たりのパーツ数

                parentForm.UnitDataN("lightEnabledChannel" + strCameraNo) = 15
                Dim strGains As String = ""
                strLightInfo = parentForm.UnitDataS("internalLightGainInfo" + strCameraNo)
                If strLightInfo <> "" Then
                    cpLightInfo = strLightInfo.Split(",".ToCharArray)
                    ' Gain info fields: 1 and 2 are the slider minimum and maximum, and a field 3
                    ' of "0" disables editing.
                    If cpLightInfo(3) <> "0" Then
                        '照明接続されているので
                        lstLightSetting.Enabled = True
                        sldPartsValue.Enabled = True
                        sldPartsValue.MinValue = CInt(cpLightInfo(1))
                        sldPartsValue.MaxValue = CInt(cpLightInfo(2))
                        '常時点灯
                        alwaysLightCheck = parentForm.UnitDataN("internalLightAlwaysLight" + strCameraNo)
                        If (alwaysLightCheck = 1) Then
                            strGains = parentForm.UnitDataS("internalLightAlwaysLightGain" + strCameraNo)
                        Else
                            strGains = parentForm.UnitDataS("internalLightGain" + strCameraNo)
                        End If
                        ' A width of -2 lets the ListView size the Gain column to fit its header.
                        lstLightSetting.Columns(2).Width = -2
                    Else
                        lstLightSetting.Enabled = False
                        sldPartsValue.Enabled = False
                    End If
                Else
                    lstLightSetting.Enabled = False
                    sldPartsValue.Enabled = False
                End If
                ' When gain info is missing or disabled, strGains stays empty. UpdateList then
                ' clears the list and its parse fails inside its own Try, leaving no rows, so the
                ' handlers' Count check ignores later events.
                UpdateList(strGains, chNum, partOfCh)
                UpdatePatternDiagramAll()
                ' Set only on the connected path.
                bInit = True
            Else
                '非接続
                Me.picImage.Visible = False
                Me.lstLightSetting.Visible = False
                Me.lblNotConnected.Visible = True
                Me.gpnAdjSet.Visible = False
                Me.grpAlwaysLight.Visible = False

            End If
        Else
            '非接続
            Me.picImage.Visible = False
            Me.lstLightSetting.Visible = False
            Me.lblNotConnected.Visible = True
            Me.gpnAdjSet.Visible = False
            Me.grpAlwaysLight.Visible = False
        End If
    End Sub

    Private lightTypeName As String = ""
    Private part As Integer
    Private chNum As Integer
    Private partOfCh As Integer
    Private lightEnabledChannelMax As Integer = 0
    ''' <summary>
    ''' Normal-mode gain per part, indexed like the list rows. The diagram reads it to choose lit or
    ''' grey, and UpdateList and the slider handler keep it in step with the list.
    ''' </summary>
    Private lightGainArray(4) As Integer
    ''' <summary>
    ''' Always-on gain per part, kept the same way as lightGainArray but used when the always-on
    ''' flag is 1.
    ''' </summary>
    Private lightAlwaysGainArray(4) As Integer

    ''' <summary>
    ''' Part outlines built by InitControl: first index is the part 0..3, second is the vertex 0..4.
    ''' </summary>
    Private arrayLightingDiagramPoint(4, 4) As Point
    ''' <summary>
    ''' Per-part flag read by the diagram. Zero gives a thin grey outline; any other value gives a
    ''' thick black one.
    ''' </summary>
    Private arrayLightingTargetPart() As Byte = New Byte(3) {0, 0, 0, 0}
    Private switch_f As Integer = 0

    ''' <summary>
    ''' Comma-separated fields of internalLightAlwaysLightInfo, as split by DataLoad.
    ''' </summary>
    Private alwaysLightEnableArray() As String
    ''' <summary>
    ''' Cached copy of the always-on flag, re-read from the parent form before each use.
    ''' </summary>
    Private alwaysLightCheck As Integer

    ''' <summary>
    ''' PictureBoxにPatternを描く
    ''' </summary>
    ''' <remarks>
    ''' PictureBox更新のため
    ''' </remarks>
    Private Sub UpdatePatternDiagramAll()
        ' The picture is redrawn from scratch into a new bitmap sized to the picture box on every
        ' call.
        Dim cnvAll As New Bitmap(Me.picImage.Width, Me.picImage.Height)
        Using gPattern As Graphics = Graphics.FromImage(cnvAll)
            Dim penParts As Pen = New Pen(Color.FromArgb(120, 120, 120), 1)
            Dim penTarget As Pen = New Pen(Color.Black, 4)
            Dim penLight As Pen = New Pen(Color.Orange, 7)

            Dim sbrLed As New SolidBrush(Color.Red)
            Dim sbrLedW As New SolidBrush(Color.White)

            Dim sbrParts As New SolidBrush(Color.FromArgb(130, 130, 130))
            Dim sbrTarget As New SolidBrush(Color.Black)

            '本来の照明パターンを描く
            Dim parts As String = parentForm.UnitDataS("internalLightModelInfo" + strCameraNo)
            Dim partsInfo() As String
            If Not parts = "" Then
                partsInfo = parts.Split(",".ToCharArray)
                If partsInfo(0) <> "" Then
                    ' The model name is refreshed here, so a model change is picked up on the next
                    ' redraw.
                    lightTypeName = partsInfo(0)
                End If
                '照明パターンをセットする
                For partsCount As Integer = 0 To 3 'パーツ数
                    Dim points(DIAGRAMNUMBEROFPOINT) As Point
                    For point As Integer = 0 To DIAGRAMNUMBEROFPOINT
                        points(point) = arrayLightingDiagramPoint(partsCount, point)
                    Next
                    '常時点灯
                    alwaysLightCheck = parentForm.UnitDataN("internalLightAlwaysLight" + strCameraNo)
                    If (alwaysLightCheck = 1) Then

                        ' A part with non-zero gain is drawn in the model's style. For "FHV-LTM-R"
                        ' it is a red fill, for "FHV-LTM-W" a white fill, and for "FHV-LTM-IR" a
                        ' 7-pixel orange outline; any other model name draws nothing for a lit
                        ' part.
                        If lightAlwaysGainArray(partsCount) <> 0 Then
                            If partsInfo(0) = "FHV-LTM-R" Then
                                gPattern.FillPolygon(sbrLed, points)
                            End If
                            '白色照明
                            If partsInfo(0) = "FHV-LTM-W" Then
                                gPattern.FillPolygon(sbrLedW, points)
                            End If
                            '赤外線照明
                            If partsInfo(0) = "FHV-LTM-IR" Then
                                gPattern.DrawPolygon(penLight, points)
                            End If
                        Else
                            ' A gain of zero fills the part grey, whatever the model.
                            gPattern.FillPolygon(sbrParts, points)
                        End If

                    Else
                        If lightGainArray(partsCount) <> 0 Then
                            If partsInfo(0) = "FHV-LTM-R" Then
                                gPattern.FillPolygon(sbrLed, points)
                            End If
                            '白色照明
                            If partsInfo(0) = "FHV-LTM-W" Then
                                gPattern.FillPolygon(sbrLedW, points)
                            End If
                            '赤外線照明
                            If partsInfo(0) = "FHV-LTM-IR" Then
                                gPattern.DrawPolygon(penLight, points)
                            End If
                        Else
                            gPattern.FillPolygon(sbrParts, points)
                        End If
                    End If
                Next
            End If

            '黒いライン、ターゲットパーツの描画
            For partsCount As Integer = 0 To 3
                Dim points(DIAGRAMNUMBEROFPOINT) As Point
                For Point As Integer = 0 To DIAGRAMNUMBEROFPOINT
                    points(Point) = arrayLightingDiagramPoint(partsCount, Point)
                Next
                ' Outlines are drawn after the fills so each part's border stays visible on top of
                ' its colour.
                If arrayLightingTargetPart(partsCount) = 0 Then
                    'パーツに線を描く
                    gPattern.DrawPolygon(penParts, points)
                Else
                    'ターゲットパーツを描画
                    gPattern.DrawPolygon(penTarget, points)
                End If
            Next

            ' The previous bitmap is disposed before it is replaced, so repeated redraws do not
            ' keep old images alive.
            If Me.picImage.Image IsNot Nothing Then
                Me.picImage.Image.Dispose()
            End If

            Me.picImage.Image = cnvAll
            penParts.Dispose()
            penTarget.Dispose()
            penLight.Dispose()
            sbrLed.Dispose()
            sbrParts.Dispose()
            sbrLedW.Dispose()
            sbrTarget.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Pads to at least two hex digits. For example, 10 gives "0A" and 127 gives "7F".
    ''' </summary>
    Protected Function HexStr(ByVal val As Integer) As String
        'HEX STRING XXを返す関数
        Dim s As String
        '---
        s = Hex(val)
        If Len(s) = 1 Then s = "0" & s
        HexStr = s
    End Function
    ''' <summary>
    ''' UpdateList
    ''' </summary>
    Private Sub UpdateList(ByVal listString As String, ByVal maxChNum As Integer, ByVal maxPartsNum As Integer)
        Try
            Dim v As System.Windows.Forms.ListView.ListViewItemCollection = Me.lstLightSetting.Items
            Dim lvis As System.Windows.Forms.ListViewItem
            ' The list is rebuilt from the string each time, so the rows always mirror the mode's
            ' stored gains.
            v.Clear()
            For ch As Integer = 0 To maxChNum - 1
                For parts As Integer = 0 To maxPartsNum - 1
                    'ListViewにデータを設定する
                    Dim Value As Integer
                    ' Each row reads two hex characters at offset 2 * row. For example, "7F40000A"
                    ' gives 127, 64, 0 and 10 for rows 0 to 3.
                    Value = System.Convert.ToInt32(listString.Substring((parts + ch * maxPartsNum) * 2, 2), 16)
                    ' Values are clamped to the slider range from the gain info. With a range of
                    ' 0..100, "7F" is stored as 100.
                    If (Value < Me.sldPartsValue.MinValue) Then Value = CInt(Me.sldPartsValue.MinValue)
                    If (Value > Me.sldPartsValue.MaxValue) Then Value = CInt(Me.sldPartsValue.MaxValue)
                    '常時点灯
                    alwaysLightCheck = parentForm.UnitDataN("internalLightAlwaysLight" + strCameraNo)
                    If (alwaysLightCheck = 1) Then
                        ' With one part per channel, the row index equals ch, so the arrays are
                        ' indexed by channel.
                        lightAlwaysGainArray(ch) = Value
                    Else
                        lightGainArray(ch) = Value
                    End If
                    lvis = New System.Windows.Forms.ListViewItem
                    ' A new item's own text is subitem 0, so these two adds become subitem 1 (No)
                    ' and subitem 2 (Gain), the column the other methods read.
                    lvis.SubItems.Add((parts + ch * maxPartsNum).ToString)
                    lvis.SubItems.Add(Value.ToString)
                    v.Add(lvis)
                    v.Item(parts + ch * maxPartsNum).SubItems(0).Text = CStr(ch)
                    ' LoadEnabledChannel returns True for every channel, so every row gets a white
                    ' background.
                    If LoadEnabledChannel(ch) Then
                        v.Item(parts + ch * maxPartsNum).BackColor = Color.White
                    Else
                        v.Item(parts + ch * maxPartsNum).BackColor = Color.LightGray
                    End If
                Next
            Next
            ' Focusing row 0 gives the slider handler a FocusedItem to read.
            lstLightSetting.Items(0).Focused = True
            lstLightSetting.Items(0).Selected = True
            lstLightSetting.Focus()
            gpnAdjSet.TitleText = "CH " & lstLightSetting.Items(0).SubItems.Item(0).Text
            sldPartsValue.Measurement = Val(lstLightSetting.Items(0).SubItems.Item(2).Text)
            'データの更新
            SaveLightGain()
            lstLightSetting.Items(0).Selected = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SaveLightGain
    ''' listの値をparentFormに伝えるようのAPIを載せる
    ''' </summary>
    Private Sub SaveLightGain()
        Dim count As Integer
        Dim PartNum As Integer
        Dim strSaveString As String
        PartNum = NUMBEROFPART
        strSaveString = ""
        ' Always 8 byte pairs: the four list gains followed by four "00". For example, gains 127,
        ' 64, 0, 10 give "7F40000A00000000".
        For count = 0 To 7
            If count < PartNum Then
                strSaveString = strSaveString & HexStr(CInt(Me.lstLightSetting.Items(count).SubItems(2).Text()))
            Else
                strSaveString = strSaveString & "00"
            End If
        Next count
        'データの更新
        '常時点灯
        alwaysLightCheck = parentForm.UnitDataN("internalLightAlwaysLight" + strCameraNo)
        ' Only a flag of 0 writes the normal key; any other value writes the always-on key.
        If alwaysLightCheck = 0 Then
            parentForm.UnitDataS("internalLightGain" + strCameraNo) = strSaveString
        Else
            parentForm.UnitDataS("internalLightAlwaysLightGain" + strCameraNo) = strSaveString
        End If
    End Sub

    Private Function LoadEnabledChannel(ByVal ch As Integer) As Boolean
        Return True
    End Function

    Private Sub chbAlwaysLight_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAlwaysLight.CheckStateChanged
        ' The checkbox state is stored first, so the flag read on the next line already reflects
        ' the new state.
        IsAlwaysLight = Me.chbAlwaysLight.Checked
        alwaysLightCheck = parentForm.UnitDataN("internalLightAlwaysLight" + strCameraNo)
        If (alwaysLightCheck = 1) Then
            'check on
            Dim strGains As String = ""
            strGains = parentForm.UnitDataS("internalLightAlwaysLightGain" + strCameraNo)
            sldPartsValue.DataIdent = "internalLightAlwaysLightGain" + strCameraNo
            ' The list is reloaded from the other mode's stored string, so the normal and
            ' always-on gains stay separate.
            UpdateList(strGains, chNum, partOfCh)
            UpdatePatternDiagramAll()
        Else
            'check off
            Dim strGains As String = ""
            sldPartsValue.DataIdent = "internalLightGain" + strCameraNo
            alwaysLightCheck = parentForm.UnitDataN("internalLightAlwaysLight" + strCameraNo)
            If alwaysLightCheck = 1 Then
                strGains = parentForm.UnitDataS("internalLightAlwaysLightGain" + strCameraNo)
            Else
                strGains = parentForm.UnitDataS("internalLightGain" + strCameraNo)
            End If
            UpdateList(strGains, chNum, partOfCh)
            UpdatePatternDiagramAll()
        End If
    End Sub
    ''' <summary>
    ''' Maps the always-on flag in unit data to a Boolean: only 1 reads as True, and True is stored
    ''' as 1, False as 0.
    ''' </summary>
    Private Property IsAlwaysLight() As Boolean
        Get
            Dim value As Integer
            value = parentForm.UnitDataN("internalLightAlwaysLight" + strCameraNo)
            If (value = 1) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Dim v As Integer
            If (value = True) Then
                v = 1
            Else
                v = 0
            End If
            parentForm.UnitDataN("internalLightAlwaysLight" + strCameraNo) = v
        End Set
    End Property
End Class
