' Shows and edits a dictionary of stored patterns for each of 41 characters: the digits, the
' letters and five symbols. Each pattern can be enabled, disabled, deleted or moved to another
' character. All data lives in the unit's parameter store, reached through keyed get and set calls
' from the base form. Each handler writes a key and then rebuilds its views from what the store
' reports back. The character list, pattern list, combo box, context menu and model image stay in
' step through the shared keys codeNo, indexNo and pageNo. Code that changes a selection raises
' isLoading first, so the list, combo and page handlers return early instead of writing back to
' the store.
Imports ProcItemForm
Imports FZ_FormBase
Imports FZ_CustomControl

''' <summary>
''' Dialog form for one unit. Its only override, UpdateTargetData, rebuilds every view from the
''' store.
''' </summary>
Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '************************************
    '	定数定義
    '************************************
    Const HELPFILE As String = "msr_characterDictionary.html"

    ''' <summary>
    ''' Number of entries in CHARACTERLIST. The loops 0 To 40 and the row-count check in
    ''' UpdateListCode depend on it being 41.
    ''' </summary>
    Private Const MAX_CHARACTER As Integer = 41
    Private Const MAX_PATTERN As Integer = 10
    ''' <summary>
    ''' Code number n is the character at position n here, so 0 is '0', 10 is 'A' and 40 is '+'.
    ''' Combo box items, listCode rows and menuIndexList all follow this order.
    ''' </summary>
    Private Const CHARACTERLIST As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ/:()+"
    'モデルのサブ番号 本番用(辞書)
    Private Const SUBNO_ORIGINAL_MODELPAGENO1 As Integer = 100000
    ''' <summary>
    ''' Each later page is 10000 above the one before, so page p uses 100000 + (p - 1) * 10000.
    ''' tcNormal_SelectedIndexChanged and numPageNo_ValueChanged pick among these five values.
    ''' </summary>
    Private Const SUBNO_ORIGINAL_MODELPAGENO2 As Integer = 110000
    Private Const SUBNO_ORIGINAL_MODELPAGENO3 As Integer = 120000
    Private Const SUBNO_ORIGINAL_MODELPAGENO4 As Integer = 130000
    Private Const SUBNO_ORIGINAL_MODELPAGENO5 As Integer = 140000

    Private Const THUMBNAIL_IMAGE_SIZE As Integer = 40
    Private Const SPACE_IMAGE_V As Integer = 3
    Private Const SPACE_UP As Integer = 10


    ''' <summary>
    ''' Menu items for each character in code-number order, filled by InitControl.
    ''' MenuItemCode_Click finds the sender's position here to learn which character was chosen.
    ''' </summary>
    Private menuIndexList(MAX_CHARACTER - 1) As MenuItem
    ''' <summary>
    ''' Set to True around every selection, check or value set in code, so the SelectedIndexChanged,
    ''' ItemCheck and ValueChanged handlers skip their store writes. Each setter puts it back to
    ''' False afterwards.
    ''' </summary>
    Private isLoading As Boolean = False

    ''' <summary>
    ''' Pattern row last picked by the user in listIndex, written only by
    ''' listIndex_SelectedIndexChanged.
    ''' </summary>
    Private _selectedindex As Integer = 0


    ''' <summary>
    ''' Starts the model view on page 1 and localizes the controls. It then resets the store's
    ''' selection to character 0, pattern 0, page 1, and builds both lists from that state.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '----------------------------------------------------------------------------------
        '	モデル画面の設定
        '----------------------------------------------------------------------------------
        imgMain.magnification = -1
        imgMain.subNo = SUBNO_ORIGINAL_MODELPAGENO1
        imgMain.unitNo = MyBase.unitNo
        'テキストの読み込み

        InitControl()
        tsbNormal.TabControl = tcNormal

        ' The selection is reset before anything reads it, because UpdateListCode, UpdateListIndex
        ' and UpdateOperationStatus all index patternNum by codeNo.
        set_UnitDataN("codeNo", CDbl(0))
        set_UnitDataN("indexNo", CDbl(0))
        set_UnitDataN("pageNo", CDbl(1))
        numPageNo.Value = 1
        ' The form starts on page 1, the first page, so the backward buttons start disabled. From
        ' then on numPageNo_ValueChanged keeps all four arrow buttons in step.
        btnLL.Enabled = False
        btnL.Enabled = False

        '初期値設定
        ' Under isLoading like every selection made in code: the handler would write "code" (re-code the pattern).
        isLoading = True
        cmbCode.SelectedIndex = get_UnitDataN("codeNo")
        isLoading = False
        ' UpdateListCode must run first, because it creates the listCode rows before any code
        ' selects them.
        UpdateListCode()
        UpdateListIndex()
        UpdateOperationStatus()

    End Sub

    ''' <summary>
    ''' Closes with OK. Edits were already written to the store as each one was made, so nothing is
    ''' stored at this point.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' On the reference tab (index 0) the model view shows the current page. On any other tab it
    ''' gets sub number 0. The OK and Cancel buttons then move onto the page now shown.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        '----------------------------------------------------------------------------------
        '	モデルの選択
        '----------------------------------------------------------------------------------
        'タブ毎に設定するモデルを切替え
        Dim tabIndex As Integer = tcNormal.SelectedIndex
        If tabIndex = 0 Then
            Select Case numPageNo.Value
                Case 1
                    imgMain.subNo = SUBNO_ORIGINAL_MODELPAGENO1
                Case 2
                    imgMain.subNo = SUBNO_ORIGINAL_MODELPAGENO2
                Case 3
                    imgMain.subNo = SUBNO_ORIGINAL_MODELPAGENO3
                Case 4
                    imgMain.subNo = SUBNO_ORIGINAL_MODELPAGENO4
                Case 5
                    imgMain.subNo = SUBNO_ORIGINAL_MODELPAGENO5
            End Select
        Else
            imgMain.subNo = 0
        End If
        ' SelectedIndex is -1 when no tab is selected. Adding a control to another page's Controls
        ' re-parents it, so the one pair of buttons follows whichever tab is shown.
        If tabIndex >= 0 Then '0件でない
            tcNormal.TabPages(tabIndex).Controls.Add(btnOK)
            tcNormal.TabPages(tabIndex).Controls.Add(btnCancel)
        End If
    End Sub

    ''' <summary>
    ''' Fills every caption from GetText and fills menuIndexList and the combo box in code-number
    ''' order. It also sets the root folder and filter of the two dictionary file pickers.
    ''' </summary>
    Private Sub InitControl()

        tabMenu0.Text = GetText("tabReference")
        tabMenu1.Text = GetText("tabOperate")
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("CANCEL")

        grpDicCode.TitleText = GetText("registCharaView")

        menuIndex.MenuItems(0).Text = GetText("menuEnable")
        menuIndex.MenuItems(0).MenuItems(0).Text = GetText("menuEnable0")
        menuIndex.MenuItems(0).MenuItems(1).Text = GetText("menuEnable1")
        menuIndex.MenuItems(1).Text = GetText("menuCode")
        menuIndex.MenuItems(2).Text = GetText("menuDelete")

        listCode.Columns(0).Text = GetText("clmCodeNo")
        listCode.Columns(1).Text = GetText("clmNum")
        listIndex.Columns(0).Text = GetText("clmIndex")
        listIndex.Columns(1).Text = GetText("clmAble")

        lblCode.Text = GetText("characterCode")
        btnEnable.Text = GetText("enablePattern")
        btnDisable.Text = GetText("disablePattern")
        btnDelete.Text = GetText("deletePattern")
        btnEnableAll.Text = GetText("enableAllPattern")
        btnDisableAll.Text = GetText("disableAllPattern")
        btnDeleteAll.Text = GetText("deleteAllPattern")

        grpPage.TitleText = GetText("turnPage")
        lblPage.Text = GetText("pageNo")

        grpDicSave.TitleText = GetText("dictSave")
        grpDicLoad.TitleText = GetText("dictLoad")
        lblSaveFileName.Text = GetText("filePath")
        lblLoadFileName.Text = GetText("filePath")
        btnLoad.Text = GetText("dictLoad")
        btnSave.Text = GetText("dictSave")

        ' The position here must equal the code number, because MenuItemCode_Click writes the
        ' sender's position to the store as code.
        menuIndexList(0) = MenuItemCode0
        menuIndexList(1) = MenuItemCode1
        menuIndexList(2) = MenuItemCode2
        menuIndexList(3) = MenuItemCode3
        menuIndexList(4) = MenuItemCode4
        menuIndexList(5) = MenuItemCode5
        menuIndexList(6) = MenuItemCode6
        menuIndexList(7) = MenuItemCode7
        menuIndexList(8) = MenuItemCode8
        menuIndexList(9) = MenuItemCode9
        menuIndexList(10) = MenuItemCodeA
        menuIndexList(11) = MenuItemCodeB
        menuIndexList(12) = MenuItemCodeC
        menuIndexList(13) = MenuItemCodeD
        menuIndexList(14) = MenuItemCodeE
        menuIndexList(15) = MenuItemCodeF
        menuIndexList(16) = MenuItemCodeG
        menuIndexList(17) = MenuItemCodeH
        menuIndexList(18) = MenuItemCodeI
        menuIndexList(19) = MenuItemCodeJ
        menuIndexList(20) = MenuItemCodeK
        menuIndexList(21) = MenuItemCodeL
        menuIndexList(22) = MenuItemCodeM
        menuIndexList(23) = MenuItemCodeN
        menuIndexList(24) = MenuItemCodeO
        menuIndexList(25) = MenuItemCodeP
        menuIndexList(26) = MenuItemCodeQ
        menuIndexList(27) = MenuItemCodeR
        menuIndexList(28) = MenuItemCodeS
        menuIndexList(29) = MenuItemCodeT
        menuIndexList(30) = MenuItemCodeU
        menuIndexList(31) = MenuItemCodeV
        menuIndexList(32) = MenuItemCodeW
        menuIndexList(33) = MenuItemCodeX
        menuIndexList(34) = MenuItemCodeY
        menuIndexList(35) = MenuItemCodeZ
        menuIndexList(36) = MenuItemCodeSL
        menuIndexList(37) = MenuItemCodeCO
        menuIndexList(38) = MenuItemCodeKS
        menuIndexList(39) = MenuItemCodeKE
        menuIndexList(40) = MenuItemCodePL

        ' DropDownList allows no typed entries, so the only choices are the 41 characters and
        ' SelectedIndex doubles as the code number.
        cmbCode.DropDownStyle = ComboBoxStyle.DropDownList
        Dim i As Integer
        For i = 0 To 40
            cmbCode.Items.Add(CHARACTERLIST.Substring(i, 1))
        Next i

        ' Both pickers open in the folder GetFzPath returns for FzPathKind_Lang and list only .cbd
        ' files. The filter label comes from GetText.
        fldSaveFileName.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FzPathKind_Lang)
        fldLoadFileName.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FzPathKind_Lang)
        fldSaveFileName.Filter = GetText("fileFilter") + "|*.cbd"
        fldLoadFileName.Filter = GetText("fileFilter") + "|*.cbd"
    End Sub

    ''' <summary>
    ''' Rebuilds the lists, the button states and the model view from the store. No return value is
    ''' assigned, so the function returns 0, the Integer default.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        UpdateListCode()
        UpdateListIndex()
        UpdateOperationStatus()
        imgMain.Refresh()
    End Function

    '------------------------------------------------------------------
    ' 編集可能項目かどうか
    '▼引数
    ' Ident 	(In)検索するもの
    '▲返り値
    '   True		編集可能
    '   False		編集不可
    '------------------------------------------------------------------
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        ' Checks whether Ident appears among the semicolon-separated names in the unit's
        ' editableData. Only an exact name matches: with "enable;code", the names enable and code
        ' pass but enab does not.
        Dim editableText As String = ""
        FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "editableData", editableText)
        Dim ary As String() = editableText.Split(";"c)
        If Not Array.IndexOf(ary, Ident) < 0 Then
            Return True
        End If
        Return False
    End Function

    '-------------------------------------------------------------------------------------
    '	設定一覧(文字種)の選択変更
    '-------------------------------------------------------------------------------------
    Private Sub listCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listCode.SelectedIndexChanged
        ' Selections made in code under isLoading are ignored.
        If isLoading Then Return

        Dim selectIndex As Integer = -1
        Try
            ' Only a focused list counts, so the handler reacts to the user and not to code. The
            ' focused item, not the first selected one, names the new character. An exception
            ' while scanning leaves selectIndex at -1, and the change is then dropped.
            If listCode.Focused AndAlso listCode.SelectedIndices.Count <> 0 Then
                For Each item As ListViewItem In listCode.Items
                    If item.Focused Then
                        selectIndex = item.Index
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
        End Try

        If selectIndex = -1 Then Exit Sub

        ' codeNo is stored first, because UpdateListIndex and UpdateOperationStatus read it back
        ' from the store.
        set_UnitDataN("codeNo", CDbl(selectIndex))
        UpdateListIndex()
        UpdateOperationStatus()
        ' numPageNo and cmbCode are synced under isLoading. The page handler then only updates the
        ' arrow buttons and subNo, and the combo handler does not write code.
        isLoading = True
        numPageNo.Value = get_UnitDataN("pageNo")
        cmbCode.SelectedIndex = get_UnitDataN("codeNo")
        isLoading = False
        imgMain.Refresh()
    End Sub
    '-------------------------------------------------------------------------------------
    '	設定一覧(文字種)を更新
    '-------------------------------------------------------------------------------------
    Private Sub UpdateListCode()
        ' patternNum packs two decimal digits per character in code-number order, so character n's
        ' count is Substring(n * 2, 2). For example, code 10 ('A') reads positions 20 and 21, and
        ' "07" is shown as 7.
        Dim strIml As String
        Dim codeIml As Integer
        Dim iml As ListViewItem

        strIml = get_UnitDataS("patternNum")
        ' The list is built from empty only when it does not already hold 41 rows, as on the first
        ' call. Later calls replace each row in place, so the row order and row count stay fixed.
        If listCode.Items.Count <> MAX_CHARACTER Then
            listCode.Items.Clear()
            For codeIml = 0 To 40
                iml = New ListViewItem(CHARACTERLIST.Substring(codeIml, 1))
                iml.SubItems.Add(Integer.Parse(strIml.Substring(codeIml * 2, 2)).ToString)
                listCode.Items.Add(iml)
            Next
        Else
            For codeIml = 0 To 40
                iml = New ListViewItem(CHARACTERLIST.Substring(codeIml, 1))
                iml.SubItems.Add(Integer.Parse(strIml.Substring(codeIml * 2, 2)).ToString)
                listCode.Items(codeIml) = iml
            Next
        End If

        Dim codeNo As Integer

        ' The store's current character is reselected under isLoading, so
        ' listCode_SelectedIndexChanged does not write it back.
        codeNo = get_UnitDataN("codeNo")
        isLoading = True
        listCode.Items(codeNo).Focused = True
        listCode.Items(codeNo).Selected = True
        isLoading = False
    End Sub

    '-------------------------------------------------------------------------------------
    '	設定一覧(文字種)を更新(単一)
    '-------------------------------------------------------------------------------------
    Private Sub UpdateListCodeSimple(ByVal codeNo As Integer)
        ' Refreshes only the count column of one row, read from the same two-digit slot of
        ' patternNum that UpdateListCode uses. codeNo must be from 0 to 40, and its row must
        ' already exist.
        Dim strIml As String
        Dim codeNum As Integer

        strIml = get_UnitDataS("patternNum")
        codeNum = Integer.Parse(strIml.Substring(codeNo * 2, 2))
        listCode.Items(codeNo).SubItems(1).Text = codeNum.ToString

    End Sub
    '------------------------------------------------------------------------------------------
    '	設定一覧(パターン)の選択変更
    '-------------------------------------------------------------------------------------
    Private Sub listIndex_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listIndex.SelectedIndexChanged
        ' Selections made in code are ignored.
        If isLoading Then Return

        Dim selectIndex As Integer = -1
        Try
            ' As with listCode, only a focused list and its focused item count. A failure leaves
            ' selectIndex at -1, and the change is then dropped.
            If listIndex.Focused AndAlso listIndex.SelectedIndices.Count <> 0 Then
                For Each item As ListViewItem In listIndex.Items
                    If item.Focused Then
                        selectIndex = item.Index
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
        End Try

        If selectIndex = -1 Then Exit Sub

        ' After the chosen pattern is stored, cmbCode is re-synced to the store's codeNo under
        ' isLoading, so no code write follows.
        set_UnitDataN("indexNo", CDbl(selectIndex))
        _selectedindex = selectIndex
        UpdateOperationStatus()
        isLoading = True
        cmbCode.SelectedIndex = get_UnitDataN("codeNo")
        isLoading = False
        imgMain.Refresh()
    End Sub

    '-------------------------------------------------------------------------------------
    '	設定一覧(パターン)のチェック状態変更
    '-------------------------------------------------------------------------------------
    Private Sub listIndex_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles listIndex.ItemCheck
        ' Checks set in code are skipped, such as the lvItem.Checked assignments in
        ' UpdateListIndex.
        If isLoading Then Exit Sub

        ' Without the enable or allEditable right, the check is undone by putting the old value
        ' back into NewValue. Or is used rather than OrElse, so both names are looked up every
        ' time.
        If Not (isEditableParam("enable") Or _
               isEditableParam("allEditable")) Then
            e.NewValue = e.CurrentValue
            Exit Sub
        End If

        ' ItemCheck fires before the box changes, so Checked still holds the old state. A checked
        ' row is being cleared and gets enable 0, and an unchecked row gets 1. indexNo is written
        ' first so that the enable write applies to this row.
        set_UnitDataN("indexNo", CDbl(e.Index))
        If listIndex.Items(e.Index).Checked Then
            set_UnitDataN("enable", CDbl(0))
        Else
            set_UnitDataN("enable", CDbl(1))
        End If

        ' The ON/OFF column is set from the enable value the store reports back, not from the new
        ' check value.
        Dim indexNo As Integer = get_UnitDataN("indexNo")
        If get_UnitDataN("enable") = 0 Then
            listIndex.Items(indexNo).SubItems(1).Text = "OFF"
        Else
            listIndex.Items(indexNo).SubItems(1).Text = "ON"
        End If

        ' Every selection is cleared, one at a time from the front of SelectedIndices, and then
        ' the toggled row is selected. isLoading keeps listIndex_SelectedIndexChanged from
        ' rewriting indexNo.
        isLoading = True
        While listIndex.SelectedIndices.Count <> 0
            listIndex.Items(listIndex.SelectedIndices(0)).Focused = False
            listIndex.Items(listIndex.SelectedIndices(0)).Selected = False
        End While
        listIndex.Items(indexNo).Focused = True
        listIndex.Items(indexNo).Selected = True
        isLoading = False
        imgMain.Refresh()
    End Sub

    '-------------------------------------------------------------------------------------
    '	設定一覧(パターン)を更新
    '-------------------------------------------------------------------------------------
    Private Sub UpdateListIndex()
        ' Builds one row per pattern of the current character, numbered from 0. Each row's ON/OFF
        ' column and checkbox come from that row's digit in enableAll. maxIndex is the character's
        ' two-digit slot in patternNum, so "03" gives rows 0, 1 and 2.
        listIndex.Items.Clear()
        Dim enableList As String = get_UnitDataS("enableAll")
        Dim onOffText As String() = {"OFF", "ON"}
        Dim codeNo As Integer = get_UnitDataN("codeNo")
        Dim strIndex As String = get_UnitDataS("patternNum")
        Dim maxIndex As Integer = Integer.Parse(strIndex.Substring(codeNo * 2, 2))
        Dim availability As Integer
        Dim indexIml As Integer
        Dim lvItem As ListViewItem

        ' Rows are added under isLoading, because setting Checked raises ItemCheck, which would
        ' otherwise write enable for every row.
        If maxIndex > 0 Then
            isLoading = True
            For indexIml = 0 To maxIndex - 1
                lvItem = New ListViewItem(CStr(indexIml))
                ' enableAll holds one digit per pattern of the current character, 0 or 1. The
                ' digit is used directly as an index into onOffText, so any other digit throws.
                availability = Integer.Parse(enableList.Substring(indexIml, 1))
                lvItem.SubItems.Add(onOffText(availability))
                lvItem.Checked = (availability = 1)
                listIndex.Items.Add(lvItem)
                ' Rows are tinted gold when neither enable nor allEditable is editable. In that
                ' case listIndex_ItemCheck also refuses any check change.
                If Not (isEditableParam("enable") Or _
                       isEditableParam("allEditable")) Then
                    listIndex.Items(indexIml).BackColor = Color.Gold
                End If
            Next
            isLoading = False
        End If
        ' The stored pattern is reselected only if its row exists. With no patterns (maxIndex 0),
        ' or with indexNo past the last row, nothing is selected.
        Dim indexNo As Integer = get_UnitDataN("indexNo")
        If (indexNo < maxIndex) Then
            isLoading = True
            listIndex.Items(indexNo).Focused = True
            listIndex.Items(indexNo).Selected = True
            isLoading = False
        End If
    End Sub

    '-------------------------------------------------------------------------------------
    '	入力文字の選択（コンボボックス）
    '-------------------------------------------------------------------------------------
    Private Sub cmbCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCode.SelectedIndexChanged
        ' Selections made in code are ignored.
        If isLoading Then Exit Sub

        ' The old character is read before code is written, so that both its row and the new
        ' character's row can be refreshed, since moving a pattern between characters touches both
        ' counts.
        Dim codeNo As Integer = get_UnitDataN("codeNo")
        Dim setNo As Integer = cmbCode.SelectedIndex
        set_UnitDataN("code", CDbl(setNo))
        UpdateListCodeSimple(codeNo)
        UpdateListCodeSimple(setNo)
        UpdateListIndex()
        UpdateOperationStatus()
        ' The combo is then set back to the store's codeNo under isLoading, so it shows what the
        ' store holds rather than what was clicked.
        isLoading = True
        cmbCode.SelectedIndex = get_UnitDataN("codeNo")
        isLoading = False
        imgMain.Refresh()
    End Sub

    '-------------------------------------------------------------------------------------
    '   パターン(単一)設定(有効)
    '-------------------------------------------------------------------------------------
    Private Sub btnEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnable.Click
        ' Only the pattern list and the model view are refreshed here. The counts in listCode are
        ' left as they are.
        set_UnitDataN("enable", CDbl(1))
        UpdateListIndex()
        imgMain.Refresh()
    End Sub

    '-------------------------------------------------------------------------------------
    '   パターン(単一)設定(無効)
    '-------------------------------------------------------------------------------------
    Private Sub btnDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisable.Click
        ' Same steps as btnEnable_Click, with enable set to 0.
        set_UnitDataN("enable", CDbl(0))
        UpdateListIndex()
        imgMain.Refresh()
    End Sub

    '-------------------------------------------------------------------------------------
    '   パターン(単一)削除
    '-------------------------------------------------------------------------------------
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' The current character's count row is refreshed along with the pattern list.
        ' UpdateOperationStatus then disables the all-pattern buttons if that character's count
        ' reads 0.
        set_UnitDataN("delete", CDbl(1))
        UpdateListCodeSimple(get_UnitDataN("codeNo"))
        UpdateListIndex()
        UpdateOperationStatus()
        imgMain.Refresh()
    End Sub

    '-------------------------------------------------------------------------------------
    '   パターン(全て)設定(有効)
    '-------------------------------------------------------------------------------------
    Private Sub btnEnableAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnableAll.Click
        ' The rebuilt pattern list picks up the new enableAll digits for every row of the current
        ' character.
        set_UnitDataN("enableAll", CDbl(1))
        UpdateListIndex()
        imgMain.Refresh()
    End Sub

    '-------------------------------------------------------------------------------------
    '   パターン(全て)設定(無効)
    '-------------------------------------------------------------------------------------
    Private Sub btnDisableAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisableAll.Click
        ' Same steps as btnEnableAll_Click, with 0.
        set_UnitDataN("enableAll", CDbl(0))
        UpdateListIndex()
        imgMain.Refresh()
    End Sub

    '-------------------------------------------------------------------------------------
    '   パターン(全て)削除
    '-------------------------------------------------------------------------------------
    Private Sub btnDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAll.Click
        ' The only store call here is a read of deleteAll. The views are then refreshed in the
        ' same order as after btnDelete_Click.
        Dim temp As Integer = get_UnitDataN("deleteAll")
        UpdateListCodeSimple(get_UnitDataN("codeNo"))
        UpdateListIndex()
        UpdateOperationStatus()
        imgMain.Refresh()
    End Sub

    '-------------------------------------------------------------------------------------
    '   パレットが有効でない時やパレット数が0である場合
    '-------------------------------------------------------------------------------------
    Private Sub UpdateOperationStatus()
        ' The combo and the single-pattern buttons follow the store's valid flag, where only 1
        ' enables them. The all-pattern buttons follow whether the current character has any
        ' patterns: slot "00" disables them and "02" enables them.
        Dim valid As Boolean = (CInt(get_UnitDataN("valid")) = 1)
        cmbCode.Enabled = valid
        btnEnable.Enabled = valid
        btnDisable.Enabled = valid
        btnDelete.Enabled = valid

        Dim codeNo As Integer = get_UnitDataN("codeNo")
        Dim strIndex As String = get_UnitDataS("patternNum")
        Dim maxIndex As Integer = Integer.Parse(strIndex.Substring(codeNo * 2, 2))
        valid = (maxIndex <> 0)
        btnEnableAll.Enabled = valid
        btnDisableAll.Enabled = valid
        btnDeleteAll.Enabled = valid
    End Sub

    '-------------------------------------------------------------------------------------
    '	マウスUP（モデル画面）
    '-------------------------------------------------------------------------------------
    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp
        '辞書参照タブでなければ抜ける
        If tcNormal.SelectedIndex <> 0 Then Exit Sub
        'ページ5の時ページ切替繰り返しの範囲以外のクリックは無効
        If numPageNo.Value = numPageNo.MaxValue AndAlso (e.Y > 53 Or e.Y < 13) Then
            ' On the last page, only clicks with Y from 13 to 53 go on, and the rest of that page
            ' is ignored.
            Exit Sub
        End If
        Dim codeNo, indexNo, retVal As Integer
        Dim ablePattern, i As Integer
        ' The click point is packed as X * 65536 + Y, so (120, 30) gives 7864350. Any non-zero
        ' result from SetUnitData ends the handler.
        retVal = SetUnitData("position", CDbl(e.X * 65536 + e.Y))
        If retVal <> 0 Then
            Exit Sub
        End If
        ' After the position is written, codeNo and indexNo are read back, and a negative value in
        ' either ends the handler.
        codeNo = get_UnitDataN("codeNo")
        indexNo = get_UnitDataN("indexNo")
        If codeNo < 0 Or indexNo < 0 Then
            Exit Sub
        End If
        ' The views are rebuilt, and then listCode and cmbCode move to the returned character
        ' under isLoading, so neither of their handlers writes back to the store.
        imgMain.Refresh()
        UpdateListIndex()
        UpdateOperationStatus()
        isLoading = True
        While listCode.SelectedIndices.Count <> 0
            listCode.Items(listCode.SelectedIndices(0)).Focused = False
            listCode.Items(listCode.SelectedIndices(0)).Selected = False
        End While
        listCode.Items(codeNo).Focused = True
        listCode.Items(codeNo).Selected = True
        cmbCode.SelectedIndex = codeNo
        isLoading = False

        '--- メニュー(右クリック)表示処理 ---
        'パレット情報が有効でない場合、
        'パレットの数が0である場合、表示を行わず抜ける
        If CInt(get_UnitDataN("valid")) <> 1 Then
            Exit Sub
        End If

        'チェックマークの初期化
        For i = 0 To 2
            ' Clears the check marks in the submenus of the first three menu entries. An entry
            ' with no submenu is skipped.
            If menuIndex.MenuItems(i).MenuItems.Count > 0 Then
                For ablePattern = 0 To menuIndex.MenuItems(i).MenuItems.Count - 1
                    menuIndex.MenuItems(i).MenuItems(ablePattern).Checked = False
                Next
            End If
        Next

        'チェックマークの初期設定
        ablePattern = CInt(get_UnitDataN("enable"))
        ' The stored enable value picks which item under the first entry gets a check, and codeNo
        ' picks the character's item under the code entry.
        menuIndex.MenuItems(0).MenuItems(ablePattern).Checked = True
        menuIndex.MenuItems(1).MenuItems(codeNo).Checked = True


        'メニュー表示
        menuIndex.Show(imgMain, New Point(e.X, e.Y))
    End Sub

    '-------------------------------------------------------------------------------------
    '	メニュー（無効）
    '-------------------------------------------------------------------------------------
    Private Sub MenuItemDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDisable.Click
        ' Context-menu counterpart of btnDisable_Click.
        set_UnitDataN("enable", CDbl(0))
        UpdateListIndex()
        imgMain.Refresh()
    End Sub

    '-------------------------------------------------------------------------------------
    '	メニュー（有効）
    '-------------------------------------------------------------------------------------
    Private Sub MenuItemEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemEnable.Click
        ' Context-menu counterpart of btnEnable_Click.
        set_UnitDataN("enable", CDbl(1))
        UpdateListIndex()
        imgMain.Refresh()
    End Sub

    '-------------------------------------------------------------------------------------
    '	メニュー（コード）
    '-------------------------------------------------------------------------------------
    Private Sub MenuItemCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemCode0.Click, _
                  MenuItemCode1.Click, MenuItemCode2.Click, MenuItemCode3.Click, MenuItemCode4.Click, MenuItemCode5.Click, MenuItemCode6.Click, _
                 MenuItemCode7.Click, MenuItemCode8.Click, MenuItemCode9.Click, MenuItemCodeA.Click, _
                  MenuItemCodeB.Click, MenuItemCodeC.Click, MenuItemCodeD.Click, MenuItemCodeE.Click, MenuItemCodeF.Click, MenuItemCodeG.Click, MenuItemCodeH.Click, _
                 MenuItemCodeI.Click, MenuItemCodeJ.Click, MenuItemCodeK.Click, MenuItemCodeL.Click, MenuItemCodeM.Click, MenuItemCodeN.Click, MenuItemCodeO.Click, _
                 MenuItemCodeP.Click, MenuItemCodeQ.Click, MenuItemCodeR.Click, MenuItemCodeS.Click, MenuItemCodeT.Click, MenuItemCodeU.Click, MenuItemCodeV.Click, _
                 MenuItemCodeW.Click, MenuItemCodeX.Click, MenuItemCodeY.Click, MenuItemCodeZ.Click, MenuItemCodePL.Click, MenuItemCodeSL.Click, MenuItemCodeCO.Click, _
                 MenuItemCodeKS.Click, MenuItemCodeKE.Click
        ' The chosen character is the sender's position in menuIndexList, and that number is
        ' written to code. For example, the item at position 10 writes 10, the code of 'A'.
        Dim oldNo As Integer = get_UnitDataN("codeNo")
        Dim newNo As Integer = 0
        'originalコントロールの判定
        Dim i As Integer
        newNo = 0
        For i = 0 To 40
            If sender.Equals(menuIndexList(i)) Then
                set_UnitDataN("code", newNo)
                Exit For
            End If
            newNo = newNo + 1
        Next i

        ' As in cmbCode_SelectedIndexChanged, the previous character's row and the chosen
        ' character's row are both refreshed.
        UpdateListCodeSimple(oldNo)
        UpdateListCodeSimple(newNo)
        UpdateListIndex()
        UpdateOperationStatus()
        imgMain.Refresh()
    End Sub

    '-------------------------------------------------------------------------------------
    '	メニュー（削除）
    '-------------------------------------------------------------------------------------
    Private Sub MenuItemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDelete.Click
        ' Same steps as btnDelete_Click, reached from the context menu.
        set_UnitDataN("delete", CDbl(1))
        UpdateListCodeSimple(get_UnitDataN("codeNo"))
        UpdateListIndex()
        UpdateOperationStatus()
        imgMain.Refresh()
    End Sub


    ''' <summary>
    ''' Jumps to the first page. numPageNo_ValueChanged then stores the page, sets the arrow buttons
    ''' and switches the model page.
    ''' </summary>
    Private Sub btnLL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLL.Click
        numPageNo.Value = numPageNo.MinValue
        imgMain.Refresh()
    End Sub

    Private Sub btnL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnL.Click
        ' btnL is disabled on the first page, so Value never falls below MinValue, which
        ' NumericUpDown would reject with an exception.
        numPageNo.Value -= 1
        imgMain.Refresh()
    End Sub

    Private Sub btnR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnR.Click
        ' btnR is disabled on the last page, so Value never rises above MaxValue.
        numPageNo.Value += 1
        imgMain.Refresh()
    End Sub

    Private Sub btnRR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRR.Click
        numPageNo.Value = numPageNo.MaxValue
        imgMain.Refresh()
    End Sub

    Private Sub numPageNo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPageNo.ValueChanged
        ' The arrow buttons are disabled at either end of the range, so the step handlers never go
        ' past it.
        btnLL.Enabled = Not (numPageNo.Value = numPageNo.MinValue)
        btnL.Enabled = Not (numPageNo.Value = numPageNo.MinValue)
        btnR.Enabled = Not (numPageNo.Value = numPageNo.MaxValue)
        btnRR.Enabled = Not (numPageNo.Value = numPageNo.MaxValue)

        ' The model page is switched before the isLoading check, so a page set in code, as in
        ' listCode_SelectedIndexChanged, still changes the view.
        Select Case numPageNo.Value
            Case 1
                imgMain.subNo = SUBNO_ORIGINAL_MODELPAGENO1
            Case 2
                imgMain.subNo = SUBNO_ORIGINAL_MODELPAGENO2
            Case 3
                imgMain.subNo = SUBNO_ORIGINAL_MODELPAGENO3
            Case 4
                imgMain.subNo = SUBNO_ORIGINAL_MODELPAGENO4
            Case 5
                imgMain.subNo = SUBNO_ORIGINAL_MODELPAGENO5
        End Select

        ' Only a change made by the user stores pageNo and resyncs the lists.
        If isLoading Then Exit Sub

        ' After pageNo is stored, listCode and cmbCode are reselected from the codeNo read back.
        ' This happens under isLoading, so their handlers do not write to the store.
        set_UnitDataN("pageNo", numPageNo.Value)
        imgMain.Refresh()
        UpdateListIndex()
        UpdateOperationStatus()
        Dim codeNo As Integer = get_UnitDataN("codeNo")
        isLoading = True
        While listCode.SelectedIndices.Count <> 0
            listCode.Items(listCode.SelectedIndices(0)).Focused = False
            listCode.Items(listCode.SelectedIndices(0)).Selected = False
        End While
        listCode.Items(codeNo).Focused = True
        listCode.Items(codeNo).Selected = True
        cmbCode.SelectedIndex = codeNo
        isLoading = False

    End Sub

    '-------------------------------------------------------------------------------------
    '	辞書セーブ
    '-------------------------------------------------------------------------------------
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        '--- 保存処理 ---
        Dim ret As Integer

        ' The picker's file name is passed to the store as dicSave. A non-zero result shows the
        ' save error and returns.
        ret = SetUnitData("dicSave", fldSaveFileName.FileName)
        If ret <> 0 Then
            'エラーの時の表示
            MessageDialog.Show(GetText("saveError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            Exit Sub
        End If
        MessageDialog.Show(GetText("saveComplete"), GetText("Title"), MessageBoxButtons.OK)
    End Sub
    '-------------------------------------------------------------------------------------
    '	辞書ロード
    '-------------------------------------------------------------------------------------
    Private Sub btnLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        '--- 読み込み処理 ---
        Dim ret As Integer

        ' On a non-zero result from dicLoad, only the error is shown and the views keep their old
        ' contents.
        ret = SetUnitData("dicLoad", fldLoadFileName.FileName)
        If ret <> 0 Then
            'エラーの時の表示
            MessageDialog.Show(GetText("loadError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            Exit Sub
        End If
        MessageDialog.Show(GetText("loadComplete"), GetText("Title"), MessageBoxButtons.OK)

        ' After a successful load, every view is rebuilt from the store.
        UpdateListCode()
        UpdateListIndex()
        UpdateOperationStatus()
        imgMain.Refresh()
    End Sub


End Class
