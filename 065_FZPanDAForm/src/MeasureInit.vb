' Delivers the WM_MEASUREINIT window message as a MeasureInit event to every live component of
' this class. Assigning userForm hooks the handler onto the Shared form. OnFormLoad, or the setter
' once load has happened, registers the form handle under EVENT_MEASUREINIT. While the handlers
' run, the through-proc mask is set to all bits, and it is cleared again afterwards.
Imports System
Imports System.Runtime.InteropServices
Imports WndProcHooker

Public Class MeasureInit
	Inherits System.ComponentModel.Component

	<DllImport("FZ-VBSupport.dll", CharSet:=CharSet.Unicode)> _
	 Private Shared Function DeleteMessage(ByVal [message] As UInt32) As Integer
	End Function

	<DllImport("FZ-SharedData.dll", CharSet:=CharSet.Unicode)> _
	 Private Shared Function SetThroughProcMask(ByVal enabled As UInt32) As Integer
	End Function


	Public Delegate Sub MeasureInitEventHandler()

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
			Dim sample As MeasureInit = instance(0)
			If sample.Site Is Nothing OrElse Not sample.Site.DesignMode = True Then
				AddEventWindow(SharedData.EVENT_MEASUREINIT, _userFormHandle)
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
			' The form is Shared, so assigning it on any instance replaces it for all of them. In
			' design mode neither the hook nor the registration happens.
			_userForm = Value
			If Me.Site Is Nothing OrElse Not Me.Site.DesignMode = True Then
				HookWndProc(_userForm, AddressOf OnMeasureInit, WM_MEASUREINIT)
				If loadFlag Then
					_userFormHandle = _userForm.Handle
					AddEventWindow(SharedData.EVENT_MEASUREINIT, _userFormHandle)
				End If
			End If
		End Set
	End Property
	Public Event MeasureInit As MeasureInitEventHandler
	Private Function OnMeasureInit(ByVal hWnd As IntPtr, ByVal msg As UInt32, ByVal wParam As UInt32, ByVal lParam As Integer, ByRef handled As Boolean) As Integer
		' The message number goes to DeleteMessage before any handler runs. The Finally block
		' returns the mask to 0 even if a handler throws, so a failing handler cannot leave all
		' bits set.
		DeleteMessage(msg)
		SetThroughProcMask(&HFFFFFFFFUI)
		Try
			Dim sample As MeasureInit
			' Iterates a copy of the list, so a handler that disposes a component does not break
			' the enumeration.
			For Each sample In instance.ToArray()
				sample.EventFunc()
			Next
		Finally
			SetThroughProcMask(&H0)
		End Try
		handled = True
		Return 0
	End Function
	Private Sub EventFunc()
		RaiseEvent MeasureInit()
	End Sub
End Class
