' Builds the flow viewer's unit containers and layout, and handles the unit right-click menu.
' SetLoopExitUnit makes the unit for a jump out of a loop and links it to the LoopEnd that closes
' its loop. SetIfList, SetIfUnitList, SetIfElseUnitList and SetIfElseList call each other
' recursively to file units under their If, IfElse and block containers, and they share the ByRef
' searchNo index to say how far the scan has consumed. SetUnitPosition, SetDisabledUnit and
' SetBranchCount then assign area and layer numbers and adjust branch counts. The scope helpers
' scan UnitList backward by level, or count Loop and LoopEnd identifiers, to decide where a unit
' sits.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm
Imports FZ_PanDASupport

Partial Public Class FlowViewerForm
	Inherits FZ_PanDAForm.FZ_PanDAForm


	''' <summary>
	''' Groups a unit's X/Y location with its area and layer numbers.
	''' </summary>
	Public Structure AbsUnitPara

		Dim absUnitLocX As Integer
		Dim absUnitLocY As Integer
		Dim absUnitAreaNo As Integer
		Dim absUnitLayerNo As Integer

	End Structure

	#Region "  ユニットコンテナの生成  "
	''' <summary>
	''' Builds a NormalUnit whose only next link is the LoopEnd closing the enclosing loop. It
	''' returns False after closing the form when the unit is outside any loop or no closing LoopEnd
	''' is found, so the caller must stop building. levelCount is ByRef, and a decrement here
	''' changes the level the caller uses for later units.
	''' </summary>
	Private Function SetLoopExitUnit(ByRef UnitList As List(Of Unit_Base), ByVal unitNo As Integer,
									 ByRef levelCount As Integer, ByRef seniorFolderUnit As Integer(),
									 ByVal itemCount As Integer) As Boolean

		Dim unit As NormalUnit = New NormalUnit(Me)
		unit.UnitNo = unitNo
		unit.UnitIdent = GetUnitItemIdent(unitNo)
		' The unit numbered GetUnitCount is titled "(END)" and not given its stored title.
		If unitNo = GetUnitCount Then unit.UnitTitle = "(END)" Else unit.UnitTitle = GetUnitTitle(unitNo)
		unit.UnitDisabled = GetDisableUnit(unitNo, 0)
		' A judge value is read only while judgeFlg is set; otherwise it is 0.
		If judgeFlg = True Then
			unit.UnitJudge = GetUnitJudge(unitNo)
		Else
			unit.UnitJudge = 0
		End If

		unit.FolderEndNo = unitNo
		unit.UnitEnable = False

		unit.UnitLevel = levelCount
		' seniorFolderUnit is indexed by level, with levels above 10 sharing slot 10, so the array
		' needs at least 11 entries.
		If levelCount <= 10 Then
			unit.SeniorFolderNo = seniorFolderUnit(levelCount)
		Else
			unit.SeniorFolderNo = seniorFolderUnit(10)
		End If
		unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_NORMAL

		Dim branchCount As Integer

		' itemCount is an index into the tree view's image list.
		unit.IconImage = tvwItemList.ImageList.Images(itemCount)

		' A jump whose unit is not inside a Loop/LoopEnd pair is refused: the form is disabled,
		' the error is shown, and the form closes.
		If IsLoopUnitScope(UnitList, unitNo) = False Then
			'Loop外へのジャンプは許可せず強制終了
			DisableFormControl()

			Dim titleMessage1 As String = GetText("ErrorTitle")
			Dim messageText1 As String = unitNo.ToString() & "." & GetUnitTitle(unitNo)
			messageText1 = GetText("MessageFormClose") & vbCrLf & GetText("FlowError15") & vbCrLf & messageText1

			FZ_SharedClass.ShowMsg(titleMessage1, messageText1,
									ConfirmForm.BUTTON_TYPE.BUTTON_TYPE_OK, False)

			Me.Close()
			Return False
		End If

		'ラインの下にユニットを作成
		branchCount = 1
		' The level of the following units drops when the next unit closes a block. With IfEnd
		' next, it drops if the nearest If/IfElse one level up is an IfElse. If none is found at
		' that level, it drops when an IfElse is nearest two levels up.
		Dim nextUnitNo As Integer = unitNo + 1

		'if系フラグメントのラインの下にユニットを作成
		If IsBlockUnitEnd(nextUnitNo) = True Then
			If GetUnitItemIdent(nextUnitNo) = "IfEnd" Then
				'nextUnitNoが" [IfEnd] "の場合、同階層の"If"は終了していることを意味する
				'この為階層を上げる
				'ユニットの階層　＝＝＝　ユニット-1番目の属性の階層として条件比較してIf内なのか、Ifelse内かを調べる
				If Me.IsIfElseScope(UnitList, unitNo, unit.UnitLevel - 1) = True Then
					levelCount -= 1
				ElseIf Me.IsIfScope(UnitList, unitNo, unit.UnitLevel - 1) = True Then
				Else
					'Else、ElseIfを抜けるためのジャンプなら階層を追加する。
					If Me.IsIfElseScope(UnitList, unitNo, unit.UnitLevel - 2) = True Then
						levelCount -= 1
					End If
				End If
			Else

				'nextUnitNoがBlockUnitEndの場合、対になるBlockStartNoの階層にする
				'荒い設計。
				levelCount -= 1
			End If
		ElseIf IsBlockTask(nextUnitNo) = True Then
			' Before an IfElse, the level drops only when the nearest If/IfElse two levels up is
			' an If and one level up is an IfElse.
			If GetUnitItemIdent(nextUnitNo) = "IfElse" Then
				'nextUnitNoが" [IfEsle] "の場合、かつ　Else、ElseIfを抜けるためのジャンプなら階層を追加する。
				If Me.IsIfScope(UnitList, unitNo, unit.UnitLevel - 2) = True AndAlso
					Me.IsIfElseScope(UnitList, unitNo, unit.UnitLevel - 1) = True Then
					levelCount -= 1
				End If
			Else

				'その他のBlockTask
				'nextUnitNoがブロックユニットの場合、現在のunitの階層にする。
				'荒い設計。
				levelCount -= 1
			End If
		End If

		'Loop内　Loop脱出ユニット作成　条件判定を行い、Loop内・外の判定を行う。
		Dim loopLevel As Integer = levelCount
		' Finds the LoopEnd matching the current loop by counting nested Loops. For next units
		' Loop(5), LoopEnd(6), LoopEnd(7): 5 raises loopLevel, 6 lowers it back, and 7 matches, so
		' nextUnitNo = 7.
		Do Until GetUnitItemIdent(nextUnitNo) = "LoopEnd" And loopLevel = levelCount
			If GetUnitItemIdent(nextUnitNo) = "Loop" Then
				loopLevel = loopLevel + 1
			ElseIf GetUnitItemIdent(nextUnitNo) = "LoopEnd" Then
				loopLevel = loopLevel - 1
			End If

			nextUnitNo = nextUnitNo + 1
			' The scan ran past the last unit without a matching LoopEnd, so the form shows the
			' same error and closes.
			If nextUnitNo > GetUnitCount() Then
				DisableFormControl()

				Dim titleMessage1 As String = GetText("ErrorTitle")
				Dim messageText1 As String = GetText("MessageFormClose") & vbCrLf & GetText("FlowError15") & vbCrLf & unitNo.ToString() & "." & GetUnitTitle(unitNo)

				FZ_SharedClass.ShowMsg(titleMessage1, messageText1,
									ConfirmForm.BUTTON_TYPE.BUTTON_TYPE_OK, False)

				Me.Close()
				Return False
			End If
		Loop

		' A disabled unit links to the unit right after it instead of the LoopEnd. The last unit
		' and "End" units get no next link.
		If unit.UnitDisabled = 1 Then
			unit.AddNextUnitNo(unitNo + 1)
		ElseIf unit.UnitNo <= GetUnitCount() - 1 And
		   unit.UnitIdent <> "End" And unit.UnitType <> Unit_Base.UNIT_TYPE.TYPE_END Then

			unit.AddNextUnitNo(nextUnitNo)
		End If

		unit.BranchCount = branchCount
		' Region is recomputed after all fields are set and before the unit joins the list.
		unit.UpdateUnitRegion()
		UnitList.Add(unit)

		Return True

	End Function
	#End Region

   #Region "  ユニットリスト制御制御  "
''' <summary>
''' Files the unit at searchNo under container parallelizeNo, dispatching on its identifier. The
''' checks run in order, so a block start goes to SetFolderUnitList even if it is an If. An IfElse
''' counts only when it is exactly one level below the container; plain units are added directly.
''' Handlers leave searchNo on the last unit they consumed, and the increment below steps past it.
''' Always returns False.
''' </summary>
Public Function SetIfList(ByRef UnitList As List(Of Unit_Base), parallelizeNo As Integer, ByRef searchNo As Integer) As Boolean

	Dim currentUnit As Unit_Base = UnitList(searchNo)
	Dim nextUnit As Unit_Base = UnitList(parallelizeNo)

	'> FolderStartが"If,Ifelse"の場合、SetFolderUnitList関数へ処理を移行する
	If IsBlockStart(searchNo) = True Then
		SetFolderUnitList(UnitList, parallelizeNo, searchNo)
	ElseIf IsBlockUnit(searchNo) = True And GetUnitItemIdent(searchNo) <> "If" Then
		SetParallelizeUnitList(UnitList, parallelizeNo, searchNo)

	ElseIf GetUnitItemIdent(searchNo) = "If" Then
		SetIfUnitList(UnitList, parallelizeNo, searchNo)
	ElseIf GetUnitItemIdent(searchNo) = "IfElse" And currentUnit.UnitLevel = nextUnit.UnitLevel + 1 Then
		SetIfElseUnitList(UnitList, parallelizeNo, searchNo)

	Else
		nextUnit.AddUnitList(UnitList(searchNo))
	End If

	'Loop文の制御
	searchNo = searchNo + 1
	Return False

End Function

''' <summary>
''' Collects every unit after the If up to its IfEnd into the If unit. For If(4), A(5), B(6),
''' IfEnd(7) with plain A and B: each SetIfList call adds one unit and advances sndUnitNo, and the
''' loop stops at 7. The IfEnd joins unit 4, FolderEndNo becomes 7, and unit 4 joins the container.
''' searchNo becomes 7, so the caller resumes at 8.
''' </summary>
Public Function SetIfUnitList(ByRef UnitList As List(Of Unit_Base), ifNo As Integer,ByRef searchNo As Integer) As Boolean

	Dim currentUnit As Unit_Base = UnitList(searchNo)
	Dim nextUnit As Unit_Base = UnitList(ifNo)
	Dim folderStartNo As Integer = searchNo

	Dim sndUnitNo As Integer = searchNo + 1

	'FolderEdIfを検索する
	'FolderStartはnextUnitであり、計算不要
	Do Until GetUnitItemIdent(sndUnitNo) = "IfEnd"
		' sndUnitNo is advanced by SetIfList, including past whole nested blocks, so the loop
		' stops only at this If's own IfEnd.
		SetIfList(UnitList, folderStartNo, sndUnitNo)
	Loop

	'sndNodeNoはIfEditであり、計算した結果、DrawUnitListにユニットのコピーは不要
	currentUnit.AddUnitList(UnitList(sndUnitNo))		'FolderSndNodeNoにユニット追加

	'FolderNo.FolderEnd決定
	Dim folderStart As Unit_Base = UnitList(folderStartNo)
	' currentUnit and folderStart are both the If unit at the original searchNo.
	folderStart.FolderEndNo = sndUnitNo			'FolderElse命令があるFolderNodeNo

	'End if処理として、nextUnit.AddUnitListはFolderNoのAddDrawList完了後に行う
	nextUnit.AddUnitList(UnitList(searchNo))			'[If ○○ If]　のsearchNo＝現在のフォルダの始まり

	'calculate Loop
	searchNo = sndUnitNo
	Return False            'Loop 制御終了

End Function

 ''' <summary>
 ''' Collects one IfElse branch, the units up to the next IfElse or IfEnd, into the IfElse unit.
 ''' </summary>
 Public Function SetIfElseUnitList(ByRef UnitList As List(Of Unit_Base), ifElseNo As Integer, ByRef searchNo As Integer) As Boolean
   Dim currentUnit As Unit_Base = UnitList(searchNo)
   Dim nextUnit As Unit_Base = UnitList(ifElseNo)
   Dim folderStartNo As Integer = searchNo

   Dim secondUnitNo As Integer = searchNo + 1
   ' Records whether the branch held any unit, which decides FolderEndNo.
   Dim if_IFElse_Ident As Boolean = False

   'FolderEdIfを検索する
   'FolderStartはnextUnitであり、計算不要
   Do Until GetUnitItemIdent(secondUnitNo) = "IfElse" Or
            GetUnitItemIdent(secondUnitNo) = "IfEnd"
     ' SetIfElseList advances secondUnitNo past each unit or nested block.
     SetIfElseList(UnitList, folderStartNo, secondUnitNo)
     if_IFElse_Ident = True
   Loop

   'End if処理として、nextUnit.AddUnitListはFolderNoのAddDrawList完了後に行う
   'folderEndがない為、次の行で取得する処理が必要
   'Set End Number
   Dim folderStart As Unit_Base = UnitList(folderStartNo)
   ' For IfElse(10), C(11), IfEnd(12), FolderEndNo = 11; for an empty branch IfElse(10),
   ' IfEnd(11), it is the IfElse's own number, 10.
   If if_IFElse_Ident Then
     folderStart.FolderEndNo = secondUnitNo - 1
   Else
     folderStart.FolderEndNo = searchNo
   End If


   'StartのAddList
   nextUnit.AddUnitList(UnitList(folderStartNo))       'FolderStartNo

   'End Ifの前の処理として、sndNodeNoはIfEndであり
   'ココより先の処理のみ実行する
   searchNo = secondUnitNo - 1

   ' searchNo is left one before the stopping IfElse/IfEnd, so the caller's increment lands on it
   ' and dispatches it next.
   Return False                    'Loop 制御終了
 End Function

 ''' <summary>
 ''' Dispatcher used inside IfElse branches. Unlike SetIfList, it tests for an If one level below
 ''' the container before block starts. An If at any other level then falls through to the
 ''' block-start and plain-unit cases. It always advances searchNo by one.
 ''' </summary>
 Public Function SetIfElseList(ByRef UnitList As List(Of Unit_Base), taskNo As Integer, ByRef searchNo As Integer) As Boolean
   Dim currentUnit As Unit_Base = UnitList(searchNo)
   Dim nextUnit As Unit_Base = UnitList(taskNo)

   If GetUnitItemIdent(searchNo) = "If" And currentUnit.UnitLevel = nextUnit.UnitLevel + 1 Then
     SetIfUnitList(UnitList, taskNo, searchNo)
   ElseIf IsBlockStart(searchNo) Then
     'FolderStartが"Loop"の場合、SetFolderUnitList関数へ処理を移行する
     SetFolderUnitList(UnitList, taskNo, searchNo)
   ElseIf IsBlockUnit(searchNo) = True And GetUnitItemIdent(searchNo) <> "If" Then
     SetParallelizeUnitList(UnitList, taskNo, searchNo)
   Else
     nextUnit.AddUnitList(UnitList(searchNo))
   End If
   searchNo = searchNo + 1

   Return False                    'Loop 制御終了
 End Function

#End Region

#Region "  ユニット配置の設定  "
	''' <summary>
	''' Resets area and layer for units 0 to GetUnitCount inclusive, so UnitList must hold
	''' GetUnitCount + 1 entries, then lets SetUnitTree place them from unit 0.
	''' </summary>
	Private Sub SetUnitPosition(ByRef UnitList As List(Of Unit_Base))
		Dim drawCheckMapList As List(Of DrawCheckMap) = New List(Of DrawCheckMap)()

		For unitCount As Integer = 0 To GetUnitCount()
			drawCheckMapList.Add(New DrawCheckMap())
			Dim unit As Unit_Base = UnitList(unitCount)
			' Units with SeniorFolderNo -99 start at area -1; all others start at -99.
			If unit.SeniorFolderNo <> -99 Then
				unit.UnitAreaNo = -99
			Else
				unit.UnitAreaNo = -1
			End If
			unit.UnitLayerNo = 0
		Next

		SetUnitTree(UnitList, drawCheckMapList, 0, 0, 0, 0, False, True)

		For unitCount As Integer = 0 To GetUnitCount()
			Dim unit As Unit_Base = UnitList(unitCount)
			' Any unit still at -99 after SetUnitTree falls back to -1, so no area is -99 after
			' this pass.
			If unit.UnitAreaNo = -99 Then
				unit.UnitAreaNo = -1
			End If
		Next

		drawCheckMapList.Clear()
	End Sub

	''' <summary>
	''' Places each unit still at area -1 with SeniorFolderNo -99, and always the last unit, next to
	''' the nearest earlier level-0 unit.
	''' </summary>
	Private Sub SetDisabledUnit(ByRef UnitList As List(Of Unit_Base))
		Dim shiftFlg As Boolean = False

		For unitCount As Integer = 0 To GetUnitCount()
			Dim unit As Unit_Base = UnitList(unitCount)
			' VB's And binds tighter than Or, so the last unit qualifies regardless of the first
			' two tests.
			If unit.SeniorFolderNo = -99 And unit.UnitAreaNo = -1 Or unitCount = GetUnitCount() Then
				Dim layerFound As Boolean = False

				' Takes the area of the nearest earlier level-0 unit and a layer one higher. If
				' there is no such unit, the area and layer stay unchanged.
				For backCount As Integer = 1 To unitCount
					Dim prevUnit As Unit_Base = UnitList(unitCount - backCount)
					If prevUnit.UnitLevel = 0 Then
						unit.UnitAreaNo = prevUnit.UnitAreaNo
						unit.UnitLayerNo = prevUnit.UnitLayerNo + 1
						Exit For
					End If
				Next

				' If another unit already holds that area and layer, these steps apply. That
				' area's lower layers and every higher area move up one area, and so does this
				' unit. Example: unit 9 takes area 2, layer 3, but unit 8 is already there. Area
				' 2's layers 0–2 and areas 3+ shift up, and unit 9 ends at area 3, layer 3.
				For listCount As Integer = 0 To UnitList.Count - 1
					If UnitList(listCount).UnitAreaNo = unit.UnitAreaNo And UnitList(listCount).UnitNo <> unit.UnitNo Then
						If UnitList(listCount).UnitLayerNo = unit.UnitLayerNo And Not layerFound Then
							layerFound = True
						End If
						If layerFound Then
							Dim shiftUnit As Unit_Base
							For shiftCount As Integer = 0 To UnitList.Count - 1
								If UnitList(shiftCount).UnitAreaNo = unit.UnitAreaNo And UnitList(shiftCount).UnitLayerNo < unit.UnitLayerNo Then
									shiftFlg = True
								ElseIf UnitList(shiftCount).UnitAreaNo > unit.UnitAreaNo Then
									shiftFlg = True
								End If
								If shiftFlg Then
									shiftUnit = UnitList(shiftCount)
									shiftUnit.UnitAreaNo = shiftUnit.UnitAreaNo + 1
									shiftFlg = False
								End If
							Next
							shiftUnit = unit
							shiftUnit.UnitAreaNo = shiftUnit.UnitAreaNo + 1
							Exit For
						End If
					End If
				Next
			End If
		Next
	End Sub

	''' <summary>
	''' A disabled TYPE_FOLDER_ED unit zeroes the branch count of its SeniorFolderNo unit, so that
	''' value must be a valid UnitList index for such units.
	''' </summary>
	Private Sub SetBranchCount(ByRef UnitList As List(Of Unit_Base))
		For unitCount As Integer = 0 To GetUnitCount() - 1
			Dim unit As Unit_Base = UnitList(unitCount)
			If unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED And Not unit.UnitEnable Then
				UnitList(unit.SeniorFolderNo).BranchCount = 0
			End If
		Next
	End Sub
#End Region

#Region "  右クリックメニュー  "
	''' <summary>
	''' When the clicked unit is part of selectedUnit, -1 is passed so the whole selection is acted
	''' on; otherwise only the clicked unit is.
	''' </summary>
	Private Sub cmnuCopyUnit_Click(sender As Object, e As EventArgs) Handles cmnuCopyUnit.Click
		If rightClickUnitNo = -1 Then Return
		If selectedUnit.Contains(rightClickUnitNo) Then
			CopySelectedUnit(-1)
		Else
			CopySelectedUnit(rightClickUnitNo)
		End If
	End Sub

	''' <summary>
	''' Paste, rename, insert folder, save and load pass rightClickUnitNo as is, even -1.
	''' </summary>
	Private Sub cmnuPasteUnit_Click(sender As Object, e As EventArgs) Handles cmnuPasteUnit.Click
		PasteCopiedUnit(rightClickUnitNo)
	End Sub

	Private Sub cmnuDeleteUnit_Click(sender As Object, e As EventArgs) Handles cmnuDeleteUnit.Click
		If rightClickUnitNo = -1 Then Return
		If selectedUnit.Contains(rightClickUnitNo) Then
			DeletSelectedUnit(-1)
		Else
			DeletSelectedUnit(rightClickUnitNo)
		End If
	End Sub

	Private Sub cmnuRenameUnit_Click(sender As Object, e As EventArgs) Handles cmnuRenameUnit.Click
		RenameSelectedUnit(rightClickUnitNo)
	End Sub

	Private Sub cmnuInsertFolder_Click(sender As Object, e As EventArgs) Handles cmnuInsertFolder.Click
		MakeNewFolderUnit(rightClickUnitNo)
	End Sub

	Private Sub cmnuSaveUnit_Click(sender As Object, e As EventArgs) Handles cmnuSaveUnit.Click
		SaveSelectedUnit(rightClickUnitNo)
	End Sub

	Private Sub cmnuLoadUnit_Click(sender As Object, e As EventArgs) Handles cmnuLoadUnit.Click
		LoadUnitFromFile(rightClickUnitNo)
	End Sub

	''' <summary>
	''' Same selection rule as copy and delete.
	''' </summary>
	Private Sub cmnuDisableUnit_Click(sender As Object, e As EventArgs) Handles cmnuDisableUnit.Click
		If rightClickUnitNo = -1 Then Return
		If selectedUnit.Contains(rightClickUnitNo) Then
			DisableSelectedUnit(-1)
		Else
			DisableSelectedUnit(rightClickUnitNo)
		End If
	End Sub
#End Region

#Region "  スコープの判定  "
	''' <summary>
	''' Scans backward from the unit before unitNo. The nearest If or IfElse at the given level
	''' decides: If gives True, IfElse gives False, and finding neither gives False.
	''' </summary>
	Private Function IsIfScope(ByRef UnitList As List(Of Unit_Base), ByVal unitNo As Integer, ByVal level As Integer) As Boolean
		For searchNo As Integer = unitNo - 1 To 0 Step -1
			Dim unit As Unit_Base = UnitList(searchNo)
			If unit.UnitIdent = "If" And unit.UnitLevel = level Then Return True
			If unit.UnitIdent = "IfElse" And unit.UnitLevel = level Then Return False
		Next
		Return False
	End Function

	''' <summary>
	''' Mirror of IsIfScope: the nearest IfElse at the level gives True, an If gives False.
	''' </summary>
	Private Function IsIfElseScope(ByRef UnitList As List(Of Unit_Base), ByVal unitNo As Integer, ByVal level As Integer) As Boolean
		For searchNo As Integer = unitNo - 1 To 0 Step -1
			Dim unit As Unit_Base = UnitList(searchNo)
			If unit.UnitIdent = "If" And unit.UnitLevel = level Then Return False
			If unit.UnitIdent = "IfElse" And unit.UnitLevel = level Then Return True
		Next
		Return False
	End Function

	''' <summary>
	''' A unit is inside a loop only when Loop and LoopEnd counts differ both before it and from it
	''' onward. For Loop(2), X(3), LoopEnd(4) and unitNo 3: before, 1 Loop vs 0 LoopEnd; after, 0 vs
	''' 1, so True.
	''' </summary>
	Private Function IsLoopUnitScope(ByRef UnitList As List(Of Unit_Base), ByVal unitNo As Integer) As Boolean
		Dim loopEndCount As Integer
		Dim loopCount As Integer = 0
		loopEndCount = 0

		'前方のLoop・LoopEndを数える
		For searchNo As Integer = unitNo - 1 To 0 Step -1
			If GetUnitItemIdent(searchNo) = "LoopEnd" Then loopEndCount += 1
			If GetUnitItemIdent(searchNo) = "Loop" Then loopCount += 1
		Next
		If loopCount = loopEndCount Then Return False

		'後方のLoop・LoopEndを数える
		loopCount = 0
		loopEndCount = 0
		For searchNo As Integer = unitNo To GetUnitCount()
			If GetUnitItemIdent(searchNo) = "Loop" Then loopCount += 1
			If GetUnitItemIdent(searchNo) = "LoopEnd" Then loopEndCount += 1
		Next
		If loopCount = loopEndCount Then Return False

		Return True
	End Function
#End Region

#Region "  判定アイテムの設定  "
	''' <summary>
	''' タスクの種別を設定
	''' </summary>
	''' <param name="unitNo"></param>
	''' <returns></returns>
	Public Function IsBlockStart(ByVal unitNo As Integer) As Boolean
		' Linear search of unitIdentListBlockStart for unitNo's identifier, read again on each
		' pass; the Is… pairs below repeat this with their own lists.
		Dim count As Integer = 0
		Do While count < unitIdentListBlockStart.Length
			If unitIdentListBlockStart(count) = GetUnitItemIdent(unitNo) Then Return True
			count += 1
		Loop
		Return False
	End Function

	''' <summary>
	''' タスクの種別を設定(補助関数)
	''' </summary>
	''' <param name="unitIdent"></param>
	''' <returns></returns>
	Public Function IsBlockStart(ByVal unitIdent As String) As Boolean
		' Same test on an identifier the caller already holds.
		Dim count As Integer = 0
		Do While count < unitIdentListBlockStart.Length
			If unitIdentListBlockStart(count) = unitIdent Then Return True
			count += 1
		Loop
		Return False
	End Function

	''' <summary>
	''' タスクの種別を設定
	''' </summary>
	''' <param name="unitNo"></param>
	''' <returns></returns>
	Public Function IsBlockEnd(ByVal unitNo As Integer) As Boolean
		' Tests against unitIdentListBlockEnd.
		Dim count As Integer = 0
		Do While count < unitIdentListBlockEnd.Length
			If unitIdentListBlockEnd(count) = GetUnitItemIdent(unitNo) Then Return True
			count += 1
		Loop
		Return False
	End Function

	''' <summary>
	''' タスクの種別を設定(補助関数)
	''' </summary>
	''' <param name="unitIdent"></param>
	''' <returns></returns>
	Public Function IsBlockEnd(ByVal unitIdent As String) As Boolean
		Dim count As Integer = 0
		Do While count < unitIdentListBlockEnd.Length
			If unitIdentListBlockEnd(count) = unitIdent Then Return True
			count += 1
		Loop
		Return False
	End Function

	''' <summary>
	''' タスクの種別を設定
	''' </summary>
	''' <param name="unitNo"></param>
	''' <returns></returns>
	Public Function IsBlockUnit(ByVal unitNo As Integer) As Boolean
		' Tests against unitIdentListBlockUnit.
		Dim count As Integer = 0
		Do While count < unitIdentListBlockUnit.Length
			If unitIdentListBlockUnit(count) = GetUnitItemIdent(unitNo) Then Return True
			count += 1
		Loop
		Return False
	End Function

	''' <summary>
	''' タスクの種別を設定(補助関数)
	''' </summary>
	''' <param name="unitIdent"></param>
	''' <returns></returns>
	Public Function IsBlockUnit(ByVal unitIdent As String) As Boolean
		Dim count As Integer = 0
		Do While count < unitIdentListBlockUnit.Length
			If unitIdentListBlockUnit(count) = unitIdent Then Return True
			count += 1
		Loop
		Return False
	End Function

	''' <summary>
	''' タスクの種別を設定
	''' </summary>
	''' <param name="unitNo"></param>
	''' <returns></returns>
	Public Function IsBlockTask(ByVal unitNo As Integer) As Boolean
		' Tests against unitIdentListBlockTask.
		Dim count As Integer = 0
		Do While count < unitIdentListBlockTask.Length
			If unitIdentListBlockTask(count) = GetUnitItemIdent(unitNo) Then Return True
			count += 1
		Loop
		Return False
	End Function

	''' <summary>
	''' タスクの種別を設定(補助関数)
	''' </summary>
	''' <param name="unitIdent"></param>
	''' <returns></returns>
	Public Function IsBlockTask(ByVal unitIdent As String) As Boolean
		Dim count As Integer = 0
		Do While count < unitIdentListBlockTask.Length
			If unitIdentListBlockTask(count) = unitIdent Then Return True
			count += 1
		Loop
		Return False
	End Function


	''' <summary>
	''' タスクの種別を設定
	''' </summary>
	''' <param name="unitNo"></param>
	''' <returns></returns>
	Public Function IsBlockUnitEnd(ByVal unitNo As Integer) As Boolean
		' Tests against unitIdentListBlockUnitEnd.
		Dim count As Integer = 0
		Do While count < unitIdentListBlockUnitEnd.Length
			If unitIdentListBlockUnitEnd(count) = GetUnitItemIdent(unitNo) Then Return True
			count += 1
		Loop
		Return False
	End Function

	''' <summary>
	''' タスクの種別を設定(補助関数)
	''' </summary>
	''' <param name="unitIdent"></param>
	''' <returns></returns>
	Public Function IsBlockUnitEnd(ByVal unitIdent As String) As Boolean
		Dim count As Integer = 0
		Do While count < unitIdentListBlockUnitEnd.Length
			If unitIdentListBlockUnitEnd(count) = unitIdent Then Return True
			count += 1
		Loop
		Return False
	End Function

	''' <summary>
	''' ユニットExpend状態の取得
	''' </summary>
	''' <param name="unitNo"></param>
	''' <returns></returns>
	Public Function IsExpandEnable(ByVal unitNo As Integer) As Boolean
		' Reports whether the unit's "expand" value can be changed. It writes the toggled value,
		' reads it back, then restores the original, so the call leaves no lasting change.
		' Example: stored 1, set 0, read 0, which differs from 1, so True. If the read still gives
		' 1, the result is False. Any value other than 1 is toggled to 1.
		Dim currentStat As Double = 0
		Dim reversStat As Double = 0

		'現在の表示スタイルを記録
		GetUnitData(unitNo, "expand", currentStat)

		If currentStat = 1 Then
			SetUnitData(unitNo, "expand", 0)
		Else
			SetUnitData(unitNo, "expand", 1)
		End If

		'Toggleの結果を記録
		GetUnitData(unitNo, "expand", reversStat)

		'表示スタイルのリストア
		SetUnitData(unitNo, "expand", currentStat)

		If currentStat = reversStat Then Return False Else Return True

	End Function

#End Region

End Class
