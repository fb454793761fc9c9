' Turns the WM_SCENECHANGE window message into a SceneChange event on every live component of this
' class. The message number is handed to DeleteMessage before dispatch. Hooking and registration
' follow the same userForm and OnFormLoad sequence as the other event components, using
' EVENT_SCENECHANGE.
Imports System
Imports System.Runtime.InteropServices
Imports WndProcHooker

Public Class SceneChange
	Inherits System.ComponentModel.Component

	<DllImport("FZ-VBSupport.dll", CharSet:=CharSet.Unicode)> _
	 Private Shared Function DeleteMessage(ByVal [message] As UInt32) As Integer
	End Function


	Public Delegate Sub SceneChangeEventHandler()

	Private Shared instance As ArrayList = New ArrayList()
	Public Sub New()
		instance.Add(Me)
	End Sub

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			instance.Remove(Me)
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private Shared loadFlag As Boolean = False
	Public Shared Sub OnFormLoad()
		If instance.Count > 0 AndAlso Not _userForm Is Nothing Then
			_userFormHandle = _userForm.Handle
			Dim sample As SceneChange = instance(0)
			If sample.Site Is Nothing OrElse Not sample.Site.DesignMode = True Then
				AddEventWindow(SharedData.EVENT_SCENECHANGE, _userFormHandle)
			End If
		End If
		loadFlag = True
	End Sub
	Private Shared _userForm As Form = Nothing
	Private Shared _userFormHandle As IntPtr = IntPtr.Zero
	Public Property userForm() As Form
		Get
			Return _userForm
		End Get
		Set(ByVal Value As Form)
			' Because the form is Shared, the last assignment on any instance decides which form
			' all instances use.
			_userForm = Value
			If Me.Site Is Nothing OrElse Not Me.Site.DesignMode = True Then
				HookWndProc(_userForm, AddressOf OnSceneChange, WM_SCENECHANGE)
				If loadFlag Then
					_userFormHandle = _userForm.Handle
					AddEventWindow(SharedData.EVENT_SCENECHANGE, _userFormHandle)
				End If
			End If
		End Set
	End Property
	Public Event SceneChange As SceneChangeEventHandler
	Private Function OnSceneChange(ByVal hWnd As IntPtr, ByVal msg As UInt32, ByVal wParam As UInt32, ByVal lParam As Integer, ByRef handled As Boolean) As Integer
		' Runs before any handler is raised.
		DeleteMessage(msg)
		Dim sample As SceneChange
		' Uses a snapshot, so handlers may dispose components safely within the loop, and reports
		' result 0.
		For Each sample In instance.ToArray()
			sample.EventFunc()
		Next

		handled = True
		Return 0
	End Function
	Private Sub EventFunc()
		RaiseEvent SceneChange()
	End Sub
End Class
