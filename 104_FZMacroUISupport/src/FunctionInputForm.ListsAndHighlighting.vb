' Code for the macro input form that loads the macro text, builds the function tree and keyword
' lists from the settings, registers the editor's highlighting rules, and manages the
' reference-variable and unit-label lists. CreateFunctionsList splits the functions by the
' UserFlag bit into _userFunctionInfo and _notUserFunctionInfo, and CreateKeyWordList turns both
' into keyword lists. SetKeyWord reads those keyword lists, so it has to run after
' CreateFunctionsList to get any rules. GetVariables and AddVariables merge the user constants
' from the settings with variables found by scanning the macro text. The save, load and clear
' handlers all work on the shared _refValue array and then rebuild its list view and buttons.
Imports System.IO
Imports System.Text.RegularExpressions
Imports FZ_FormBase.FZ_FormBase
Imports FZ_FormBase.FZ_FormBase.FzPathKind

Partial Public Class FunctionInputForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "Task"

    ''' <summary>
    ''' Appends a localized message plus CRLF to errMsg and never replaces it, so several setup
    ''' steps can collect their errors in one string. If the file is missing or cannot be read, the
    ''' editor is emptied.
    ''' </summary>
    Private Sub SetSourceCode(ByRef errMsg As String)

        Try
            If File.Exists(MacroTempFile) Then
                Using sr As StreamReader = File.OpenText(MacroTempFile)
                    txtMacro.Text = sr.ReadToEnd
                    sr.Close()
                End Using
            Else
                txtMacro.Text = ""
                errMsg += GetText("ErrorFailedFileLoad") & vbCrLf
            End If
        Catch ex As Exception
            ' 失敗したとき
            txtMacro.Text = ""
            errMsg += GetText("ErrorFailedFileLoad") & vbCrLf
        End Try



    End Sub

#End Region

    ''' <summary>
    ''' Fills ItemTree1 with one category node per DisplayOrder setting entry and puts each user
    ''' function under the category matching its DisplayOrder. Any exception adds ErrorXMLRef to
    ''' errMsg, and the steps after the failing line are skipped.
    ''' </summary>
    Private Sub CreateFunctionsList(ByRef errMsg As String)
        Try
            _functions = FunctionInfo.CreateFunctions(SettingData.Serializer(_functionRefFile))

            Dim displayOrder As String() = SettingData.Serializer("").GetChildName("DisplayOrder")

            Dim lstMenuKind As New List(Of TreeNode)
            Dim actionKindCount As Integer = 0

            For Each funcInfo As FunctionInfo In _functions 'ユーザーの配下に分ける
                ' The two tests are exact complements, so each function lands in exactly one of
                ' the two lists.
                If (funcInfo.User And UserFlag) <> 0 Then _userFunctionInfo.Add(funcInfo)
                If (funcInfo.User And UserFlag) = 0 Then _notUserFunctionInfo.Add(funcInfo)
            Next

            'ラベル追加処理
            If displayOrder.Length > 0 Then
                ' actionKindCount goes up once per entry and always equals i, so category i takes
                ' the functions whose DisplayOrder is i.
                For i As Integer = 0 To displayOrder.Length - 1
                    Dim description As String = ""
                    SettingData.Serializer("").GetValue("DisplayOrder" & Serializer.Delimiter & displayOrder(i), "description", GetType(System.String), description)

                    Dim kindNode As TreeNode = New TreeNode(GetText(description))
                    lstMenuKind.Add(kindNode)

                    Dim setFlag As Boolean = False
                    For j As Integer = 0 To _userFunctionInfo.Count - 1
                        ' A category node is shown only if some user function belongs to it. With
                        ' three entries and user functions at orders 0 and 2, nodes 0 and 2 appear
                        ' and node 1 is built but never added to the tree.
                        If _userFunctionInfo(j).DisplayOrder = actionKindCount Then
                            setFlag = True
                            Exit For
                        End If
                    Next

                    If setFlag Then
                        ItemTree1.Nodes.Add(kindNode)
                    End If

                    actionKindCount += 1
                Next
            Else
                ' With no DisplayOrder entries the tree stays empty, and the keyword lists and
                ' variable backup below are not built either.
                Exit Sub
            End If

            For Each funcInfo As FunctionInfo In _userFunctionInfo 'アクションをラベルの下に追加
                Dim node As TreeNode = New TreeNode(funcInfo.Text)
                node.Tag = funcInfo

                ' Functions whose DisplayOrder is negative or at least the number of categories
                ' are left out. With three categories, an order of 5 is skipped, so the index into
                ' lstMenuKind stays in range.
                If (funcInfo.DisplayOrder >= 0 And funcInfo.DisplayOrder < actionKindCount) Then
                    lstMenuKind(funcInfo.DisplayOrder).Nodes.Add(node)
                End If

            Next

            ItemTree1.ResumeLayout()
            CreateKeyWordList()
            ' Snapshot of the variables at load time, taken from the settings constants and the
            ' current macro text.
            _backupValiables = GetVariables()

        Catch ex As Exception
            errMsg += GetText("ErrorXMLRef") & vbCrLf
        End Try
    End Sub

    ''' <summary>
    ''' Turns the ';'-separated Keyword strings into regex fragments for SetKeyWord. The user
    ''' functions run first, so a keyword shared by both groups stays only in the user list and is
    ''' highlighted blue, not struck out.
    ''' </summary>
    Private Sub CreateKeyWordList()
        For Each funcInfo As FunctionInfo In _userFunctionInfo
            Dim key As String() = funcInfo.Keyword.Split(New Char() {";"c})
            For i As Integer = 0 To key.Length - 1
                If key(i) = "" Then Continue For
                ' A trailing '$' is escaped because the keyword becomes part of a regex. For
                ' example, "LEFT$" becomes "LEFT\$" and no longer acts as an end anchor.
                If key(i).EndsWith("$") Then
                    key(i) = key(i).Substring(0, key(i).Length - 1) & "\$"
                End If
                If Not _userKywordList.Contains(key(i)) Then _userKywordList.Add(key(i))
            Next
        Next

        For Each funcInfo As FunctionInfo In _notUserFunctionInfo
            Dim key As String() = funcInfo.Keyword.Split(New Char() {";"c})
            For i As Integer = 0 To key.Length - 1
                If key(i) = "" Then Continue For
                If key(i).EndsWith("$") Then
                    key(i) = key(i).Substring(0, key(i).Length - 1) & "\$"
                End If
                If Not _userKywordList.Contains(key(i)) And Not _notUserKeywordList.Contains(key(i)) Then _notUserKeywordList.Add(key(i))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Does nothing unless the reference-value area is valid. A failed SystemData load is reported,
    ''' but the columns and list view are still set up.
    ''' </summary>
    Private Sub SetRefValueList(ByRef errMsg As String)
        If Not _refValueAreaValid Then Exit Sub

        Try
            Dim sr As Serializer = Nothing
            Dim srpath As String = _sysRefFile
            sr = New Serializer(srpath, "Reference")
            _sysData = ReferenceDataInfo.CreateDataList(sr, "SystemData")


        Catch ex As Exception
            errMsg += GetText("ErrorXMLSystem") & vbCrLf
        End Try

        With RefValueListView
            .BeginUpdate()
            .Columns.Add(GetText("RefValueListName"), 70, HorizontalAlignment.Left)
            .Columns.Add(GetText("RefValueListType"), 70, HorizontalAlignment.Left)
            .Columns.Add(GetText("RefValueListParm0"), 120, HorizontalAlignment.Left)
            .Columns.Add(GetText("RefValueListParm1"), 120, HorizontalAlignment.Left)
            .Columns.Add(GetText("RefValueListValue"), 90, HorizontalAlignment.Left)
            .FullRowSelect = True
            .EndUpdate()
        End With

        Try
            ' A negative return from GetRefValueList is treated as a failure and reported, even
            ' though no exception was thrown.
            Dim backupNo = GetRefValueList()
            CreateRefValueListView()
            If backupNo < 0 Then errMsg += GetText("ErrorRefValue") + vbCrLf
        Catch ex As Exception
            errMsg += GetText("ErrorRefValue") + vbCrLf
        End Try

        RefBtnCtrl()

    End Sub

    ''' <summary>
    ''' Plain-text replacement rules that show a full-width space as □, a tab as → and a line break
    ''' as ↓ in gray. They go into CodeCharInfo, separate from the HighLightInfo pattern rules.
    ''' </summary>
    Private Sub SetVisibleString()

        With txtMacro
            Dim hl As New HightLight
            hl.target = "　"
            hl.isRegex = False
            hl.replaceText = "□"
            hl.color = Color.Gray
            hl.options = RegexOptions.IgnoreCase
            .CodeCharInfo.Add(hl)
            hl.target = vbTab
            hl.isRegex = False
            hl.replaceText = "→"
            hl.color = Color.Gray
            hl.options = RegexOptions.IgnoreCase
            .CodeCharInfo.Add(hl)
            hl.target = vbNewLine
            hl.isRegex = False
            hl.replaceText = "↓"
            hl.color = Color.Gray
            hl.options = RegexOptions.IgnoreCase
            .CodeCharInfo.Add(hl)
        End With

    End Sub

    ''' <summary>
    ''' One regex rule per keyword, wrapped in the REGEX_MATCH_KEYWORD_BEFORE and
    ''' REGEX_MATCH_KEYWORD_AFTER fragments. Non-user keywords are red with strikeout and user
    ''' keywords are blue, so usable and unusable functions can be told apart in the editor.
    ''' </summary>
    Private Sub SetKeyWord()

        With txtMacro
            Dim hl As New HightLight
            For i As Integer = 0 To _notUserKeywordList.Count - 1 '取り消し線キーワード
                hl.target = REGEX_MATCH_KEYWORD_BEFORE + _notUserKeywordList(i) + REGEX_MATCH_KEYWORD_AFTER
                hl.isRegex = True
                hl.replaceText = ""
                hl.color = Color.Red
                ' strikeout is set explicitly in both loops, so neither rule depends on the value
                ' left on hl by the previous rule.
                hl.strikeout = True
                hl.options = RegexOptions.IgnoreCase
                .HighLightInfo.Add(hl)
            Next

            For i As Integer = 0 To _userKywordList.Count - 1 'ユーザーキーワード
                hl.target = REGEX_MATCH_KEYWORD_BEFORE + _userKywordList(i) + REGEX_MATCH_KEYWORD_AFTER
                hl.isRegex = True
                hl.replaceText = ""
                hl.color = Color.Blue
                hl.strikeout = False
                hl.options = RegexOptions.IgnoreCase
                .HighLightInfo.Add(hl)
            Next

        End With

    End Sub

    Private Sub SetSubRoutine()

        With txtMacro
            Dim hl As New HightLight
            ' Matches a whole line holding an optional indent, a single '*' and a name such as "
            ' *SUB1". Multiline makes '^' start at each line, and (\r|$) accepts the CR of a CRLF
            ' ending, because in .NET '$' matches only before '\n'.
            hl.target = "^[ \t\v]*?\*{1}[0-9a-zA-Z_\.]*?(\r|$)"
            hl.isRegex = True
            hl.replaceText = ""
            hl.color = Color.Blue
            hl.options = RegexOptions.IgnoreCase Or RegexOptions.Multiline
            .HighLightInfo.Add(hl)

            ' Same line-anchored form for a line holding only Return, case-insensitive, so "
            ' return" is colored too.
            hl.target = "^[ \t\v]*?Return(\r|$)"
            hl.isRegex = True
            hl.replaceText = ""
            hl.color = Color.Blue
            hl.options = RegexOptions.IgnoreCase Or RegexOptions.Multiline
            .HighLightInfo.Add(hl)
        End With

    End Sub

    Private Sub SetComment()

        With txtMacro
            Dim hl As New HightLight
            ' Only lines that start with REM (followed by a space) or with an apostrophe, after an
            ' optional indent, count as comments; a comment after code on the same line is not
            ' colored.
            hl.target = "^[ \t\v]*?REM .*$"
            hl.isRegex = True
            hl.replaceText = ""
            hl.color = Color.Green
            hl.options = RegexOptions.IgnoreCase Or RegexOptions.Multiline
            .HighLightInfo.Add(hl)

            hl.target = "^[ \t\v]*?'.*$"
            hl.isRegex = True
            hl.replaceText = ""
            hl.color = Color.Green
            hl.options = RegexOptions.IgnoreCase Or RegexOptions.Multiline
            .HighLightInfo.Add(hl)
        End With

    End Sub

    ''' <summary>
    ''' The result holds the settings constants that carry UserFlag, followed by the variables
    ''' AddVariables finds in the current macro text.
    ''' </summary>
    Private Function GetVariables() As List(Of IValueInfo)
        Dim varList As New List(Of IValueInfo)

        Dim varName As String = ""
        Dim keys As String() = SettingData.Serializer("").GetChildName("ConstValue")
        Dim typeNo As Integer = 0
        Dim user As Integer = 0
        For Each key As String In keys
            SettingData.Serializer("").GetValue("ConstValue" & Serializer.Delimiter & key, "name", GetType(System.String), varName)
            SettingData.Serializer("").GetValue("ConstValue" & Serializer.Delimiter & key, "type", GetType(System.Int32), typeNo)
            SettingData.Serializer("").GetValue("ConstValue" & Serializer.Delimiter & key, "user", GetType(System.Int32), user)

            If (user And UserFlag) <> 0 Then
                varList.Add(New VariableInfo(CType(typeNo, ValueType), varName))
            End If
        Next

        AddVariables(varList, txtMacro.Text)

        Return varList
    End Function

    ''' <summary>
    ''' Adds each variable inferred from its type suffix at most once, matching names without regard
    ''' to case. Names of reserved words with UserFlag and names already in varList are blocked up
    ''' front. Any exception is swallowed, and varList keeps whatever was added before it.
    ''' </summary>
    Private Sub AddVariables(ByVal varList As List(Of IValueInfo), ByVal code As String)
        Try
            Dim reserveDefErrList As New List(Of String)
            Dim keys As String() = SettingData.Serializer("").GetChildName("Reserved")
            Dim reservedName As String = ""
            Dim user As Integer = 0
            For Each key As String In keys
                SettingData.Serializer("").GetValue("Reserved" & Serializer.Delimiter & key, "name", GetType(System.String), reservedName)
                SettingData.Serializer("").GetValue("Reserved" & Serializer.Delimiter & key, "user", GetType(System.Int32), user)
                If (user And UserFlag) <> 0 Then
                    reserveDefErrList.Add(reservedName.ToUpper())
                End If
            Next

            For Each vi As IValueInfo In varList
                reserveDefErrList.Add(vi.Name.ToUpper())
            Next

            ' A scalar needs a letter-led name, its suffix, and then one character that is neither
            ' the suffix nor '('. In "A& = 1", "A&" is found, but "B$(" and "X&&" are not. A name
            ' at the very end of the text has no following character and is not matched.
            Dim regExpInt As New Regex("\b[a-zA-Z][a-zA-Z0-9]*?\&(?=[^&(])", RegexOptions.Compiled)
            Dim regExpDouble As New Regex("\b[a-zA-Z][a-zA-Z0-9]*?\#(?=[^#(])", RegexOptions.Compiled)
            Dim regExpString As New Regex("\b[a-zA-Z][a-zA-Z0-9]*?\$(?=[^$(])", RegexOptions.Compiled)
            ' Array forms must follow "Dim" plus blanks and come before an optional indent and
            ' '('. For example, "Dim N#(10)" records "N#" as ArrayDouble.
            Dim regExpIntArray As New Regex("(?<=Dim[ \t]+)[a-zA-Z][a-zA-Z0-9]*?\&(?=[ \t]*?\()", RegexOptions.IgnoreCase Or RegexOptions.Compiled)
            Dim regExpDoubleArray As New Regex("(?<=Dim[ \t]+)[a-zA-Z][a-zA-Z0-9]*?\#(?=[ \t]*?\()", RegexOptions.IgnoreCase Or RegexOptions.Compiled)
            Dim regExpStringArray As New Regex("(?<=Dim[ \t]+)[a-zA-Z][a-zA-Z0-9]*?\$(?=[ \t]*?\()", RegexOptions.IgnoreCase Or RegexOptions.Compiled)
            Dim matches As MatchCollection

            matches = regExpInt.Matches(code)
            For Each m As Match In matches
                ' The first spelling found is kept, so after "abc$" is recorded, a later "ABC$" is
                ' ignored.
                If Not reserveDefErrList.Contains(m.Value.ToUpper()) Then
                    reserveDefErrList.Add(m.Value.ToUpper())
                    varList.Add(New VariableInfo(ValueType.Int32, m.Value))
                End If
            Next m

            matches = regExpDouble.Matches(code)
            For Each m As Match In matches
                If Not reserveDefErrList.Contains(m.Value.ToUpper()) Then
                    reserveDefErrList.Add(m.Value.ToUpper())
                    varList.Add(New VariableInfo(ValueType.Double, m.Value))
                End If
            Next m

            matches = regExpString.Matches(code)
            For Each m As Match In matches
                If Not reserveDefErrList.Contains(m.Value.ToUpper()) Then
                    reserveDefErrList.Add(m.Value.ToUpper())
                    varList.Add(New VariableInfo(ValueType.String, m.Value))
                End If
            Next m

            matches = regExpIntArray.Matches(code)
            For Each m As Match In matches
                If Not reserveDefErrList.Contains(m.Value.ToUpper()) Then
                    reserveDefErrList.Add(m.Value.ToUpper())
                    varList.Add(New VariableInfo(ValueType.ArrayInt32, m.Value))
                End If
            Next m

            matches = regExpDoubleArray.Matches(code)
            For Each m As Match In matches
                If Not reserveDefErrList.Contains(m.Value.ToUpper()) Then
                    reserveDefErrList.Add(m.Value.ToUpper())
                    varList.Add(New VariableInfo(ValueType.ArrayDouble, m.Value))
                End If
            Next m

            matches = regExpStringArray.Matches(code)
            For Each m As Match In matches
                If Not reserveDefErrList.Contains(m.Value.ToUpper()) Then
                    reserveDefErrList.Add(m.Value.ToUpper())
                    varList.Add(New VariableInfo(ValueType.ArrayString, m.Value))
                End If
            Next m

        Catch Ex As Exception

        End Try
    End Sub

    Private Sub txtMacro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMacro.LostFocus
        RefreshValuePanel()
    End Sub

    ''' <summary>
    ''' Writes every _refValue entry to the chosen XML file under RefVariable, keyed by the name
    ''' without its last character. Entries whose Type is not "0", "1" or "2" are not written.
    ''' </summary>
    Private Sub btnParaSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParaSave.Click
        Dim explorer As New FZ_CustomControl.FileExplorer
        InitXMLFileExplorer(explorer, False)
        'ダイアログ表示
        If DialogResult.OK = explorer.ShowDialog() Then

            Try
                Dim filePath As String = explorer.SelectedFolder + "\" + explorer.SelectedFile  '変数セーブ処理 
                Dim writer As New Serializer("Reference")

                Dim length As Integer
                Dim valueName, ident0, ident1 As String

                For Each pref As RefValue In _refValue
                    length = pref.Name.Length
                    valueName = pref.Name.Substring(0, length - 1)
                    ident0 = pref.ident0
                    ident1 = pref.ident1
                    ' Type "0" stores "U<ident0>.<ident1>" and has its key's dots turned into '-'.
                    ' For example, Name "POS#", ident0 "3" and ident1 "X" give key "POS" and
                    ' refIdent "U3.X".
                    If pref.Type = "0" Then
                        valueName = valueName.Replace(".", "-")
                        writer.SetValue("RefVariable" + Serializer.Delimiter + valueName, "name", GetType(String), pref.Name)
                        writer.SetValue("RefVariable" + Serializer.Delimiter + valueName, "refIdent", GetType(String), "U" + ident0 + "." + ident1)

                    ElseIf pref.Type = "1" Then
                        writer.SetValue("RefVariable" + Serializer.Delimiter + valueName, "name", GetType(String), pref.Name)
                        writer.SetValue("RefVariable" + Serializer.Delimiter + valueName, "refIdent", GetType(String), "S." + ident0 + "." + ident1)

                    ElseIf pref.Type = "2" Then
                        writer.SetValue("RefVariable" + Serializer.Delimiter + valueName, "name", GetType(String), pref.Name)
                        writer.SetValue("RefVariable" + Serializer.Delimiter + valueName, "refIdent", GetType(String), "G." + ident0 + "." + ident1)
                    End If

                Next

                writer.Save(filePath)

            Catch ex As Exception

                Dim msg As String
                Dim Title As String

                Title = GetText("ErrorTitle")
                msg = GetText("ErrorAccess1") & vbCrLf & GetText("ErrorAccess2")
                FZ_CustomControl.MessageDialog.Show(msg, Title)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Shared by save and load. The only filter is XML, browsing is rooted at the Setting path, the
    ''' dialog starts in its RAMDisk folder, and USB memory is allowed.
    ''' </summary>
    Private Sub InitXMLFileExplorer(ByVal explorer As FZ_CustomControl.FileExplorer, ByVal modeOpen As Boolean)
        explorer.ModeOpen = modeOpen
        explorer.ExSupportFolder = New String() {"RAMDisk"}
        explorer.IsImage = False
        explorer.IsLocalPC = False
        explorer.IsMem = False
        explorer.IsUSBMemory = True
        explorer.Filter = GetText("XMLFile") & "|" & "*.xml"
        explorer.RootFolder = GetFzPath(Setting)
        explorer.SelectedFolder = GetFzPath(Setting) & "RAMDisk\"
        explorer.FilterIndex = 0
    End Sub

    Private Sub btnParaLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParaLoad.Click
        Dim explorer As New FZ_CustomControl.FileExplorer

        InitXMLFileExplorer(explorer, True)

        If explorer.ShowDialog() = DialogResult.OK Then

            Try
                Dim filePath = explorer.SelectedFolder + "\" + explorer.SelectedFile
                ' A missing file is turned into an exception so it reaches the same load-failure
                ' message as a parse error.
                If Not File.Exists(filePath) Then Throw New System.IO.IOException
                Dim loader As New Serializer(filePath, "Reference")
                Dim valueNames As String() = loader.GetChildName("RefVariable")


                ' Entries are parsed into a new list; the current list is replaced only after all of them parse.
                Dim newRefValue(valueNames.Length - 1) As RefValue


                If valueNames.Length > 0 Then
                    Dim i As Integer = 0
                    For k As Integer = 0 To valueNames.Length - 1
                        Dim valueName As String = ""
                        Dim refIdent As String = ""
                        Dim refType As String = -1
                        Dim ident0 As String = ""
                        Dim ident1 As String = ""
                        Dim ident As String()

                        loader.GetValue("RefVariable" + Serializer.Delimiter + valueNames(k), "name", GetType(System.String), valueName)
                        loader.GetValue("RefVariable" + Serializer.Delimiter + valueNames(k), "refIdent", GetType(System.String), refIdent)
                        ident = refIdent.Split(".")

                        ' For "U" the unit number follows the letter, and CInt normalizes it, so
                        ' "U03" gives "3". A non-numeric number throws and goes to the
                        ' load-failure message.
                        If Mid(ident(0), 1, 1).ToUpper = "U" Then
                            Dim numText As String
                            numText = ident(0).Substring(1, ident(0).Length - 1)
                            ident0 = CStr(CInt(numText))

                            ' Joins the parts after the first with dots, so "U3.X.Y" gives ident1
                            ' "X.Y". This reverses the save format even when ident1 contains dots.
                            For j As Integer = 2 To ident.Length
                                If Not (j = ident.Length) Then
                                    ident1 += ident(j - 1) + "."
                                Else
                                    ident1 += ident(j - 1)
                                End If
                            Next
                            refType = CStr(0)
                        ElseIf ident(0).ToUpper = "S" Then
                            ident0 = ident(1)
                            ident1 = ident(2)
                            refType = CStr(1)
                        ElseIf ident(0).ToUpper = "G" Then
                            ident0 = ident(1)
                            refType = CStr(2)
                        End If

                        ' The index i always equals k here, so each array slot is filled in file
                        ' order.
                        newRefValue(i) = New RefValue(valueName, refType, ident0, ident1)

                        i += 1
                    Next

                End If

                ' A file with no RefVariable entries produces a zero-length array and clears the
                ' current list.
                _refValue = newRefValue
                CreateRefValueListView()
                RefBtnCtrl()
                RefreshValuePanel()

            Catch ex As Exception

                FZ_CustomControl.MessageDialog.Show(GetText("ErrorFailedFileLoad"), GetText("ErrorTitle"))

            End Try

        End If


    End Sub

    Private Sub SetLabelListView()

        With lstLabel
            .BeginUpdate()
            .Columns.Add(GetText("LabelName"), 200, HorizontalAlignment.Left)
            .Columns.Add(GetText("UnitName"), 200, HorizontalAlignment.Left)
            .FullRowSelect = True
            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Reads the unit labels with the scene's macroEnabled value forced to "1", then puts back the
    ''' previous value. After that it rebuilds the label buttons and the intellisense menu.
    ''' </summary>
    Private Sub RefreshLabelListView()

        Dim Scene_Unitlabel As String = ""
        Dim macroEnabledLast As String = ""
        GetSceneData("macroEnabled", macroEnabledLast)
        SetSceneData("macroEnabled", "1")
        GetSceneData("unitLabel", Scene_Unitlabel)

        labelListData = GetLabelList()

        lstLabel.Items.Clear()
        If (labelListData.Count > 0) Then
            Dim data As ListViewItem
            Dim availCount As Integer = 0
            ' Walks every unit index and adds a row only for units that have a label. For example,
            ' labels on units 1 and 3 give two rows, whose second column reads "1.<title>" and
            ' "3.<title>".
            For i As Integer = 0 To GetUnitCount() - 1
                If (labelListData.ContainsKey(i.ToString)) Then
                    availCount += 1
                    data = New ListViewItem
                    lstLabel.Items.Add(data)
                    data.SubItems.Add("")
                    ' availCount - 1 is the row that was just added, because rows are appended
                    ' only for labelled units.
                    lstLabel.Items(availCount - 1).SubItems(0).Text = labelListData(i.ToString)
                    lstLabel.Items(availCount - 1).SubItems(1).Text = i.ToString & "." & FZ_FormBase.FZ_FormBase.GetUnitTitle(i)
                End If
            Next
        End If

        SetSceneData("macroEnabled", macroEnabledLast)

        LabelBtnCtrl()

        BuildIntellisenseMenu()

    End Sub

    Private Sub btnEditLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditLabel.Click

        Dim editUnitLabel As New EditUnitLabelForm

        ' Centers the dialog over this form before showing it.
        editUnitLabel.Location = New Point(Me.Left + (Me.Width - editUnitLabel.Width) / 2, _
                                           Me.Top + (Me.Height - editUnitLabel.Height) / 2)

        ' The list is reloaded only when the dialog returns OK. The dialog is disposed either way.
        If editUnitLabel.ShowDialog() = DialogResult.OK Then
            RefreshLabelListView()
        End If
        editUnitLabel.Dispose()

    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click

        ' Semicolons in the localized text act as line breaks.
        Dim result = FZ_CustomControl.MessageDialog.Show(GetText("Clearmsg").Replace(";", vbNewLine), Me.Text, MessageBoxButtons.OKCancel)
        If result = Windows.Forms.DialogResult.OK Then

            ' Raises the template-restore event, then reloads the editor from the temp file, so
            ' the editor shows whatever the handlers left there.
            RaiseEvent RestoreTemplateSceneMacro()
            Dim errMsg As String = ""
            SetSourceCode(errMsg)

            txtMacro.SelectionStart = 0
            txtMacro.SelectionLength = 0
            txtMacro.ScrollToCaret()

            If errMsg <> "" Then
                FZ_CustomControl.MessageDialog.Show(errMsg, GetText("ErrorTitle"))
            End If

            _macroEnabled = False

            ' ReDim to -1 leaves a zero-length array, so the reference list view is rebuilt empty.
            ReDim _refValue(-1)
            CreateRefValueListView()
            RefBtnCtrl()

        End If

    End Sub
End Class
