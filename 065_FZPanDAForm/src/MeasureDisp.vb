' Turns the WM_MEASUREDISP window message into a MeasureDisp event on every live component of this
' class. The form and its handle are Shared, so all instances use one form. Setting userForm hooks
' the handler onto that form. AddEventWindow registers the form handle either in OnFormLoad or, if
' the form is assigned after OnFormLoad has run, directly in the setter. After each dispatch the
' handler may force a garbage collection.
Imports System
Imports System.Runtime.InteropServices
Imports WndProcHooker

Public Class MeasureDisp
	Inherits System.ComponentModel.Component

	<DllImport("FZ-VBSupport.dll", CharSet:=CharSet.Unicode)> _
	 Private Shared Function GetMemoryInfo2(ByVal kind As Integer) As Integer
	End Function

	Public Delegate Sub MeasureDispEventHandler()

	''' <summary>
	''' Instances are added on construction and removed when disposed, so each live one receives
	''' every display message.
	''' </summary>
	Private Shared instance As ArrayList = New ArrayList()
	Public Sub New()
		instance.Add(Me)
	End Sub

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then instance.Remove(Me)
		MyBase.Dispose(disposing)
	End Sub


	Private Shared loadFlag As Boolean = False
	''' <summary>
	''' Call from the form's load. Registration happens only when at least one component exists and
	''' a form has been assigned. Design mode is checked on the first registered instance alone.
	''' loadFlag is set even if nothing was registered, so a later userForm assignment registers at
	''' once.
	''' </summary>
	Public Shared Sub OnFormLoad()
		If instance.Count > 0 AndAlso Not _userForm Is Nothing Then
			_userFormHandle = _userForm.Handle
			Dim sample As MeasureDisp = instance(0)
			If sample.Site Is Nothing OrElse Not sample.Site.DesignMode = True Then
				AddEventWindow(SharedData.EVENT_MEASUREDISP, _userFormHandle)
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
				HookWndProc(_userForm, AddressOf OnMeasureDisp, WM_MEASUREDISP)
				If loadFlag Then
					_userFormHandle = _userForm.Handle
					AddEventWindow(SharedData.EVENT_MEASUREDISP, _userFormHandle)
				End If
			End If
		End Set
	End Property
	Public Event MeasureDisp As MeasureDispEventHandler
	''' <summary>
	''' Raises the event on a snapshot of the list, so handlers that create or dispose components
	''' cannot disturb the loop. When GetMemoryInfo2(-1) returns less than 1048576, a full
	''' collection and a wait for finalizers follow before the message is marked handled with result
	''' 0.
	''' </summary>
	Private Function OnMeasureDisp(ByVal hWnd As IntPtr, ByVal msg As UInt32, ByVal wParam As UInt32, ByVal lParam As Integer, ByRef handled As Boolean) As Integer
		Dim sample As MeasureDisp
		For Each sample In instance.ToArray()
			sample.EventFunc()
		Next

		If GetMemoryInfo2(-1) < 1048576 Then
			GC.Collect()
			GC.WaitForPendingFinalizers()
		End If

		handled = True
		Return 0
	End Function
	Private Sub EventFunc()
		RaiseEvent MeasureDisp()
	End Sub
End Class
