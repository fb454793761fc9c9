' Routes the WM_MEASUREPROC window message only to components whose procNo equals the message's
' wParam. Registration follows the shared pattern: userForm hooks the handler, and OnFormLoad or a
' later setter call registers the form handle. procNoList gathers every number assigned through
' the property across all instances.
Imports System
Imports System.Runtime.InteropServices
Imports WndProcHooker

Public Class MeasureProc
	Inherits System.ComponentModel.Component

	Public Delegate Sub MeasureProcEventHandler()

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
			Dim sample As MeasureProc = instance(0)
			If sample.Site Is Nothing OrElse Not sample.Site.DesignMode = True Then
				AddEventWindow(SharedData.EVENT_MEASUREPROC, _userFormHandle)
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
			_userForm = Value
			If Me.Site Is Nothing OrElse Not Me.Site.DesignMode = True Then
				HookWndProc(_userForm, AddressOf OnMeasureProc, WM_MEASUREPROC)
				If loadFlag Then
					_userFormHandle = _userForm.Handle
					AddEventWindow(SharedData.EVENT_MEASUREPROC, _userFormHandle)
				End If
			End If
		End Set
	End Property
	Private _procNo As Integer
	''' <summary>
	''' Each number appears once, and the most recently assigned one is last. For example, with [1,
	''' 2], setting procNo to 1 gives [2, 1].
	''' </summary>
	Public Shared procNoList As New ArrayList
	Public Property procNo() As Integer
		Get
			Return _procNo
		End Get
		Set(ByVal Value As Integer)
			_procNo = Value
			procNoList.Remove(Value)
			procNoList.Add(Value)
		End Set
	End Property
	Public Event MeasureProc As MeasureProcEventHandler
	''' <summary>
	''' With wParam 3, only instances whose procNo is 3 raise the event. If none match, nothing is
	''' raised, but the message is still handled with result 0.
	''' </summary>
	Private Function OnMeasureProc(ByVal hWnd As IntPtr, ByVal msg As UInt32, ByVal wParam As UInt32, ByVal lParam As Integer, ByRef handled As Boolean) As Integer
		Dim sample As MeasureProc
		For Each sample In instance.ToArray()
			If sample._procNo = wParam Then
				sample.EventFunc()
			End If
		Next

		handled = True
		Return 0
	End Function
	Private Sub EventFunc()
		RaiseEvent MeasureProc()
	End Sub
End Class
