' Base form for a unit's setup dialog, built on the shared state that Initialize.BeginSetupUnit
' prepares. The constructor copies the unit number, title, UI ident and text handle from that
' module. Window handles are registered with the native library for the measure-display event and
' for the setup-unit window, and the event registration is dropped again on close. On Shown and on
' every later activation, the whole control tree is walked and any public UpdateTargetData method
' is called by reflection, so controls can refresh from unit data. The data accessors forward to
' FZ_FormBase with this form's unitNo. The parameter-list and guard calls are passed up the parent
' chain, and setting DialogResult records the exit mode for EndSetupUnit.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Runtime.InteropServices

Public Class ProcItemForm

#Region "Private Members - New"
    ''' <summary>
    ''' If Initialize.BeginSetupUnit has not run yet, the form picks up the module defaults (unit 0,
    ''' empty ident, zero text handle).
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        '
        ' Set ID and Title
        '
        Me.unitNo = Initialize.unitNo
        Me.Text = Initialize.unitTitle
        Me.itemIdent = Initialize.uiIdent

        '
        ' Get Text Handle
        '
        Me.textHandle = Initialize.textHandle

        ' Initialize FormBorderStyle
        FormBorderStyle = FormBorderStyle.FixedSingle
        ' With a fixed border and no maximize box, the user cannot resize the form; on Windows CE,
        ' OnLoad may still maximize it.
        MaximizeBox = False

        ' Rleease memory
        System.GC.Collect()
    End Sub
#End Region

#Region "Protected Members - Events"
    ''' <summary>
    ''' Keeps OnActivated from running the update before OnShown has done the first one.
    ''' </summary>
    Private shownFlag As Boolean = False

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        ' On Windows CE, a form as wide or as tall as the primary screen is maximized instead of
        ' being left partly off-screen.
        If System.Environment.OSVersion.Platform = PlatformID.WinCE Then
            Dim rcScreen As Rectangle = Screen.PrimaryScreen.Bounds

            If (Me.Width >= rcScreen.Width) Or (Me.Height >= rcScreen.Height) Then
                Me.WindowState = FormWindowState.Maximized
            End If
        End If

        ' Site is Nothing for a form created at run time, so registration is skipped only inside a
        ' designer.
        If Me.Site Is Nothing OrElse Me.Site.DesignMode = False Then
            ' Reading Me.Handle creates the window handle if it does not exist yet, so the
            ' registration always gets a real handle.
            AddEventWindow(EVENT_MEASUREDISP, Me.Handle)
        End If
    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        ' The first activation comes before Shown: the controls take their unit data here, and on
        ' every activation from now on.
        shownFlag = True
        ' The update runs before the base raises Shown, so Shown handlers see controls that
        ' already hold unit data.
        _UpdateTargetData(Me, UTD_Mode.NotStopAtProcItemForm)
        MyBase.OnShown(e)
    End Sub

    Protected Overrides Sub OnActivated(ByVal e As System.EventArgs)
        MyBase.OnActivated(e)

        If shownFlag Then
            _UpdateTargetData(Me, UTD_Mode.NotStopAtProcItemForm)
        End If
    End Sub

    Protected Overloads Overrides Sub OnClosed(ByVal e As System.EventArgs)
        If Me.Site Is Nothing OrElse Me.Site.DesignMode = False Then
            Try
                ' Any failure while unregistering is swallowed so that closing always goes on to
                ' the base handler.
                RemoveEventWindow(EVENT_MEASUREDISP, Me.Handle)
            Catch
            End Try
        End If
        MyBase.OnClosed(e)
    End Sub
#End Region

#Region "UpdateTargetData"
    ''' <summary>
    ''' Passing StopAtProcItemForm turns into _StopAtProcItemForm at the first ProcItemForm reached;
    ''' any ProcItemForm nested below that one then returns at once, skipping its own subtree.
    ''' NotStopAtProcItemForm visits everything, including nested forms.
    ''' </summary>
    Private Enum UTD_Mode
        StopAtProcItemForm
        NotStopAtProcItemForm
        _StopAtProcItemForm
    End Enum
    ''' <summary>
    ''' Walks the tree depth first: all children are updated before their parent, so this form's own
    ''' UpdateTargetData runs last. Design mode or not, the function returns 0.
    ''' </summary>
    Private Function _UpdateTargetData(ByVal control As Control, ByVal mode As UTD_Mode) As Integer
        ' In design mode return immediately  20090717
        If Me.Site IsNot Nothing AndAlso Me.Site.DesignMode = True Then Return 0

        If TypeOf control Is ProcItemForm Then
            Select Case mode
              Case UTD_Mode.StopAtProcItemForm
                mode = UTD_Mode._StopAtProcItemForm
              Case UTD_Mode._StopAtProcItemForm
                Return 0
            End Select
        End If

        '
        ' Recurse for the children of the control
        '
        Dim child As Control
        For Each child In control.Controls
            _UpdateTargetData(child, mode)
        Next

        '
        ' Invoke UpdateTargetData
        '
        Try
            Dim result As Integer = -1
            ' GetMethod looks up a public method by name only. If a control has overloads of that
            ' name, GetMethod throws, the Catch swallows it, and that control is skipped while its
            ' children are still updated.
            Dim mi As System.Reflection.MethodInfo = control.GetType().GetMethod("UpdateTargetData")
            If mi IsNot Nothing Then
                Dim args() As Object = New Object(-1) {}
                If (mi.Invoke(control, args) = 0) Then
                    result = 0
                Else
                    result = 1
                End If
            End If
        Catch
        End Try

        Return 0
    End Function
    ''' <summary>
    ''' Override point for subclasses; the tree walk finds it by reflection, like any control's
    ''' public UpdateTargetData.
    ''' </summary>
    Public Overridable Function UpdateTargetData() As Integer
        Return 0
    End Function

    ''' <summary>
    ''' Because this shadows and does not override, the setter only runs when the form is set
    ''' through a ProcItemForm-typed reference. A button's DialogResult or a plain Form reference
    ''' sets the base property and leaves exitMode as it was.
    ''' </summary>
    Public Shadows Property DialogResult() As System.Windows.Forms.DialogResult
        Get
            Return MyBase.DialogResult
        End Get
        Set(ByVal value As System.Windows.Forms.DialogResult)
            MyBase.DialogResult = value

            If value = Windows.Forms.DialogResult.OK Then
                ' This writes Initialize.exitMode; for example, OK gives 1, and Cancel or None
                ' gives 0.
                exitMode = 1
            Else
                exitMode = 0
            End If
        End Set
    End Property
#End Region

#Region "Public Members"
    ''' <summary>
    ''' This is replaced in the constructor by Initialize.unitNo.
    ''' </summary>
    Public unitNo As Integer = 1
    Public itemIdent As String = ""
    Public textHandle As IntPtr = IntPtr.Zero

    '
    ' Get/Set unit data
    '
    Default Public Property UnitDataN(ByVal dataIdent As String) As Double
        Get
            ' The return code of GetUnitData is discarded, so a failed read yields whatever data
            ' holds afterwards, 0 if it is left untouched. This is the default property, so
            ' form("ident") reads a number.
            Dim data As Double

            Call FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, dataIdent, data)

            Return data
        End Get
        Set(ByVal value As Double)
            Call FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, dataIdent, value)
        End Set
    End Property
    Public Property UnitDataS(ByVal dataIdent As String) As String
        Get
            ' As with UnitDataN, the status is dropped, so a failed read gives back the value data
            ' is left with, starting from "".
            Dim data As String = ""

            Call FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, dataIdent, data)

            Return data
        End Get
        Set(ByVal value As String)
            Call FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, dataIdent, value)
        End Set
    End Property

    ''' <summary>
    ''' Each overload forwards with this form's unitNo and returns the FZ_FormBase status unchanged;
    ''' data is addressed either by number or by ident.
    ''' </summary>
    Public Overloads Function SetUnitData(ByVal dataNo As Integer, ByVal data As Double) As Integer
        Return FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, dataNo, data)
    End Function
    Public Overloads Function SetUnitData(ByVal dataIdent As String, ByVal data As Double) As Integer
        Return FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, dataIdent, data)
    End Function
    Public Overloads Function SetUnitData(ByVal dataNo As Integer, ByVal data As String) As Integer
        Return FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, dataNo, data)
    End Function
    Public Overloads Function SetUnitData(ByVal dataIdent As String, ByVal data As String) As Integer
        Return FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, dataIdent, data)
    End Function

    Public Overloads Function GetUnitData(ByVal dataNo As Integer, ByRef data As Double) As Integer
        Return FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, dataNo, data)
    End Function
    Public Overloads Function GetUnitData(ByVal dataIdent As String, ByRef data As Double) As Integer
        Return FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, dataIdent, data)
    End Function
    Public Overloads Function GetUnitData(ByVal dataNo As Integer, ByRef data As String) As Integer
        Return FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, dataNo, data)
    End Function
    Public Overloads Function GetUnitData(ByVal dataIdent As String, ByRef data As String) As Integer
        Return FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, dataIdent, data)
    End Function

    Public Overloads Function SetUnitFigure(ByVal figureNo As Integer, ByRef figure() As Integer) As Integer
        Return FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, figureNo, figure)
    End Function

    Public Overloads Function GetUnitFigure(ByVal figureNo As Integer, ByRef type As Integer, ByRef figure() As Integer) As Integer
        Return FZ_FormBase.FZ_FormBase.GetUnitFigure(unitNo, figureNo, type, figure)
    End Function

    Public Overloads Function GetImageFormat(ByVal measureImageNo As Integer) As Integer
        Return FZ_FormBase.FZ_FormBase.GetImageFormat(unitNo, measureImageNo)
    End Function

    Public Overloads Function GetImageSize(ByVal measureImageNo As Integer, ByRef sizeX As Integer, ByRef sizeY As Integer) As Integer
        Return FZ_FormBase.FZ_FormBase.GetImageSize(unitNo, measureImageNo, sizeX, sizeY)
    End Function

    ''' <summary>
    ''' Looks up text in the data that Initialize opened from the unit's UI ident; it depends on
    ''' textHandle having been copied in the constructor.
    ''' </summary>
    Public Overloads Function GetText(ByVal textIdent As String) As String
        Return FZ_FormBase.FZ_FormBase.GetText(textHandle, textIdent)
    End Function

    '
    ' Parameter List Control
    '
    Public Function JumpToParameterList(ByVal dataIdent As String) As Integer
        ' Stays 0 when no ancestor exposes the method, for example when the form has no parent.
        Dim result As Integer = 0

        Try
            Dim p As Control
            p = Me.Parent
            ' The search stops at the first ancestor that has a public method of this name,
            ' whatever its signature; a mismatched signature or return type throws, and the result
            ' becomes -1.
            While p IsNot Nothing
                Dim mi As System.Reflection.MethodInfo = p.GetType().GetMethod("JumpToParameterList")
                If mi IsNot Nothing Then

                    Dim args() As Object = New Object(0) {}
                    args(0) = dataIdent

                    result = CType(mi.Invoke(p, args), Integer)

                    Exit While
                End If
                p = p.Parent
            End While
        Catch
            result = -1
        End Try

        Return result
    End Function
    Public Function AddParameterLink(ByVal srcDataIdent As String, ByVal destDataIdent As String) As Integer
        ' Same parent-chain lookup as JumpToParameterList, with the source and destination idents
        ' passed as two arguments.
        Dim result As Integer = 0

        Try
            Dim p As Control
            p = Me.Parent
            While p IsNot Nothing
                Dim mi As System.Reflection.MethodInfo = p.GetType().GetMethod("AddParameterLink")
                If mi IsNot Nothing Then

                    Dim args() As Object = New Object(1) {}
                    args(0) = srcDataIdent
                    args(1) = destDataIdent

                    result = CType(mi.Invoke(p, args), Integer)

                    Exit While
                End If
                p = p.Parent
            End While
        Catch
            result = -1
        End Try

        Return result
    End Function
    Public Function GetListedParameterName(ByVal dataIdent As String) As String
        ' Gives "" both when no ancestor has the method and when the call fails.
        Dim paramName As String = ""

        Try
            Dim p As Control
            p = Me.Parent
            While p IsNot Nothing
                Dim mi As System.Reflection.MethodInfo = p.GetType().GetMethod("GetListedParameterName")
                If mi IsNot Nothing Then

                    Dim args() As Object = New Object(0) {}
                    args(0) = dataIdent

                    paramName = CType(mi.Invoke(p, args), String)

                    Exit While
                End If
                p = p.Parent
            End While
        Catch
            paramName = ""
        End Try

        Return paramName
    End Function

    '
    ' Guard demo
    '
    Public Function SetOperationDisabled(ByVal state As Integer) As Integer
        ' Passes state to the first ancestor that exposes SetOperationDisabled; it returns 0 if
        ' there is none and -1 on any exception.
        Dim result As Integer = 0

        Try
            Dim p As Control
            p = Me.Parent
            While p IsNot Nothing
                Dim mi As System.Reflection.MethodInfo = p.GetType().GetMethod("SetOperationDisabled")
                If mi IsNot Nothing Then

                    Dim args() As Object = New Object(0) {}
                    args(0) = state

                    result = CType(mi.Invoke(p, args), Integer)

                    Exit While
                End If
                p = p.Parent
            End While
        Catch
            result = -1
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Unlike the other parent-chain calls, a failure here gives 0, the same as having no ancestor
    ''' with the method.
    ''' </summary>
    Public Function GetOperationDisabled() As Integer
        Dim result As Integer = 0
        Try
            Dim p As Control
            p = Me.Parent
            While p IsNot Nothing
                Dim mi As System.Reflection.MethodInfo = p.GetType().GetMethod("GetOperationDisabled")
                If mi IsNot Nothing Then

                    Dim args() As Object = New Object(-1) {}
                    result = CType(mi.Invoke(p, args), Integer)
                    Exit While
                End If
                p = p.Parent
            End While
        Catch
            result = 0
        End Try
        Return result
    End Function
#End Region

#Region "Private Members - ShowDialog2"
    Private Shared Function _Name(ByVal control As Control) As String
        ' Gives the full type name followed by its base type's full name in parentheses; for a
        ' subclass of this form, the part in parentheses is ProcItemForm's full name.
        Return control.GetType().FullName + " (" + control.GetType().BaseType.FullName + ")"
    End Function
#End Region

#Region "Declarations of External Functions(in FZ-VBSupport.dll)"
    Private Declare Unicode Function AddEventWindow Lib "FZ-VBSupport.dll" _
        (ByVal eventKind As Integer, ByVal handle As System.IntPtr) As Integer
    Private Declare Unicode Function RemoveEventWindow Lib "FZ-VBSupport.dll" _
        (ByVal eventKind As Integer, ByVal handle As System.IntPtr) As Integer

    Private Declare Sub OutputDebugString Lib "kernel32.dll" (ByVal lpOutputString As String)

    ' Event constants
    Private Const WM_USER As UInt32 = &H400
    Private Const WM_MEASUREDISP As UInt32 = WM_USER + 4
    ''' <summary>
    ''' This is the event kind that OnLoad registers and OnClosed unregisters for this window.
    ''' </summary>
    Private Const EVENT_MEASUREDISP As Integer = &H3

    Private Declare Unicode Function SetSetupUnitWindow Lib "FZ-VBSupport.dll" (ByVal kind As Integer, ByVal unitNo As Integer, ByVal hWnd As IntPtr) As Integer

    ''' <summary>
    ''' The window is registered only when the form is its own top-level control, so a form embedded
    ''' in another control does not register. If the handle is recreated, this runs again with the
    ''' new handle.
    ''' </summary>
    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)

        If Me.TopLevelControl Is Me Then
            SetSetupUnitWindow(0, Me.unitNo, Me.Handle)
        End If
    End Sub
#End Region

End Class
