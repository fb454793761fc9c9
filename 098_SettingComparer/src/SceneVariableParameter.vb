' Wraps one scene variable for comparison and editing, either as a detached snapshot of plain
' strings or bound to a live Variable. In bound mode most getters re-fetch the variable through
' ExternalLibAccessor.GetSceneVariable by Name, and setters and Change methods write through
' ExternalLibAccessor and then re-fetch, so m_variable is the shared cache that the members read.
' The equality operators and IsSame compare two instances field by field through these same
' properties, so comparing bound instances also refreshes their caches. The Change methods open
' dialogs or take a string, validate where the accessor offers a check, and report failures
' through StatusManager.ContinueError.
Imports VariableManager

Public Class SceneVariableParameter
    ''' <summary>
    ''' Cached copy of the bound variable, replaced after writes and on most reads; it stays Nothing
    ''' in detached mode.
    ''' </summary>
    Private m_variable As Variable = Nothing
    Private m_name As String
    Private m_symbolName As String
    Private m_type As VariableType
    Private m_comment As String
    Private m_elementString As String
    Private m_initValString As String
    Private m_valString As String

    ''' <summary>
    ''' Selects the mode for the members: False means the m_ fields hold the data, True means
    ''' m_variable does. Only the Variable constructor sets it.
    ''' </summary>
    Private m_hasVariable As Boolean = False

    ''' <summary>
    ''' Detached snapshot: the fields hold the data as given and m_hasVariable stays False, so the
    ''' Change methods return False and the setters just overwrite fields.
    ''' </summary>
    Public Sub New(ByVal name As String, ByVal symbolName As String, ByVal type As VariableType, ByVal comment As String, ByVal element As String, ByVal initVal As String, ByVal val As String)
        m_variable = Nothing
        m_name = name
        m_symbolName = symbolName
        m_type = type
        m_comment = comment
        m_elementString = element
        m_initValString = initVal
        m_valString = val
    End Sub

    ''' <summary>
    ''' Bound mode: only the variable is stored, the string fields stay Nothing, and its Name is the
    ''' key for every later re-fetch.
    ''' </summary>
    Public Sub New(ByVal variable As Variable)
        m_hasVariable = True
        m_variable = variable
    End Sub

    ''' <summary>
    ''' Short-circuit equality over Type, Name, Comment, ElementString, initial value and value, in
    ''' that order. Either side being Nothing gives False, so even Nothing = Nothing is False and
    ''' &lt;&gt; then gives True. It compares Name, whereas IsSame compares SymbolName.
    ''' </summary>
    Public Shared Operator =(src As SceneVariableParameter, dst As SceneVariableParameter) As Boolean
        If src Is Nothing OrElse dst Is Nothing Then
            Return False
        End If

        ' Check Satic Data
        If Not src.Type = dst.Type Then
            Return False
        End If

        If Not (src.Name = dst.Name) Then
            Return False
        End If

        If Not (src.Comment = dst.Comment) Then
            Return False
        End If

        If Not (src.ElementString = dst.ElementString) Then
            Return False
        End If

        If Not src.isSameIniVal(dst) Then
            Return False
        End If

        ' isSameVal runs on src, so src's mode decides whether values are compared as whole
        ' strings or element by element.
        If Not src.isSameVal(dst) Then
            Return False
        End If

        Return True
    End Operator

    Public Shared Operator <>(src As SceneVariableParameter, dst As SceneVariableParameter) As Boolean
        Return Not (src = dst)
    End Operator

    Public ReadOnly Property Name() As String
        Get
            If Not m_hasVariable Then
                Return m_name
            Else
                ' Read from the cache without re-fetching, since Name is itself the lookup key for
                ' GetSceneVariable.
                Return m_variable.Name
            End If
        End Get
    End Property

    Public ReadOnly Property SymbolName() As String
        Get
            If Not m_hasVariable Then
                Return m_symbolName
            Else
                Return m_variable.SymbolName
            End If
        End Get
    End Property

    Public Property Type() As VariableType
        Get
            If Not m_hasVariable Then
                Return m_type
            Else
                ' Re-fetch so the type reflects changes made elsewhere since the last access.
                m_variable = ExternalLibAccessor.GetSceneVariable(Name)

                Return m_variable.Type
            End If
        End Get

        Set(value As VariableType)
            If Not m_hasVariable Then
                m_type = value
            Else
                ' The accessor's result is discarded; the re-fetch below makes the cache show
                ' whatever type actually took effect.
                ExternalLibAccessor.SetSceneVariableSymbolType(Name, SymbolName, value)

                m_variable = ExternalLibAccessor.GetSceneVariable(Name)
            End If
        End Set
    End Property

    Public Property Comment() As String
        Get
            If Not m_hasVariable Then
                Return m_comment
            Else
                m_variable = ExternalLibAccessor.GetSceneVariable(Name)

                Return m_variable.Comment
            End If
        End Get
        Set(value As String)
            If Not m_hasVariable Then
                m_comment = value
            Else
                ExternalLibAccessor.SetSceneVarComment(Name, value)

                m_variable = ExternalLibAccessor.GetSceneVariable(Name)
            End If
        End Set
    End Property

    Public Property ElementString() As String
        Get
            If Not m_hasVariable Then
                Return m_elementString
            Else
                m_variable = ExternalLibAccessor.GetSceneVariable(Name)

                Return m_variable.ElementString
            End If
        End Get
        Set(value As String)
            If Not m_hasVariable Then
                m_elementString = value
            Else
                ' Non-array variables have no element definition, so the value is dropped without
                ' error.
                If IsArray() Then
                    ' Parses a size list such as "3,4" into {3, 4}; an empty or non-numeric part,
                    ' as in "3,,4", makes Integer.Parse throw before anything is written.
                    Dim elements As Integer() = Array.ConvertAll(value.Split(New Char() {","c}), Function(str As String) Integer.Parse(str))

                    ExternalLibAccessor.SetSceneVariableArrayElements(Name, elements)

                    m_variable = ExternalLibAccessor.GetSceneVariable(Name)
                End If
            End If
        End Set
    End Property

    Public Property IniValString() As String
        Get
            If Not m_hasVariable Then
                Return m_initValString
            Else
                ' Unlike most getters, this reads the cached variable without re-fetching, so it
                ' reflects the last fetch or write.
                Return m_variable.InitialValue
            End If
        End Get
        Set(value As String)
            If Not m_hasVariable Then
                m_initValString = value
            Else
                ExternalLibAccessor.SetSceneInitVal(Name, value)

                m_variable = ExternalLibAccessor.GetSceneVariable(Name)
            End If
        End Set
    End Property

    Public Property ValString() As String
        Get
            If Not m_hasVariable Then
                Return m_valString
            Else
                m_variable = ExternalLibAccessor.GetSceneVariable(Name)

                ' Builds a display string of at most 10 element values, capped at 255 characters
                ' including the "..." marker.
                Dim str As String = ""
                Dim els As String() = m_variable.ElementStrings
                Dim maxStringFlag As Boolean = False
                Dim idx As Integer
                Dim iniVal As String

                For idx = 0 To els.Length - 1
                    str &= m_variable.Value(els(idx)) & ","

                    ' idx 9 is the tenth value. If more elements follow, the flag records the cut;
                    ' the trailing comma is removed either way. With 12 elements 1..12 the result
                    ' becomes "1,2,3,4,5,6,7,8,9,10...".
                    If idx >= 9 Then
                        If Not idx = els.Length - 1 Then
                            maxStringFlag = True
                        End If

                        str = str.Remove(str.Length - 1, 1)

                        Exit For
                    End If
                Next

                ' Without truncation, all trailing commas go, including those left by empty
                ' values: elements "a", "", "" give "a,,," and then "a". No elements give an empty
                ' string.
                If Not maxStringFlag Then
                    While (str.Length > 0)
                        If Not str(str.Length - 1) = "," Then
                            Exit While
                        End If

                        str = str.Remove(str.Length - 1, 1)
                    End While
                End If

                ' A string over 255 characters keeps its first 252, so adding "..." yields exactly
                ' 255.
                If str.Length > 255 Then
                    iniVal = str.Substring(0, 252)
                    str = iniVal

                    maxStringFlag = True
                End If

                ' The marker is never added to an empty string.
                If maxStringFlag And str.Length > 0 Then
                    str &= "..."
                End If

                Return str
            End If
        End Get

        Set(value As String)
            If Not m_hasVariable Then
                m_valString = value
            Else
                If IsArray() Then
                    ' The value is matched to elements by position; elements without a part keep
                    ' their current value, and extra parts are ignored.
                    Dim values As String() = value.Split(New Char() {","c})
                    Dim idx As Integer
                    ' Uses the cached variable as it stands; the re-fetch after the branch
                    ' refreshes it.
                    Dim elements As String() = m_variable.ElementStrings

                    For idx = 0 To Math.Min(elements.Length, values.Length) - 1
                        m_variable.Value(elements(idx)) = values(idx)
                    Next
                Else
                    ' For non-array variables the whole string, commas included, goes to the
                    ' accessor as one value.
                    ExternalLibAccessor.SetSceneVal(Name, value)
                End If

                m_variable = ExternalLibAccessor.GetSceneVariable(Name)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Static helper for a Variable without a wrapper; returns the initial value unchanged.
    ''' </summary>
    Public Shared Function GetIniValString(ByVal var As Variable) As String
        Return var.InitialValue
    End Function

    ''' <summary>
    ''' Joins every element value with commas, with no 10-value or 255-character cap and removing
    ''' only the one final separator, so "a", "", "" gives "a,,". At least one element is expected:
    ''' with none, str is empty and str(-1) throws.
    ''' </summary>
    Public Shared Function GetValString(ByVal var As Variable) As String
        Dim str As String = ""
        Dim els As String() = var.ElementStrings
        Dim idx As Integer

        For idx = 0 To els.Length - 1
            str &= var.Value(els(idx)) & ","
        Next

        If str(str.Length - 1) = "," Then
            str = str.Remove(str.Length - 1, 1)
        End If

        Return str
    End Function

    Public ReadOnly Property Dimensition() As String
        Get
            If Not m_hasVariable Then
                ' Counts comma-separated sizes, so "3,4" gives "2"; the Integer count is returned
                ' as a String, which callers convert back with CDbl.
                Return ElementString.Split(New Char() {","c}).Length
            Else
                m_variable = ExternalLibAccessor.GetSceneVariable(Name)

                Return m_variable.Dimensition
            End If
        End Get
    End Property

    Public Function IsArray() As Boolean
        ' Reading Type re-fetches in bound mode, so IsArray also refreshes m_variable.
        Dim varType As VariableType = Type

        ' Three element kinds, each with a Save variant, make six array types.
        If varType = VariableType.IntegerArray _
        OrElse varType = VariableType.IntegerArraySave _
        OrElse varType = VariableType.DoubleArray _
        OrElse varType = VariableType.DoubleArraySave _
        OrElse varType = VariableType.StringArray _
        OrElse varType = VariableType.StringArraySave Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Works only in bound mode. Opens the type dialog seeded with the current symbol name and
    ''' type; on OK it first asks the accessor whether the change is allowed, and applies it only
    ''' then.
    ''' </summary>
    Public Function ChangeType() As Boolean
        If Not m_hasVariable Then
            Return False
        End If

        Using setForm As New VariableAddForm(ExternalLibAccessor.GetText("RenameTitle"), SymbolName, Type)
            If setForm.ShowDialog() = DialogResult.OK Then
                Dim changeRet As Boolean = ExternalLibAccessor.CheckSceneVariableChangeSymbolType(Name, SymbolName, setForm.Type)

                If Not changeRet Then
                    ' Is cancel, or failure
                    StatusManager.ContinueError("MessageWarnningCheckVarName", Nothing)

                    Return False
                End If

                changeRet = ExternalLibAccessor.SetSceneVariableSymbolType(Name, SymbolName, setForm.Type)

                ' Re-fetch before checking the result so the cache matches the stored variable
                ' even after a failed change.
                m_variable = ExternalLibAccessor.GetSceneVariable(Name)

                If Not changeRet Then
                    StatusManager.ContinueError("MessageErrorChangeError", Nothing)

                    Return False
                End If

                Return True
            Else
                ' Is cancel, or failure
                Return False
            End If
        End Using
    End Function

    Public Function ChangeIniValue() As Boolean
        If Not m_hasVariable Then
            Return False
        End If

        Dim setForm As IInitialValueSetForm

        If IsArray() Then
            ' Arrays of up to two dimensions get the 2D editor built from Elements; deeper arrays
            ' get the generic editor built from ElementStrings. m_variable is current here because
            ' IsArray and Dimensition both re-fetched.
            If (CDbl(Dimensition) <= 2) Then
                setForm = New Array2DInitialValueSetForm(m_variable.Type, m_variable.Elements, m_variable.InitialValue)
            Else
                setForm = New ArrayInitialValueSetForm(m_variable.Type, m_variable.ElementStrings, m_variable.InitialValue)
            End If
        Else
            setForm = New InitialValueSetForm(m_variable.Type, m_variable.InitialValue)
        End If

        Try
            If setForm.ShowDialog() = DialogResult.OK Then
                If Not ExternalLibAccessor.CheckSceneVariableInitValue(setForm.InitialValue) Then
                    StatusManager.ContinueError("MessageWarnningCheckVarComment", Nothing)

                    Return False
                End If

                Dim ret As Boolean = ExternalLibAccessor.SetSceneInitVal(Name, setForm.InitialValue)

                m_variable = ExternalLibAccessor.GetSceneVariable(Name)

                If Not ret Then
                    StatusManager.ContinueError("MessageErrorChangeError", Nothing)
                End If

                Return ret
            Else
                ' Not need error
                Return False
            End If
        Finally
            ' setForm is typed by its interface, so it can be disposed only when the concrete form
            ' implements IDisposable.
            If TypeOf setForm Is IDisposable Then DirectCast(setForm, IDisposable).Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The form receives m_variable itself and this method writes nothing, so on OK it only
    ''' re-fetches to pick up whatever the form changed.
    ''' </summary>
    Public Function ChangeValue() As Boolean
        If Not m_hasVariable Then
            Return False
        End If

        Dim setForm As IValueSetForm

        If IsArray() Then
            If CDbl(Dimensition) <= 2 Then
                setForm = New Array2DValueSetForm(m_variable)
            Else
                setForm = New ArrayValueSetForm(m_variable)
            End If
        Else
            setForm = New ValueSetForm(m_variable)
        End If

        Try
            If setForm.ShowDialog() = DialogResult.OK Then
                m_variable = ExternalLibAccessor.GetSceneVariable(Name)

                Return True
            Else
                ' Not need error
                Return False
            End If
        Finally
            If TypeOf setForm Is IDisposable Then DirectCast(setForm, IDisposable).Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Non-interactive version of ChangeIniValue with the same validation, write, re-fetch and
    ''' error report.
    ''' </summary>
    Public Function ChangeIniValue(ByVal setValue As String) As Boolean
        If Not m_hasVariable Then
            Return False
        End If

        If Not ExternalLibAccessor.CheckSceneVariableInitValue(setValue) Then
            StatusManager.ContinueError("MessageWarnningCheckVarComment", Nothing)

            Return False
        End If

        Dim ret As Boolean = ExternalLibAccessor.SetSceneInitVal(Name, setValue)

        m_variable = ExternalLibAccessor.GetSceneVariable(Name)

        If Not ret Then
            StatusManager.ContinueError("MessageErrorChangeError", Nothing)
        End If

        Return ret
    End Function

    Public Function ChangeValue(ByVal setValue As String) As Boolean
        If Not m_hasVariable Then
            Return False
        End If

        Dim ret As Boolean

        If IsArray() Then
            Dim values As String() = setValue.Split(New Char() {","c})
            Dim idx As Integer
            Dim elements As String() = m_variable.ElementStrings

            ' Expects at least one part per element: fewer parts make values(idx) throw after the
            ' earlier elements were written, and extra parts are ignored. The array branch always
            ' reports success.
            For idx = 0 To elements.Length - 1
                m_variable.Value(elements(idx)) = values(idx)
            Next

            ret = True
        Else
            ret = ExternalLibAccessor.SetSceneVal(Name, setValue)
        End If

        m_variable = ExternalLibAccessor.GetSceneVariable(Name)

        If Not ret Then
            StatusManager.ContinueError("MessageErrorChangeError", Nothing)
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Non-array variables have no elements to edit, so that case counts as success; detached
    ''' instances return False.
    ''' </summary>
    Public Function ChangeElement() As Boolean
        If Not m_hasVariable Then
            Return False
        End If

        If Not IsArray() Then
            Return True
        End If

        Using setForm As New ArrayDefineForm(Name, m_variable.Elements)

            If setForm.ShowDialog() = DialogResult.OK Then
                Dim ret As Boolean = ExternalLibAccessor.SetSceneVariableArrayElements(Name, setForm.Elements)

                m_variable = ExternalLibAccessor.GetSceneVariable(Name)

                If Not ret Then
                    StatusManager.ContinueError("MessageErrorChangeError", Nothing)

                    ' Is cancel, or failure
                    Return ret
                End If

                Return ret
            Else
                ' Is cancel, or failure
                Return False
            End If
        End Using
    End Function

    Public Function ChangeComment() As Boolean
        If Not m_hasVariable Then
            Return False
        End If

        Dim ret As Boolean = False

        Using setForm As New StringSetForm(ExternalLibAccessor.GetText("VarComment"), _
            ExternalLibAccessor.GetText("VarComment"), ExternalLibAccessor.GetText("VariableCommentDescription"), _
            Comment)
            setForm.MaxLength = 200

            ' CheckChangeComment validates each entered text through the accessor; it is detached
            ' again before the form is disposed.
            AddHandler setForm.TextValidating, AddressOf CheckChangeComment

            If setForm.ShowDialog() = DialogResult.OK Then
                ret = ExternalLibAccessor.SetSceneVarComment(Name, setForm.TextString)

                m_variable = ExternalLibAccessor.GetSceneVariable(Name)

                If Not ret Then
                    StatusManager.ContinueError("MessageErrorChangeError", Nothing)
                End If
            End If

            RemoveHandler setForm.TextValidating, AddressOf CheckChangeComment
        End Using

        ' ret stays False when the dialog is cancelled.
        Return ret
    End Function

    ''' <summary>
    ''' Unlike the dialog version, no CheckSceneVariableComment check runs; the value goes straight
    ''' to SetSceneVarComment.
    ''' </summary>
    Public Function ChangeComment(ByVal setVal As String) As Boolean
        If Not m_hasVariable Then
            Return False
        End If

        Dim ret As Boolean

        ret = ExternalLibAccessor.SetSceneVarComment(Name, setVal)

        m_variable = ExternalLibAccessor.GetSceneVariable(Name)

        If Not ret Then
            StatusManager.ContinueError("MessageErrorChangeError", Nothing)

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Validation handler for ChangeComment: an invalid comment shows a warning and sets e.Cancel
    ''' to reject the text.
    ''' </summary>
    Private Sub CheckChangeComment(ByVal sender As Object, ByVal e As ValueChangeEventArgs)
        If Not ExternalLibAccessor.CheckSceneVariableComment(e.NewValue) Then
            StatusManager.ContinueError("MessageWarnningCheckVarComment", Nothing)

            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike the = operator, compares SymbolName instead of Name and does not stop at the first
    ''' difference, so every ByRef flag is filled; each starts True and is cleared on a mismatch.
    ''' Returns True only when all six match.
    ''' </summary>
    Public Function IsSame(ByVal target As SceneVariableParameter, _
    ByRef isSameName As Boolean, ByRef isSameType As Boolean, _
    ByRef isSameElement As Boolean, ByRef isSameIniVal As Boolean, _
    ByRef isSameVal As Boolean, ByRef isSameComment As Boolean _
    ) As Boolean
        isSameName = True
        isSameType = True
        isSameElement = True
        isSameIniVal = True
        isSameVal = True
        isSameComment = True

        If Not SymbolName = target.SymbolName Then
            isSameName = False
        End If

        If Not Type = target.Type Then
            isSameType = False
        End If

        If Not ElementString = target.ElementString Then
            isSameElement = False
        End If

        If Not Me.isSameIniVal(target) Then
            isSameIniVal = False
        End If

        If Not Me.isSameVal(target) Then
            isSameVal = False
        End If

        If Not Comment = target.Comment Then
            isSameComment = False
        End If

        If isSameName And isSameType And isSameElement And isSameIniVal And isSameVal And isSameComment Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Plain string comparison; in bound mode IniValString reads the cached initial value.
    ''' </summary>
    Private Function isSameIniVal(ByVal target As SceneVariableParameter) As Boolean
        If Not IniValString = target.IniValString Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Detached instances compare the whole value strings. Bound instances split the target's
    ''' ValString on commas and compare part by part against freshly fetched element values: the
    ''' counts must match and each value must equal its part, so elements "1", "2" match "1,2" but
    ''' not "1,2,3".
    ''' </summary>
    Private Function isSameVal(ByVal target As SceneVariableParameter) As Boolean
        If Not m_hasVariable Then
            Return ValString = target.ValString
        End If

        Dim targetVals As String() = target.ValString.Split(New Char() {","c})

        m_variable = ExternalLibAccessor.GetSceneVariable(Name)

        Dim els As String() = m_variable.ElementStrings

        If Not els.Length = targetVals.Length Then
            Return False
        End If

        Dim idx As Integer

        For idx = 0 To els.Length - 1
            If Not (m_variable.Value(els(idx)) = targetVals(idx)) Then

                Return False
            End If
        Next

        Return True
    End Function
End Class
