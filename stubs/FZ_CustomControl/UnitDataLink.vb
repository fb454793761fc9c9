' Stand-in for the controller SDK's control library (FZ_CustomControl): how a control finds and reaches its unit data.
' A control's unit is its UnitNo, or, when that is -1, the unitNo field of the nearest ancestor form that has one
' (the ProcItemForm it sits on). Unit data goes through FZ_FormBase; texts through the form's own GetText(ident).
Friend Module UnitDataLink

    ''' <summary>Above 0 while a control takes its value from the unit data with StopChangeEvent set: change events and
    ''' write-backs of every control stay quiet meanwhile.</summary>
    Friend Updating As Integer

    ''' <summary>The controls that have read their unit data (ReadNumber, ReadString).</summary>
    Private ReadOnly HaveRead As New Runtime.CompilerServices.ConditionalWeakTable(Of Control, Object)

    ''' <summary>Writes a bound control's new value (a number, or a text) to its unit data and redraws its image window.
    ''' A number or text control writes whenever its value changes, by the user or by the form's code; a check box, radio
    ''' button or list when the user picks (the screens set those from code to show what they work out, and store it
    ''' themselves: 041's, 044's unit lists, 048's codes). But:
    ''' - not before the control first reads its unit data: ProcItemForm has its controls read when it is shown, and what
    '''   the designer and the form's Load set before are defaults that the data replaces;
    ''' - not while the data is read: in an UpdateTargetData, the control's own or the form's (ProcItemForm calls them by
    '''   that name), where the form's code shows in its controls what it read;
    ''' - not on a form shown in Nonstop mode: the controller's program shows a unit's NonstopForm there, without a setup
    '''   copy of the unit to go back to on Cancel, and the form's own code stores what it shows on OK;
    ''' - no number over a text: that unit data is a packed value the form's code composes (078's light gains).
    ''' What each write goes over is kept (Overwritten), for Rebind.</summary>
    Friend Sub WriteBack(ByVal ctrl As Control, ByVal unitNo As Integer, ByVal ident As String, ByVal value As Object, ByVal window As Control)
        Dim read As Object = Nothing
        If String.IsNullOrEmpty(ident) OrElse Not HaveRead.TryGetValue(ctrl, read) Then Return
        Dim f As Form = ctrl.FindForm()
        If f Is Nothing OrElse f.GetType().Name = "NonstopForm" Then Return
        Dim frames() As Diagnostics.StackFrame = New Diagnostics.StackTrace(False).GetFrames()
        For Each frame As Diagnostics.StackFrame In frames
            If frame.GetMethod() IsNot Nothing AndAlso frame.GetMethod().Name.EndsWith("UpdateTargetData") Then Return
        Next
        Dim s As String = "", held As Boolean = ReadString(ctrl, unitNo, ident, s)
        If TypeOf value Is String Then
            WriteString(ctrl, unitNo, ident, CStr(value))
        Else
            Dim d As Double
            If held AndAlso s <> "" AndAlso Not TryParseNumber(s, d) Then Return
            WriteNumber(ctrl, unitNo, ident, CDbl(value))
        End If
        If held Then KeepOverwritten(ctrl, unitNo, ident, s, Callers(frames))
        RefreshAfterChange(window)
    End Sub

    ''' <summary>Redraws the control's image window after a change.</summary>
    Friend Sub RefreshAfterChange(ByVal window As Control)
        If window IsNot Nothing Then window.Invalidate()
    End Sub

    ''' <summary>A control on a form whose window exists shows the data of its new DataIdent at once (also on a tab
    ''' page not shown yet): reload runs quietly (no change event, no write-back). While the designer builds the
    ''' form (no window yet) nothing is read.</summary>
    Friend Sub Rebind(ByVal ctrl As Control, ByVal reload As Func(Of Integer))
        PutBackOverwritten(ctrl)
        Dim f As Form = ctrl.FindForm()
        If f Is Nothing OrElse Not f.IsHandleCreated Then Return
        Updating += 1
        Try
            reload()
        Finally
            Updating -= 1
        End Try
    End Sub

    ''' <summary>A unit datum that a value set by the form's code wrote over: the datum, its text before, and the calls
    ''' that set the value.</summary>
    Private Class Overwritten
        Public UnitNo As Integer, Ident As String, Before As String, Callers As List(Of Reflection.MethodBase)
    End Class

    Private ReadOnly OverwrittenBy As New Runtime.CompilerServices.ConditionalWeakTable(Of Control, List(Of Overwritten))

    ''' <summary>The methods on the call stack, from its bottom up to the innermost one outside this library, the .NET and
    ''' the VB runtime: the form's code that set a value, or for the user's action the window's message handling.</summary>
    Private Function Callers(ByVal frames() As Diagnostics.StackFrame) As List(Of Reflection.MethodBase)
        Dim skip() As Reflection.Assembly = {GetType(UnitDataLink).Assembly, GetType(Object).Assembly, GetType(Microsoft.VisualBasic.Interaction).Assembly}
        Dim methods As New List(Of Reflection.MethodBase)
        Dim inner As Boolean = True
        For Each frame As Diagnostics.StackFrame In frames
            Dim m As Reflection.MethodBase = frame.GetMethod()
            If m Is Nothing OrElse (inner AndAlso Array.IndexOf(skip, m.Module.Assembly) >= 0) Then Continue For
            inner = False
            methods.Insert(0, m)
        Next
        Return methods
    End Function

    ''' <summary>True where the two call stacks run within one call of the screen's own code: the innermost method they
    ''' share from their bottom is one of the type of the control's form, or of a control that holds it.</summary>
    Private Function OneCall(ByVal ctrl As Control, ByVal first As List(Of Reflection.MethodBase), ByVal second As List(Of Reflection.MethodBase)) As Boolean
        Dim i As Integer = 0
        While i < first.Count AndAlso i < second.Count AndAlso first(i).Equals(second(i))
            i += 1
        End While
        If i = 0 Then Return False
        Dim c As Control = ctrl.Parent
        While c IsNot Nothing
            If first(i - 1).DeclaringType.IsInstanceOfType(c) Then Return True
            c = c.Parent
        End While
        Return False
    End Function

    ''' <summary>Keeps what a write of the control's value goes over; the first write of a call keeps the datum's text before it.</summary>
    Private Sub KeepOverwritten(ByVal ctrl As Control, ByVal unitNo As Integer, ByVal ident As String, ByVal before As String, ByVal calls As List(Of Reflection.MethodBase))
        Dim kept As List(Of Overwritten) = OverwrittenBy.GetOrCreateValue(ctrl)
        Dim same As Overwritten = kept.Find(Function(o) o.Ident = ident)
        If same IsNot Nothing AndAlso OneCall(ctrl, same.Callers, calls) Then Return
        kept.Remove(same)
        kept.Add(New Overwritten With {.UnitNo = unitNo, .Ident = ident, .Before = before, .Callers = calls})
    End Sub

    ''' <summary>Where the screen's code points the control at other data within the call that set its value (038 and 072
    ''' load the chosen row's values into their controls before they point them at that row's data), the value was that
    ''' row's, not the old data's: the old data gets back its text.</summary>
    Private Sub PutBackOverwritten(ByVal ctrl As Control)
        Dim kept As List(Of Overwritten) = Nothing
        If Not OverwrittenBy.TryGetValue(ctrl, kept) Then Return
        Dim calls As List(Of Reflection.MethodBase) = Callers(New Diagnostics.StackTrace(False).GetFrames())
        For Each o As Overwritten In kept.FindAll(Function(k) OneCall(ctrl, calls, k.Callers))
            WriteString(ctrl, o.UnitNo, o.Ident, o.Before)
            kept.Remove(o)
        Next
    End Sub

    ''' <summary>The unit a control addresses: its own UnitNo, else the nearest ancestor's public unitNo field.</summary>
    Friend Function ResolveUnitNo(ByVal ctrl As Control, ByVal unitNo As Integer) As Integer
        If unitNo >= 0 Then Return unitNo
        Dim c As Control = ctrl
        While c IsNot Nothing
            ' Only a form (the ProcItemForm, also when nested in another) holds the unit of its controls.
            Dim f As Reflection.FieldInfo = c.GetType().GetField("unitNo", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
            If f IsNot Nothing AndAlso TypeOf c Is Form Then
                ' A form of the unit shown modally is a sub-dialog of the unit's screen (the output
                ' units' entry and target dialogs): its own code reads and writes the unit data, and the
                ' DataIdents of its controls only name what they edit.
                If CType(c, Form).Modal Then Return -1
                Return CInt(f.GetValue(c))
            End If
            c = c.Parent
        End While
        Return -1
    End Function

    Friend Function ReadNumber(ByVal ctrl As Control, ByVal unitNo As Integer, ByVal ident As String, ByRef value As Double) As Boolean
        HaveRead.GetOrCreateValue(ctrl)
        If String.IsNullOrEmpty(ident) Then Return False
        Dim u As Integer = ResolveUnitNo(ctrl, unitNo)
        If u < 0 Then Return False
        Dim d As Double
        If FZ_FormBase.FZ_FormBase.GetUnitData(u, ident, d) <> 0 Then Return False
        value = d
        Return True
    End Function

    Friend Function ReadString(ByVal ctrl As Control, ByVal unitNo As Integer, ByVal ident As String, ByRef value As String) As Boolean
        HaveRead.GetOrCreateValue(ctrl)
        If String.IsNullOrEmpty(ident) Then Return False
        Dim u As Integer = ResolveUnitNo(ctrl, unitNo)
        If u < 0 Then Return False
        Dim s As String = ""
        If FZ_FormBase.FZ_FormBase.GetUnitData(u, ident, s) <> 0 Then Return False
        value = s
        Return True
    End Function

    Friend Function WriteNumber(ByVal ctrl As Control, ByVal unitNo As Integer, ByVal ident As String, ByVal value As Double) As Integer
        If String.IsNullOrEmpty(ident) Then Return -1
        Dim u As Integer = ResolveUnitNo(ctrl, unitNo)
        If u < 0 Then Return -1
        Return FZ_FormBase.FZ_FormBase.SetUnitData(u, ident, value)
    End Function

    Friend Function WriteString(ByVal ctrl As Control, ByVal unitNo As Integer, ByVal ident As String, ByVal value As String) As Integer
        If String.IsNullOrEmpty(ident) Then Return -1
        Dim u As Integer = ResolveUnitNo(ctrl, unitNo)
        If u < 0 Then Return -1
        Return FZ_FormBase.FZ_FormBase.SetUnitData(u, ident, value)
    End Function

    ''' <summary>The text the ancestor form's public GetText(ident) gives, or Nothing where none does.</summary>
    Friend Function FormText(ByVal ctrl As Control, ByVal textIdent As String) As String
        If String.IsNullOrEmpty(textIdent) Then Return Nothing
        Dim c As Control = ctrl.Parent
        While c IsNot Nothing
            Dim m As Reflection.MethodInfo = c.GetType().GetMethod("GetText", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance, Nothing, New Type() {GetType(String)}, Nothing)
            If m IsNot Nothing AndAlso m.ReturnType Is GetType(String) Then
                Try
                    Dim s As String = CStr(m.Invoke(c, New Object() {textIdent}))
                    If Not String.IsNullOrEmpty(s) Then Return s
                Catch
                End Try
                Return Nothing
            End If
            c = c.Parent
        End While
        Return Nothing
    End Function

    ''' <summary>Sets the control's caption from its TextIdent where the form has that text.</summary>
    Friend Sub ApplyTextIdent(ByVal ctrl As Control, ByVal textIdent As String)
        Dim s As String = FormText(ctrl, textIdent)
        If s IsNot Nothing Then ctrl.Text = s
    End Sub

    ''' <summary>Formats a number with the given decimal digits.</summary>
    Friend Function FormatNumber(ByVal value As Double, ByVal digits As Integer) As String
        If digits < 0 Then digits = 0
        Return value.ToString("F" & digits.ToString(), Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Bounds a value to min..max (where max is below min the bound is left out) and rounds it to the digits.</summary>
    Friend Function Bound(ByVal value As Double, ByVal min As Double, ByVal max As Double, ByVal digits As Integer) As Double
        If max >= min Then
            If value < min Then value = min
            If value > max Then value = max
        End If
        If digits >= 0 AndAlso digits <= 15 Then value = Math.Round(value, digits, MidpointRounding.AwayFromZero)
        Return value
    End Function

    ''' <summary>Parses a number typed in a box; False where it is no number.</summary>
    Friend Function TryParseNumber(ByVal text As String, ByRef value As Double) As Boolean
        Return Double.TryParse(text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, value) OrElse
               Double.TryParse(text, value)
    End Function
End Module
