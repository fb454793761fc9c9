' Relays the WM_MEASUREOUT window message as a MeasureOut event to every live component of this
' class. It uses the same sequence as the other event components: userForm hooks the handler on
' the Shared form, and AddEventWindow registers the handle in OnFormLoad or in a later setter
' call.
Imports System
Imports System.Runtime.InteropServices
Imports WndProcHooker

Public Class MeasureOut
	Inherits System.ComponentModel.Component

	Public Delegate Sub MeasureOutEventHandler()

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
			Dim sample As MeasureOut = instance(0)
			' Only the first registered instance's Site decides whether registration is skipped
			' for design mode.
			If sample.Site Is Nothing OrElse Not sample.Site.DesignMode = True Then
				AddEventWindow(SharedData.EVENT_MEASUREOUT, _userFormHandle)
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
				HookWndProc(_userForm, AddressOf OnMeasureOut, WM_MEASUREOUT)
				If loadFlag Then
					_userFormHandle = _userForm.Handle
					AddEventWindow(SharedData.EVENT_MEASUREOUT, _userFormHandle)
				End If
			End If
		End Set
	End Property
	Public Event MeasureOut As MeasureOutEventHandler
	''' <summary>
	''' Walks a snapshot of the instance list and raises the event on each entry, then reports the
	''' message as handled with result 0.
	''' </summary>
	Private Function OnMeasureOut(ByVal hWnd As IntPtr, ByVal msg As UInt32, ByVal wParam As UInt32, ByVal lParam As Integer, ByRef handled As Boolean) As Integer
		Dim sample As MeasureOut
		For Each sample In instance.ToArray()
			sample.EventFunc()
		Next

		handled = True
		Return 0
	End Function
	Private Sub EventFunc()
		RaiseEvent MeasureOut()
	End Sub
End Class
