' This form edits the settings of a data grid control. SaveSettingData copies every input control
' into a DataGrid.DataDef and serializes it into SettingData; LoadSettingData parses SettingData
' and pushes each field back into the same control. SetMessageText fills all captions from the
' "MDI_DataGrid" message file and also stores the error texts that the input handlers show. So
' those handlers display an empty message until SetMessageText has run. Each soft keyboard entry
' is checked against a name pattern and cleared when it does not match, while font controls redraw
' a sample label.
Imports System.Text.RegularExpressions

Public Class DataGrid_setting

    ''' <summary>
    ''' Assigned in SetMessageText from the message file; it keeps its initial value until then.
    ''' </summary>
    Private InputHalfCharError As String = ""      '-- 入力不可全角時用メッセージ
    ''' <summary>
    ''' Shown by skFunc_ValueChanged when a callback entry fails ChkFuncName.
    ''' </summary>
    Private InputFuncNameError As String = ""           '-- PCユーティリティ関数名式入力エラー
    ''' <summary>
    ''' Shared by both variable handlers, so integer and string name errors show the same text.
    ''' </summary>
    Private InputVariableNameError As String = ""       '-- データID/データID名入力エラー

    '-----------------------------------------------------------------------
    '   File        :   DataGrid_Setting.vb
    '
    '   Description :   
    '       DataGrid の設定画面を表示する
    '
    '-----------------------------------------------------------------------
    Protected Overrides Function SaveSettingData() As Boolean

        ' The text fields are copied as typed, with no conversion; they hold names that the
        ' integer and string checks below already accepted or cleared.
        Dim data As DataGrid.DataDef = New DataGrid.DataDef
        data.Macro = cbMacroType.SelectedIndex
        data.unitNo = skUnitName.TextString
        data.rowCount = skbRowCount.TextString
        data.colCount = skbColCount.TextString
        data.colWidth = skbColWidth.TextString
        data.rowHeight = skbRowHeight.TextString
        data.cellSelectCallback = skbCellSelectCallback.TextString
        data.cellEditCallback = skbCellEditCallback.TextString
        data.selectedCol = skbSelectedColumn.TextString
        data.selectedRow = skbSeletedRow.TextString
        data.cellData = skbCellData.TextString
        data.cellColor = skbCellColor.TextString
        data.cellFormat = skbCellFormat.TextString
        data.cellEditEnable = skbCellEdit.TextString
        data.cellJudgeMin = skbCellJudgeMin.TextString
        data.cellJudgeMax = skbCellJudgeMax.TextString

        ' CInt rounds a fractional value to the nearest integer, with halves going to the even
        ' neighbour, e.g. 2.5 becomes 2.
        data.controlID = CInt(nbControlID.Value)
        data.stateZOrder = VarZOrder.Variable
        data.fontSize = CInt(sldFontSize.Measurement)
        data.fontStyleBold = cbFontStyleBold.Checked
        data.fontStyleItalic = cbFontStyleItalic.Checked
        data.fontStyleUnderLine = cbFontStyleUnderLine.Checked
        data.fontStyleStrikeout = cbFontStyleStrikeout.Checked

        ' If ObjToString throws, the assignment never happens, so SettingData keeps its previous
        ' value and the caller gets False.
        Try
            SettingData = DataGrid.ObjToString(data)
        Catch ex As Exception
            Return (False)
        End Try

        Return (True)

    End Function

    '-----------------------------------------------------------------------
    '   概要        :   設定データ読み込み処理
    '
    '   Note        :コントロールの状態に反映する
    '-----------------------------------------------------------------------
    Protected Overrides Sub LoadSettingData()

        ' The inverse of SaveSettingData: each DataDef field returns to the control it was read
        ' from.
        Dim data As DataGrid.DataDef = DataGrid.StringToObj(SettingData)

        ' When the index changes, this raises cbMacroType_SelectedIndexChanged, which shows or
        ' hides the unit name field.
        cbMacroType.SelectedIndex = data.Macro
        skUnitName.TextString = data.unitNo
        skbRowCount.TextString = data.rowCount
        skbColCount.TextString = data.colCount
        skbColWidth.TextString = data.colWidth
        skbRowHeight.TextString = data.rowHeight
        skbCellSelectCallback.TextString = data.cellSelectCallback
        skbCellEditCallback.TextString = data.cellEditCallback
        skbSelectedColumn.TextString = data.selectedCol
        skbSeletedRow.TextString = data.selectedRow
        skbCellData.TextString = data.cellData
        skbCellColor.TextString = data.cellColor
        skbCellFormat.TextString = data.cellFormat
        skbCellEdit.TextString = data.cellEditEnable
        skbCellJudgeMin.TextString = data.cellJudgeMin
        skbCellJudgeMax.TextString = data.cellJudgeMax

        nbControlID.Value = data.controlID
        VarZOrder.Variable = data.stateZOrder
        ' The sample font gets a fixed family here; SetFontStyle later reuses
        ' lblSample.Font.FontFamily, so this family stays even when the size or style controls
        ' below trigger a redraw.
        Dim fontstyle As FontStyle = DataGrid.GetFontStyle(data)
        lblSample.Font = New Font("ＭＳ ゴシック", data.fontSize, fontstyle)
        sldFontSize.Measurement = data.fontSize
        cbFontStyleBold.Checked = data.fontStyleBold
        cbFontStyleItalic.Checked = data.fontStyleItalic
        cbFontStyleUnderLine.Checked = data.fontStyleUnderLine
        cbFontStyleStrikeout.Checked = data.fontStyleStrikeout

    End Sub

    '-----------------------------------------------------------------------
    '   概要        :   コントロール名の言語対応メッセージをセット
    '   Note        :   各コントロールの Text プロパティにメッセージをセットします。
    '-----------------------------------------------------------------------
    Protected Overrides Sub SetMessageText()
        ' The base captions are set first, so the assignments below take precedence.
        MyBase.SetMessageText()
        ' The window title is the runtime class name, not a message text.
        Me.Text = Me.GetType.Name
        Using Msg As New MsgFile("MDI_DataGrid")
            grpMacro.TitleText = Msg.GetText("MacroSetting")
            lblMacroType.Text = Msg.GetText("MacroType")
            ' Clearing first keeps repeated calls from duplicating entries. Adding order fixes the
            ' indexes: 0 is the unit macro, which the SelectedIndexChanged handler and the saved
            ' Macro value rely on.
            cbMacroType.Items.Clear()
            cbMacroType.Items.Add(Msg.GetText("MacroUnit"))
            cbMacroType.Items.Add(Msg.GetText("SceneMacro"))
            cbMacroType.Items.Add(Msg.GetText("IoMacro"))
            lblUnitName.Text = Msg.GetText("UnitName")
            grpFormat.TitleText = Msg.GetText("FormatSetting")
            lblRowCount.Text = Msg.GetText("RowCount")
            lblColCount.Text = Msg.GetText("ColCount")
            lblColWidth.Text = Msg.GetText("ColWidth")
            lblRowHeight.Text = Msg.GetText("RowHeight")
            grpOperation.TitleText = Msg.GetText("Operation")
            lblCellSelectCallback.Text = Msg.GetText("CellSelect")
            lblCellEditCallback.Text = Msg.GetText("CellEdit")
            lblColSelected.Text = Msg.GetText("SelectedCol")
            lblRowSelected.Text = Msg.GetText("SelectedRow")

            grpCell.TitleText = Msg.GetText("CellSetting")
            lblDataIdent.Text = Msg.GetText("CellData")
            lblCellColor.Text = Msg.GetText("CellColor")
            lblCellAlign.Text = Msg.GetText("CellAlign")
            lblCellEdit.Text = Msg.GetText("CellEditEnable")
            lblCellJudgeMin.Text = Msg.GetText("CellJudgeMin")
            lblCellJudgeMax.Text = Msg.GetText("CellJudgeMax")

            grpControl.TitleText = Msg.GetText("Control")
            lblControlID.Text = Msg.GetText("ControlId")

            Try
                lvOptionEventParamList.Items.Clear()
                lvOptionEventParamList.Items.Add(New ListViewItem({Msg.GetText("OptionEvent") & "(A)", Msg.GetText("OptionEventGuide")}))
                lvOptionEventParamList.Items.Add(New ListViewItem({Msg.GetText("OptionEventParam") & "(B)"}))
                ' The guide text is a ";"-separated list of name/description pairs, e.g. "a;b;c;d"
                ' gives two rows (a,b) and (c,d), each name indented with an ideographic space.
                Dim optEventParamStr As String() = Msg.GetText("OptionEventParamGuide").Split(";"c)
                ' With an odd number of parts, optEventParamStr(i + 1) throws on the last pair;
                ' the empty Catch ends the loop and keeps the rows already added.
                For i As Integer = 0 To optEventParamStr.Count - 1 Step 2
                    lvOptionEventParamList.Items.Add(New ListViewItem({ChrW(&H3000) & optEventParamStr(i), optEventParamStr(i + 1)}))
                Next
            Catch ex As Exception

            End Try
            ' Added outside the Try, so this format row is appended even when the guide rows stop
            ' early.
            lvOptionEventParamList.Items.Add(New ListViewItem({Msg.GetText("MacroFormat"), "RaiseOptionEvent (A), (B)"}))
            ' A ListView column width of -1 sizes the column to its longest item text.
            lvOptionEventParamList.Columns(1).Width = -1

            grpState.TitleText = Msg.GetText("State")
            lblZOrder.Text = Msg.GetText("StateZOrder")

            grpFontSet.TitleText = Msg.GetText("FontSet")
            sldFontSize.Title = Msg.GetText("FontSize")
            lblFontStyle.Text = Msg.GetText("FontStyle")
            cbFontStyleBold.Text = Msg.GetText("Bold")
            cbFontStyleItalic.Text = Msg.GetText("Italic")
            cbFontStyleUnderLine.Text = Msg.GetText("Underline")
            cbFontStyleStrikeout.Text = Msg.GetText("Strikeout")
            lblSample.Text = Msg.GetText("Sample")

            ' The three error texts are cached for the ValueChanged handlers below.
            InputHalfCharError = Msg.GetText("InputHalfCharError")
            InputFuncNameError = Msg.GetText("InputFuncNameError")
            InputVariableNameError = Msg.GetText("InputVariableNameError")
        End Using

    End Sub

    '-----------------------------------------------------------------------
    '   概要        :   マクロコンボボックス選択時の処理
    '-----------------------------------------------------------------------
    Private Sub cbMacroType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMacroType.SelectedIndexChanged
        ' Only the unit macro (index 0) needs a unit name. Hiding the field does not clear it, so
        ' SaveSettingData still stores its text.
        If cbMacroType.SelectedIndex = 0 Then
            lblUnitName.Visible = True
            skUnitName.Visible = True
        Else
            lblUnitName.Visible = False
            skUnitName.Visible = False
        End If

    End Sub

    '-----------------------------------------------------------------------
    '   概要        :   フォントスタイルの表示を反映
    '-----------------------------------------------------------------------
    Private Sub sldFontSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldFontSize.ValueChanged
        SetFontStyle()
    End Sub

    '-----------------------------------------------------------------------
    '   概要        :   フォントスタイルの表示を反映
    '-----------------------------------------------------------------------
    Private Sub cbFontStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cbFontStyleBold.CheckedChanged, _
        cbFontStyleItalic.CheckedChanged, _
        cbFontStyleUnderLine.CheckedChanged, _
        cbFontStyleStrikeout.CheckedChanged
        SetFontStyle()
    End Sub
    Private Sub SetFontStyle()

        Dim size As Single
        Dim Style As FontStyle

        ' A checked Boolean converts to -1 (all bits set), so True And FontStyle.Bold yields Bold
        ' and False yields 0. E.g. Bold and Underline checked gives Bold Or Underline.
        Style = (cbFontStyleBold.Checked And FontStyle.Bold) _
                Or (cbFontStyleItalic.Checked And FontStyle.Italic) _
                Or (cbFontStyleUnderLine.Checked And FontStyle.Underline) _
                Or (cbFontStyleStrikeout.Checked And FontStyle.Strikeout)

        size = CSng(sldFontSize.Measurement)
        ' The current family is kept and only size and style change; the font family comes from
        ' LoadSettingData or the designer.
        lblSample.Font = New Font(lblSample.Font.FontFamily, size, Style)

    End Sub

    '---------------------------------------------------
    ' 関数名入力時のチェック   チェック関数選択時に使用
    Private Sub skFunc_ValueChanged(sender As Object, e As System.EventArgs) Handles _
        skbCellSelectCallback.ValueChanged, skbCellEditCallback.ValueChanged
        ' One handler serves both callback boxes, so the control being checked is taken from
        ' sender.
        Dim skb As FZ_CustomControl.SoftKeyboard = CType(sender, FZ_CustomControl.SoftKeyboard)
        If Not (ChkFuncName(skb.TextString)) Then
            FZ_CustomControl.MessageDialog.Show(InputFuncNameError)
            ' Clearing may raise ValueChanged again, but an empty string passes ChkFuncName, so
            ' the handler does not repeat.
            skb.TextString = ""
        End If
    End Sub

    Private Sub skVariableInt_ValueChanged(sender As Object, e As System.EventArgs) Handles _
        skbRowCount.ValueChanged, skbColCount.ValueChanged, skbColWidth.ValueChanged, skbRowHeight.ValueChanged, _
        skbSeletedRow.ValueChanged, skbSelectedColumn.ValueChanged

        ' Same pattern as the callback check, applied to the size and selection fields, which
        ' expect integer variable names.
        Dim skb As FZ_CustomControl.SoftKeyboard = CType(sender, FZ_CustomControl.SoftKeyboard)
        If Not (ChkVariableNameInt(skb.TextString)) Then
            FZ_CustomControl.MessageDialog.Show(InputVariableNameError)
            skb.TextString = ""
        End If
    End Sub

    Private Sub skVariableStr_ValueChanged(sender As Object, e As System.EventArgs) Handles _
        skbCellData.ValueChanged, skbCellFormat.ValueChanged, skbCellColor.ValueChanged, skbCellEdit.ValueChanged, _
        skbCellJudgeMin.ValueChanged, skbCellJudgeMax.ValueChanged
        ' Cell data, format, color, edit and judge fields expect string variable names.
        Dim skb As FZ_CustomControl.SoftKeyboard = CType(sender, FZ_CustomControl.SoftKeyboard)
        If Not (ChkVariableNameStr(skb.TextString)) Then
            FZ_CustomControl.MessageDialog.Show(InputVariableNameError)
            skb.TextString = ""
        End If
    End Sub

    ''' <summary>
    ''' An empty entry is allowed. Otherwise the name needs "*", a letter, then at least one letter,
    ''' digit or underscore: "*ab1" passes, "*a" and "ab1" fail.
    ''' </summary>
    Private Function ChkFuncName(ByVal str As String) As Boolean
        If String.IsNullOrEmpty(str) Then
            Return (True)
        End If

        If Regex.IsMatch(str, "^\*[a-zA-Z][0-9a-zA-Z_]+$") Then
            Return (True)
        Else
            Return (False)
        End If
    End Function

    Private Function ChkVariableNameInt(ByVal str As String) As Boolean
        If String.IsNullOrEmpty(str) Then
            Return (True)
        End If

        ' Integer names start with a letter, have at least one more letter, digit, "_" or ".", and
        ' end in "&": "row.cnt&" passes, "a&" and "rowcnt" fail.
        If Regex.IsMatch(str, "^[a-zA-Z][0-9a-zA-Z_.]+&$") Then
            Return (True)
        Else
            Return (False)
        End If
    End Function

    Private Function ChkVariableNameStr(ByVal str As String) As Boolean
        If String.IsNullOrEmpty(str) Then
            Return (True)
        End If

        ' "\$" is a literal dollar and the final "$" anchors the end, so string names must end in
        ' "$": "cell1$" passes, "cell1" and "c$" fail.
        If Regex.IsMatch(str, "^[a-zA-Z][0-9a-zA-Z_.]+\$$") Then
            Return (True)
        Else
            Return (False)
        End If
    End Function

End Class
