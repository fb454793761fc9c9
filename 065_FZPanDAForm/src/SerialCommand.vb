' Handles WM_COPYDATA messages that carry a text command, and raises SerialCommand on the first
' component whose command equals the incoming identifier. The buffer holds NUL-terminated UTF-16
' strings within its first 4096 bytes: the identifier first, then the arguments. It also holds an
' Int32 argument count at byte 4096 and a further string from byte 4100 to the end of the data.
' Malformed, too short or unmatched messages return 2147483646 without raising anything. Otherwise
' the handler's result is returned.
Imports System
Imports System.Runtime.InteropServices
Imports WndProcHooker

Public Class SerialCommand
	Inherits System.ComponentModel.Component

	''' <summary>
	''' Mirrors the Win32 COPYDATASTRUCT layout, in which lpData points to cbData bytes of payload.
	''' </summary>
	Private Structure COPYDATASTRUCT
		Public dwData As IntPtr
		Public cbData As UInt32
		Public lpData As IntPtr
	End Structure
	Public Delegate Sub SerialCommandEventHandler(ByVal ioIdent As System.String, ByVal argumentCount As Integer, ByVal argumentVisual As System.String(), ByRef result As Integer)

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
			Dim sample As SerialCommand = instance(0)
			If sample.Site Is Nothing OrElse Not sample.Site.DesignMode = True Then
				AddEventWindow(SharedData.EVENT_SERIALCOMMAND, _userFormHandle)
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
				HookWndProc(_userForm, AddressOf OnSerialCommand, WM_SERIALCOMMAND)
				If loadFlag Then
					_userFormHandle = _userForm.Handle
					AddEventWindow(SharedData.EVENT_SERIALCOMMAND, _userFormHandle)
				End If
			End If
		End Set
	End Property
	Public _command As System.String
	''' <summary>
	''' Collects every command assigned across all instances. Each command appears once, and the
	''' most recently set one is last.
	''' </summary>
	Public Shared commandList As ArrayList = New ArrayList()
	Public Property command() As System.String
		Get
			Return _command
		End Get
		Set(ByVal Value As System.String)
			_command = Value
			commandList.Remove(Value)
			commandList.Add(Value)
		End Set
	End Property
	Public Event SerialCommand As SerialCommandEventHandler
	Private Shared Function OnSerialCommand(ByVal hWnd As IntPtr, ByVal msg As UInt32, ByVal wParam As UInt32, ByVal lParam As Integer, ByRef handled As Boolean) As Integer
		' For WM_COPYDATA, lParam carries the address of the sender's COPYDATASTRUCT.
		Dim ct As COPYDATASTRUCT = CType(Marshal.PtrToStructure(New IntPtr(lParam), GetType(COPYDATASTRUCT)), COPYDATASTRUCT)
		' Rejects a missing buffer, and any buffer shorter than 4100 bytes, because the argument
		' count sits at byte 4096.
		If ct.lpData = IntPtr.Zero OrElse ct.cbData < 4096 + 4 Then
			handled = True
			Return 2147483646
		End If
		Dim dataSize As Long = ct.cbData
		Dim textLimit As Long = 4096
		Dim rawIdent As System.String = ReadBoundedString(ct.lpData, 0, textLimit)
		' Matching is exact against _command after uppercasing, so only a command set in uppercase
		' can match.
		Dim ioIdent As System.String = rawIdent.ToUpper()
		Dim argumentCount As Integer
		Dim argumentVisual() As System.String
		Dim offset As Long
		Dim sample As SerialCommand = Nothing
		Dim hit As Boolean = False
		For Each sample In instance
			If sample._command = ioIdent Then
				hit = True
				Exit For
			End If
		Next
		If Not hit Then
			handled = True
			Return 2147483646
		End If

		' For example, the identifier "ABC" takes (3 + 1) * 2 = 8 bytes, so the first argument
		' starts at byte 8.
		offset = CLng(rawIdent.Length + 1) * 2
		argumentCount = Marshal.ReadInt32(New IntPtr(ct.lpData.ToInt64() + 4096))
		' Each argument needs at least 2 bytes, so with offset 8 at most (4096 - 8) \ 2 = 2044
		' arguments fit. Counts outside 0 to that bound are rejected.
		If argumentCount < 0 OrElse argumentCount > (textLimit - offset) \ 2 Then
			handled = True
			Return 2147483646
		End If
		' ReDim with an upper bound of argumentCount creates argumentCount + 1 slots. The last
		' slot stays Nothing.
		ReDim argumentVisual(argumentCount)
		Dim i As Integer
		For i = 0 To argumentCount - 1
			' Each read is bounded by 4096, so no argument can run into the count field.
			argumentVisual(i) = ReadBoundedString(ct.lpData, offset, textLimit)
			offset = offset + CLng(argumentVisual(i).Length + 1) * 2
		Next
		Dim errorVisual As System.String = ReadBoundedString(ct.lpData, 4096 + 4, dataSize)


		' Do command proc
		Dim result As Integer
		If Not sample Is Nothing Then
			result = 0
			sample.EventFunc(ioIdent, argumentCount, argumentVisual, result)
		Else
			handled = True
			Return 2147483646
		End If

		handled = True
		Return result
	End Function
	''' <summary>
	''' Counts UTF-16 characters up to the first NUL or until the next character would pass limit.
	''' For example, offset 0 with limit 4096 allows at most 2048 characters. The count is then
	''' converted to a string, and an empty string is returned when the first character is NUL or
	''' none fits.
	''' </summary>
	Private Shared Function ReadBoundedString(ByVal base As IntPtr, ByVal offset As Long, ByVal limit As Long) As System.String
		Dim length As Integer = 0
		While offset + CLng(length + 1) * 2 <= limit AndAlso Marshal.ReadInt16(New IntPtr(base.ToInt64() + offset + CLng(length) * 2)) <> 0
			length += 1
		End While
		If length = 0 Then
			Return System.String.Empty
		End If
		Return Marshal.PtrToStringUni(New IntPtr(base.ToInt64() + offset), length)
	End Function
	Private Sub EventFunc(ByVal ioIdent As System.String, ByVal argumentCount As Integer, ByVal argumentVisual As System.String(), ByRef result As Integer)
		RaiseEvent SerialCommand(ioIdent, argumentCount, argumentVisual, result)
	End Sub
End Class
