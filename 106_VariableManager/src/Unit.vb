' Builds and caches the parameter model of a processing unit and reads and writes the unit's
' variable assignments and values. GetUnitInfo looks up a template by the unit's item ident, or
' builds one by reading that item's _UnitData.xml through GetItemParams. It then rebinds a fresh
' clone to the requested unit with UpdateUnitInfo, which reloads assigned variables and
' editability from stored unit data. Assignments are kept as "ParamIdent:AssignText;" strings
' under the keys inputAssignment and outputAssignment. ParseToken, CreateNode and AddNodeText turn
' an assign text into the variable strict names it references. The template cache is shared,
' guarded by s_SyncObj, and emptied by ClearItemDictonary.
Imports System.Windows.Forms
Imports ProcItemDialog
Imports FZ_FormBase.FZ_FormBase

Public Class Unit
	Implements IDisposable

	''' <summary>
	''' Template cache keyed by item ident, so every unit of the same item shares one parameter
	''' layout. It holds clones that are never handed out directly.
	''' </summary>
	Private Shared s_unitDic As New Dictionary(Of String, Unit)
	''' <summary>
	''' Lock object for every read and write of s_unitDic.
	''' </summary>
	Private Shared s_SyncObj As New Object


	'----------------------------------------------------------------
	Private Overloads Shared Sub AddItemDictonary(ByVal ident As String, ByVal unitInfo As Unit)
		SyncLock s_SyncObj
			' The first entry stored for an ident is kept and later adds are ignored. If two
			' threads miss the cache together, both build a unit, but only the first clone is
			' stored.
			If (Not s_unitDic.ContainsKey(ident)) Then
				s_unitDic.Add(ident, unitInfo)
			End If
		End SyncLock
	End Sub

	'----------------------------------------------------------------
	Private Overloads Shared Function GetUnitInfoFromDictonary(ByVal ident As String) As Unit

		SyncLock s_SyncObj
			' A miss returns Nothing, which GetUnitInfo treats as "build from XML".
			If (s_unitDic.ContainsKey(ident)) Then
				Return s_unitDic(ident)
			Else
				Return Nothing
			End If
		End SyncLock

	End Function


	'----------------------------------------------------------------
	Public Shared Sub ClearItemDictonary()
		SyncLock s_SyncObj
			Dim unitData As Unit

			' Only the cached templates are disposed here; units already returned by GetUnitInfo
			' are separate clones and stay usable.
			For Each unitData In s_unitDic.Values
				unitData.Dispose()
			Next

			s_unitDic.Clear()
		End SyncLock
	End Sub


	'----------------------------------------------------------------
	Public Overloads Shared Function GetUnitInfo(ByVal unitNo As Integer) As Unit
		' The lookup and the later add are two separate locked calls, so the check and the insert
		' are not one atomic step.
		Dim itemIdent As String = GetUnitItemIdent(unitNo)
		Dim unitInfo As Unit = GetUnitInfoFromDictonary(itemIdent)
		If Not unitInfo Is Nothing Then
			' The clone keeps caller edits out of the cached template. UpdateUnitInfo then
			' overwrites assignments and read-only flags with this unit's stored data.
			unitInfo = unitInfo.Clone()
			unitInfo.UpdateUnitInfo(unitNo)
		Else
			unitInfo = New Unit(unitNo)
			' Fills the three empty lists from the item's XML. If the file is missing they stay
			' empty, and that empty layout is cached too.
			GetItemParams(itemIdent, unitInfo.m_input, unitInfo.m_output, unitInfo.m_editable)
			unitInfo.UpdateUnitInfo(unitNo)
			' The clone is taken after UpdateUnitInfo, so it carries this unit's assignments, but
			' each later hit overwrites them through UpdateUnitInfo.
			AddItemDictonary(itemIdent, unitInfo.Clone())
		End If

		Return unitInfo
	End Function


	'---------------------------------------------------------------------------
	Private Shared Sub AddVariableStrictNameUsedByUnit(ByVal unitNo As Integer, ByVal varList As List(Of String))
		'inputAssignment を調べるならば
		Dim filter As String = ""
		' A nonzero status ends the method here, so a failed input read also skips
		' outputAssignment and the list stays as the caller passed it.
		If GetUnitData(unitNo, "inputAssignment", filter) <> 0 Then
			Return
		End If

		' Stored form is "Param:AssignText;Param:AssignText". A trailing ";" yields an empty
		' token, which the length check below skips.
		Dim semicolonSplit As String() = Split(filter, ";")
		For Each token As String In semicolonSplit
			Dim commonSplit As String() = Split(token, ":")
			' Only tokens with exactly one colon are used; an assign text that itself contains ':'
			' splits into three parts and is ignored.
			If commonSplit.Length = 2 Then
				'assign 文字列を元  [Strictname] に変換
				Dim varword As String() = GetVarStrictNamesFromAssignText(commonSplit(1))

				'間接参照を除いて確定
				For Each word As String In varword
					' Keeps the list free of duplicates; names arrive upper-cased from
					' AddNodeText, so the comparison is effectively case-insensitive.
					If varList.IndexOf(word) < 0 Then
						varList.Add(word)
					End If
				Next
			End If

		Next


		'outputAssignment
		If GetUnitData(unitNo, "outputAssignment", filter) <> 0 Then
			Return
		End If

		' Same parsing as for inputAssignment, adding names found in output assignments to the
		' same list.
		semicolonSplit = Split(filter, ";")
		For Each token As String In semicolonSplit
			Dim commonSplit As String() = Split(token, ":")
			If commonSplit.Length = 2 Then
				'assign 文字列を元  [Strictname] に変換
				Dim varword As String() = GetVarStrictNamesFromAssignText(commonSplit(1))

				'間接参照を除いて確定
				For Each word As String In varword
					If varList.IndexOf(word) < 0 Then
						varList.Add(word)
					End If
				Next
			End If

		Next


	End Sub


	Public Shared Function GetVarStrictNamesFromAssignText(ByVal text As String) As String()
		Dim list As List(Of String) = New List(Of String)
		' Null or empty text gives an empty array without parsing.
		If String.IsNullOrEmpty(text) = True Then
			Return list.ToArray
		End If

		' For "A(B, C)" the queue is A, (, B, ",", C, ) with spaces removed.
		Dim words As Queue(Of String) = ParseToken(text)

		Dim tree As New TreeNode()
		' CreateNode is called once, so it stops at the first top-level comma or unmatched ")".
		' Any tokens still in the queue after that are not examined.
		CreateNode(words, tree)

		Dim node As TreeNode
		' The root node itself has no text of interest; only its children and their subtrees are
		' collected.
		For Each node In tree.Nodes
			AddNodeText(node, list)
		Next

		Return list.ToArray()

	End Function

	'変数を利用してassign されている場合変数名まで参照する。
	Public Shared Function GetVarStrictNamesUsingInUnit(ByVal unitNo As Integer) As List(Of String)

		' Collects distinct upper-case strict names from both input and output assignments of the
		' unit, or an empty list if the input read fails.
		Dim varList As New List(Of String)
		AddVariableStrictNameUsedByUnit(unitNo, varList)
		Return varList

	End Function

	Public Shared Sub RemoveVariableAssign(ByVal unitNo As Integer, ByVal variableList As String())

		' The caller's array is upper-cased in place, so it is changed after the call returns.
		For i As Integer = 0 To variableList.Length - 1
			variableList(i) = variableList(i).ToUpper
		Next

		Dim filter As String = ""
		' If inputAssignment cannot be read, nothing is rewritten, including outputAssignment.
		If GetUnitData(unitNo, "inputAssignment", filter) <> 0 Then
			Return
		End If

		' Matching is done in upper case, and the kept tokens are written back in upper case.
		filter = filter.ToUpper

		Dim newFilter As String = ""
		Dim semicolonSplit As String() = Split(filter, ";")
		For Each token As String In semicolonSplit
			Dim commonSplit As String() = Split(token, ":")
			' A token is dropped when any name it references is in variableList. Tokens without
			' exactly one colon are dropped too. For example, with list {"X"}, "A:X;B:Y" becomes
			' "A:X;B:Y" minus A, giving "B:Y".
			If commonSplit.Length = 2 Then
				Dim strictNames As String() = GetVarStrictNamesFromAssignText(commonSplit(1))
				Dim addFlag As Boolean = True
				For Each item As String In strictNames
					If Array.IndexOf(variableList, item) >= 0 Then
						addFlag = False
					End If
				Next

				If addFlag Then
					newFilter = newFilter + token + ";"
				End If
			End If
		Next

		' Each kept token was appended with ";", so the last one is trimmed before saving.
		newFilter = newFilter.TrimEnd(";"c)
		' Input is written before outputAssignment is read, so a failed output read leaves the
		' input change already saved.
		SetUnitData(unitNo, "inputAssignment", newFilter)

		'
		'outputAssignment
		'

		If GetUnitData(unitNo, "outputAssignment", filter) <> 0 Then
			Return
		End If

		filter = filter.ToUpper

		newFilter = ""
		semicolonSplit = Split(filter, ";")
		For Each token As String In semicolonSplit
			Dim commonSplit As String() = Split(token, ":")
			If commonSplit.Length = 2 Then
				Dim strictNames As String() = GetVarStrictNamesFromAssignText(commonSplit(1))
				Dim addFlag As Boolean = True
				For Each item As String In strictNames
					If Array.IndexOf(variableList, item) >= 0 Then
						addFlag = False
					End If
				Next

				If addFlag Then
					newFilter = newFilter + token + ";"
				End If
			End If
		Next

		' Same filtering applied to outputAssignment, written independently of the input result.
		newFilter = newFilter.TrimEnd(";"c)
		SetUnitData(unitNo, "outputAssignment", newFilter)

	End Sub


	Private Shared Function ParseToken(ByVal text As String) As Queue(Of String)
		'単純に1つずつ文字を確認して、',','(',')' だったらそこでそれまでの文字を単語として また ',',',',')'を単語としてQueue にいれる

		'前処理
		text = text.Replace(" ", "")

		' Splits on ',', '(' and ')', each of which becomes its own token. Every other character
		' run, such as "Var1" or "x.y", becomes one word token.
		Dim words As New Queue(Of String)
		Dim word As String = ""
		' A word is flushed only when a delimiter or the end of text is reached, so "AB" stays a
		' single token.
		For i As Integer = 0 To text.Length - 1
			Select Case text.Chars(i)
				Case ","c
					If word <> "" Then
						words.Enqueue(word)
					End If
					words.Enqueue(",")
					word = ""
				Case "("c
					If word <> "" Then
						words.Enqueue(word)
					End If
					words.Enqueue("(")
					word = ""
				Case ")"c
					If word <> "" Then
						words.Enqueue(word)
					End If
					words.Enqueue(")")
					word = ""
				Case Else
					word = word & text.Chars(i)
			End Select
		Next

		' Flushes a word that runs to the end of the text, e.g. the whole text "Var1" with no
		' brackets.
		If word <> "" Then
			words.Enqueue(word)
		End If

		Return words
	End Function

	Private Shared Sub CreateNode(ByVal words As Queue(Of String), ByVal parentNode As TreeNode)
		' Builds a tree from the token queue. A word becomes a child of parentNode, and a
		' following "(" appends to that same node's text and recurses for each argument. Trace for
		' "A(B,C)": node "A" is added to the root, "(" makes its text "A(", and B becomes a child.
		' The "," is appended to the parent, giving "A(,". C becomes a child, and ")" closes it as
		' "A(,)".
		Dim thisNode As New TreeNode()
		Dim operatorword As String = ""

		While (words.Count > 0)
			Dim word As String = words.Peek()

			Select Case word
				Case "("
					'() でくくられてる場合 ()を特殊Nodeとして新規Nodeの中に (~~) を追加する
					'('の間もwordがある限り再帰呼びだしでNodeを生成していく
					thisNode.Text = thisNode.Text + words.Dequeue()
					' Brackets must be balanced. If the queue empties before ")", Peek throws
					' InvalidOperationException, and GetVarStrictNamesFromAssignText does not
					' catch it.
					While (words.Peek() <> ")")
						CreateNode(words, thisNode)
					End While
					' Consumes the matching ")" and returns, so the caller's loop sees the next
					' token.
					thisNode.Text = thisNode.Text + words.Dequeue()
					Return
					'終了
				Case ","
					' Separators are recorded in the parent's text rather than as nodes. The comma
					' is consumed here, and the caller's loop continues with the next argument.
					parentNode.Text = parentNode.Text + words.Dequeue()
					Return
				Case ")"
					' ")" is left in the queue so the enclosing "(" branch can consume it and end
					' its loop.
					Return
				Case Else
					' The same node object is kept; if a "(" follows, it extends this node's text
					' and receives the bracket's children.
					thisNode.Text = words.Dequeue()
					parentNode.Nodes.Add(thisNode)
			End Select

		End While

	End Sub

	'ひとつのNodeに対する処理
	Private Shared Sub AddNodeText(ByVal node As TreeNode, ByVal list As List(Of String))

		Dim var As Variable = Nothing
		Try
			' Any parse failure is swallowed, and var stays Nothing, so the text is simply not
			' treated as a variable.
			var = Variable.Parse(node.Text)
		Catch ex As Exception

		End Try
		'変数個別で情報を取得 
		If (list.IndexOf(node.Text.ToUpper()) < 0) AndAlso (var IsNot Nothing) Then
			' Only texts that Variable.Parse accepts are added, in upper case and once each.
			' Compound texts such as "A(,)" go through the same test.
			list.Add(node.Text.ToUpper())
		End If

		'再帰呼び出し
		Dim subNode As TreeNode
		' Children are visited even when the node's own text was rejected, so arguments inside a
		' bracket are still collected.
		For Each subNode In node.Nodes
			AddNodeText(subNode, list)
		Next
	End Sub


	'----------------------------------------------------------------
	Public Sub New(ByVal unitNo As Integer)
		' The public constructor gives empty lists ready for GetItemParams to fill.
		m_unitNo = unitNo
		m_input = New List(Of UnitParam)
		m_output = New List(Of UnitParam)
		m_editable = New List(Of UnitParam)
	End Sub


	'----------------------------------------------------------------
	Private Sub New()
	End Sub


	'----------------------------------------------------------------
	Public ReadOnly Property UnitTitleWithNo() As String
		Get
			' For example, unit 3 gives "3." followed by the title that GetUnitTitle returns for
			' that number.
			Return m_unitNo.ToString + "." + FZ_FormBase.FZ_FormBase.GetUnitTitle(m_unitNo)
		End Get
	End Property

	'----------------------------------------------------------------
	Public ReadOnly Property UnitNo() As Integer
		Get
			Return m_unitNo
		End Get
	End Property


	'----------------------------------------------------------------
	Public ReadOnly Property InputParams() As List(Of UnitParam)
		Get
			Return m_input
		End Get
	End Property


	'----------------------------------------------------------------
	Public ReadOnly Property OutputParams() As List(Of UnitParam)
		Get
			Return m_output
		End Get
	End Property


	'----------------------------------------------------------------
	Public ReadOnly Property EditableList() As List(Of UnitParam)
		Get
			Return m_editable
		End Get
	End Property

	'----------------------------------------------------------------
	Public ReadOnly Property IsAllEditable() As Boolean
		Get
			Return m_allEditable
		End Get
	End Property


	'----------------------------------------------------------------
	Public Sub SetInputAssignVariable(ByVal paramIdent As String, ByVal scopedVariableIdent As String)
		' Search readOnly=false params and set the variable

		For Each param As UnitParam In m_input
			' The ident match ignores case. Every matching input that allows variable editing and
			' is not read-only gets the variable, and nonmatching or locked ones are left
			' unchanged.
			If (String.Compare(param.Ident, paramIdent, True) = 0) AndAlso param.CanEditVariable AndAlso (Not param.IsReadOnly) Then
				param.AssignedVariable = scopedVariableIdent
			End If
		Next

	End Sub

	'----------------------------------------------------------------
	Public Sub SetOutputAssignVariable(ByVal paramIdent As String, ByVal scopedVariableIdent As String)
		' Search params whose variable can be edited and set the variable

		For Each param As UnitParam In m_output
			' IsReadOnly is not checked here, because UpdateUnitInfo marks every output read-only;
			' only CanEditVariable controls outputs.
			If (String.Compare(param.Ident, paramIdent, True) = 0) AndAlso param.CanEditVariable Then
				param.AssignedVariable = scopedVariableIdent
			End If
		Next

	End Sub

	Public Function FlushAssignInfo() As Boolean

		' One list is shared by inputs and outputs, so an ident written as an input is not written
		' again as an output, and only the first occurrence of each ident is stored.
		Dim paraIdents As New List(Of String)

		' Set the inputAssignment	
		Dim filter As New System.Text.StringBuilder
		For Each param As UnitParam In m_input
			If (param.AssignedVariable <> "" AndAlso Not (paraIdents.Contains(param.Ident))) Then
				' Params with an empty variable are left out, which removes their assignment from
				' the stored data. For example, inputs A→X and B→"" give "A:X;" and the trailing
				' ";" is kept.
				filter.AppendFormat("{0}:{1};", param.Ident, param.AssignedVariable)
				paraIdents.Add(param.Ident)
			End If
		Next

		' The whole input string replaces the stored inputAssignment, so this must run after all
		' Set...AssignVariable calls.
		Dim result As Integer = SetUnitData(m_unitNo, "inputAssignment", filter.ToString)

		' Set the outputAssignment	
		Dim filter2 As New System.Text.StringBuilder
		For Each param As UnitParam In m_output
			If (param.AssignedVariable <> "" AndAlso Not (paraIdents.Contains(param.Ident))) Then
				filter2.AppendFormat("{0}:{1};", param.Ident, param.AssignedVariable)
				paraIdents.Add(param.Ident)
			End If
		Next

		' Both writes always run; the status codes are OR-ed, so the result is nonzero if either
		' write failed.
		result = result Or SetUnitData(m_unitNo, "outputAssignment", filter2.ToString)

		If result <> 0 Then
			' After a failed write, the params are reloaded from stored data so they match what is
			' actually saved.
			UpdateUnitInfo(m_unitNo)
		End If


		' True only when both writes returned 0.
		Return (0 = result)
	End Function

	Public Function SetUnitValue(ByVal paramIdent As String, ByVal value As String) As Boolean
		Dim result As Integer = -1
		Dim doubleValue As Double = 0.0
		' Text that parses as a Double, such as "1.5", is written with the numeric overload first;
		' "abc" skips straight to the string write.
		If Double.TryParse(value, doubleValue) Then
			result = SetUnitData(m_unitNo, paramIdent, CDbl(value))
		End If

		If result <> 0 Then
			' Runs when the text was not numeric or the numeric write returned nonzero, retrying
			' with the raw text.
			result = SetUnitData(m_unitNo, paramIdent, value)
		End If


		Return (result = 0)
	End Function

	Public Function GetUnitValue(ByVal paramIdent As String) As String
		Dim value As String = ""
		' The status is discarded, so the caller gets the same result for a failed read as for an
		' empty stored value.
		GetUnitData(m_unitNo, paramIdent, value)

		Return value
	End Function


	'----------------------------------------------------------------
	Public Sub UpdateUnitInfo(ByVal unitNo As Integer)
		' Rebinds this instance to unitNo. It is called after every Clone in GetUnitInfo, so one
		' layout can serve any unit of the same item.
		m_unitNo = unitNo

		'get variable names of input of unitNo
		Dim inputVariable As Dictionary(Of String, String) = GetInputVariables(unitNo)
		Dim param As UnitParam
		For Each param In m_input
			' Keys are upper-cased by GetInputVariables, so param idents match case-insensitively.
			' Params with no stored assignment are cleared to "".
			If (inputVariable.ContainsKey(param.Ident.ToUpper())) Then
				param.AssignedVariable = inputVariable(param.Ident.ToUpper())
			Else
				param.AssignedVariable = ""
			End If
			param.UnitNo = m_unitNo
		Next

		'get variable names of output of unitNo
		Dim outputVariable As Dictionary(Of String, String) = GetOutputVariables(unitNo)
		For Each param In m_output
			If (outputVariable.ContainsKey(param.Ident.ToUpper())) Then
				param.AssignedVariable = outputVariable(param.Ident.ToUpper())
			Else
				param.AssignedVariable = ""
			End If
			param.UnitNo = m_unitNo
		Next

		Dim editableList As New List(Of String)

		Dim editable As String = ""
		' editableData is a ";" list, compared in upper case. A failed read leaves the list empty,
		' which makes every input read-only and no variable editable.
		If GetUnitData(unitNo, "editableData", editable) = 0 Then
			Dim editableArray() As String = Split(editable.ToUpper(), ";")
			editableList.AddRange(editableArray)
		End If

		' ALLEDITABLE makes every input value writable and every variable assignable. Outputs and
		' editable-list entries stay read-only as values.
		If editableList.Contains("allEditable".ToUpper()) Then
			m_allEditable = True
			For Each unitParam As UnitParam In m_input
				unitParam.IsReadOnly = False
				unitParam.CanEditVariable = True
			Next

			For Each unitParam As UnitParam In m_output
				unitParam.IsReadOnly = True
				unitParam.CanEditVariable = True
			Next

			For Each unitParam As UnitParam In m_editable
				unitParam.IsReadOnly = True
				unitParam.CanEditVariable = True
			Next
		Else
			' For example, "inputAssignment;Gain" makes the input Gain writable and lets every
			' input take a variable, while output variables stay fixed.
			Dim canEditInput As Boolean = editableList.Contains("inputAssignment".ToUpper())
			Dim canEditOutput As Boolean = editableList.Contains("outputAssignment".ToUpper())
			For Each unitParam As UnitParam In m_input
				' The editability key is the first EditableData entry when there is one, otherwise
				' the param's own ident.
				If (unitParam.EditableData Is Nothing OrElse unitParam.EditableData.Length = 0) Then
					unitParam.IsReadOnly = Not editableList.Contains(unitParam.Ident.ToUpper())
				Else
					unitParam.IsReadOnly = Not editableList.Contains(unitParam.EditableData(0).ToUpper())
				End If
				unitParam.CanEditVariable = canEditInput
			Next

			' Output values are always read-only; only their variable can be made assignable.
			For Each unitParam As UnitParam In m_output
				unitParam.IsReadOnly = True
				unitParam.CanEditVariable = canEditOutput
			Next

			' Editable-list params follow the input rules, including taking CanEditVariable from
			' the inputAssignment flag.
			For Each unitParam As UnitParam In m_editable
				If (unitParam.EditableData Is Nothing OrElse unitParam.EditableData.Length = 0) Then
					unitParam.IsReadOnly = Not editableList.Contains(unitParam.Ident.ToUpper())
				Else
					unitParam.IsReadOnly = Not editableList.Contains(unitParam.EditableData(0).ToUpper())
				End If
				unitParam.CanEditVariable = canEditInput
			Next
		End If
	End Sub

	'----------------------------------------------------------------
	Public Function Clone() As Unit
		' Uses the private constructor, so no lists are allocated twice. m_allEditable keeps its
		' default False until UpdateUnitInfo runs on the clone.
		Dim clonedUnit As New Unit
		clonedUnit.m_unitNo = m_unitNo

		'Create new instance for InputParams
		clonedUnit.m_input = New List(Of UnitParam)
		Dim param As UnitParam
		For Each param In m_input
			clonedUnit.m_input.Add(param.Clone())
		Next

		'Create new instance for OutputParams
		clonedUnit.m_output = New List(Of UnitParam)
		For Each param In m_output
			clonedUnit.m_output.Add(param.Clone())
		Next

		'Create new instance for editpable params
		clonedUnit.m_editable = New List(Of UnitParam)
		For Each param In m_editable
			clonedUnit.m_editable.Add(param.Clone())
		Next

		Return clonedUnit

	End Function


	'----------------------------------------------------------------
	Private Shared Sub GetItemParams(ByVal itemIdent As String, ByVal input As List(Of UnitParam), ByVal output As List(Of UnitParam), ByVal editable As List(Of UnitParam))
		' Each item's layout comes from "<itemIdent>_UnitData.xml" in the CoreRA folder.
		Dim xmlPath As String = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), itemIdent + "_UnitData.xml")
		' With no file, the lists stay empty without an error.
		If Not IO.File.Exists(xmlPath) Then
			Return
		End If

		Try
			Dim serializer As New UnitDataControl.Serializer(xmlPath, "Reference")
			Dim unitDataInfoArray As UnitDataControl.UnitDataInfo() = UnitDataControl.UnitDataInfo.CreateDataList(serializer, "UNITDATA")
			Dim loopDataInfoList As List(Of UnitDataControl.UnitDataInfo) = Nothing
			Dim loopCount As Integer = -1

			' Analize unitData.xml
			For Each uinfo As UnitDataControl.UnitDataInfo In unitDataInfoArray
				' Entries that are none of input, output or editable are skipped before the loop
				' checks, so loop start and end markers are only seen if they carry one of these
				' flags.
				If uinfo.InputParam <> "1" AndAlso uinfo.OutputParam <> "1" AndAlso uinfo.EditableList <> "1" Then
					Continue For
				End If

				Dim dataParam As UnitParam
				' A loop start begins collecting entries. Every entry up to the loop end is
				' buffered instead of added, then replayed LoopCount times; loops cannot be
				' nested.
				If uinfo.IsLoopStart Then
					loopDataInfoList = New List(Of UnitDataControl.UnitDataInfo)()
					loopCount = uinfo.LoopCount
				ElseIf uinfo.IsLoopEnd Then
					'Loop処理
					'単純な入れ子しか収録では表現されないものとする
					For numIndex As Integer = 0 To loopCount - 1
						' Each repetition replays all buffered entries in order, so with LoopCount
						' 2 and entries P and Q the result is P0, Q0, P1, Q1.
						For loopIndex As Integer = 0 To loopDataInfoList.Count - 1
							dataParam = Nothing
							If (loopDataInfoList(loopIndex).MultiData) Then
								Dim displayName As String = "DataTitle_" & loopDataInfoList(loopIndex).Ident & "_N"
								Dim comment As String = loopDataInfoList(loopIndex).MessageIdent & "_N"
								' Inside a loop, a multi entry yields one instance per repetition,
								' numbered MultiOffset plus the repetition index.
								Dim multiNo As Integer = loopDataInfoList(loopIndex).MultiOffset + numIndex
								If loopDataInfoList(loopIndex).InputParam = "1" Then
									dataParam = CreateMultiParam(serializer, itemIdent, input.Count, loopDataInfoList(loopIndex), displayName, comment, multiNo)
									If Not dataParam Is Nothing Then
										dataParam.HasValue = True
										dataParam.HasSettingDialog = NodeHasSettingDialog(serializer, loopDataInfoList(loopIndex))
										dataParam.HasEditable = Not (loopDataInfoList(loopIndex).EditableList = "0")
										input.Add(dataParam)
									End If
									' An input whose EditableList is not "0" is added twice: once
									' to the input list and once to the editable list, each
									' indexed by its own list's count.
									If loopDataInfoList(loopIndex).EditableList <> "0" Then
										dataParam = CreateMultiParam(serializer, itemIdent, editable.Count, loopDataInfoList(loopIndex), displayName, comment, multiNo)
										If Not dataParam Is Nothing Then
											dataParam.HasValue = True
											dataParam.HasSettingDialog = NodeHasSettingDialog(serializer, loopDataInfoList(loopIndex))
											dataParam.HasEditable = True
											editable.Add(dataParam)
										End If
									End If
								ElseIf loopDataInfoList(loopIndex).OutputParam = "1" Then
									dataParam = CreateMultiParam(serializer, itemIdent, output.Count, loopDataInfoList(loopIndex), displayName, comment, multiNo)
									If Not dataParam Is Nothing Then
										dataParam.HasValue = True
										dataParam.HasSettingDialog = NodeHasSettingDialog(serializer, loopDataInfoList(loopIndex))
										dataParam.HasEditable = False
										output.Add(dataParam)
									End If
								ElseIf loopDataInfoList(loopIndex).EditableList = "1" Then
									' A pure editable entry goes into the input list without a
									' value, so it appears with inputs, and also into the editable
									' list.
									dataParam = CreateMultiParam(serializer, itemIdent, input.Count, loopDataInfoList(loopIndex), displayName, comment, multiNo)
									If Not dataParam Is Nothing Then
										dataParam.HasValue = False
										dataParam.HasSettingDialog = False
										dataParam.HasEditable = True
										input.Add(dataParam)
									End If
									dataParam = CreateMultiParam(serializer, itemIdent, editable.Count, loopDataInfoList(loopIndex), displayName, comment, multiNo)
									If Not dataParam Is Nothing Then
										dataParam.HasValue = False
										dataParam.HasSettingDialog = False
										dataParam.HasEditable = True
										editable.Add(dataParam)
									End If
								End If
							Else
								'Single
								If loopDataInfoList(loopIndex).InputParam = "1" Then
									dataParam = CreateSingleParam(serializer, itemIdent, input.Count, loopDataInfoList(loopIndex))
									If Not dataParam Is Nothing Then
										dataParam.HasValue = True
										dataParam.HasSettingDialog = NodeHasSettingDialog(serializer, loopDataInfoList(loopIndex))
										dataParam.HasEditable = Not (loopDataInfoList(loopIndex).EditableList = "0")
										input.Add(dataParam)
									End If
									If loopDataInfoList(loopIndex).EditableList <> "0" Then
										dataParam = CreateSingleParam(serializer, itemIdent, editable.Count, loopDataInfoList(loopIndex))
										If Not dataParam Is Nothing Then
											dataParam.HasValue = True
											dataParam.HasSettingDialog = NodeHasSettingDialog(serializer, loopDataInfoList(loopIndex))
											dataParam.HasEditable = True
											editable.Add(dataParam)
										End If
									End If
								ElseIf loopDataInfoList(loopIndex).OutputParam = "1" Then
									dataParam = CreateSingleParam(serializer, itemIdent, output.Count, loopDataInfoList(loopIndex))
									If Not dataParam Is Nothing Then
										dataParam.HasValue = True
										dataParam.HasSettingDialog = NodeHasSettingDialog(serializer, loopDataInfoList(loopIndex))
										dataParam.HasEditable = False
										output.Add(dataParam)
									End If
								ElseIf loopDataInfoList(loopIndex).EditableList = "1" Then
									dataParam = CreateSingleParam(serializer, itemIdent, input.Count, loopDataInfoList(loopIndex))
									If Not dataParam Is Nothing Then
										dataParam.HasValue = False
										dataParam.HasSettingDialog = False
										dataParam.HasEditable = True
										input.Add(dataParam)
									End If
									dataParam = CreateSingleParam(serializer, itemIdent, editable.Count, loopDataInfoList(loopIndex))
									If Not dataParam Is Nothing Then
										dataParam.HasValue = False
										dataParam.HasSettingDialog = False
										dataParam.HasEditable = True
										editable.Add(dataParam)
									End If
								End If
							End If
						Next
					Next
					'忘れずにloop情報は破棄
					loopCount = -1
					' Resetting the buffer to Nothing makes later entries fall through to the
					' non-loop branches again.
					loopDataInfoList.Clear()
					loopDataInfoList = Nothing
				ElseIf loopDataInfoList IsNot Nothing Then
					' Inside an open loop, entries are buffered instead of creating params now.
					loopDataInfoList.Add(uinfo)
				ElseIf uinfo.MultiData Then
					Dim displayName As String = "DataTitle_" & uinfo.Ident & "_N"
					Dim comment As String = uinfo.MessageIdent & "_N"
					' Outside a loop, a multi entry expands to MultiNum instances. With
					' MultiOffset 1 and MultiNum 3, multiNo runs 1, 2, 3.
					For multiNo As Integer = uinfo.MultiOffset To uinfo.MultiOffset + uinfo.MultiNum - 1
						dataParam = Nothing
						If uinfo.InputParam = "1" Then
							dataParam = CreateMultiParam(serializer, itemIdent, input.Count, uinfo, displayName, comment, multiNo)
							If Not dataParam Is Nothing Then
								dataParam.HasValue = True
								dataParam.HasSettingDialog = NodeHasSettingDialog(serializer, uinfo)
								dataParam.HasEditable = Not (uinfo.EditableList = "0")
								input.Add(dataParam)
							End If
							If uinfo.EditableList <> "0" Then
								dataParam = CreateMultiParam(serializer, itemIdent, editable.Count, uinfo, displayName, comment, multiNo)
								If Not dataParam Is Nothing Then
									dataParam.HasValue = True
									dataParam.HasSettingDialog = NodeHasSettingDialog(serializer, uinfo)
									dataParam.HasEditable = True
									editable.Add(dataParam)
								End If
							End If
						ElseIf uinfo.OutputParam = "1" Then
							dataParam = CreateMultiParam(serializer, itemIdent, output.Count, uinfo, displayName, comment, multiNo)
							If Not dataParam Is Nothing Then
								dataParam.HasValue = True
								dataParam.HasSettingDialog = NodeHasSettingDialog(serializer, uinfo)
								dataParam.HasEditable = False
								output.Add(dataParam)
							End If
						ElseIf uinfo.EditableList = "1" Then
							dataParam = CreateMultiParam(serializer, itemIdent, input.Count, uinfo, displayName, comment, multiNo)
							If Not dataParam Is Nothing Then
								dataParam.HasValue = False
								dataParam.HasSettingDialog = False
								dataParam.HasEditable = True
								input.Add(dataParam)
							End If
							dataParam = CreateMultiParam(serializer, itemIdent, editable.Count, uinfo, displayName, comment, multiNo)
							If Not dataParam Is Nothing Then
								dataParam.HasValue = False
								dataParam.HasSettingDialog = False
								dataParam.HasEditable = True
								editable.Add(dataParam)
							End If
						End If

					Next
				Else
					'single 
					Dim dataParam2 As UnitParam = Nothing
					' A single entry follows the same input, output and editable placement rules
					' as the multi case, creating one param.
					If uinfo.InputParam = "1" Then
						dataParam2 = CreateSingleParam(serializer, itemIdent, input.Count, uinfo)
						If Not dataParam2 Is Nothing Then
							dataParam2.HasValue = True
							dataParam2.HasSettingDialog = NodeHasSettingDialog(serializer, uinfo)
							dataParam2.HasEditable = Not (uinfo.EditableList = "0")
							input.Add(dataParam2)
						End If
						If uinfo.EditableList <> "0" Then
							dataParam2 = CreateSingleParam(serializer, itemIdent, editable.Count, uinfo)
							If Not dataParam2 Is Nothing Then
								dataParam2.HasValue = True
								dataParam2.HasSettingDialog = NodeHasSettingDialog(serializer, uinfo)
								dataParam2.HasEditable = True
								editable.Add(dataParam2)
							End If
						End If
					ElseIf uinfo.OutputParam = "1" Then
						dataParam2 = CreateSingleParam(serializer, itemIdent, output.Count, uinfo)
						If Not dataParam2 Is Nothing Then
							dataParam2.HasValue = True
							dataParam2.HasSettingDialog = NodeHasSettingDialog(serializer, uinfo)
							dataParam2.HasEditable = False
							output.Add(dataParam2)
						End If
					ElseIf uinfo.EditableList = "1" Then
						dataParam2 = CreateSingleParam(serializer, itemIdent, input.Count, uinfo)
						If Not dataParam2 Is Nothing Then
							dataParam2.HasValue = False
							dataParam2.HasSettingDialog = False
							dataParam2.HasEditable = True
							input.Add(dataParam2)
						End If
						dataParam2 = CreateSingleParam(serializer, itemIdent, editable.Count, uinfo)
						If Not dataParam2 Is Nothing Then
							dataParam2.HasValue = False
							dataParam2.HasSettingDialog = False
							dataParam2.HasEditable = True
							editable.Add(dataParam2)
						End If
					End If
				End If
			Next
		Catch ex As Exception
			' Any exception stops reading and shows a message. Params added before the failure
			' stay in the lists, and GetUnitInfo caches that partial layout.
			System.Windows.Forms.MessageBox.Show("An error occurred while reading " + itemIdent + "_UnitData.xml.", "Load error")
		End Try
	End Sub

	'---------------------------------------------------------------------------
	Private Shared Function NodeHasSettingDialog(ByVal serializer As UnitDataControl.Serializer, ByVal info As UnitDataControl.UnitDataInfo) As Boolean
		' With no setting element, a dialog is assumed to exist.
		Dim settingNode As Xml.XmlElement = info.SettingNodeElem
		If (settingNode Is Nothing) Then
			Return True
		End If

		'admit dummy dialog
		If String.Compare(settingNode.GetAttribute("Type"), "ProcItemDialog.Nodialog", True) = 0 AndAlso
		   String.IsNullOrEmpty(settingNode.GetAttribute("ActionIdent")) AndAlso
		   String.IsNullOrEmpty(settingNode.GetAttribute("ActionType")) Then
			' Only a case-insensitive "ProcItemDialog.Nodialog" type with no ActionIdent and no
			' ActionType counts as having no dialog.
			Return False
		Else
			Return True
		End If


	End Function

	'---------------------------------------------------------------------------
	Private Shared Function CreateMultiParam(ByVal xml As UnitDataControl.Serializer, ByVal itemIdent As String, ByVal index As Integer, ByVal info As UnitDataControl.UnitDataInfo,
		 ByVal displayName As String, ByVal comment As String, ByVal multiNo As Integer) As UnitParam
		Dim paramType As UnitParam.ParamType = UnitParam.ParamType.Invalid
		Dim dataGroup As UnitParam.ParamGroup = UnitParam.ParamGroup.Input
		' Input takes precedence over output, and a pure editable entry is typed as an input. An
		' entry with none of the flags yields Nothing, which the callers skip.
		If info.InputParam = "1" Then
			paramType = UnitParam.ParamType.InputParam
			dataGroup = UnitParam.ParamGroup.Input
		ElseIf info.OutputParam = "1" Then
			paramType = UnitParam.ParamType.OutputParam
			dataGroup = UnitParam.ParamGroup.Output
		ElseIf info.EditableList = "1" Then
			paramType = UnitParam.ParamType.InputParam
			dataGroup = UnitParam.ParamGroup.Input
		Else
			Return Nothing
		End If

		Dim param As UnitParam = Nothing
		Dim multiFormat As String = "D"
		' The number of digits comes from the highest index MultiNum - 1. MultiNum 12 gives max
		' 11, format "D2", and suffixes like "03"; MultiNum 3 gives "D1".
		Dim maxNumber As Integer = (info.MultiNum - 1)
		Dim digit As Integer = maxNumber.ToString().Length
		multiFormat = multiFormat + digit.ToString()

		' Create referring to UnitData
		Select Case True
			Case info.IsGroup
				' Groups keep the unnumbered Ident, so every instance of a multi group shares one
				' ident. Only the display name gets the number.
				param = New UnitParam(itemIdent, -1, index, UnitParam.ParamType.Group)
				param.SetDisplayNameIdent(displayName, multiNo.ToString())

				param.SetCommentIdent(comment)

				param.Ident = info.Ident
				param.DataGroup = dataGroup
				param.IsExpandDefault = True
				param.IsExpand = True
				param.Precondition = info.Precondition
				param.EditableData = info.EditableData

			Case info.IsSubGroup
				param = New UnitParam(itemIdent, -1, index, UnitParam.ParamType.SubGroup)
				param.SetDisplayNameIdent(displayName, multiNo.ToString())

				param.SetCommentIdent(comment)

				param.Ident = info.Ident
				param.DataGroup = dataGroup
				param.IsExpandDefault = True
				param.IsExpand = True
				param.Precondition = info.Precondition
				param.EditableData = info.EditableData

			Case info.IsAction
				param = New UnitParam(itemIdent, -1, index, UnitParam.ParamType.Action)
				' Action and value instances get a numbered Ident, such as "Gain" + "03", plus
				' MultiNo, so stored keys differ per instance.
				param.Ident = info.Ident & multiNo.ToString(multiFormat)
				param.DataGroup = dataGroup
				param.MultiNo = multiNo
				param.SetDisplayNameIdent(displayName, multiNo.ToString())
				param.SetCommentIdent(comment)
				param.SettingNode = info.SettingNode
				param.XmlPath = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), itemIdent + "_UnitData.xml")
				param.Precondition = info.Precondition

				Dim multiEditableData As String() = info.EditableData
				' The formatted number is appended to each EditableData entry, so UpdateUnitInfo's
				' EditableData(0) lookup compares the numbered key.
				For i As Integer = 0 To multiEditableData.Length - 1
					multiEditableData(i) = multiEditableData(i) & multiNo.ToString(multiFormat)
				Next
				param.EditableData = multiEditableData


			Case Else
				param = New UnitParam(itemIdent, -1, index, paramType)
				param.Ident = info.Ident & multiNo.ToString(multiFormat)
				param.DataGroup = dataGroup
				param.MultiNo = multiNo
				param.SetDisplayNameIdent(displayName, multiNo.ToString())
				param.SetCommentIdent(comment)
				param.SettingNode = info.SettingNode
				param.XmlPath = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), itemIdent + "_UnitData.xml")
				param.Precondition = info.Precondition

				Dim multiEditableData As String() = info.EditableData
				For i As Integer = 0 To multiEditableData.Length - 1
					multiEditableData(i) = multiEditableData(i) & multiNo.ToString(multiFormat)
				Next
				param.EditableData = multiEditableData
				' Only value params get a value display map; it is Nothing unless the setting is a
				' combo box dialog.
				param.SetValueDisplay(GetValueDisplayIdentDictionary(info.SettingNodeElem))

		End Select

		Return param
	End Function

	'---------------------------------------------------------------------------
	Private Shared Function CreateSingleParam(ByVal xml As UnitDataControl.Serializer, ByVal itemIdent As String, ByVal index As Integer, ByVal info As UnitDataControl.UnitDataInfo) As UnitParam
		Dim paramType As UnitParam.ParamType = UnitParam.ParamType.Invalid
		Dim dataGroup As UnitParam.ParamGroup = UnitParam.ParamGroup.Input
		' Same type and group selection as CreateMultiParam, but without numbering. Ident and
		' EditableData are used as stored.
		If info.InputParam = "1" Then
			paramType = UnitParam.ParamType.InputParam
			dataGroup = UnitParam.ParamGroup.Input
		ElseIf info.OutputParam = "1" Then
			paramType = UnitParam.ParamType.OutputParam
			dataGroup = UnitParam.ParamGroup.Output
		ElseIf info.EditableList = "1" Then
			paramType = UnitParam.ParamType.InputParam
			dataGroup = UnitParam.ParamGroup.Input
		Else
			Return Nothing
		End If


		Dim param As UnitParam = Nothing
		' Create referring to UnitData
		Select Case True
			' Single groups and subgroups start expanded and carry no comment ident, unlike
			' actions and values below.
			Case info.IsGroup
				param = New UnitParam(itemIdent, -1, index, UnitParam.ParamType.Group)
				param.SetDisplayNameIdent("DataTitle_" & info.Ident, "")

				param.Ident = info.Ident
				param.DataGroup = dataGroup
				param.IsExpandDefault = True
				param.IsExpand = True
				param.Precondition = info.Precondition
				param.EditableData = info.EditableData

			Case info.IsSubGroup
				param = New UnitParam(itemIdent, -1, index, UnitParam.ParamType.SubGroup)
				param.SetDisplayNameIdent("DataTitle_" & info.Ident, "")

				param.Ident = info.Ident
				param.DataGroup = dataGroup
				param.IsExpandDefault = True
				param.IsExpand = True
				param.Precondition = info.Precondition
				param.EditableData = info.EditableData

			Case info.IsAction
				param = New UnitParam(itemIdent, -1, index, UnitParam.ParamType.Action)
				param.Ident = info.Ident
				param.DataGroup = dataGroup
				param.SetDisplayNameIdent("DataTitle_" & info.Ident, "")
				param.SetCommentIdent(info.MessageIdent)
				param.SettingNode = info.SettingNode
				param.XmlPath = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), itemIdent + "_UnitData.xml")
				param.Precondition = info.Precondition
				param.EditableData = info.EditableData

			Case Else
				param = New UnitParam(itemIdent, -1, index, paramType)
				param.Ident = info.Ident
				param.DataGroup = dataGroup
				param.SetDisplayNameIdent("DataTitle_" & info.Ident, "")
				param.SetCommentIdent(info.MessageIdent)
				param.SettingNode = info.SettingNode
				param.XmlPath = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), itemIdent + "_UnitData.xml")
				param.Precondition = info.Precondition
				param.EditableData = info.EditableData
				param.SetValueDisplay(GetValueDisplayIdentDictionary(info.SettingNodeElem))

		End Select

		Return param
	End Function

	Private Shared Function GetValueDisplayIdentDictionary(ByVal settingNode As Xml.XmlElement) As Dictionary(Of String, String)

		Dim resultDictionary As Dictionary(Of String, String) = Nothing

		Dim node As Xml.XmlElement = settingNode
		If node Is Nothing Then
			' Do nothing
		ElseIf String.Compare(node.GetAttribute("Type"), "ProcItemDialog.ComboBoxDialog", True) = 0 Then
			' Maps each stored value to its text ident for display. ValueList "0:1" with
			' TextIdentList "Off:On" gives {"0"→"Off", "1"→"On"}.
			resultDictionary = New Dictionary(Of String, String)

			Dim textIdentList As String = node.GetAttribute("TextIdentList")
			Dim valuesList As String = node.GetAttribute("ValueList")

			Dim textIdents() As String = Split(textIdentList, ":")
			Dim values() As String = Split(valuesList, ":")

			' ValueList needs at least as many entries as TextIdentList, and its values must be
			' distinct. Otherwise indexing or Add throws, which GetItemParams catches as a load
			' error.
			For index As Integer = 0 To (textIdents.Length - 1)
				resultDictionary.Add(values(index), textIdents(index))
			Next
		End If
		Return resultDictionary
	End Function

	'--------------------------------------------------------
	Private Shared Function GetInputVariables(ByVal unitNo As Integer) As Dictionary(Of String, String)

		Dim inputVariable As New Dictionary(Of String, String)

		'get variable names of input/output value of unit specified by unitNo
		Dim inputAssignment As String = ""

		' A failed read returns an empty map, so UpdateUnitInfo clears every input assignment.
		If GetUnitData(unitNo, "inputAssignment", inputAssignment) <> 0 Then
			Return inputVariable
		End If

		Dim values As String() = Split(inputAssignment, ";")

		For Each item As String In values

			Dim var As String() = Split(item, ":")
			If var.Length <> 2 Then
				Continue For
			End If

			Dim inputParamIdent As String = var(0)
			Dim assignedVariable As String = var(1)

			' Keys are upper-cased and the first assignment for a param wins; later duplicates in
			' the string are ignored.
			If Not inputVariable.ContainsKey(inputParamIdent.ToUpper()) Then
				inputVariable.Add(inputParamIdent.ToUpper(), assignedVariable)
			End If
		Next

		Return inputVariable
	End Function

	'--------------------------------------------------------
	Private Shared Function GetOutputVariables(ByVal unitNo As Integer) As Dictionary(Of String, String)

		Dim outputVariable As New Dictionary(Of String, String)

		'get variable names of input/output value of unit specified by unitNo
		Dim outputAssignment As String = ""

		' Same parsing as GetInputVariables, applied to outputAssignment.
		If GetUnitData(unitNo, "outputAssignment", outputAssignment) <> 0 Then
			Return outputVariable
		End If

		Dim values As String() = Split(outputAssignment, ";")

		For Each item As String In values

			Dim var As String() = Split(item, ":")
			If var.Length <> 2 Then
				Continue For
			End If

			Dim outputParamIdent As String = var(0)
			Dim assignedVariable As String = var(1)

			If Not outputVariable.ContainsKey(outputParamIdent.ToUpper()) Then
				outputVariable.Add(outputParamIdent.ToUpper(), assignedVariable)
			End If
		Next

		Return outputVariable
	End Function


	Protected Overridable Sub Dispose(ByVal disposing As Boolean)
		' After the first call the flag makes Dispose a no-op. InputParams and OutputParams return
		' Nothing once the lists have been released.
		If Not disposedValue Then
			If Not m_input Is Nothing Then
				m_input.Clear()
				m_input = Nothing
			End If
			If Not m_output Is Nothing Then
				m_output.Clear()
				m_output = Nothing
			End If
		End If
		' Set outside the check, so repeated calls leave the instance unchanged.
		disposedValue = True
	End Sub


	Public Sub Dispose() Implements IDisposable.Dispose
		' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
		Dispose(True)
		' No finalizer work is needed once the lists have been released.
		GC.SuppressFinalize(Me)
	End Sub


	''' <summary>
	''' Unit number, set by the constructor and again by UpdateUnitInfo when a clone is rebound.
	''' </summary>
	Private m_unitNo As Integer
	Private m_input As List(Of UnitParam)
	Private m_output As List(Of UnitParam)
	''' <summary>
	''' Params listed for value editing, filled alongside the input list from entries whose
	''' EditableList is not "0".
	''' </summary>
	Private m_editable As List(Of UnitParam)
	''' <summary>
	''' True only after UpdateUnitInfo finds ALLEDITABLE in the stored editableData; it is never
	''' reset to False on the same instance.
	''' </summary>
	Private m_allEditable As Boolean = False
	Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

End Class
