Imports FZ_FormBase

Partial Public Class Intervention_UI

    ''' <summary>
    ''' Values returned by TargetPosition for the four endpoint radio buttons; LoadSettingData,
    ''' stdPosition_ValueChanged and imgMain_MouseUp compare against them to choose which line
    ''' endpoint pair is shown or written.
    ''' </summary>
    Private TARGET_POSITION_LINE0_START As Integer = 0
    Private TARGET_POSITION_LINE0_END As Integer = 1
    Private TARGET_POSITION_LINE1_START As Integer = 2
    Private TARGET_POSITION_LINE1_END As Integer = 3

    ''' <summary>
    ''' Filled from the text resource by LoadMassageData; textNotSet and textSet become the list's
    ''' status column, and the three error texts are shown by RefreshDispSetting for guide-image
    ''' error codes 1, 2 and 3.
    ''' </summary>
    Private textNotSet As String = ""
    Private textSet As String = ""
    Private textFormatError As String = ""
    Private textMemoryError As String = ""
    Private textNotSetImage As String = ""
    ''' <summary>
    ''' Starts as the measure type, so until FormType is assigned, UnitNo and every data helper use
    ''' the global-data store with the "FPS_" prefix.
    ''' </summary>
    Private m_formType As Integer = FORM_TYPE_MEASURE
    ''' <summary>
    ''' Only FORM_TYPE_NOMEASURE is tested anywhere; any other FormType value, FORM_TYPE_MEASURE
    ''' included, takes the global-data branch.
    ''' </summary>
    Public Shared FORM_TYPE_NOMEASURE As Integer = 0
    Public Shared FORM_TYPE_MEASURE As Integer = 1
    ''' <summary>
    ''' Must be set before the form loads, because Load reads UnitNo and DataNum, and both branch on
    ''' this value.
    ''' </summary>
    Public Property [FormType]() As Integer
        Get
            Return m_formType
        End Get
        Set(ByVal value As Integer)
            m_formType = value
        End Set
    End Property
    ''' <summary>変更動作を無視するフラグ</summary>
    Private m_stopChangeEvent As Boolean = False

    ''' <summary>
    ''' Re-entrancy guard shared by all handlers: each handler returns at once while it is true, and
    ''' each routine that changes controls in code sets it first and clears it afterwards.
    ''' </summary>
    Public Property [StopChangeEvent]() As Boolean
        Get
            Return m_stopChangeEvent
        End Get
        Set(ByVal value As Boolean)
            m_stopChangeEvent = value
        End Set
    End Property


    ''' <summary>ユニット番号</summary>
    Private m_unitNo As Integer = -1

    ''' <summary>
    ''' In no-measure mode this returns the value stored by the setter (default -1); otherwise it
    ''' reads the "FPS_unitNo" global text on every call, so "3" gives 3 and empty or non-numeric
    ''' text gives -1.
    ''' </summary>
    Public Property [UnitNo]() As Integer
        Get
            If Me.FormType = Me.FORM_TYPE_NOMEASURE Then
                Return m_unitNo
            Else
                Dim text As String = ""
                FZ_FormBase.FZ_FormBase.GetGlobalData("FPS_unitNo", text)
                Dim no As Integer = 0
                If Integer.TryParse(text, no) Then
                    Return no
                End If
                Return -1
            End If
        End Get
        Set(ByVal value As Integer)
            ' Assignments are ignored in measure mode, where the unit number always comes from
            ' global data.
            If Me.FormType = Me.FORM_TYPE_NOMEASURE Then
                m_unitNo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' 選択座標データIndex取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property [IndexPositionDataList]() As Integer
        Get
            ' Zero-based row position of the first selected item; this indexes m_status, not the
            ' data store, and falls back to row 0 when nothing is selected.
            If lstPositionData.SelectedIndices.Count <> 0 Then
                Return lstPositionData.SelectedIndices.Item(0)
            Else
                Return 0
            End If
        End Get
    End Property

    ReadOnly Property NoPositionDataList() As Integer
        Get
            ' Parses the first column, which InitPositionDataList fills with the data entry
            ' number, so this is the number used to build data keys. Example: DataNum 4 with entry
            ' 1 not listed gives rows "0", "2", "3"; selecting the second row gives row position 1
            ' but entry number 2. With no selection it returns entry 0.
            If lstPositionData.SelectedIndices.Count <> 0 Then
                Return Integer.Parse(lstPositionData.Items(lstPositionData.SelectedIndices.Item(0)).SubItems(0).Text)
            Else
                Return 0
            End If
        End Get
    End Property

    ReadOnly Property DataNum() As Integer
        Get
            ' Read without an index; a failed or empty read gives 0, which leaves every loop over
            ' the entries empty.
            Return GetDataInteger("dataNum")
        End Get
    End Property

    ''' <summary>
    ''' One status per listed row, in row order, indexed by row position rather than entry number; 0
    ''' means not set and any other value means set. Every entry starts at 0 each time the form
    ''' loads, since statuses are never read from the data store.
    ''' </summary>
    Private m_status As New List(Of Integer)
    Public Property [Status](Optional ByVal index As Integer = -1) As Integer
        Get
            ' An index of -1 means the selected row; the List indexer throws for any index outside
            ' 0 to Count-1, including row 0 when no entry is listed.
            If index <> -1 Then
                Return m_status(index)
            Else
                Return m_status(Me.IndexPositionDataList)
            End If
        End Get
        Set(ByVal value As Integer)
            If index <> -1 Then
                m_status(index) = value
            Else
                m_status(Me.IndexPositionDataList) = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' An explicit index here is an entry number, as passed by InitPositionDataList; the default
    ''' uses the selected row's entry number.
    ''' </summary>
    ReadOnly Property Comment(Optional ByVal index As Integer = -1) As String
        Get
            If index <> -1 Then
                Return GetDataString("comment", index)
            Else
                Return GetDataString("comment", NoPositionDataList)
            End If
        End Get
    End Property

    ''' <summary>
    ''' 座標設定種類
    ''' </summary>
    ''' <value>0：画像指定 / 1：直線交点算出</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property PosSettingType(Optional ByVal index As Integer = -1) As Integer
        Get
            ' Per the summary, 0 is image point setting and 1 is line intersection; a value
            ' matching neither leaves LoadSettingData and the edit handlers doing nothing
            ' type-specific.
            If index <> -1 Then
                Return GetDataInteger("posSettingType", index)
            Else
                Return GetDataInteger("posSettingType", NoPositionDataList)
            End If
        End Get
    End Property

    ''' <summary>
    ''' ガイド画像設定
    ''' </summary>
    ''' <value>0：設定なし / 1：ガイド画像設定あり</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property ImageGuideSetting(Optional ByVal index As Integer = -1) As Integer
        Get
            ' When this is 0, RefreshDispSetting hides the whole display-setting group for the
            ' entry.
            If index <> -1 Then
                Return GetDataInteger("imageGuideSetting", index)
            Else
                Return GetDataInteger("imageGuideSetting", NoPositionDataList)
            End If
        End Get
    End Property

    ''' <summary>
    ''' 補正座標X
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [ForcePositionX](Optional ByVal index As Integer = -1) As Double
        Get
            ' The key is the identifier plus the four-digit entry number: entry 5 reads
            ' "forcePositionX0005" from unit data, or "FPS_forcePositionX0005" from global data in
            ' measure mode.
            If index <> -1 Then
                Return GetDataDouble("forcePositionX", index)
            Else
                Return GetDataDouble("forcePositionX", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Double)
            If index <> -1 Then
                SetDataDouble("forcePositionX", value, index)
            Else
                SetDataDouble("forcePositionX", value, NoPositionDataList)
            End If
        End Set
    End Property

    ''' <summary>
    ''' 補正座標Y
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [ForcePositionY](Optional ByVal index As Integer = -1) As Double
        Get
            ' Written together with ForcePositionX by the image click, the numeric control, and
            ' the intersection update button.
            If index <> -1 Then
                Return GetDataDouble("forcePositionY", index)
            Else
                Return GetDataDouble("forcePositionY", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Double)
            If index <> -1 Then
                SetDataDouble("forcePositionY", value, index)
            Else
                SetDataDouble("forcePositionY", value, NoPositionDataList)
            End If
        End Set
    End Property

    ''' <summary>
    ''' ガイド画像表示(計測時)
    ''' </summary>
    ''' <value>0：表示しない / 1：表示</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [ImageGuideDisplay](Optional ByVal index As Integer = -1) As Integer
        Get
            ' Stored under "imageGuideDisplayM" as 1 or 0 by the guide checkbox handler, and read
            ' back by RefreshDispSetting to set the checkbox.
            If index <> -1 Then
                Return GetDataInteger("imageGuideDisplayM", index)
            Else
                Return GetDataInteger("imageGuideDisplayM", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Integer)
            If index <> -1 Then
                SetDataInteger("imageGuideDisplayM", value, index)
            Else
                SetDataInteger("imageGuideDisplayM", value, NoPositionDataList)
            End If
        End Set
    End Property

    ''' <summary>
    ''' ガイド画像読込エラー
    ''' </summary>
    ''' <value>0:エラーなし / 1:フォーマットエラー / 2:領域エラー / 3:未登録エラー</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property ImageGuideError(Optional ByVal index As Integer = -1) As Integer
        Get
            ' RefreshDispSetting turns 1, 2 and 3 into the format, memory and not-set texts and
            ' disables the display group; any other value counts as no error.
            If index <> -1 Then
                Return GetDataInteger("checkImageGuideM", index)
            Else
                Return GetDataInteger("checkImageGuideM", NoPositionDataList)
            End If
        End Get
    End Property

#Region "ガイド画像のマクロデータ"
    ''' <summary>
    ''' 透過率(%)(計測時)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [Transmittance](Optional ByVal index As Integer = -1) As Integer
        Get
            ' Written from sldTransmittance for the selected entry and read back into the slider
            ' by RefreshDispSetting.
            If index <> -1 Then
                Return GetDataInteger("transmittanceM", index)
            Else
                Return GetDataInteger("transmittanceM", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Integer)
            If index <> -1 Then
                SetDataInteger("transmittanceM", value, index)
            Else
                SetDataInteger("transmittanceM", value, NoPositionDataList)
            End If
        End Set
    End Property

    ''' <summary>
    ''' 回転角度(計測時)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [Angle](Optional ByVal index As Integer = -1) As Double
        Get
            ' Written from sldAngle for the selected entry and read back into the slider by
            ' RefreshDispSetting.
            If index <> -1 Then
                Return GetDataDouble("angleM", index)
            Else
                Return GetDataDouble("angleM", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Double)
            If index <> -1 Then
                SetDataDouble("angleM", value, index)
            Else
                SetDataDouble("angleM", value, NoPositionDataList)
            End If
        End Set
    End Property
#End Region

    ''' <summary>
    ''' 交点座標X
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [CrossX](Optional ByVal index As Integer = -1) As Double
        Get
            ' No code here computes the intersection; the form only displays the stored value
            ' after an endpoint changes, and btnUpdate copies it into the forced position.
            If index <> -1 Then
                Return GetDataDouble("crossPositionX", index)
            Else
                Return GetDataDouble("crossPositionX", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Double)
            If index <> -1 Then
                SetDataDouble("crossPositionX", value, index)
            Else
                SetDataDouble("crossPositionX", value, NoPositionDataList)
            End If
        End Set
    End Property


    ''' <summary>
    ''' 交点座標Y
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [CrossY](Optional ByVal index As Integer = -1) As Double
        Get
            If index <> -1 Then
                Return GetDataDouble("crossPositionY", index)
            Else
                Return GetDataDouble("crossPositionY", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Double)
            If index <> -1 Then
                SetDataDouble("crossPositionY", value, index)
            Else
                SetDataDouble("crossPositionY", value, NoPositionDataList)
            End If
        End Set
    End Property


    ''' <summary>
    ''' 直線0始点X
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [Line0StartX](Optional ByVal index As Integer = -1) As Double
        Get
            ' One of the eight stored endpoint coordinates of the two lines; TargetPosition
            ' decides which X/Y pair the numeric control and image clicks edit.
            If index <> -1 Then
                Return GetDataDouble("line0StartX", index)
            Else
                Return GetDataDouble("line0StartX", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Double)
            If index <> -1 Then
                SetDataDouble("line0StartX", value, index)
            Else
                SetDataDouble("line0StartX", value, NoPositionDataList)
            End If
        End Set
    End Property

    ''' <summary>
    ''' 直線0始点Y
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [Line0StartY](Optional ByVal index As Integer = -1) As Double
        Get
            If index <> -1 Then
                Return GetDataDouble("line0StartY", index)
            Else
                Return GetDataDouble("line0StartY", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Double)
            If index <> -1 Then
                SetDataDouble("line0StartY", value, index)
            Else
                SetDataDouble("line0StartY", value, NoPositionDataList)
            End If
        End Set
    End Property

    ''' <summary>
    ''' 直線0終点X
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [Line0EndX](Optional ByVal index As Integer = -1) As Double
        Get
            If index <> -1 Then
                Return GetDataDouble("line0EndX", index)
            Else
                Return GetDataDouble("line0EndX", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Double)
            If index <> -1 Then
                SetDataDouble("line0EndX", value, index)
            Else
                SetDataDouble("line0EndX", value, NoPositionDataList)
            End If
        End Set
    End Property


    ''' <summary>
    ''' 直線0終点Y
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [Line0EndY](Optional ByVal index As Integer = -1) As Double
        Get
            If index <> -1 Then
                Return GetDataDouble("line0EndY", index)
            Else
                Return GetDataDouble("line0EndY", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Double)
            If index <> -1 Then
                SetDataDouble("line0EndY", value, index)
            Else
                SetDataDouble("line0EndY", value, NoPositionDataList)
            End If
        End Set
    End Property


    ''' <summary>
    ''' 直線1始点X
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [Line1StartX](Optional ByVal index As Integer = -1) As Double
        Get
            If index <> -1 Then
                Return GetDataDouble("line1StartX", index)
            Else
                Return GetDataDouble("line1StartX", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Double)
            If index <> -1 Then
                SetDataDouble("line1StartX", value, index)
            Else
                SetDataDouble("line1StartX", value, NoPositionDataList)
            End If
        End Set
    End Property

    ''' <summary>
    ''' 直線1始点Y
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [Line1StartY](Optional ByVal index As Integer = -1) As Double
        Get
            If index <> -1 Then
                Return GetDataDouble("line1StartY", index)
            Else
                Return GetDataDouble("line1StartY", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Double)
            If index <> -1 Then
                SetDataDouble("line1StartY", value, index)
            Else
                SetDataDouble("line1StartY", value, NoPositionDataList)
            End If
        End Set
    End Property

    ''' <summary>
    ''' 直線1終点X
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [Line1EndX](Optional ByVal index As Integer = -1) As Double
        Get
            If index <> -1 Then
                Return GetDataDouble("line1EndX", index)
            Else
                Return GetDataDouble("line1EndX", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Double)
            If index <> -1 Then
                SetDataDouble("line1EndX", value, index)
            Else
                SetDataDouble("line1EndX", value, NoPositionDataList)
            End If
        End Set
    End Property


    ''' <summary>
    ''' 直線1終点Y
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [Line1EndY](Optional ByVal index As Integer = -1) As Double
        Get
            If index <> -1 Then
                Return GetDataDouble("line1EndY", index)
            Else
                Return GetDataDouble("line1EndY", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Double)
            If index <> -1 Then
                SetDataDouble("line1EndY", value, index)
            Else
                SetDataDouble("line1EndY", value, NoPositionDataList)
            End If
        End Set
    End Property


    ''' <summary>
    ''' 強制座標設定_Load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PositionSettingForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' OSがWindowsCEか
        If System.Environment.OSVersion.Platform = PlatformID.WinCE Then
            ' Windows CE
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            ' On Windows CE the form has no border; on other platforms it gets a fixed single
            ' border.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If

        ' ユニット番号をセット
        imgMain.unitNo = Me.UnitNo

        ' イメージウィンドウをセット
        stdPosition.ImageWindow = imgMain

        ' メッセージデータ読込
        LoadMassageData()

        ' タブスイッチボタンにTabControlをセット
        tsbNormal.TabControl = tcNormal

        ' statusのリスト作成
        For i As Integer = 0 To DataNum - 1
            ' The same filter appears in InitPositionDataList, RefreshPositionDataList and
            ' RefreshCloseButton, so m_status has exactly one entry per list row. Or evaluates
            ' both flags, and they are Doubles compared with 0. Example: DataNum 3 with enable
            ' flags 1,0,1 and required flags 1,1,1 gives two statuses and rows for entries 0 and
            ' 2.
            If (Me.EnableFlag(i) = 0) Or (Me.SettingRequiredFlag(i) = 0) Then
                Continue For
            Else
                ' Each listed entry starts as not set; m_status has to exist before
                ' InitPositionDataList reads it for the status column.
                m_status.Add(0)
            End If
        Next

        ' データリストViewの初期化
        InitPositionDataList()

        ' データリストViewの再表示
        RefreshPositionDataList()

        ' 設定ダイアログ初期表示読込
        LoadSettingData()

        ' 確定ボタンの更新
        RefreshCloseButton()

    End Sub

    ''' <summary>
    ''' 設定データの読込
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadSettingData()
        ' 読込中フラグON
        If Me.StopChangeEvent Then Exit Sub
        ' If another update already holds the flag, this routine does nothing at all, which is why
        ' the list selection handler clears the flag before calling it.
        Me.StopChangeEvent = True
        ' Branches on the selected entry's setting type, read with NoPositionDataList, so the data
        ' number rather than the row position decides which controls appear.
        If Me.PosSettingType = 0 Then
            ' 座標設定形式 “画像指定” の時

            ' 直線関連を非表示
            rdoLine0StartPoint.Visible = False
            ' In image mode the endpoint radio buttons are hidden, but the line display-setting
            ' button stays visible in both modes.
            rdoLine0EndPoint.Visible = False
            rdoLine1StartPoint.Visible = False
            rdoLine1EndPoint.Visible = False
            btnLineDisplaySetting.Visible = True

            ' 座標指定
            stdPosition.DataIdentPosX = ""
            stdPosition.DataIdentPosY = ""
            ' Assigned while StopChangeEvent is true, so the ValueChanged event this may raise
            ' returns without writing the value back.
            stdPosition.PositionX = Me.ForcePositionX
            stdPosition.PositionY = Me.ForcePositionY

            ' 交点座標
            lblCrossPointX.Visible = False
            lblCrossPointY.Visible = False
            lblCrossPointValueX.Visible = False
            lblCrossPointValueY.Visible = False
            ' The cross-point labels and the intersection update button only appear in line mode.
            btnUpdate.Visible = False

            ' 表示設定
            RefreshDispSetting()

            ' 画像ウィンドウの番号を変更
            imgMain.subNo = (NoPositionDataList + 1) * 100000

        ElseIf Me.PosSettingType = 1 Then
            ' 座標設定形式 “直線交点算出” の時

            ' 直線関連を表示
            rdoLine0StartPoint.Visible = True
            rdoLine0EndPoint.Visible = True
            rdoLine1StartPoint.Visible = True
            rdoLine1EndPoint.Visible = True
            btnLineDisplaySetting.Visible = True

            ' As in image mode, both identifiers are cleared before the selected endpoint's
            ' coordinates are loaded.
            stdPosition.DataIdentPosX = ""
            stdPosition.DataIdentPosY = ""
            ' 座標指定
            If Me.TargetPosition = TARGET_POSITION_LINE0_START Then
                ' 直線0始点選択時
                stdPosition.PositionX = Line0StartX
                stdPosition.PositionY = Line0StartY
            ElseIf Me.TargetPosition = TARGET_POSITION_LINE0_END Then
                ' 直線0終点選択時
                stdPosition.PositionX = Line0EndX
                stdPosition.PositionY = Line0EndY
            ElseIf Me.TargetPosition = TARGET_POSITION_LINE1_START Then
                ' 直線1始点選択時
                stdPosition.PositionX = Line1StartX
                stdPosition.PositionY = Line1StartY
            ElseIf Me.TargetPosition = TARGET_POSITION_LINE1_END Then
                ' 直線1終点選択時
                stdPosition.PositionX = Line1EndX
                stdPosition.PositionY = Line1EndY
            End If

            ' 交点座標
            lblCrossPointValueX.Text = Me.CrossX.ToString("0.000000")
            lblCrossPointValueY.Text = Me.CrossY.ToString("0.000000")
            lblCrossPointX.Visible = True
            lblCrossPointY.Visible = True
            lblCrossPointValueX.Visible = True
            lblCrossPointValueY.Visible = True
            ' btnUpdate copies the crossing point into the forced position and marks the entry
            ' set, which is the only way a line-mode entry becomes set.
            btnUpdate.Visible = True

            ' 表示設定
            grpDispSetting.Visible = False

            ' 画像ウィンドウの番号を変更
            Dim line0subNo As Integer = ((NoPositionDataList + 1) * 100000) + 1
            imgMain.subNo = line0subNo
        End If

        ' 画像を再表示
        imgMain.Refresh()

        ' Displays the entry number, not the row position.
        lblNoValue.Text = NoPositionDataList.ToString()

        ' 読込中フラグOFF
        Me.StopChangeEvent = False
    End Sub

    ''' <summary>
    ''' メッセージデータの読込
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadMassageData()
        ' Every GetText call below reads from this handle, which is released only after the last
        ' cached text is read.
        Dim textPtr As IntPtr = OpenTextData("Intervention", 0)

        ' ソフトタイトル読込
        If (GetOperatingMode() <> OperatingMode.CONTROLLER) Then
            Me.Text = GetText(textPtr, "FormTitle")
        Else
            ' In controller mode the line number is appended, so a core number of 2 gives the
            ' title followed by " (Line2)".
            Me.Text = GetText(textPtr, "FormTitle") + " (Line" + GetCoreRANo().ToString() + ")"
        End If

        tabPositionSetting.Text = GetText(textPtr, "PositionSetting")
        grpTargetSetting.TitleText = GetText(textPtr, "TargetSetting")

        With lstPositionData
            .View = View.Details
            ' Column order is relied on elsewhere: SubItems(0) holds the entry number parsed by
            ' NoPositionDataList, SubItems(1) the status text, SubItems(2) the comment. Widths are
            ' 40, 80 and 195 pixels.
            .Columns.Add(GetText(textPtr, "lstItemNo"), 40, HorizontalAlignment.Left)
            .Columns.Add(GetText(textPtr, "lstItemStatus"), 80, HorizontalAlignment.Left)
            .Columns.Add(GetText(textPtr, "lstItemComment"), 195, HorizontalAlignment.Left)
            .FullRowSelect = True
        End With

        lblNo.Text = GetText(textPtr, "No")
        rdoLine0StartPoint.Text = GetText(textPtr, "Line0StartPoint")
        rdoLine0EndPoint.Text = GetText(textPtr, "Line0EndPoint")
        rdoLine1StartPoint.Text = GetText(textPtr, "Line1StartPoint")
        rdoLine1EndPoint.Text = GetText(textPtr, "Line1EndPoint")
        btnLineDisplaySetting.Text = GetText(textPtr, "LineDisplaySetting")
        lblPositionXY.Text = GetText(textPtr, "PositionXY")
        lblCrossPointX.Text = GetText(textPtr, "CrossPointX")
        lblCrossPointY.Text = GetText(textPtr, "CrossPointY")
        btnUpdate.Text = GetText(textPtr, "Update")
        grpDispSetting.TitleText = GetText(textPtr, "DispSetting")
        chkDisplayImageGuide.Text = GetText(textPtr, "DisplayImageGuide")
        lblImageGuideError.Text = ""
        sldTransmittance.Title = GetText(textPtr, "Transmittance")
        sldAngle.Title = GetText(textPtr, "Angle")
        btnClose.Text = GetText(textPtr, "OK")

        ' Cached because the list and error label need these texts after the text handle is
        ' closed.
        textNotSet = GetText(textPtr, "Notset")
        textSet = GetText(textPtr, "Set")
        textFormatError = GetText(textPtr, "FormatError")
        textMemoryError = GetText(textPtr, "MemoryError")
        textNotSetImage = GetText(textPtr, "NotSetImage")

        ' Releases the handle from OpenTextData; textPtr is not used after this.
        CloseTextData(textPtr)
    End Sub

    ''' <summary>
    ''' 確定ボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Values are already written to the data store as each change is made, so closing performs
        ' no further save.
        Me.Close()
    End Sub

    ''' <summary>
    ''' リスト選択変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstPositionData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPositionData.SelectedIndexChanged

        ' プロパティが読込中なら終了
        If Me.StopChangeEvent Then Exit Sub

        '読込中フラグオン
        Me.StopChangeEvent = True

        ' The label shows the newly selected entry number; if the selection was cleared, this and
        ' the load below fall back to entry 0 and row 0.
        lblNoValue.Text = NoPositionDataList.ToString()

        Dim i As Integer = 0
        ' Rows are recoloured by hand so the selected row stays highlighted with white text on
        ' RGB(51,153,255).
        For i = 0 To lstPositionData.Items.Count() - 1
            If (i = Me.IndexPositionDataList) Then
                lstPositionData.Items(i).ForeColor = System.Drawing.Color.White
                lstPositionData.Items(i).BackColor = System.Drawing.Color.FromArgb(51, 153, 255)
            Else
                lstPositionData.Items(i).ForeColor = System.Drawing.Color.Black
                lstPositionData.Items(i).BackColor = System.Drawing.Color.White
            End If
        Next i

        '読込中フラグオフ
        Me.StopChangeEvent = False

        ' Called only after the flag is cleared, because LoadSettingData returns at once while
        ' StopChangeEvent is set.
        LoadSettingData()

    End Sub

    ''' <summary>
    ''' ガイド画像表示チェック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkDisplayImageGuide_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDisplayImageGuide.CheckStateChanged
        ' プロパティが読込中なら終了
        If Me.StopChangeEvent Then Exit Sub

        Me.StopChangeEvent = True

        ' Stores 1 or 0 for the selected entry and enables the sliders and error label only while
        ' the guide is shown. When RefreshDispSetting sets the checkbox, the flag is already set,
        ' so this handler returns.
        If chkDisplayImageGuide.Checked Then
            ' ガイド画像を表示する場合
            ImageGuideDisplay = 1
            sldTransmittance.Enabled = True
            sldAngle.Enabled = True
            lblImageGuideError.Visible = True
        Else
            ' ガイド画像を表示しない場合
            ImageGuideDisplay = 0
            sldTransmittance.Enabled = False
            sldAngle.Enabled = False
            lblImageGuideError.Visible = False
        End If

        ' 画像を再表示
        imgMain.Refresh()

        Me.StopChangeEvent = False
    End Sub

    ''' <summary>
    ''' 透過率変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sldTransmittance_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldTransmittance.ValueChanged
        ' プロパティが読込中なら終了
        If Me.StopChangeEvent Then Exit Sub

        ' プロパティ読込中フラグオン
        Me.StopChangeEvent = True

        ' The slider's value is stored for the selected entry before the image is redrawn; setting
        ' Measurement from RefreshDispSetting does not reach here because the flag is set then.
        Transmittance = sldTransmittance.Measurement

        ' 画像を再表示
        imgMain.Refresh()

        Me.StopChangeEvent = False
    End Sub

    ''' <summary>
    ''' 回転角度変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sldAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldAngle.ValueChanged
        ' プロパティが読込中なら終了
        If Me.StopChangeEvent Then Exit Sub
        Me.StopChangeEvent = True

        ' Stores the slider's angle for the selected entry, then redraws the image.
        Angle = sldAngle.Measurement

        ' 画像を再表示
        imgMain.Refresh()

        Me.StopChangeEvent = False
    End Sub

    ''' <summary>
    ''' 設定対象データのRadio選択状態
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property TargetPosition() As Integer
        Get
            If rdoLine0StartPoint.Checked = True Then
                Return TARGET_POSITION_LINE0_START
            ElseIf rdoLine0EndPoint.Checked = True Then
                Return TARGET_POSITION_LINE0_END
            ElseIf rdoLine1StartPoint.Checked = True Then
                Return TARGET_POSITION_LINE1_START
            ElseIf rdoLine1EndPoint.Checked = True Then
                Return TARGET_POSITION_LINE1_END
            End If
        End Get
    End Property

    ''' <summary>
    ''' 座標設定コントロール内容変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub stdPosition_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles stdPosition.ValueChanged
        ' プロパティが読込中なら終了
        If Me.StopChangeEvent Then Exit Sub

        ' プロパティ読込中フラグオン
        Me.StopChangeEvent = True

        ' Branches on the selected entry's type: image mode writes the forced position and marks
        ' the row set, while line mode writes only the chosen endpoint.
        If Me.PosSettingType = 0 Then

            ' 画像指定の場合
            ForcePositionX = stdPosition.PositionX
            ' Status here indexes the selected row, while the coordinates are keyed by the
            ' selected entry number.
            ForcePositionY = stdPosition.PositionY

            ' Statusを完了に設定
            Me.Status = 1

        ElseIf Me.PosSettingType = 1 Then
            ' 直線描画の場合

            If Me.TargetPosition = TARGET_POSITION_LINE0_START Then
                ' 直線0始点選択時
                Line0StartX = stdPosition.PositionX
                ' Only the endpoint chosen by the radio buttons is written; the other three keep
                ' their stored values.
                Line0StartY = stdPosition.PositionY
            ElseIf Me.TargetPosition = TARGET_POSITION_LINE0_END Then
                ' 直線0終点選択時
                Line0EndX = stdPosition.PositionX
                Line0EndY = stdPosition.PositionY
            ElseIf Me.TargetPosition = TARGET_POSITION_LINE1_START Then
                ' 直線1始点選択時
                Line1StartX = stdPosition.PositionX
                Line1StartY = stdPosition.PositionY
            ElseIf Me.TargetPosition = TARGET_POSITION_LINE1_END Then
                ' 直線1終点選択時
                Line1EndX = stdPosition.PositionX
                Line1EndY = stdPosition.PositionY
            End If

            ' 交点座標
            lblCrossPointValueX.Text = Me.CrossX.ToString("0.000000")
            ' In line mode the row status is unchanged; the stored crossing point is displayed as
            ' it is, without being recalculated here.
            lblCrossPointValueY.Text = Me.CrossY.ToString("0.000000")

        End If

        ' 画像を再表示
        imgMain.Refresh()

        ' The flag is cleared first because RefreshPositionDataList returns without doing anything
        ' while it is set.
        Me.StopChangeEvent = False
        ' Refreshes the status column so a row just marked set shows textSet.
        RefreshPositionDataList()

        '確定ボタンの更新
        RefreshCloseButton()
    End Sub

    ''' <summary>
    ''' MouseUp(画像)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp
        ' プロパティが読込中なら終了
        If Me.StopChangeEvent Then Exit Sub

        ' With no listed entries, a click does nothing, so Status is never indexed into an empty
        ' list.
        If lstPositionData.Items.Count() = 0 Then Exit Sub

        ' プロパティ読込中フラグオン
        Me.StopChangeEvent = True

        ' Converts the click position through imgMain.GetLawPoint; Point has integer coordinates,
        ' so clicked positions are stored as whole numbers.
        Dim location As System.Drawing.Point = imgMain.GetLawPoint(e.X, e.Y)

        If Me.PosSettingType = 0 Then
            ' 画像指定の場合
            ForcePositionX = location.X
            ForcePositionY = location.Y

            ' Mirrors the stored point into the numeric control while the flag is set, so its
            ' ValueChanged handler does not write it again.
            stdPosition.PositionX = ForcePositionX
            stdPosition.PositionY = ForcePositionY

            ' Statusを完了に設定
            Me.Status = 1

        ElseIf Me.PosSettingType = 1 Then
            ' 直線描画の場合

            If Me.TargetPosition = TARGET_POSITION_LINE0_START Then
                ' 直線0始点選択時
                Line0StartX = location.X
                Line0StartY = location.Y
                stdPosition.PositionX = Line0StartX
                stdPosition.PositionY = Line0StartY
            ElseIf Me.TargetPosition = TARGET_POSITION_LINE0_END Then
                ' 直線0終点選択時
                Line0EndX = location.X
                Line0EndY = location.Y
                stdPosition.PositionX = Line0EndX
                stdPosition.PositionY = Line0EndY
            ElseIf Me.TargetPosition = TARGET_POSITION_LINE1_START Then
                ' 直線1始点選択時
                Line1StartX = location.X
                Line1StartY = location.Y
                stdPosition.PositionX = Line1StartX
                stdPosition.PositionY = Line1StartY
            ElseIf Me.TargetPosition = TARGET_POSITION_LINE1_END Then
                ' 直線1終点選択時
                Line1EndX = location.X
                Line1EndY = location.Y
                stdPosition.PositionX = Line1EndX
                stdPosition.PositionY = Line1EndY
            End If

            ' 交点座標
            lblCrossPointValueX.Text = Me.CrossX.ToString("0.000000")
            ' Line-mode clicks update one endpoint and the displayed crossing point but leave the
            ' row status as it was.
            lblCrossPointValueY.Text = Me.CrossY.ToString("0.000000")
        End If

        ' 画像を再表示
        imgMain.Refresh()

        Me.StopChangeEvent = False
        RefreshPositionDataList()

        '確定ボタンの更新
        RefreshCloseButton()
    End Sub

    ''' <summary>
    ''' 確定ボタンの更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshCloseButton()
        ' status_index advances only for listed entries, keeping it aligned with m_status while n
        ' walks every entry number.
        Dim status_index As Integer = 0
        For n As Integer = 0 To DataNum - 1
            If (Me.EnableFlag(n) = 0) Or (Me.SettingRequiredFlag(n) = 0) Then
                Continue For
            End If

            ' Returns at the first unset row and leaves the button unchanged; nothing here
            ' disables it. Example: statuses 1,0 return on the second row, while 1,1 fall through
            ' and enable it.
            If Me.Status(status_index) = 0 Then
                Return
            End If
            status_index += 1
        Next
        ' Reached only when every listed row has a nonzero status, or when no entry is listed.
        btnClose.Enabled = True
    End Sub

    ''' <summary>
    ''' 表示設定画面の再計算
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshDispSetting()
        ' Uses the selected entry; with guide setting 0, the whole group is hidden and none of its
        ' controls are updated.
        If Me.ImageGuideSetting = 0 Then
            ' ImageGuideSetting = 0の場合( 画像ガイド設定なし )表示設定コントロールグループ無効
            grpDispSetting.Visible = False
        Else
            grpDispSetting.Visible = True
            ' Error codes 1 to 3 show their text and disable the group; any other value clears the
            ' label and enables it.
            If Me.ImageGuideError = 1 Then
                lblImageGuideError.Text = textFormatError
                grpDispSetting.Enabled = False
            ElseIf Me.ImageGuideError = 2 Then
                lblImageGuideError.Text = textMemoryError
                grpDispSetting.Enabled = False
            ElseIf Me.ImageGuideError = 3 Then
                lblImageGuideError.Text = textNotSetImage
                grpDispSetting.Enabled = False
            Else
                lblImageGuideError.Text = ""
                grpDispSetting.Enabled = True
            End If

            ' 表示設定コントロールグループ有効時表示処理
            chkDisplayImageGuide.Checked = (Me.ImageGuideDisplay <> 0)
            ' Mirrors the checkbox handler's enabling rules, because the flag stops that handler
            ' when the checkbox is set from code.
            If chkDisplayImageGuide.Checked Then
                ' ガイド画像表示選択時
                sldTransmittance.Enabled = True
                sldAngle.Enabled = True
                lblImageGuideError.Visible = True
            Else
                ' ガイド画像非表示選択時
                sldTransmittance.Enabled = False
                sldAngle.Enabled = False
                lblImageGuideError.Visible = False
            End If
            ' Called from LoadSettingData while the flag is set, so the sliders' ValueChanged
            ' handlers do not write these values back.
            sldTransmittance.Measurement = Me.Transmittance
            sldAngle.Measurement = Me.Angle
        End If
    End Sub

    ''' <summary>
    ''' 有効フラグ
    ''' </summary>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property [EnableFlag](Optional ByVal index As Integer = -1) As Double
        Get
            ' Read as Double and compared with 0 by the list filters; a failed read gives 0, so
            ' that entry is not listed.
            If index <> -1 Then
                Return GetDataDouble("enableFlag", index)
            Else
                Return GetDataDouble("enableFlag", NoPositionDataList)
            End If
        End Get
    End Property


    ''' <summary>
    ''' 設定要否フラグ
    ''' </summary>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property [SettingRequiredFlag](Optional ByVal index As Integer = -1) As Double
        Get
            ' Together with EnableFlag, this decides whether an entry gets a row and a status
            ' slot; both must be nonzero.
            If index <> -1 Then
                Return GetDataDouble("settingRequiredFlag", index)
            Else
                Return GetDataDouble("settingRequiredFlag", NoPositionDataList)
            End If
        End Get
    End Property

    ''' <summary>
    ''' 計測時色R
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [ColorR](Optional ByVal index As Integer = -1) As Integer
        Get
            ' The colour and line width are handed to DisplaySettingFrom and written back only
            ' when that dialog returns OK.
            If index <> -1 Then
                Return GetDataInteger("colorRM", index)
            Else
                Return GetDataInteger("colorRM", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Integer)
            If index <> -1 Then
                SetDataInteger("colorRM", value, index)
            Else
                SetDataInteger("colorRM", value, NoPositionDataList)
            End If
        End Set
    End Property

    ''' <summary>
    ''' 計測時色G
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [ColorG](Optional ByVal index As Integer = -1) As Integer
        Get
            If index <> -1 Then
                Return GetDataInteger("colorGM", index)
            Else
                Return GetDataInteger("colorGM", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Integer)
            If index <> -1 Then
                SetDataInteger("colorGM", value, index)
            Else
                SetDataInteger("colorGM", value, NoPositionDataList)
            End If
        End Set
    End Property


    ''' <summary>
    ''' 計測時色B
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [ColorB](Optional ByVal index As Integer = -1) As Integer
        Get
            If index <> -1 Then
                Return GetDataInteger("colorBM", index)
            Else
                Return GetDataInteger("colorBM", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Integer)
            If index <> -1 Then
                SetDataInteger("colorBM", value, index)
            Else
                SetDataInteger("colorBM", value, NoPositionDataList)
            End If
        End Set
    End Property

    ''' <summary>
    ''' 線幅(計測時)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property [LineWidth](Optional ByVal index As Integer = -1) As Integer
        Get
            ' Stored under "lineWidthM" for the selected entry, alongside the three colour
            ' components.
            If index <> -1 Then
                Return GetDataInteger("lineWidthM", index)
            Else
                Return GetDataInteger("lineWidthM", NoPositionDataList)
            End If
        End Get
        Set(ByVal value As Integer)
            If index <> -1 Then
                SetDataInteger("lineWidthM", value, index)
            Else
                SetDataInteger("lineWidthM", value, NoPositionDataList)
            End If
        End Set
    End Property

    ''' <summary>
    ''' データリストView初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitPositionDataList()

        ' プロパティが読込中なら終了
        If Me.StopChangeEvent Then Exit Sub

        ' プロパティ読込中フラグオン
        Me.StopChangeEvent = True

        Dim n As Integer
        Dim lvi As System.Windows.Forms.ListViewItem

        With lstPositionData
            .BeginUpdate()

            ' Rebuilds every row; the loop below adds rows in the same entry order as Load used
            ' for m_status.
            .Items.Clear()

            Dim status_index As Integer = 0
            For n = 0 To DataNum - 1
                If (Me.EnableFlag(n) = 0) Or (Me.SettingRequiredFlag(n) = 0) Then
                    Continue For
                End If

                lvi = New System.Windows.Forms.ListViewItem()
                .Items.Add(lvi)

                ' status_index equals the position of the row just added, so this sets the new
                ' row's text to its entry number.
                .Items(status_index).Text = CStr(n)
                ' Reads the status by row position, so m_status must already hold one entry per
                ' listed row.
                If Me.Status(status_index) = 0 Then
                    lvi.SubItems.Add(textNotSet)
                Else
                    lvi.SubItems.Add(textSet)
                End If
                ' The comment is looked up by entry number and passed through GetLanguageString
                ' before display.
                lvi.SubItems.Add(GetLanguageString(Me.Comment(n)))
                status_index += 1
            Next n

            ' 先頭行を選択
            If .Items.Count > 0 Then
                ' Selecting row 0 raises SelectedIndexChanged while the flag is still set, so that
                ' handler returns; that is why Load refreshes the list and calls LoadSettingData
                ' itself afterwards.
                .Items(0).Selected = True
                .Items(0).Focused = True
                .EnsureVisible(0)
            End If

            Dim i As Integer = 0
            ' Applies the same manual highlight used on selection change, since selected rows are
            ' coloured by hand.
            For i = 0 To (lstPositionData.Items.Count() - 1)
                If (i = Me.IndexPositionDataList) Then
                    lstPositionData.Items(i).ForeColor = System.Drawing.Color.White
                    lstPositionData.Items(i).BackColor = System.Drawing.Color.FromArgb(51, 153, 255)
                Else
                    lstPositionData.Items(i).ForeColor = System.Drawing.Color.Black
                    lstPositionData.Items(i).BackColor = System.Drawing.Color.White
                End If
            Next i

            ' Closes the BeginUpdate batch so the list is repainted once after all rows are added.
            .EndUpdate()
        End With

        Me.StopChangeEvent = False
    End Sub

    ''' <summary>
    ''' データリストView再表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshPositionDataList()
        ' プロパティが読込中なら終了
        If Me.StopChangeEvent Then Exit Sub

        ' プロパティ読込中フラグオン
        Me.StopChangeEvent = True

        With lstPositionData
            .BeginUpdate()

            Dim n As Integer
            Dim status_index As Integer = 0
            For n = 0 To DataNum - 1
                If (Me.EnableFlag(n) = 0) Or (Me.SettingRequiredFlag(n) = 0) Then
                    Continue For
                End If
                ' Updates existing rows in place by position, so the number and order of rows must
                ' still match the filter used when the list was built.
                .Items(status_index).SubItems(0).Text = CStr(n)
                If Me.Status(status_index) = 0 Then
                    .Items(status_index).SubItems(1).Text = textNotSet
                Else
                    ' Any nonzero status shows the set text.
                    .Items(status_index).SubItems(1).Text = textSet
                End If
                .Items(status_index).SubItems(2).Text = GetLanguageString(Me.Comment(n))
                status_index += 1
            Next n

            ' Re-applies the highlight, because the selection may have changed since the last
            ' recolour.
            Dim i As Integer = 0
            For i = 0 To (lstPositionData.Items.Count() - 1)
                If (i = Me.IndexPositionDataList) Then
                    lstPositionData.Items(i).ForeColor = System.Drawing.Color.White
                    lstPositionData.Items(i).BackColor = System.Drawing.Color.FromArgb(51, 153, 255)
                Else
                    lstPositionData.Items(i).ForeColor = System.Drawing.Color.Black
                    lstPositionData.Items(i).BackColor = System.Drawing.Color.White
                End If
            Next i

            ' Ends the batch opened by BeginUpdate; the flag is cleared afterwards so later
            ' handlers run again.
            .EndUpdate()
        End With
        Me.StopChangeEvent = False
    End Sub

#Region "データ設定関数"
    ''' <summary>
    ''' データ設定(整数)
    ''' </summary>
    ''' <param name="dataIdent"></param>
    ''' <param name="data"></param>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetDataInteger(ByVal dataIdent As String, ByVal data As Integer, Optional ByVal index As Integer = -1) As Integer
        Dim iRet As Integer = 0

        ' No-measure mode writes unit data for imgMain.unitNo; measure mode writes global data
        ' under an "FPS_" prefix.
        If Me.FormType = FORM_TYPE_NOMEASURE Then
            If (index <> -1) Then
                ' An index of 0003 style is appended: ("colorRM", 200, 3) writes "colorRM0003". An
                ' index above 9999 keeps all its digits, so 12345 gives "colorRM12345".
                iRet = SetUnitData(imgMain.unitNo, dataIdent + index.ToString("0000"), Double.Parse(data))
            Else
                iRet = SetUnitData(imgMain.unitNo, dataIdent, Double.Parse(data))
            End If
        Else
            If (index <> -1) Then
                ' The global store holds text, so the integer is written in string form under a
                ' key such as "FPS_colorRM0003".
                iRet = FZ_FormBase.FZ_FormBase.SetGlobalData("FPS_" + dataIdent + index.ToString("0000"), data.ToString())
            Else
                iRet = FZ_FormBase.FZ_FormBase.SetGlobalData("FPS_" + dataIdent, data.ToString())
            End If
        End If
        Return iRet
    End Function

    ''' <summary>
    ''' データ設定(実数)
    ''' </summary>
    ''' <param name="dataIdent"></param>
    ''' <param name="data"></param>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetDataDouble(ByVal dataIdent As String, ByVal data As Double, Optional ByVal index As Integer = -1) As Integer
        Dim iRet As Integer = 0

        If Me.FormType = FORM_TYPE_NOMEASURE Then
            If (index <> -1) Then
                ' Unit data takes the Double directly, with the same four-digit key suffix as the
                ' integer setter.
                iRet = SetUnitData(imgMain.unitNo, dataIdent + index.ToString("0000"), data)
            Else
                iRet = SetUnitData(imgMain.unitNo, dataIdent, data)
            End If
        Else
            If (index <> -1) Then
                ' Global data stores the Double's string form, which GetDataDouble reads back with
                ' Double.Parse.
                iRet = FZ_FormBase.FZ_FormBase.SetGlobalData("FPS_" & dataIdent + index.ToString("0000"), data.ToString())
            Else
                iRet = FZ_FormBase.FZ_FormBase.SetGlobalData("FPS_" & dataIdent, data.ToString())
            End If
        End If
        Return iRet
    End Function

    ''' <summary>
    ''' データ設定(文字列)
    ''' </summary>
    ''' <param name="dataIdent"></param>
    ''' <param name="data"></param>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetDataString(ByVal dataIdent As String, ByVal data As String, Optional ByVal index As Integer = -1) As String
        Dim iRet As Integer = 0

        ' Uses the same key scheme and store selection as the numeric setters.
        If Me.FormType = FORM_TYPE_NOMEASURE Then
            If (index <> -1) Then
                iRet = SetUnitData(imgMain.unitNo, dataIdent + index.ToString("0000"), data)
            Else
                iRet = SetUnitData(imgMain.unitNo, dataIdent, data)
            End If
        Else
            If (index <> -1) Then
                iRet = FZ_FormBase.FZ_FormBase.SetGlobalData("FPS_" + dataIdent + index.ToString("0000"), data)
            Else
                iRet = FZ_FormBase.FZ_FormBase.SetGlobalData("FPS_" + dataIdent, data)
            End If
        End If
        Return iRet
    End Function
#End Region

#Region "データ取得関数"
    ''' <summary>
    ''' データ取得(整数)
    ''' </summary>
    ''' <param name="dataIdent"></param>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetDataInteger(ByVal dataIdent As String, Optional ByVal index As Integer = -1) As Integer
        Dim iRet As Integer = 0
        Dim data As Integer = 0

        ' Unit data is read as a Double and converted through its string form, so a stored 3 gives
        ' 3, while a fractional value such as 2.5 makes Integer.Parse throw.
        If Me.FormType = FORM_TYPE_NOMEASURE Then
            Dim dataDouble As Double = 0
            If (index <> -1) Then
                iRet = GetUnitData(imgMain.unitNo, dataIdent + index.ToString("0000"), dataDouble)
            Else
                iRet = GetUnitData(imgMain.unitNo, dataIdent, dataDouble)
            End If
            ' A nonzero return code from the store is treated as failure and yields 0.
            If iRet Then
                Return 0
            End If
            data = Integer.Parse(CStr(dataDouble))
        Else
            Dim dataStr As String = ""
            If (index <> -1) Then
                iRet = GetGlobalData("FPS_" + dataIdent + index.ToString("0000"), dataStr)
            Else
                iRet = GetGlobalData("FPS_" + dataIdent, dataStr)
            End If
            If iRet Then
                Return 0
            End If
            ' An empty global value yields 0; any other non-integer text makes Integer.Parse
            ' throw.
            If dataStr = "" Then
                Return 0
            End If
            data = Integer.Parse(dataStr)
        End If
        Return data
    End Function

    ''' <summary>
    ''' データ取得(実数)
    ''' </summary>
    ''' <param name="dataIdent"></param>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetDataDouble(ByVal dataIdent As String, Optional ByVal index As Integer = -1) As Double
        Dim iRet As Integer = 0
        Dim data As Double = 0

        ' Unit data fills the Double directly; on a nonzero return code, 0 is returned instead.
        If Me.FormType = FORM_TYPE_NOMEASURE Then
            If (index <> -1) Then
                iRet = GetUnitData(imgMain.unitNo, dataIdent + index.ToString("0000"), data)
            Else
                iRet = GetUnitData(imgMain.unitNo, dataIdent, data)
            End If
            If iRet Then
                Return 0
            End If
        Else
            Dim dataStr As String = ""
            If (index <> -1) Then
                iRet = FZ_FormBase.FZ_FormBase.GetGlobalData("FPS_" + dataIdent + index.ToString("0000"), dataStr)
            Else
                iRet = GetGlobalData("FPS_" + dataIdent, dataStr)
            End If
            If iRet Then
                Return 0
            End If
            ' A missing or empty global value reads as 0, which is why unset coordinates and flags
            ' come back as 0.
            If dataStr = "" Then
                Return 0
            End If
            data = Double.Parse(dataStr)
        End If
        Return data
    End Function

    ''' <summary>
    ''' データ取得(文字列)
    ''' </summary>
    ''' <param name="dataIdent"></param>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetDataString(ByVal dataIdent As String, Optional ByVal index As Integer = -1) As String
        Dim iRet As Integer = 0
        ' Starts as "0" and returns "0" on a nonzero return code, so a failed comment read shows
        ' "0" rather than an empty string.
        Dim data As String = "0"

        If Me.FormType = FORM_TYPE_NOMEASURE Then
            If (index <> -1) Then
                iRet = GetUnitData(imgMain.unitNo, dataIdent + index.ToString("0000"), data)
            Else
                iRet = GetUnitData(imgMain.unitNo, dataIdent, data)
            End If
            If iRet Then
                Return "0"
            End If
        Else
            If (index <> -1) Then
                iRet = FZ_FormBase.FZ_FormBase.GetGlobalData("FPS_" + dataIdent + index.ToString("0000"), data)
            Else
                iRet = FZ_FormBase.FZ_FormBase.GetGlobalData("FPS_" + dataIdent, data)
            End If

            ' On success the global text is returned unchanged.
            If iRet Then
                Return "0"
            End If
        End If
        Return data
    End Function

#End Region

    ''' <summary>
    ''' 直線表示設定ボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnLineDisplaySetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLineDisplaySetting.Click
        ' The dialog receives the selected entry's current colour and width; Using disposes it
        ' whether or not OK was pressed.
        Using fm As New DisplaySettingFrom()
            fm.ColorR = Me.ColorR
            fm.ColorG = Me.ColorG
            fm.ColorB = Me.ColorB
            fm.LineWidth = Me.LineWidth
            fm.Owner = Me

            ' Values are written back only on OK, but the image is redrawn either way.
            If fm.ShowDialog() = DialogResult.OK Then
                Me.ColorR = fm.ColorR
                Me.ColorG = fm.ColorG
                Me.ColorB = fm.ColorB
                Me.LineWidth = fm.LineWidth
            End If
        End Using

        ' 描画を出力
        imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' 座標設定ボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' プロパティが読込中なら終了
        If Me.StopChangeEvent Then Exit Sub

        ' プロパティ読込中フラグオン
        Me.StopChangeEvent = True

        ' Copies the stored crossing point into the forced position of the selected entry, and
        ' Status marks its row set, so the list and close button then reflect it.
        ForcePositionX = Me.CrossX
        ForcePositionY = Me.CrossY

        Me.Status = 1

        ' 画像を再表示
        imgMain.Refresh()

        ' The flag is cleared before the list refresh, which would otherwise return without doing
        ' anything.
        Me.StopChangeEvent = False
        RefreshPositionDataList()

        '確定ボタンの更新
        RefreshCloseButton()
    End Sub
#Region "各設定座標Radio押下イベント"
    ''' <summary>
    ''' 直線0始点座標設定Radio
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoLine0StartPoint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLine0StartPoint.CheckedChanged
        ' プロパティ読込中フラグオン
        Me.StopChangeEvent = True

        ' Sets the flag without the early-exit check other handlers use, so stdPosition's
        ' ValueChanged returns while this endpoint's stored coordinates are loaded.
        stdPosition.PositionX = Me.Line0StartX
        stdPosition.PositionY = Me.Line0StartY

        Me.StopChangeEvent = False

        ' Only the list is refreshed; the image is not redrawn and nothing is written to the
        ' store.
        RefreshPositionDataList()
    End Sub

    ''' <summary>
    ''' 直線0終点座標設定Radio
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoLine0EndPoint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLine0EndPoint.CheckedChanged
        ' プロパティ読込中フラグオン
        Me.StopChangeEvent = True

        stdPosition.PositionX = Me.Line0EndX
        stdPosition.PositionY = Me.Line0EndY

        Me.StopChangeEvent = False

        RefreshPositionDataList()
    End Sub

    ''' <summary>
    ''' 直線1始点座標設定Radio
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoLine1StartPoint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLine1StartPoint.CheckedChanged
        ' プロパティ読込中フラグオン
        Me.StopChangeEvent = True

        stdPosition.PositionX = Me.Line1StartX
        stdPosition.PositionY = Me.Line1StartY

        Me.StopChangeEvent = False

        RefreshPositionDataList()
    End Sub

    ''' <summary>
    ''' 直線1終点座標設定Radio
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoLine1EndPoint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLine1EndPoint.CheckedChanged
        ' プロパティ読込中フラグオン
        Me.StopChangeEvent = True

        stdPosition.PositionX = Me.Line1EndX
        stdPosition.PositionY = Me.Line1EndY

        Me.StopChangeEvent = False

        RefreshPositionDataList()
    End Sub
#End Region


End Class
