' Backs the processing item palette. It lists item kinds with icons and the units of the other
' scenes, tracks the selected item, scene and unit, and starts drag-and-drop from either list. The
' constructor fills a ProcItemIdentManager, builds the icon list from it, attaches a
' ProcItemListView and calls Initialize. State changes call RaiseUpdate with UPDATE_TYPE flags
' naming which parts of the view to redraw. Unit insertion is handed to
' MainFormPresenter.InsertUnit, and UnitInfo carries a scene and unit number as drag data.
Imports System.IO

Imports AppFrameLib
Imports FZ_PanDASupport

Public Class ProcItemListPresenter
	Inherits PanDAPresenter

	''' <summary>
	''' Values combine with Or; SceneUnitList Or ToolBar is 32+64 = 96. ALL is -1, with every bit
	''' set, so it includes every flag.
	''' </summary>
	<Flags()> Public Enum UPDATE_TYPE
		Initialize = 1
		ProcItemList = 16
		SceneUnitList = 32
		ToolBar = 64
		SceneList = 128
		ALL = -1
	End Enum

	''' <summary>
	''' The item palette holds the controller's seven item kinds, 0 to 6, in the order of the view's
	''' category nodes.
	''' </summary>
	Public Sub New(ByVal model As Model, ByVal parent As MainFormPresenter)
		m_model = model
		m_parent = parent
		m_procItemIdentManager = New ProcItemIdentManager()
		For kind As Integer = 0 To 6
			Dim idents As New ArrayList
			Dim titles As New ArrayList
			FZ_FormBase.FZ_FormBase.GetItemList(kind, idents, titles)
			m_procItemIdentManager.SetItemList(kind, idents, titles)
		Next
		' Needs the item lists filled above, since the icon list is built by walking the manager.
		m_iconImage = CreateIconImageList()
		' The tree shares the very same ImageList object; it is not a copy.
		m_treeIconImage = m_iconImage
		m_dragImage = New ImageList
		' SetView comes first, so the ALL update that Initialize raises is the first update after
		' the view is attached.
		SetView(New ProcItemListView())
		Initialize()
	End Sub

	''' <summary>
	''' The first call shows the form with owner. Once the handle exists, the form is only made
	''' visible again, so the owner from the first call stays.
	''' </summary>
	Public Sub ShowForm(ByVal owner As Form)
		If Me.View.IsHandleCreated Then
			Me.View.Visible = True
		Else
			CType(Me.View, Form).Show(owner)
		End If
		Me.View.BringToFront()
	End Sub
	Public Sub HideForm()
		If Me.View.IsHandleCreated Then
			Me.View.Hide()
		End If
	End Sub

	Public Enum TabPage
		ProcItem = 0
		SceneUnit = 1
	End Enum

	Public Property SelectedTabPage() As TabPage
		Get
			Return m_selectedMode
		End Get
		Set(ByVal value As TabPage)
			' RaiseUpdate fires only on an actual change; setting the same tab again redraws
			' nothing.
			If m_selectedMode <> value Then
				m_selectedMode = value
				RaiseUpdate(UPDATE_TYPE.ToolBar)
			End If
		End Set
	End Property

	''' <summary>
	''' On the ProcItem tab the selected item's ident is inserted; on the SceneUnit tab the selected
	''' scene's unit is inserted. The position is GetUnitCount(-1), and any other tab value does
	''' nothing.
	''' </summary>
	Public Sub AddUnit()
		Dim unitCount As Integer = m_model.GetUnitCount(-1)
		Select Case m_selectedMode
			Case TabPage.ProcItem
				m_parent.InsertUnit(m_selectedItem.ItemIdent, unitCount)
			Case TabPage.SceneUnit
				m_parent.InsertUnit(m_selectedScene.SceneNo, m_selectedUnit, unitCount)
		End Select
	End Sub

	Public Sub InsertUnit()
		Dim selectedUnitNo As Integer = m_model.SelectedUnitNo '追加位置は選択部品の上
		Select Case m_selectedMode
			Case TabPage.ProcItem
				m_parent.InsertUnit(m_selectedItem.ItemIdent, selectedUnitNo)
			Case TabPage.SceneUnit
				m_parent.InsertUnit(m_selectedScene.SceneNo, m_selectedUnit, selectedUnitNo)
		End Select
	End Sub

	Public ReadOnly Property IsUnitEditing() As Boolean
		Get
			Return m_parent.IsUnitEditing
		End Get
	End Property

	Public ReadOnly Property IconImage() As ImageList
		Get
			Return m_treeIconImage
		End Get
	End Property

	''' <summary>
	''' Builds a new typed list from the manager's ArrayList on every call.
	''' </summary>
	Public Function GetProcItemsByItemKind(ByVal itemKind As Integer) As List(Of ProcItemIdent)
		Dim items As ArrayList = m_procItemIdentManager.GetProcessItems(itemKind)
		Dim retList As New List(Of ProcItemIdent)
		For Each i As ProcItemIdent In items
			retList.Add(i)
		Next
		Return retList
	End Function

	Public Sub UpdateEditMode()
		RaiseUpdate(UPDATE_TYPE.ToolBar)
	End Sub

	''' <summary>
	''' Resets the scene tab to the first other scene and clears the unit selection to -1 even when
	''' that scene has units. Initialize, by contrast, picks unit 0 when the scene has any.
	''' </summary>
	Public Sub UpdateSceneList()
		Dim scenes() As Scene = GetSceneList()
		If scenes.Length > 0 Then
			m_selectedScene = scenes.First
		Else
			m_selectedScene = Nothing
		End If
		m_selectedUnit = -1
		RaiseUpdate(UPDATE_TYPE.SceneUnitList Or UPDATE_TYPE.ToolBar Or UPDATE_TYPE.SceneList)
	End Sub

	''' <summary>
	''' Unit 0 is selected only when the first other scene has units. With no other scenes, both the
	''' scene and the unit are cleared.
	''' </summary>
	Public Sub Initialize()
		Dim scenes() As Scene = GetSceneList()
		If scenes.Length > 0 Then
			m_selectedScene = scenes(0)
			If m_model.GetUnitCount(scenes(0).SceneNo) > 0 Then
				m_selectedUnit = 0
			Else
				m_selectedUnit = -1
			End If
		Else
			m_selectedScene = Nothing
			m_selectedUnit = -1
		End If
		RaiseUpdate(UPDATE_TYPE.ALL)
	End Sub

	Public Property ToolStripImageSize() As System.Drawing.Size
		Get
			Return m_toolStripIconSize
		End Get
		Set(ByVal value As System.Drawing.Size)
			' Redraws the toolbar only when the size really changes.
			If m_toolStripIconSize <> value Then
				m_toolStripIconSize = value
				RaiseUpdate(UPDATE_TYPE.ToolBar)
			End If
		End Set
	End Property

	Public ReadOnly Property Mode() As Program.Mode
		Get
			Return m_parent.Mode
		End Get
	End Property
	Private m_model As Model
	Private m_parent As MainFormPresenter

	'--------------------
	'処理アイテム一覧
	'--------------------

	Private m_selectedMode As TabPage
	Private m_selectedScene As Scene
	Private m_selectedUnit As Integer
	Private m_selectedItem As ProcItemIdent
	Private m_iconImage As ImageList
	Private m_treeIconImage As ImageList
	Private m_procItemIdentManager As ProcItemIdentManager
	Private m_dragImage As ImageList
	Private m_toolStripIconSize As Size

	Private Const ICONIDENT_DUMMY As String = "@Dummy"
	''' <summary>
	''' Each 24x24 image is keyed by item ident, followed by "Folder" and the dummy key. A missing
	''' item bitmap or Folder.png falls back to dummy.bmp, so every item ident has a key. dummy.bmp
	''' is loaded unconditionally for the dummy key, so it must exist.
	''' </summary>
	Private Function CreateIconImageList() As ImageList
		Dim retImages As New ImageList
		retImages.ImageSize = New Size(24, 24)
		Dim folder As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath, "Icon", "OK")
		Dim dummy As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath, "Icon", "dummy.bmp")
		For index As Integer = 0 To m_procItemIdentManager.Count - 1
			Dim item As ProcItemIdent = m_procItemIdentManager.GetItem(index)
			Dim itemBitmap As String = Path.Combine(folder, item.ItemImage)
			If File.Exists(itemBitmap) Then
				retImages.Images.Add(item.ItemIdent, LoadBitmapCopy(itemBitmap))
			Else
				retImages.Images.Add(item.ItemIdent, LoadBitmapCopy(dummy))
			End If
		Next

		Dim folderImageFile As String = Path.Combine(folder, "Folder.png")
		If File.Exists(folderImageFile) Then
			retImages.Images.Add("Folder", LoadBitmapCopy(folderImageFile))
		Else
			retImages.Images.Add("Folder", LoadBitmapCopy(dummy))
		End If

		retImages.Images.Add(ICONIDENT_DUMMY, LoadBitmapCopy(dummy))
		Return retImages
	End Function

	''' <summary>
	''' Copies the image and disposes the file-backed Bitmap. A GDI+ Bitmap made from a file keeps
	''' that file locked while it lives, and the copy does not.
	''' </summary>
	Private Shared Function LoadBitmapCopy(ByVal fileName As String) As Bitmap
		Using source As New Bitmap(fileName)
			Return New Bitmap(source)
		End Using
	End Function

	Public Property SelectedItem() As ProcItemIdent
		Get
			Return m_selectedItem
		End Get
		Set(ByVal value As ProcItemIdent)
			m_selectedItem = value
			RaiseUpdate(UPDATE_TYPE.ProcItemList Or UPDATE_TYPE.ToolBar)
		End Set
	End Property

	''' <summary>
	''' Runs the whole drag synchronously, because DoDragDrop blocks until the drop ends. Meanwhile
	''' QueryContinueDrag moves the drag image, and IsDragging is true throughout. With unit editing
	''' on, or with no selected item, nothing happens.
	''' </summary>
	Public Sub ProcItemDragStart(ByVal parent As System.Windows.Forms.Control, ByVal offset As Point)
		If m_parent.IsUnitEditing Then
			Exit Sub
		End If

		If m_selectedItem IsNot Nothing Then
			Dim dragData As New DataObject("ProcItem", m_selectedItem.ItemIdent)
			m_parent.IsDragging = True

			Dim itemImage As Image = Nothing
			If m_iconImage.Images.ContainsKey(m_selectedItem.ItemIdent) Then
				itemImage = m_iconImage.Images(m_selectedItem.ItemIdent)
			Else
				itemImage = m_iconImage.Images(ICONIDENT_DUMMY)
			End If

			AddHandler parent.QueryContinueDrag, AddressOf QueryContinueDrag

			' The drag image is 256 wide and 8 pixels taller than the icon. A 24-pixel icon gives
			' 256x32, with the title drawn from x = 24+9 = 33 and y = 4.
			Dim dragBitmap As New Bitmap(256, itemImage.Height + 8)
			Dim gr As Graphics = Graphics.FromImage(dragBitmap)
			gr.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
			gr.DrawImage(itemImage, 0, 0)
			Using textBrush As New SolidBrush(parent.ForeColor)
				gr.DrawString(m_selectedItem.ItemTitle, parent.Font, textBrush, CSng(itemImage.Width + 9), 4.0F)
			End Using
			gr.Dispose()

			' The one-image list is cleared and resized each time to fit this bitmap, which
			' becomes index 0 for ImageList_BeginDrag.
			m_dragImage.Images.Clear()
			m_dragImage.ImageSize = dragBitmap.Size
			m_dragImage.Images.Add(dragBitmap)

			' offset is the hotspot within the image. DragEnter on the desktop window lets the
			' image use screen coordinates from Cursor.Position.
			Win32ImageList.ImageList_BeginDrag(m_dragImage.Handle, 0, offset.X, offset.Y)
			Win32ImageList.ImageList_DragEnter(Win32ImageList.GetDesktopWindow(), Cursor.Position.X, Cursor.Position.Y)
			parent.DoDragDrop(dragData, DragDropEffects.Copy)
			Win32ImageList.ImageList_EndDrag()
			dragBitmap.Dispose()

			' Removing the handler after the drag keeps later drags from the same control from
			' stacking handlers.
			RemoveHandler parent.QueryContinueDrag, AddressOf QueryContinueDrag
			m_parent.IsDragging = False
		End If
	End Sub

	Private Sub QueryContinueDrag(ByVal sender As Object, ByVal e As QueryContinueDragEventArgs)
		' The cursor is read in screen coordinates to match the desktop-window DragEnter.
		Dim pos As Point = Cursor.Position
		Win32ImageList.ImageList_DragMove(pos.X, Cursor.Position.Y)
	End Sub

	'シーン単位
	Public Function GetSceneList() As Scene()
		' Returns every existing scene except the model's current one, in the order of
		' GetExistSceneTitles; the result may be empty.
		Dim retList As New List(Of Scene)()
		Dim titles() As String = m_model.GetExistSceneTitles()
		For Each i As String In titles
			Dim sceneNo As Integer = m_model.GetSceneNoFromTitle(i)
			'自分自身以外を登録
			If sceneNo <> m_model.GetSceneNo Then
				retList.Add(New Scene(sceneNo))
			End If
		Next
		Return retList.ToArray
	End Function

	Public Property SelectedScene() As Scene
		Get
			Return m_selectedScene
		End Get
		Set(ByVal value As Scene)
			' Unit selection is reset to 0, or to -1 for an empty scene, only when the scene
			' number actually changes. value must not be Nothing, since its SceneNo is read.
			If m_selectedScene Is Nothing OrElse m_selectedScene.SceneNo <> value.SceneNo Then
				m_selectedScene = value
				If m_model.GetUnitCount(value.SceneNo) <= 0 Then
					m_selectedUnit = -1
				Else
					m_selectedUnit = 0
				End If
				RaiseUpdate(UPDATE_TYPE.SceneUnitList Or UPDATE_TYPE.ToolBar)
			End If
		End Set
	End Property
	Public Property SelectedUnit() As Integer
		Get
			Return m_selectedUnit
		End Get
		Set(ByVal value As Integer)
			m_selectedUnit = value
			RaiseUpdate(UPDATE_TYPE.ToolBar)
		End Set
	End Property

	''' <summary>
	''' Same drag sequence as ProcItemDragStart, but the data is a UnitInfo under the "SceneUnit"
	''' format. The label is the unit number, a dot and the unit title, so unit 3 reads "3."
	''' followed by its title.
	''' </summary>
	Public Sub SceneUnitDragStart(ByVal parent As System.Windows.Forms.Control, ByVal offset As Point)
		If m_parent.IsUnitEditing Then
			Exit Sub
		End If

		If m_selectedUnit >= 0 Then
			Dim dragData As New DataObject("SceneUnit", New UnitInfo(m_selectedScene.SceneNo, m_selectedUnit))
			Dim itemIdent As String = m_model.GetUnitItemIdent(m_selectedScene.SceneNo, m_selectedUnit)
			Dim unitTitle As String = m_model.GetUnitTitle(m_selectedScene.SceneNo, m_selectedUnit)

			Dim itemImage As Image = Nothing
			If m_iconImage.Images.ContainsKey(itemIdent) Then
				itemImage = m_iconImage.Images(itemIdent)
			Else
				itemImage = m_iconImage.Images(ICONIDENT_DUMMY)
			End If

			AddHandler parent.QueryContinueDrag, AddressOf QueryContinueDrag

			Dim dragBitmap As New Bitmap(256, itemImage.Height + 8)
			Dim gr As Graphics = Graphics.FromImage(dragBitmap)
			gr.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
			gr.DrawImage(itemImage, 0, 0)
			Using textBrush As New SolidBrush(parent.ForeColor)
				gr.DrawString(m_selectedUnit.ToString & "." & unitTitle, parent.Font, textBrush, CSng(itemImage.Width + 9), 4.0F)
			End Using
			gr.Dispose()

			m_dragImage.Images.Clear()
			m_dragImage.ImageSize = dragBitmap.Size
			m_dragImage.Images.Add(dragBitmap)

			Win32ImageList.ImageList_BeginDrag(m_dragImage.Handle, 0, offset.X, offset.Y)
			Win32ImageList.ImageList_DragEnter(Win32ImageList.GetDesktopWindow(), Cursor.Position.X, Cursor.Position.Y)
			parent.DoDragDrop(dragData, DragDropEffects.Copy)
			Win32ImageList.ImageList_EndDrag()
			dragBitmap.Dispose()

			RemoveHandler parent.QueryContinueDrag, AddressOf QueryContinueDrag
		End If
	End Sub

End Class

''' <summary>
''' Serializable so it can travel as drag data; it pairs a scene number with a unit number in that
''' scene.
''' </summary>
<Serializable()> Public Class UnitInfo
	Public Sub New(ByVal scene As Integer, ByVal unit As Integer)
		Me.sceneNo = scene
		Me.unitNo = unit
	End Sub
	Public sceneNo As Integer
	Public unitNo As Integer
End Class
