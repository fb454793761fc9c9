' Lets the user edit a macro on a form: it keeps a list of named reference values, fills the
' editor's helper panels, and offers editing aids, a character counter, file load and save, and
' label lookup. GetRefValueList reads the reference definitions for the current unit into the
' shared _refValue array. CreateRefValueListView shows that array in the list, copies the names
' into txtMacro and rebuilds the IntelliSense menu. The add, edit, delete and sort handlers change
' _refValue around selectRefIndex. After a change they call CreateRefValueListView, then
' RefBtnCtrl, then RefreshValuePanel (sort calls only the first), so the list, the buttons and the
' variable choices stay in step with the array.
Imports FZ_CustomControl
Imports System.Drawing
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Partial Public Class FunctionInputForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "メニュー"
    ''' <summary>
    ''' 参照テーブルの更新によるバリアブル更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshValuePanel()
        ' Builds the variable choices each ValuePanel offers from three sources: the saved
        ' variables, the variables that AddVariables finds in the current macro text, and one
        ' String variable per reference value, named after it.
        Dim variables As New List(Of IValueInfo)
        If _backupValiables IsNot Nothing Then
            variables.AddRange(_backupValiables)
        End If
        AddVariables(variables, txtMacro.Text)
        If _refValue IsNot Nothing Then
            For Each ref In _refValue
                variables.Add(New VariableInfo(UnitDataControl.ValueType.String, ref.Name))
            Next
        End If
        If _valuePanel IsNot Nothing And variables IsNot Nothing Then
            ' Each panel gets the combined list and then redraws it with UpdateVariableList2, so a
            ' panel sees reference values that were just added or renamed.
            For Each value As ValuePanel In _valuePanel
                value.Variables.Clear()
                value.Variables = variables
                value.UpdateVariableList2()
            Next
        End If
        variables.Clear()
    End Sub

#End Region

#Region "参照値"
    ''' <summary>
    ''' 参照値の挿入ボタン
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        ' Only tree nodes whose Tag holds a FunctionInfo insert anything; a node with no Tag is
        ' ignored.
        Dim selectNode As TreeNode = ItemTree1.SelectedNode

        If selectNode IsNot Nothing Then
            If selectNode.Tag IsNot Nothing Then
                Dim finfo As FunctionInfo = DirectCast(selectNode.Tag, FunctionInfo)
                ' One argument per value panel, in panel order, taken from each panel's current
                ' Value; GetInsertText turns the function and these arguments into the text pasted
                ' at the caret.
                Dim arguments(_valuePanel.Count - 1) As IValueInfo

                For i As Integer = 0 To _valuePanel.Count - 1
                    arguments(i) = _valuePanel(i).Value
                Next

                txtMacro.Paste(finfo.GetInsertText(arguments))
                txtMacro.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' 参照値リスト表示
    ''' </summary>
    Private Sub CreateRefValueListView()

        RefValueListView.Items.Clear()
        Dim ident0 As String
        Dim ident1 As String
        Dim label As String
        Dim ident0strMsg As String
        Dim ident1strMsg As String

        ' With an empty array the list stays cleared, but the editor names and the IntelliSense
        ' menu are still refreshed below.
        If _refValue.Length > 0 Then

            With Me.RefValueListView

                .BeginUpdate()

                For Each item As RefValue In _refValue
                    Dim listViewItem As ListViewItem
                    Dim refName As String = item.Name
                    Dim refTypeName As String = item.TypeName
                    ident0strMsg = ""
                    ident1strMsg = ""
                    ident0 = item.ident0
                    ident1 = item.ident1
                    label = item.Value
                    Dim refKind As String = item.Type
                    ' Type "0" is a unit value, shown as unit number and title plus the data title
                    ' from the unit's text data; "1" is a system value, resolved through _sysData;
                    ' "2" shows only its first identifier as stored; any other type code leaves
                    ' both columns blank.
                    Select Case refKind
                        Case "0"
                            GetUnitDataMsg(ident0, ident0strMsg, ident1, ident1strMsg)
                        Case "1"
                            GetSystemDataMsg(ident0, ident0strMsg, ident1, ident1strMsg)
                        Case "2"
                            ident0strMsg = item.ident0
                    End Select
                    ' "#ERROR" is the text lookup's failure marker; the raw identifier is shown in
                    ' its place so the column is never left showing the marker.
                    If ident0strMsg = "#ERROR" Then
                        ident0strMsg = item.ident0
                    End If
                    If ident1strMsg = "#ERROR" Then
                        ident1strMsg = item.ident1
                    End If

                    listViewItem = New ListViewItem(refName)
                    listViewItem.SubItems.Add(refTypeName)
                    listViewItem.SubItems.Add(ident0strMsg)
                    listViewItem.SubItems.Add(ident1strMsg)
                    listViewItem.SubItems.Add(label)
                    .Items.Add(listViewItem)

                Next
                ' Restores the remembered selection after the rebuild; selectRefIndex must be a
                ' valid index into the rebuilt list, which the delete handler ensures by stepping
                ' it back when the last item goes.
                Me.RefValueListView.Items(selectRefIndex).Focused = True
                Me.RefValueListView.Items(selectRefIndex).Selected = True

                Me.RefValueListView.EnsureVisible(selectRefIndex)
                .EndUpdate()
            End With
        End If

        'マクロエディタ連携用
        Dim refs(_refValue.Length) As String
        txtMacro.RefValue = refs
        ' Gives the editor every reference name so it can recognise them in the text;
        ' BuildIntellisenseMenu then runs on the updated names.
        For index As Integer = 0 To _refValue.Length - 1
            Me.txtMacro.RefValue(index) = _refValue(index).Name
        Next

        'インテリセンス
        BuildIntellisenseMenu()
    End Sub

    ''' <summary>
    ''' 参照値取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Function GetRefValueList()
        Dim errRefVal As Integer = 0
        Dim ident0 As String = ""
        Dim ident1 As String = ""
        Dim refValueData As String = ""
        Dim returnData As Integer
        Dim strMacroFLag As String = ""

        Dim count As Integer
        ' For unit -1 with _btnClearValid set, the scene flag "macroEnabled" is saved, forced to
        ' "1" while the data is read, and put back before returning; the same save and restore
        ' surrounds GetLabelList.
        If UnitNo = -1 And _btnClearValid Then
            FZ_FormBase.FZ_FormBase.GetSceneData("macroEnabled", strMacroFLag)
            FZ_FormBase.FZ_FormBase.SetSceneData("macroEnabled", "1")
        End If
        ' First call returns the comma-separated list of reference names; a nonzero return code
        ' marks the whole read as failed (-1) and leaves _refValue untouched.
        returnData = GetRefData(_unitNo, "refVar", refValueData)
        If returnData <> 0 Then
            errRefVal = -1
        End If
        If errRefVal = 0 And refValueData <> "" Then
            refValueStr = refValueData.Split(",")
            ReDim _refValue(refValueStr.Length - 1)
            ' Each name is then looked up on its own with "refVar:<name>". Empty names and names
            ' over 24 characters are skipped, and so are names whose lookup fails. A skipped name
            ' leaves a gap, so the count check below marks the result as an error.
            For i As Integer = 0 To refValueStr.Length - 1
                Dim item As String = refValueStr(i)
                Dim refTypeCode As String = -1
                ident0 = ""
                ident1 = ""
                Dim refValueText As String = ""
                If item = "" Or item.Length > 24 Then
                    Continue For
                End If
                returnData = GetRefData(_unitNo, "refVar:" & item, refValueText)
                If returnData = 0 Then
                    '0：結果なし(正常終了)
                    Try
                        ' Parses the definition by dots. "S.A.B" gives system type "1" with ident0
                        ' "A", ident1 "B". "G.A" gives type "2" with ident0 "A". "U3.X.Y" gives
                        ' unit type "0" with ident0 "3", and the loop joins every segment after
                        ' the first back with dots, giving ident1 "X.Y".
                        Dim refValueSplit() As String = refValueText.Split(".")
                        If refValueSplit(0).ToUpper() = "S" Then
                            ident0 = refValueSplit(1)
                            ident1 = refValueSplit(2)
                            refTypeCode = "1"
                        ElseIf refValueSplit(0).ToUpper() = "G" Then
                            ident0 = refValueSplit(1)
                            refTypeCode = "2"
                        ElseIf Mid(refValueSplit(0), 1, 1).ToUpper() = "U" Then
                            Dim u_name As String
                            u_name = refValueSplit(0).Substring(1, refValueSplit(0).Length - 1)
                            ident0 = CInt(u_name)
                            For split_i As Integer = 2 To refValueSplit.Length
                                If split_i < refValueSplit.Length Then
                                    ident1 = ident1 + refValueSplit(split_i - 1) + "."
                                Else
                                    ident1 = ident1 + refValueSplit(split_i - 1)
                                End If
                            Next
                            refTypeCode = "0"
                        End If
                    Catch
                        refTypeCode = "-1"
                    End Try
                    _refValue(count) = New RefValue(item, refTypeCode, ident0, ident1)
                    count = count + 1
                End If

            Next
            ' Entries are packed from index 0, so shrinking to count keeps only real entries. For
            ' example, 3 names with one skipped gives count 2 and a two-element array, with -1
            ' returned.
            If count <> refValueStr.Length Then
                errRefVal = -1
                If count > 0 Then
                    ReDim Preserve _refValue(count - 1)
                Else
                    ReDim _refValue(-1)
                End If
            End If
        End If
        If UnitNo = -1 And _btnClearValid Then
            FZ_FormBase.FZ_FormBase.SetSceneData("macroEnabled", strMacroFLag)
        End If

        Return errRefVal
    End Function

    '参照値の設定値をシステムデータから取得する関数
    Private Sub GetSystemDataMsg(ByVal ident0 As String, ByRef ident0Msg As String, ByVal ident1 As String, ByRef ident1Msg As String)

        ' Without system data both identifiers are echoed back unchanged.
        If _sysData Is Nothing Then
            ident0Msg = ident0
            ident1Msg = ident1
            Exit Sub
        End If

        For Each sysDataitem As ReferenceDataInfo In _sysData

            ' Stops at the first system entry whose Text equals ident0. If none matches, both
            ' ByRef outputs keep whatever the caller passed in, which CreateRefValueListView sets
            ' to "".
            If sysDataitem.Text = ident0 Then
                ident0Msg = GetText(sysDataitem.Description)
                If ident0Msg = "#ERROR" Then
                    ident0Msg = sysDataitem.Text
                End If
                ' For "PanDA" the second identifier is shown as stored; for other entries it is
                ' looked up among the entry's sub-items, falling back to the sub-item text itself
                ' when its description gives "#ERROR".
                If ident0 = "PanDA" Then
                    ident1Msg = ident1
                    Exit For
                Else

                    For countNext As Integer = 0 To sysDataitem.Count - 1
                        If ident1 = sysDataitem(countNext) Then
                            ident1Msg = GetText(sysDataitem.SubDescription(countNext))
                            If ident1Msg <> "#ERROR" Then
                                Exit For
                            Else
                                ident1Msg = sysDataitem(countNext)
                                Exit For
                            End If
                        End If
                    Next
                End If
                Exit For

            End If
        Next
    End Sub

    '参照値の設定値をユニットデータから取得する関数
    Private Sub GetUnitDataMsg(ByVal ident0 As String, ByRef ident0Msg As String, ByVal ident1 As String, ByRef ident1Msg As String)
        ' For unit 3 with ident1 "X" this gives "3.<unit title>" and the text keyed "DataTitle_X"
        ' from that unit's item text file; the file handle is opened and closed here. ident0 must
        ' be numeric for CInt.
        ident0Msg = ident0.ToString & "." & FZ_FormBase.FZ_FormBase.GetUnitTitle(CInt(ident0))
        Dim inifile As String = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(CInt(ident0))
        Dim tfile As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData(inifile, 0)
        ident1Msg = FZ_FormBase.FZ_FormBase.GetText(tfile, "DataTitle_" & ident1)
        FZ_FormBase.FZ_FormBase.CloseTextData(tfile)

    End Sub

    ''' <summary>
    ''' 参照値の編集ボタン
    ''' </summary>
    Private Sub EditRefValueBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditRefValueBtn.Click
        Using refform As New RefValueEditForm
            refform.SysData = Me._sysData
            ' Needs a selected row; the button is only enabled by RefBtnCtrl when one exists. The
            ' dialog gets the full list as well as the entry being edited.
            Dim selectRefID As Integer = RefValueListView.SelectedIndices(0)
            refform.RefDataValue = _refValue(selectRefID)
            refform.RefDataList = _refValue
            If DialogResult.OK = refform.ShowDialog Then
                ' checkRefSum gets the index of the entry being replaced; a nonzero result shows
                ' the limit error and keeps _refValue as it was.
                Dim ret As Integer = checkRefSum(_refValue, refform.RefDataValue, selectRefID)
                If ret <> 0 Then
                    MessageDialog.Show(GetText("ErrorRefValueMax"), GetText("ErrorTitle"))
                    Exit Sub
                End If
                ' Only after the check passes is the entry replaced and the three refresh steps
                ' run in their fixed order.
                _refValue(selectRefID) = refform.RefDataValue
                CreateRefValueListView()
                RefBtnCtrl()
                '変数ValuePanelの更新
                RefreshValuePanel()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' 参照値の追加ボタン
    ''' </summary>
    Private Sub AddRefValueBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRefValueBtn.Click
        Using refform As New RefValueEditForm
            refform.SysData = Me._sysData
            refform.RefDataValue = Nothing
            refform.RefDataList = _refValue
            If DialogResult.OK = refform.ShowDialog Then
                ' -1 tells checkRefSum that no existing entry is being replaced.
                Dim ret As Integer = checkRefSum(_refValue, refform.RefDataValue, -1)
                If ret <> 0 Then
                    MessageDialog.Show(GetText("ErrorRefValueMax"), GetText("ErrorTitle"))
                    Exit Sub
                End If

                ' Grows the array by one and shifts items right from the end down to
                ' selectRefIndex, so the new value lands at the selected position. Length 3 with
                ' selectRefIndex 1 becomes [a, new, b, c].
                ReDim Preserve _refValue(_refValue.Length)

                For add As Integer = _refValue.Length - 1 To selectRefIndex + 1 Step -1
                    _refValue(add) = _refValue(add - 1)
                Next
                _refValue(selectRefIndex) = refform.RefDataValue

                CreateRefValueListView()
                RefBtnCtrl()
                '変数ValuePanelの更新
                RefreshValuePanel()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' 参照値の削除ボタン
    ''' </summary>
    Private Sub DelRefValueBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelRefValueBtn.Click
        ' Shifts later items left over the selected one, then drops the last slot. Deleting index
        ' 2 of 3 leaves 2 items, and selectRefIndex moves back to 1 so it still points at a real
        ' row.
        For remove As Integer = selectRefIndex To _refValue.Length - 2
            _refValue(remove) = _refValue(remove + 1)
        Next
        ReDim Preserve _refValue(_refValue.Length - 2)
        ' Deleting the only item leaves an empty array with selectRefIndex 0, which
        ' CreateRefValueListView handles by skipping the list.
        If selectRefIndex >= _refValue.Length And selectRefIndex > 0 Then
            selectRefIndex = selectRefIndex - 1
        End If
        CreateRefValueListView()
        RefBtnCtrl()
        '変数ValuePanelの更新
        RefreshValuePanel()
    End Sub

    ''' <summary>
    ''' 参照値ボタンのページコントロール
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefBtnCtrl()
        ' Edit, delete and insert act on SelectedIndices(0), so they are enabled only when the
        ' array is non-empty and a row is selected.
        If _refValue.Length > 0 Then
            Dim refbtnCtrl As Integer
            refbtnCtrl = RefValueListView.SelectedIndices.Count
            If refbtnCtrl > 0 Then
                EditRefValueBtn.Enabled = True
                DelRefValueBtn.Enabled = True
                btnInsertRefValue.Enabled = True

            Else
                EditRefValueBtn.Enabled = False
                DelRefValueBtn.Enabled = False
                btnInsertRefValue.Enabled = False
            End If
        Else
            DelRefValueBtn.Enabled = False
            EditRefValueBtn.Enabled = False
            btnInsertRefValue.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' 参照値のリストがフォーカスを持ったときにそのデータを保持
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefValueListView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefValueListView.SelectedIndexChanged
        ' selectRefIndex is updated only when a row is selected, so deselecting keeps the last
        ' index for the add and delete handlers.
        If Me.RefValueListView.SelectedIndices.Count > 0 Then
            If Me.RefValueListView.SelectedIndices(0) >= 0 Then
                selectRefIndex = Me.RefValueListView.SelectedIndices(0)
            End If
        End If
        RefBtnCtrl()
    End Sub

    ''' <summary>
    ''' 参照値の貼り付けボタン
    ''' </summary>
    Private Sub btnInsertRefValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertRefValue.Click
        ' Depends on RefBtnCtrl having enabled this button only when a row is selected.
        Dim refvalueselect As Integer = Me.RefValueListView.SelectedIndices(0)
        Dim refvaluename As String = _refValue(refvalueselect).Name
        txtMacro.Paste(refvaluename)
        txtMacro.Focus()
    End Sub

    ''' <summary>
    ''' 現在行削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnLineDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLineDelete.Click
        Dim startLineIndex, endLineIndex As Integer
        Dim str As String = txtMacro.Text
        Dim pos As Integer = txtMacro.SelectionStart

        ' Finds the caret's line. For "ab\r\ncd\r\nef" with the caret at 5, the end is 6+2=8 and
        ' the start is 3+1=4, so removing 4 characters leaves "ab\r\nef". On the first line
        ' LastIndexOf gives -1, so the start becomes 0.
        endLineIndex = str.IndexOf(vbCrLf, pos)
        If endLineIndex >= 0 Then
            endLineIndex += vbCrLf.Length
        Else
            endLineIndex = str.Length
        End If

        startLineIndex = str.LastIndexOf(vbLf, pos) + vbLf.Length

        str = str.Remove(startLineIndex, endLineIndex - startLineIndex)
        ' DoSubClass is switched off while the whole text is replaced and switched back on right
        ' after; file loading and its error path use the same pattern.
        txtMacro.DoSubClass = False
        txtMacro.Text = str
        txtMacro.DoSubClass = True
        txtMacro.SelectionStart = startLineIndex
        txtMacro.SelectionLength = 0
        txtMacro.ScrollToCaret()
        txtMacro.Focus()
    End Sub

    Private Sub btnShowKeyBord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowKeyBord.Click
        Dim i As Integer = 0

        Dim osv As System.OperatingSystem = System.Environment.OSVersion
        ' On Windows CE the input panel is toggled with SipShowIM (1 shows it, 0 hides it), and
        ' _keyBord records its state; elsewhere the screen keyboard is shown every time.
        If osv.Platform = System.PlatformID.WinCE Then
            If Not _keyBord Then
                i = 1
            End If

            SipShowIM(i)
            _keyBord = Not _keyBord
        Else
            ScreenKeyboard.Show()
        End If
    End Sub

    Private Sub btnDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisp.Click
        Using disoptionForm As New DispOptionForm()
            disoptionForm.TextMacro = Me.txtMacro
            ' Centres the dialog over this form. A form at Left 100 with Width 1000 and a dialog
            ' 400 wide gives Left 100+(1000-400)/2=400.
            disoptionForm.Location = New Point(CInt(Me.Left + (Me.Width - disoptionForm.Width) / 2), CInt(Me.Top + (Me.Height - disoptionForm.Height) / 2))
            disoptionForm.ShowDialog()
        End Using


    End Sub


#End Region

#Region "エディター補助"

    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click

        ' Each editing key is sent as a key press and then a key release (flag 2 is the Win32
        ' key-up flag), so the focused editor receives it as if typed.
        keybd_event(VK_ENTER, 0, 0, 0)
        keybd_event(VK_ENTER, 0, 2, 0)

    End Sub

    Private Sub btnBackSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackSpace.Click

        ' 8 is the Windows virtual-key code for Backspace.
        keybd_event(8, 0, 0, 0)
        keybd_event(8, 0, 2, 0)

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        keybd_event(VK_DEL, 0, 0, 0)
        keybd_event(VK_DEL, 0, 2, 0)

    End Sub

    Private Sub btnSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpace.Click
        keybd_event(VK_SPACE, 0, 0, 0)
        keybd_event(VK_SPACE, 0, 2, 0)
    End Sub

    ''' <summary>
    ''' Works from the editor's caret position; the index argument does not affect the result. It
    ''' takes the text from the start of the caret's line and returns its leading spaces and tabs,
    ''' so "    x = 1" gives four spaces.
    ''' </summary>
    Private Function GetLineIndent(ByVal index As Integer, ByVal str As String) As String
        Dim startLineIndex, endLineIndex As Integer
        Dim pos As Integer = txtMacro.SelectionStart

        endLineIndex = str.IndexOf(vbCrLf, pos)
        If endLineIndex >= 0 Then
            endLineIndex += vbCrLf.Length
        Else
            endLineIndex = str.Length
        End If

        startLineIndex = str.LastIndexOf(vbLf, pos) + vbLf.Length
        str = str.Substring(startLineIndex)

        Dim match As Match = Regex.Match(str, "^[ \t]*")
        Return match.Value
    End Function

    ''' <summary>
    ''' 改行にインデントをいれる
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtMacro_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMacro.KeyPress
        ' Enter is always swallowed. When the editor allows it, a CRLF is inserted followed by the
        ' current line's indentation, so a new line starts at the same depth.
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            If txtMacro.EnterPasteAccessible() Then
                Dim indent As String = GetLineIndent(txtMacro.SelectionStart, txtMacro.Text)
                txtMacro.SelectedText = vbCrLf & indent
            End If
        End If
    End Sub
#End Region

#Region "文字数カウント"

    '文字変更時
    Private Sub txtMacro_Change()
        '値変更フラグを立てる
        If _btnClearValid Then
            ' Marks the macro as changed, but only when _btnClearValid is set.
            _macroEnabled = True
        End If

        '文字数のカウント
        If LenByte(txtMacro.Text) > MaxCharNum Then
            Me.SurplusCharacterNum.Text = ""
            Me.SurplusCharacterlbl.Text = GetText("MoreThanMaxChars") ' "文字数を超えてます！！"
            Me.SurplusCharacterlbl.ForeColor = Color.Red
        Else
            Me.SurplusCharacterNum.Text = (MaxCharNum - LenByte(txtMacro.Text)).ToString
            Me.SurplusCharacterlbl.Text = GetText("SurplusCharacterCount") ' "残り文字数："
            Me.SurplusCharacterlbl.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Shift_jis で取得した場合のバイト数
    ''' </summary>
    ''' <param name="str">文字列</param>
    Public Function LenByte(ByVal str As String) As Integer
        ' Code page 932 is Shift_JIS, where ASCII takes one byte and full-width characters take
        ' two.
        Return System.Text.Encoding.GetEncoding(932).GetByteCount(str)
    End Function

#End Region

#Region "ロードとセーブ"
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim fe As New FileExplorer
        InitFileExplorer(fe, False)

        If (DialogResult.OK = fe.ShowDialog) Then
            Try
                ' The macro is written as UTF-8, matching the reader below. Any exception shows
                ' one generic access error, whatever the cause.
                Dim filename As String = fe.SelectedFolder & "\" & fe.SelectedFile

                Using sw As New System.IO.StreamWriter(filename, False, System.Text.Encoding.UTF8)

                    sw.Write(txtMacro.Text)

                    sw.Close()
                End Using
            Catch ex As Exception
                Dim title As String = GetText("ErrorTitle")
                Dim message As String = GetText("ErrorAccess1") & vbNewLine & GetText("ErrorAccess2")
                MessageDialog.Show(message, title)
            End Try
        End If
    End Sub

    Private Sub btnRead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim fe As New FileExplorer
        InitFileExplorer(fe, True)
        If (DialogResult.OK = fe.ShowDialog) Then
            ' Keeps the current text so a failed load can put it back.
            Dim preChar As String = txtMacro.Text
            Try
                Dim filename As String = fe.SelectedFolder & "\" & fe.SelectedFile
                ' A missing file is turned into an IOException so it takes the same error path as
                ' a failed read.
                If Not System.IO.File.Exists(filename) Then
                    Throw New System.IO.IOException()
                End If

                Using sr As New System.IO.StreamReader(filename, System.Text.Encoding.UTF8)

                    txtMacro.DoSubClass = False
                    txtMacro.Text = sr.ReadToEnd()
                    txtMacro.DoSubClass = True
                    ' Moves the caret to the top of the loaded text and asks the editor to
                    ' repaint.
                    txtMacro.SelectionStart = 0
                    txtMacro.SelectionLength = 0
                    txtMacro.ScrollToCaret()
                    txtMacro.InvalidateEx(False)
                    sr.Close()
                End Using
            Catch ex As Exception
                MessageDialog.Show(GetText("ErrorFailedFileLoad"), GetText("ErrorTitle"))

                txtMacro.DoSubClass = False
                txtMacro.Text = preChar
                txtMacro.DoSubClass = True
            End Try
        End If
    End Sub

    ' エクスプローラー初期化
    Private Sub InitFileExplorer(ByVal form As FileExplorer, ByVal modeOpen As Boolean)
        ' Both dialogs open on the RAMDisk folder under the JPnDA path, show only *.mcr files, and
        ' allow USB memory but not local PC, memory or image locations.
        form.ModeOpen = modeOpen    ' True=読み込み、False=保存
        form.ExSupportFolder = New String() {"RAMDisk"}
        form.IsImage = False
        form.IsLocalPC = False
        form.IsMem = False
        form.IsUSBMemory = True
        form.Filter = GetText("MacroFile") & "|*.mcr"
        form.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.JPnDA)
        form.SelectedFolder = CStr(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.JPnDA)) & "RAMDisk\"
        form.FilterIndex = 0
    End Sub

#End Region

    ''' <summary>
    ''' ラベル情報の取得KEY=ラベル名,VALUE=ラベル値の辞書を返す
    ''' </summary>
    ''' <returns>ラベル情報</returns>
    ''' <remarks>
    ''' ラベルを参照
    ''' </remarks>
    Public Shared Function GetLabelList() As Dictionary(Of String, String)
        ' Returns label name to label ID. "unitLabel" gives the IDs as a comma list, and
        ' "macroEnabled" is forced to "1" for the reads and restored at the end.
        Dim dict As New Dictionary(Of String, String)
        Dim strMacroFLag As String = ""
        FZ_FormBase.FZ_FormBase.GetSceneData("macroEnabled", strMacroFLag)
        FZ_FormBase.FZ_FormBase.SetSceneData("macroEnabled", "1")

        Dim unitlabels As String = ""
        'UnitLabelの取得
        FZ_FormBase.FZ_FormBase.GetSceneData("unitLabel", unitlabels)

        If unitlabels <> "" Then
            Dim str() As String
            Dim label As String
            '区切り文字でSPLIT
            str = Split(unitlabels, ",")

            For i As Integer = 0 To str.Length - 1
                label = ""
                'ラベルIDを指定してラベル名を取得
                FZ_FormBase.FZ_FormBase.SetSceneData("direct", "GetSceneData " & Chr(34) & "unitLabel:" & str(i) & Chr(34) & ",SceneMacro_unitLabel&")
                'GetSceneDataで変数に入った値を取り出す
                FZ_FormBase.FZ_FormBase.GetSceneData("SceneMacro_unitLabel&", label)

                ' "-1" and "" mean no name, so those IDs are left out. A label name that appears
                ' twice makes Dictionary.Add throw an ArgumentException.
                If label <> "-1" And label <> "" Then
                    dict.Add(label, str(i))
                End If
            Next
        End If
        FZ_FormBase.FZ_FormBase.SetSceneData("macroEnabled", strMacroFLag)
        Return dict
    End Function

#Region "ラベル"
    ''' <summary>
    ''' ラベル値の挿入ボタン
    ''' </summary>
    Private Sub btnInsertLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertLabel.Click
        ' Needs a selected label; LabelBtnCtrl enables the button only when labelListData is
        ' non-empty and a row is selected.
        Dim labelSelect As Integer = Me.lstLabel.SelectedIndices(0)
        Dim labelName As String = Me.lstLabel.Items.Item(labelSelect).Text
        txtMacro.Paste(labelName)
        txtMacro.Focus()
    End Sub

    ''' <summary>
    ''' ラベルボタンのページコントロール
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LabelBtnCtrl()
        If labelListData.Count > 0 Then
            Dim labelCtrl As Integer
            labelCtrl = lstLabel.SelectedIndices.Count

            If labelCtrl > 0 Then
                btnInsertLabel.Enabled = True
            Else
                btnInsertLabel.Enabled = False
            End If
        Else
            btnInsertLabel.Enabled = False
        End If
    End Sub
    Private Sub lstLabel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstLabel.SelectedIndexChanged
        LabelBtnCtrl()
    End Sub
#End Region

#Region "ソートパラメータ設定"

    Private Sub RefValueListView_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles RefValueListView.ColumnClick
        ' Sorts _refValue itself with the comparer st on the clicked column. The name of the
        ' focused row is kept first so that row can be found again after the list is rebuilt.
        Me.st.Col = e.Column
        Dim refName As String = Nothing
        If Me.RefValueListView.FocusedItem IsNot Nothing Then
            refName = Me._refValue(Me.RefValueListView.FocusedItem.Index).Name
        End If
        Array.Sort(Me._refValue, Me.st)
        Me.CreateRefValueListView()
        If Not String.IsNullOrEmpty(refName) Then
            For i As Integer = 0 To Me._refValue.Length - 1
                ' Names are matched without regard to case. Whatever selection
                ' CreateRefValueListView restored is cleared, and the remembered row is selected
                ' and scrolled into view.
                If String.Compare(refName, Me._refValue(i).Name, True) = 0 Then
                    If Me.RefValueListView.SelectedIndices.Count > 0 Then
                        If Me.RefValueListView.SelectedIndices(0) >= 0 Then
                            For Each item As Integer In Me.RefValueListView.SelectedIndices
                                Me.RefValueListView.Items(item).Focused = False
                                Me.RefValueListView.Items(item).Selected = False
                            Next
                        End If
                    End If

                    Me.RefValueListView.Items(i).Focused = True
                    Me.RefValueListView.Items(i).Selected = True

                    Me.RefValueListView.EnsureVisible(i)
                    Exit For
                End If

            Next
        End If

    End Sub
#End Region

#Region "マクロエディタ連携 関数"

    ''' <summary>
    ''' ソフトウェアキーボードを隠す
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub txtMacro_SoftKeyBoardClose() Handles txtMacro.SoftKeyBoardClose
        Dim osv As System.OperatingSystem = System.Environment.OSVersion

        ' Mirrors btnShowKeyBord. On Windows CE the panel is hidden only if _keyBord says it is
        ' showing. Elsewhere the screen keyboard process is ended if it is still running.
        If osv.Platform = System.PlatformID.WinCE Then
            If _keyBord Then
                SipShowIM(0)
                _keyBord = Not _keyBord
            End If
        Else
            If _oskProcess IsNot Nothing AndAlso Not _oskProcess.HasExited Then
                _oskProcess.Kill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' コンテキストメニューのアイテムをクリックして、
    ''' ユーザー関数と参照値があれば挿入する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub txtMacro_ClickContextMenuItem(ByVal sender As Object, ByVal e As EventArgs) Handles txtMacro.ClickContextMenuItem
        '一致するユーザー関数が無ければ参照値
        Dim res As Boolean = False
        ' Every user function whose text matches is inserted, and the loop does not stop at the
        ' first match. Reference values are tried only when no function matched.
        For Each info As FunctionInfo In _userFunctionInfo
            If txtMacro.ContextMenuItemText = info.Text Then
                InsertFunction(info)
                res = True
            End If
        Next
        If res Then
            Return
        End If
        For Each refval As RefValue In _refValue
            If txtMacro.ContextMenuItemText = refval.Name Then
                InsertRefValue(refval)
            End If
        Next
    End Sub

    ''' <summary>
    ''' 検索ダイアログ表示中は上部のバーを無効にする。マクロエディタ連携 関数
    ''' </summary>
    ''' <param name="show">検索ダイアログを表示する場合はTrue、閉じた時False</param>
    ''' <remarks></remarks>
    Private Sub txtMacro_ShowSearchForm(ByVal show As Boolean) Handles txtMacro.ShowSearchForm
        ' The toolbar, the support tabs and the read, save and display buttons are disabled while
        ' the search dialog is open.
        Me.tscBtns.Enabled = Not show
        Me.tcSupport.Enabled = Not show
        btnRead.Enabled = Not show
        btnSave.Enabled = Not show
        btnDisp.Enabled = Not show
    End Sub

    ''' <summary>
    ''' 関数を挿入する
    ''' </summary>
    ''' <param name="func">挿入する関数</param>
    ''' <remarks></remarks>
    Public Sub InsertFunction(ByVal func As FunctionInfo)
        With DirectCast(func, FunctionInfo)
            ' Each parameter gets an empty ConstInfo, so the inserted call has blank arguments. A
            ' count of 0 gives an empty array. SelectedText replaces any selected text, where
            ' btnInsert pastes instead.
            Dim args(.ArgmentCount - 1) As IValueInfo
            For i As Integer = 0 To .ArgmentCount - 1
                args(i) = New ConstInfo("")
            Next
            txtMacro.SelectedText = .GetInsertText(args)
            txtMacro.Focus()
        End With
    End Sub

    ''' <summary>
    ''' 参照値を挿入する
    ''' </summary>
    ''' <param name="refval">挿入する参照値</param>
    ''' <remarks></remarks>
    Public Sub InsertRefValue(ByVal refval As RefValue)
        With refval
            txtMacro.SelectedText = .Name
            txtMacro.Focus()
        End With
    End Sub

#End Region

    Private Sub btnRightLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRightLeft.Click
        ' _supportAreaExpand records which state the next click leaves. When it is True, the
        ' support panes are hidden and the editor widens to 965. Otherwise they are shown and it
        ' narrows to 540, and the flag is flipped afterwards.
        If _supportAreaExpand Then
            btnRightLeft.Icon = My.Resources.btnPageLEFT_Icon
            btnRightLeft.IconDisabled = My.Resources.btnPageLEFT_IconDisabled
            tscBtns.Visible = False
            tcSupport.Visible = False
            txtMacro.Width = 965
        Else
            btnRightLeft.Icon = My.Resources.btnPageRIGHT_Icon
            btnRightLeft.IconDisabled = My.Resources.btnPageRIGHT_IconDisabled
            tscBtns.Visible = True
            tcSupport.Visible = True
            txtMacro.Width = 540
        End If

        _supportAreaExpand = Not _supportAreaExpand
    End Sub

End Class
