' Keeps an in-memory picture of the variables held by an IVariableAPI back end, and sends every
' definition change to that back end first. The static getters hand out two shared instances, one
' over SceneVariableAPI and one over SystemVariableAPI, and each request reloads its instance
' through Refresh. Refresh parses the back end's list, with records split on semicolons and fields
' split on colons, into a visible list and a hidden read-only list. Existence checks look at both
' lists, but retrieval and edits use only the visible one. Renames, type changes and element
' changes remove the definition and add it again, rolling back on failure, while m_listLen tracks
' the space used against a fixed Capacity. CSV export and import move whole variable lists through
' a temporary file.
Option Strict On
Option Explicit On

''' <summary>
''' システム変数、シーン変数操作用クラス
''' </summary>  
Public Class VariableManager

    ''' <summary>
    ''' ImportFromCsv rejects a record whose variable Name is longer than this many characters.
    ''' </summary>
    Public Const VARNAME_MAX As Integer = 100       '変数名(@à@\å¾ã?)
    ''' <summary>
    ''' ImportFromCsv rejects a record whose comment is longer than this many characters.
    ''' </summary>
    Public Const COMMENT_MAX As Integer = 200       'ã?¢ã??(@à@\å¾ã?)
    Public Const VALUE_MAX As Integer = 4095
    Public Const INIT_MAX As Integer = 4095
#Region "ã??ã?°ã?­ã??å¤æ°ã?¨ã???å¤æ°ãç®¡çã?ãã?"
    ''' <summary>
    ''' One manager per scope, created on the first request; the system instance below follows the
    ''' same pattern.
    ''' </summary>
    Private Shared s_sceneVars As VariableManager = Nothing
    Private Shared s_systemVars As VariableManager = Nothing

    ''' <summary>
    ''' Both getters share this lock, so creating or refreshing either instance waits for the other.
    ''' </summary>
    Private Shared s_syncObj As New Object()
    ''' <summary>
    ''' å¤æ°ãªã?ã¸ã§ã¯ãã?ã?ã?¼åãï??
    ''' <remarks>ã?ã?ã®éæ°éã?å¾ãã?ã??å¾?ã?¡ãã?å¯¾å¦ãã?ã?</remarks>
    ''' </summary>
    Public Shared Function GetSceneVariableManager() As VariableManager
        ' Each request reloads the lists from the back end, so callers see definitions changed
        ' elsewhere. Variable objects obtained earlier from this instance are no longer in its
        ' lists after the reload, because Refresh builds new objects.
        SyncLock s_syncObj
            If s_sceneVars Is Nothing Then
                s_sceneVars = New VariableManager(New SceneVariableAPI())
            End If
            s_sceneVars.Refresh()
        End SyncLock
        ' The instance is returned outside the lock, so another thread may Refresh it again before
        ' this caller reads it.
        Return s_sceneVars
    End Function
    ''' <summary>
    ''' å¤æ°ãªã?ã¸ã§ã¯ãã?ã?ã?¼åãï??
    ''' <remarks>ã?ã?ã®éæ°éã?å¾ãã?ã??å¾?ã?¡ãã?å¯¾å¦ãã?ã?</remarks>
    ''' </summary>
    Public Shared Function GetSystemVariableManager() As VariableManager
        SyncLock s_syncObj
            If s_systemVars Is Nothing Then
                s_systemVars = New VariableManager(New SystemVariableAPI())
            End If
            s_systemVars.Refresh()
        End SyncLock
        Return s_systemVars
    End Function
#End Region

#Region "æ§ç¯,ç ´æ£"
    ''' <summary>
    ''' ã³ã³ã¹ãã©ã¯ã?
    ''' </summary>
    ''' <param name="context">å¤æ°ã«å¯¾ãã?æä½æºè</param>
    Public Sub New(ByVal context As IVariableAPI)
        ' The API must be assigned before Refresh runs, because Refresh reads the variable list
        ' through it.
        m_varAPI = context
        Refresh()
    End Sub
    ''' <summary>
    ''' Visible variables (access modes RO and RW), in back-end order until a Sort method reorders
    ''' them; every index-based member refers to this list.
    ''' </summary>
    Private m_varList As List(Of Variable) = Nothing            '@à@\å¤æ°ä¸è¦§
    ''' <summary>
    ''' Hidden read-only variables (mode RO_HDN); only the existence checks read this list, which
    ''' keeps their names from being reused.
    ''' </summary>
    Private m_invisibleList As List(Of Variable) = Nothing      '@ãã£ã­ã¼å¤æ°ä¸è¦§
    Private m_varAPI As IVariableAPI = Nothing
    ''' <summary>
    ''' Cached length of the back end's list string; -1 means unknown and makes Available read it
    ''' again. The add, remove and edit paths adjust it by the size of each change instead of
    ''' re-reading the list.
    ''' </summary>
    Private m_listLen As Integer = -1
#End Region

#Region "ç¶æ(?æ??¤æ)"
    ''' <summary>
    ''' ã·ã¼ã³å¤æ°?¼ä¸æã?ã?¤ãå¨é?¨ã®ã·ã¼ã³å¤æ°ã?åå¨ãã?
    ''' </summary>
    Public ReadOnly Property ScopeIdent() As String
        Get
            Return Me.m_varAPI.ScopeIdent
        End Get
    End Property

    ''' <summary>
    ''' å¤æ°?¤å®¹æ?¼é??æ°å¨å®¹éï?¼bitï?
    ''' </summary>
    Public ReadOnly Property Capacity() As Integer
        Get
            ' Fixed at 1048576 and compared against the character length of the list string.
            Return 1024 * 1024
        End Get
    End Property

    ''' <summary>
    ''' å¤æ°?¤æ®ãå®¹é?¼é??æ°ã?®ç©ºã??»å¨å®¹é??å¤æ°ã?®ä¿æå®¹é??å¤æ°å??¯å¾å¨??é?¤å¯ãªå®¹é?
    ''' </summary>
    Public ReadOnly Property Available() As Integer
        Get
            ' The used size is loaded once and then cached. For example, a list string of 2000
            ' characters leaves 1048576 - 2000 = 1046576 available. RemoveAllVariable resets the
            ' cache to -1 to force this path again.
            If m_listLen < 0 Then
                Dim records As String = ""
                Me.m_varAPI.GetVarListString(records)
                m_listLen = records.Length
            End If
            Return Me.Capacity - m_listLen
        End Get
    End Property

    ''' <summary>
    ''' å¤æ°?åå? 
    ''' </summary>
    ''' <remarks>å¤æ°å?å¯ä¸ã®ã?ã?ã?§å¤æ°ã?¯ç¹å®å¯è½ã?¨ã?ã?
    ''' </remarks>
    ''' <param name="name">å¤æ°åã?</param>
    ''' <returns>å­å?¨ãã?trueã?</returns>
    Public Function IsExistName(ByVal name As String) As Boolean
        ' Names are compared without regard to case, and hidden variables count too, so a new name
        ' cannot duplicate an RO_HDN variable.
        For Each v As Variable In m_varList
            If String.Compare(name, v.Name, True) = 0 Then Return True
        Next
        For Each v As Variable In m_invisibleList
            If String.Compare(name, v.Name, True) = 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' æ£è¦ååå?
    ''' </summary>
    ''' <remarks>å?¥åå®å¨æ?ã?§å¤æ°ã?¯ç¹å®å¯è½ã?¨ã?ã?
    ''' </remarks>
    ''' <param name="strictName">æ£è¦ååã??</param>
    ''' <returns>å­å?¨ãã?trueã?</returns>
    Public Function IsExistStrictName(ByVal strictName As String) As Boolean
        ' Same search as IsExistName, but over ScopedStrictName; it also ignores case and includes
        ' hidden variables.
        For Each v As Variable In m_varList
            If String.Compare(strictName, v.ScopedStrictName, True) = 0 Then Return True
        Next
        For Each v As Variable In m_invisibleList
            If String.Compare(strictName, v.ScopedStrictName, True) = 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' ã³ã¡ã³ããå¤æ°è¦?ç´ ã?«ã?¤ãå???æå­ï?''''', ':''ã?§ã??ã?³ã?§ã??
    ''' </summary>
    ''' <param name="comment">æ¤æ»å¯¾è±¡æå­å??</param>
    ''' <returns>True ... ä½¿ç¨å??ã?</returns>
    Public Function CheckComment(ByVal comment As String) As Boolean
        ' In the list string parsed by Refresh, ';' separates records and ':' separates fields, so
        ' either character inside a comment would break that parse.
        If comment.IndexOf(";") >= 0 Then Return False
        If comment.IndexOf(":") >= 0 Then Return False
        Return True
    End Function

    ''' <summary>
    ''' ã¤ã?¹ãã³ã¹å¤æ°è¦?ç´ ã«ã?¤ãå???æå­ï?''''', ':''ã?§ã??ã?³ã?§ã??
    ''' </summary>
    ''' <param name="element">æ¤æ»å¯¾è±¡æå­å??</param>
    ''' <returns>True ... ä½¿ç¨å??ã?</returns>
    Public Function CheckVariableElement(ByVal element As String) As Boolean
        ' Refuses the same two separator characters as CheckComment.
        If element.IndexOf(";") >= 0 Then Return False
        If element.IndexOf(":") >= 0 Then Return False
        Return True
    End Function


#End Region

#Region "å¤æ°ä¸è¦§å?å¾"
    ''' <summary>
    ''' å¤æ°ãªã?ã¸ã§ã¯ãã?é??å?¨ãå?å¾ãã?
    ''' </summary>
    ''' <value>Variableéå?å?åä½ã?§ã?»ãã?¨ãªã?ã?¹ã??</value>
    Public ReadOnly Property Variables() As Variable()
        Get
            ' Returns a new array, so reordering it leaves the manager's list alone, though its
            ' elements are the same Variable objects.
            Return m_varList.ToArray
        End Get
    End Property

    Public Function GetVariable(ByVal index As Integer) As Variable
        ' The index refers to the visible list only; an out-of-range index throws from List.Item.
        Return m_varList.Item(index)
    End Function

    ''' <summary>
    ''' æå®ç®æå¤æ°ã?®å¤æ°åãå?å¾ãã?
    ''' </summary>
    ''' <param name="index">å¤æ°ã?¤ã?³ããã?¯ã?¹ã?</param>
    ''' <returns>å¤æ°åã?</returns>
    Public Function GetVariableName(ByVal index As Integer) As String
        Return m_varList.Item(index).Name
    End Function

    ''' <summary>
    ''' æå®åç§°ã?®å¤æ°ã®ã?¤ã?³ããã?¯ã?¹ã?å¾ãã?
    ''' </summary>
    ''' <param name="name">å¤æ°åã?</param>
    ''' <returns>ã?¤ã?³ããã?¯ã?¹ã?</returns>
    Public Function GetIndexFromName(ByVal name As String) As Integer
        ' Returns the first match regardless of case, or -1 when the name is absent or belongs to
        ' a hidden variable. Indices shift after any Sort or removal.
        For i As Integer = 0 To m_varList.Count - 1
            If String.Compare(name, m_varList(i).Name, True) = 0 Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' æå®è­å¥å­ã?®è­å¥å­?¼å³è¾º?¼è¦?ç´ ã??åå?¥ã?«å¾ãã?
    ''' </summary>
    ''' <param name="ident">Variableè­å¥å­</param>
    ''' <returns>ãªã?¹ãã¤ã³ãã?¯ã?¹ã?</returns>
    Public Function GetIndexFromIdent(ByVal ident As String) As Integer
        ' Matches Ident rather than Name, ignoring case; returns -1 when nothing in the visible
        ' list matches.
        For i As Integer = 0 To m_varList.Count - 1
            If String.Compare(ident, m_varList(i).Ident, True) = 0 Then Return i
        Next
        Return -1
    End Function
#End Region

#Region "å¤æ°ã®è¿½å ,ç§»å,ã³ãã¼,åé¤"

    ''' <summary>
    ''' å¤æ°ã?å¦çç³»ã«è¿½å ãã?
    ''' </summary>
    ''' <remarks>è¿½å ã?¨å??æã«å®è¡ãã?¨å¤å¤´ã?</remarks>
    ''' <param name="var">å¤æ°</param>
    ''' <returns>æ¿å¥ã?æå?å ´åã?trueã?</returns>
    Private Function AddVariable(ByVal var As Variable) As Boolean
        ' The back end reports how much list space the definition needs, and the store changes
        ' only if the space left is strictly larger: Available 50 with len 50 is refused. Reading
        ' Available also loads m_listLen before it is incremented. Only the store is updated here;
        ' callers add the object to m_varList themselves.
        Dim len As Integer = m_varAPI.GetRequiredListSize(var.IdentWithSize, var.Comment, var.InitialValue)
        If Me.Available <= len Then Return False
        Dim stat As Integer = m_varAPI.AddVariable(var.IdentWithSize, var.Comment, var.InitialValue)
        If stat <> 0 Then Return False
        m_listLen += len
        Return True
    End Function

    ''' <summary>
    ''' å¤æ°ã?ã®ã??ã?¡ã?¥ã?¿ã?¼ã?è¨­å®ãã?
    ''' </summary>
    ''' <remarks>è¨­å®ã?¨å??æã«å®è¡ãã?¨å¤å¤´ã?</remarks>
    ''' <param name="var">å¤æ°</param>
    ''' <param name="comment">ã?ã?ã?¡ã?¥ã?¿ã?¼ã?</param>
    ''' <returns>æå?å ´åã?trueã?</returns>
    Private Function SetVariableComment(ByVal var As Variable, ByVal comment As String) As Boolean
        ' Only the change in size is charged. Replacing a 10-character comment with a 4-character
        ' one gives len -6, which passes the space check and shrinks m_listLen.
        Dim len As Integer = comment.Length - var.Comment.Length
        If Me.Available <= len Then Return False
        Dim stat As Integer = m_varAPI.SetVariableComment(var.IdentWithSize, comment)
        If stat <> 0 Then Return False
        ' The object is updated only after the back end accepts the new comment, so a refusal
        ' leaves both sides unchanged.
        var.Comment = comment
        m_listLen += len
        Return True
    End Function

    ''' <summary>
    ''' æ°è¦å¤æ°ã?ã?«ä»å ?
    ''' </summary>
    ''' <param name="symbolName">ã·ã³ã?«å?</param>
    ''' <param name="type">å¤æ°ã?®ã??ã?¤ã?</param>
    ''' <returns>æå?å ´åã?True</returns>
    Public Function AddNewVariable(ByVal symbolName As String, ByVal type As VariableType) As Boolean
        ' The collision check uses the full name derived from the symbol and the type, which is
        ' how names are compared everywhere else.
        If Me.IsExistName(type.SymbolNameToVariableName(symbolName)) Then Return False
        Dim var As New Variable(m_varAPI, symbolName, type)
        Dim rtn As Boolean = AddVariable(var)
        ' The visible list gains the object only when the back end has accepted it.
        If rtn Then m_varList.Add(var)
        Return rtn
    End Function

    ''' <summary>
    ''' æ¢å­å¤æ°ãã³ãã¼ãè¿½å ãã?
    ''' </summary>
    ''' <param name="copyVarName">ã³ãã¼ã??å¤æ°å?</param>
    ''' <returns>æå?å ´åã?True</returns>
    Public Function AddCopyVariable(ByVal copyVarName As String) As Boolean
        ' The type and the bare symbol are taken from the existing name, so the copy keeps the
        ' same type.
        Dim type As VariableType = VariableType.GetTypeFromIdent(copyVarName)
        Dim symbolName As String = type.GetSymbolNameFromIdent(copyVarName)
        Dim i As Integer = 0
        ' Tries suffixes from 0 upward until a name is free. Copying a variable with symbol abc
        ' when abc_0 is taken but abc_1 is not gives abc_1.
        While IsExistName(type.SymbolNameToVariableName(String.Format("{0}_{1}", symbolName, i)))
            i += 1
        End While
        Return AddCopyVariable(copyVarName, String.Format("{0}_{1}", symbolName, i))
    End Function

    ''' <summary>
    ''' æ¢å­å¤æ°ãã³ãã¼ãè¿½å ãã?
    ''' </summary>
    ''' <param name="copyVarName">ã³ãã¼ã??å¤æ°å?</param>
    ''' <param name="newSymbolName">æ°å?ãã?å¤æ°ã??¤ã³ã?«å</param>
    ''' <returns>æå?å ´åã?True</returns>
    Public Function AddCopyVariable(ByVal copyVarName As String, ByVal newSymbolName As String) As Boolean
        ' A hidden variable passes this check, but GetVariable does not return it; the Nothing
        ' test below covers that case.
        If Not IsExistName(copyVarName) Then Return False
        Dim var As Variable = GetVariable(copyVarName)
        If var Is Nothing Then Return False
        ' The clone is renamed before the collision check because its Name follows from
        ' SymbolName.
        Dim newVar As Variable = var.Clone()
        newVar.SymbolName = newSymbolName
        If IsExistName(newVar.Name) Then Return False
        Dim rtn As Boolean = AddVariable(newVar)
        If Not rtn Then Return False
        m_varList.Add(newVar)
        ' Values are copied only after the new definition exists both in the store and in the
        ' list.
        var.CopyValue(newVar)

        Return rtn
    End Function

    ''' <summary>
    ''' å¤æ°ãåé¤ãã?
    ''' </summary>
    ''' <param name="name">ãªã?¹ãã?¤ã³ãã?¯ã?¹ã?</param>
    ''' <returns>æå?å ´åã?True</returns>
    Public Function RemoveVariable(ByVal name As String) As Boolean
        If Not IsExistName(name) Then Return False
        Dim var As Variable = GetVariable(name)
        If var Is Nothing Then Return False
        ' The back end is asked first; if it refuses, the list and the size counter stay
        ' untouched.
        Dim stat As Integer = m_varAPI.RemoveVariable(var.IdentWithSize)
        If stat <> 0 Then Return False
        ' The size is recomputed from the variable's current definition and subtracted from the
        ' counter.
        Dim len As Integer = m_varAPI.GetRequiredListSize(var.IdentWithSize, var.Comment, var.InitialValue)
        m_listLen -= len
        m_varList.Remove(var)
        Return True
    End Function

    ''' <summary>
    ''' å¤æ°ãåé¤ãã?
    ''' </summary>
    ''' <returns>æå?å ´åã?True</returns>
    Public Function RemoveAllVariable() As Boolean
        Dim stat As Integer = 0
        ' Only visible variables are removed from the back end; the hidden list is left as it is.
        For Each var As Variable In m_varList
            Dim str As String = var.IdentWithSize
            stat = stat Or m_varAPI.RemoveVariable(str)
        Next
        m_varList.Clear()
        ' The cached size is discarded, so the next read of Available reloads it from the back
        ' end.
        Me.m_listLen = -1
        Return True
    End Function

    ''' <summary>
    ''' å¤æ°ã®æ°ã?å¾ãã?
    ''' </summary>
    ''' <value>å¤æ°ã?®æ°ã?</value>
    Public ReadOnly Property Count() As Integer
        Get
            Return m_varList.Count
        End Get
    End Property

    ''' <summary>
    ''' å¤æ°?¼å?å?´æå?½ã?ã??æ¤æ»
    ''' </summary>
    ''' <param name="oldName">å¤æ°å??</param>
    ''' <param name="newSymbolName">æ°ã?ã·ã³ã?«å?</param>
    ''' <returns>æå®åå?´å?¯è½ã?ã?°trueã??å?¯è½ã??ã?°false</returns>
    Public Function CheckChangeSymbol(ByVal oldName As String, ByVal newSymbolName As String) As Boolean
        ' The type and the bare symbol come from the old name, and the new full name is built with
        ' that same type.
        Dim type As VariableType = VariableType.GetTypeFromIdent(oldName)
        Dim symbolName As String = type.GetSymbolNameFromIdent(oldName)
        Dim newName As String = type.SymbolNameToVariableName(newSymbolName)
        ' Renaming to the same symbol, ignoring case, is allowed before any other check runs, even
        ' if oldName does not exist.
        If String.Compare(symbolName, newSymbolName, True) = 0 Then Return True
        If Not Variable.CheckSymbolCharactors(newSymbolName) Then Return False
        If Not IsExistName(oldName) Then Return False
        ' The new name must not collide with any visible or hidden variable.
        If IsExistName(newName) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' å¤æ°?¼å?å?´æå?½ã?ã??æ¤æ»
    ''' </summary>
    ''' <param name="targetVariableName">æ¢å­å¤æ°å?</param>
    ''' <param name="newSymbolName">æ°ã?ã·ã³ã?«å?</param>
    ''' <param name="type">ã?ã?æ¶ã?ã??ã??æå®</param>
    ''' <returns>æå®åå?´å?¯è½ã?ã?°trueã??å?¯è½ã??ã?°false</returns>
    Public Function CheckChangeSymbolType(ByVal targetVariableName As String, ByVal newSymbolName As String, ByVal type As VariableType) As Boolean
        ' Unlike CheckChangeSymbol, this builds the new name with the requested type and compares
        ' it with the whole old name, so changing only the type also counts as a change of name.
        Dim oldType As VariableType = VariableType.GetTypeFromIdent(targetVariableName)
        Dim symbolName As String = oldType.GetSymbolNameFromIdent(targetVariableName)
        Dim newName As String = type.SymbolNameToVariableName(newSymbolName)
        If String.Compare(targetVariableName, newName, True) = 0 Then Return True
        If Not Variable.CheckSymbolCharactors(newSymbolName) Then Return False
        If Not IsExistName(targetVariableName) Then Return False
        If IsExistName(newName) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' å¤æ°ã?®ã·ã³ã?«å?ãå¤æ´ãã?
    ''' </summary>
    ''' <remarks>
    ''' ã·ã³ã?«å??å¤æ´å??ã?«å¤æ°ããªãã¢ã?¨ã?¨ã?¼ãã¢ã?¨ã?[1]ã?¨ã???®è¦?ç´ æ°å¤æ´ã?å¯è½ã?ã??
    ''' å¤æ°ã?¯ä¸æ¦ç ´æ£ãã?ã?°å??ä½æã?«ãªã?ã?
    ''' </remarks> 
    ''' <param name="targetVariableName">æ¤ç´¢åãå¤æ°å??</param>
    ''' <param name="newSymbolName">æ°ãã?ã·ã³ã?«å?</param>
    ''' <returns>æå?å ´åã?true</returns> 
    Public Function SetVariableSymbol(ByVal targetVariableName As String, ByVal newSymbolName As String) As Boolean
        If Not IsExistName(targetVariableName) Then Return False
        Dim type As VariableType = VariableType.GetTypeFromIdent(targetVariableName)
        Dim symbolName As String = type.GetSymbolNameFromIdent(targetVariableName)
        Dim newName As String = type.SymbolNameToVariableName(newSymbolName)

        ' The same symbol, ignoring case, means there is nothing to do.
        If String.Compare(symbolName, newSymbolName, True) = 0 Then Return True
        If IsExistName(newName) Then Return False

        ' A rename removes the definition and adds it again under the new symbol. The values are
        ' saved first so they can be written back after the new definition is added.
        Dim tempVar As Variable = Me.GetVariable(targetVariableName)
        Dim values As Dictionary(Of String, String) = tempVar.StoreValue()
        Dim rtn As Boolean = False
        Dim len As Integer = m_varAPI.GetRequiredListSize(tempVar.IdentWithSize, tempVar.Comment, tempVar.InitialValue)
        Dim oldSymbol As String = tempVar.SymbolName
        ' If the back end refuses the removal, nothing has changed and False is returned.
        Dim stat As Integer = m_varAPI.RemoveVariable(tempVar.IdentWithSize)
        If stat = 0 Then
            ' The old definition's size is released before AddVariable charges for the new one.
            m_listLen -= len
            tempVar.SymbolName = newSymbolName  '@å ´åã«ãã£ã¦ã¯å¤æ°å??å¤å¤´ã??
            rtn = AddVariable(tempVar)
            If rtn Then tempVar.RestoreValue(values)
            ' On failure the old symbol is restored and added again with its saved values, but the
            ' method still returns False.
            If Not rtn Then
                tempVar.SymbolName = oldSymbol
                If AddVariable(tempVar) Then tempVar.RestoreValue(values)
            End If
        End If
        Return rtn
    End Function

    ''' <summary>
    ''' å¤æ°å??ã·ã³ã?«å?ã¨å¤æ°ã®ã?ã?ã??ã??å¤æ´ãã?
    ''' </summary>
    ''' <remarks>
    ''' ã·ã³ã?«å?ã?¨å¤æ°ã?ã?ã??ã??å?æã«å¤æ´ã?ã??å¤ã®èª­è¾¼ã?¿å¯¾å¿?
    ''' </remarks>
    ''' <param name="targetVariableName">æ¤ç´¢å??å¤æ°å?</param>
    ''' <param name="newSymbolName">æ°ã?«ä»ãä»ããã·ã³ã?«å?</param>
    ''' <param name="type">æ°ãã??ã??æå®</param>
    ''' <returns></returns>
    Public Function SetVariableSymbolType(ByVal targetVariableName As String, ByVal newSymbolName As String, ByVal type As VariableType) As Boolean
        If Not IsExistName(targetVariableName) Then Return False

        ' A new symbol equal to the current name, or a new full name equal to it, means that only
        ' the type changes, and SetVariableType handles that case.
        If String.Compare(targetVariableName, newSymbolName, True) = 0 Then Return Me.SetVariableType(targetVariableName, type)
        Dim newName As String = type.SymbolNameToVariableName(newSymbolName)
        If String.Compare(targetVariableName, newName, True) = 0 Then Return Me.SetVariableType(targetVariableName, type)
        If IsExistName(newName) Then Return False
        Dim tempVar As Variable = Me.GetVariable(targetVariableName)
        ' Values, elements and the initial value are saved so the original definition can be
        ' rebuilt if the new one cannot be added.
        Dim values As Dictionary(Of String, String) = tempVar.StoreValue()
        Dim rtn As Boolean = False
        Dim len As Integer = m_varAPI.GetRequiredListSize(tempVar.IdentWithSize, tempVar.Comment, tempVar.InitialValue)
        Dim oldSymbol As String = tempVar.SymbolName
        Dim oldElements As Integer() = tempVar.Elements
        Dim oldInitial As String = tempVar.InitialValue
        Dim stat As Integer = m_varAPI.RemoveVariable(tempVar.IdentWithSize)
        If stat = 0 Then
            m_listLen -= len
            Dim baseType As VariableType = tempVar.Type
            tempVar.SymbolName = newSymbolName  '@å ´åã«ãã£ã¦ã¯å¤æ°å??å¤å¤´ã??
            tempVar.Type = type                 '@å¤æ°ã?®åã???
            rtn = AddVariable(tempVar)
            ' After success, values are restored only when the type is the same object as before;
            ' with a different type the old values are not carried over.
            If rtn AndAlso baseType Is type Then tempVar.RestoreValue(values)
            ' Rollback puts back the type, symbol, elements and initial value before adding the
            ' old definition again.
            If Not rtn Then
                tempVar.Type = baseType
                tempVar.SymbolName = oldSymbol
                tempVar.SetElement(oldElements)
                tempVar.InitialValue = oldInitial
                If AddVariable(tempVar) Then tempVar.RestoreValue(values)
            End If
        End If
        Return rtn
    End Function

    ''' <summary>
    ''' æå®å¤æ°ã?®ã??ã?¤ãå¤æ´ãã?
    ''' </summary>
    ''' <param name="name">å¤æ°åã?</param>
    ''' <returns>æå?å ´åã?True</returns> 
    Public Function GetVariableType(ByVal name As String) As VariableType
        ' Unknown names and hidden-only names both yield VariableType.Invalid.
        If Not IsExistName(name) Then Return VariableType.Invalid
        Dim var As Variable = GetVariable(name)
        If var Is Nothing Then Return VariableType.Invalid
        Return var.Type
    End Function

    ''' <summary>
    ''' æå®å¤æ°ã®ã??ã?¤ãå¤æ´ãã?
    ''' </summary>
    ''' <param name="name">å¤æ°åã?</param>
    ''' <returns>æå?å ´åã?True</returns>
    Public Function SetVariableType(ByVal name As String, ByVal type As VariableType) As Boolean
        If Not IsExistName(name) Then Return False
        Dim var As Variable = GetVariable(name)
        ' Types are compared by reference, so getting back the same type object means there is no
        ' change.
        If type Is var.Type Then Return True
        Dim rtn As Boolean = False
        ' A type change is a remove and re-add, and the previous values are restored only
        ' when the original type has to be re-added.
        Dim len As Integer = m_varAPI.GetRequiredListSize(var.IdentWithSize, var.Comment, var.InitialValue)
        Dim oldType As VariableType = var.Type
        Dim oldElements As Integer() = var.Elements
        Dim oldInitial As String = var.InitialValue
        Dim values As Dictionary(Of String, String) = var.StoreValue()
        Dim stat As Integer = m_varAPI.RemoveVariable(var.IdentWithSize)
        If stat = 0 Then
            m_listLen -= len
            var.Type = type
            rtn = AddVariable(var)
            ' Rollback returns False even when the original definition is added back successfully.
            If Not rtn Then
                var.Type = oldType
                var.SetElement(oldElements)
                var.InitialValue = oldInitial
                If AddVariable(var) Then var.RestoreValue(values)
            End If
        End If
        Return rtn
    End Function

    ''' <summary>
    ''' ã?¤ã?¹ãã³ã¹æå®ã§ã??å¤æ°ã®ã??ã¤ã?¹ãã³ã¹æ°ãå?å¾ãã?
    ''' </summary>
    ''' <param name="name">å¤æ°åã?</param>
    ''' <returns>ã?¤ã?¹ãã³ã¹æ°ãä¿æãã?int()éå??ãå¤å¤´ã?0ã?4ãå¤å¤´ã?int(1)ã??éã?ã??ã?</returns>
    Public Function GetVariableArrayElements(ByVal name As String) As Integer()
        ' An empty array, not Nothing, is returned for an unknown or hidden-only name.
        If Not IsExistName(name) Then Return New Integer() {}
        Dim var As Variable = GetVariable(name)
        If var Is Nothing Then Return New Integer() {}
        Return var.Elements
    End Function

    ''' <summary>
    ''' ã?¤ã?¹ãã³ã¹æå®ã§ã??å¤æ°ã®ã?¤ã?¹ãã³ã¹æ°ãè¨å®ãã?
    ''' </summary>
    ''' <remarks>
    ''' ãå¤ã®èª­è¾¼ã?¿ã?¯ä¿æ.
    ''' </remarks>
    ''' <param name="name">å¤æ°ã?®å??.</param>
    ''' <param name="elements">è¦?ç´ æ°</param>
    ''' <returns>æå?å ´åã?true</returns>
    Public Function SetVariableArrayElements(ByVal name As String, ByVal elements As Integer()) As Boolean
        If Not IsExistName(name) Then Return False
        Dim var As Variable = GetVariable(name)
        '@èªå£å¤æ°ãã?»ãä¸è¦?ç´ æ°å¤æ´æ¢ç¥ã?¯
        '@åã??ã?¥é?ç¨®?¼å¯¾è©²å¤æ°ã?¨è¦?ç´ æ°ã?ãã?ã?¯éãã??å¤æ´ç¡ã??
        If var.ReadOnly Then Return False
        Dim oldelements() As Integer = var.Elements
        Dim ident As String = var.IdentWithSize
        '@ ã¨ãå¤æ°ã®å    ¥åãããè¦?ç´ æ°ã¨ãç¾å¨ä¿æãã?ã?ã?ã?ã?å¤¤åã?ç¾å¨ã?®ã?¾ã?²ã?¨ããã
        If oldelements.Length = elements.Length Then
            Dim sameElements As Boolean = True
            For i As Integer = 0 To oldelements.Length - 1
                If oldelements(i) <> elements(i) Then sameElements = False
            Next
            If sameElements Then
                Return True
            End If
        End If
        Dim rtn As Boolean = False
        ' Follows the same remove, redefine and rollback pattern as SetVariableType, with the
        ' element counts as the part that changes; values are not restored after a successful
        ' resize.
        Dim len As Integer = m_varAPI.GetRequiredListSize(var.IdentWithSize, var.Comment, var.InitialValue)
        Dim oldInitial As String = var.InitialValue
        Dim values As Dictionary(Of String, String) = var.StoreValue()
        Dim stat As Integer = m_varAPI.RemoveVariable(var.IdentWithSize)
        If stat = 0 Then
            m_listLen -= len
            var.SetElement(elements)
            rtn = AddVariable(var)
            If Not rtn Then
                var.SetElement(oldelements)
                var.InitialValue = oldInitial
                If AddVariable(var) Then var.RestoreValue(values)
            End If
        End If
        Return rtn
    End Function

    ''' <summary>
    ''' æå®åç§°ã?®å¤æ°ãªã?¹ãã?ãã?ã¸ã§ã¯ãã?å¾ãã?
    ''' </summary>
    ''' <param name="name">å¤æ°åã?</param>
    ''' <remarks>å¤æ°åã?å¯ä¸ã?ãã?å¤æ°ã?¯ç¹å®å¯è½ã?</remarks>
    ''' <returns>å¤æ°ãªã?ã¸ã§ã¯ãã?å­å?¨ãã?ãªã?Nothingã?</returns>
    Public Function GetVariable(ByVal name As String) As Variable
        ' Only the visible list is searched, so a hidden variable's name returns Nothing even
        ' though IsExistName reports it as existing.
        For Each var As Variable In m_varList
            If String.Compare(name, var.Name, True) = 0 Then Return var
        Next
        Return Nothing 'æå®åç§°ã?®å¤æ°ã?¯ç»é²ã?¯?¼???!!
    End Function

    ''' <summary>
    ''' æå®è­å¥å­ã®å¤æ°å®ç¾©ãå¤æ°ãªã?ã¸ã§ã¯ãã?å¾ãã?
    ''' </summary>
    ''' <param name="ident">è­å¥åã?</param>
    ''' <returns>å¤æ°ãªã?ã¸ã§ã¯ãã?å­å?¨ãã?ãªã?Nothingã?</returns>
    Public Function GetVariableByIdent(ByVal ident As String) As Variable
        ' Ignores case and searches the visible list only.
        For Each var As Variable In m_varList
            If String.Compare(ident, var.Ident, True) = 0 Then Return var
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' æå®å¤æ°ã®ã³ã?¡ã³ããå?å¾ãã?
    ''' </summary>
    ''' <param name="name">å¤æ°åã?</param>
    ''' <returns>å¤æ°åã?</returns>
    Public Function GetVarComment(ByVal name As String) As String
        ' Returns an empty string rather than Nothing for unknown or hidden-only names.
        If Not IsExistName(name) Then Return ""
        Dim var As Variable = GetVariable(name)
        If var Is Nothing Then Return ""
        Return var.Comment
    End Function

    ''' <summary>
    ''' æå®å¤æ°ã?®ã?ã?¡ã©ããè¨å®ãã?
    ''' </summary>
    ''' <param name="name">å¤æ°åã?</param>
    ''' <param name="value">å¤æ°ã?®å¤ã?</param>
    ''' <returns>æå?å ´åã?true</returns>
    Public Function SetVarComment(ByVal name As String, ByVal value As String) As Boolean
        If Not IsExistName(name) Then Return False
        Dim var As Variable = GetVariable(name)
        ' Read-only variables keep their comment.
        If var.ReadOnly Then Return False
        ' Tabs become spaces because ExportToCsv uses tab as its field separator and ImportFromCsv
        ' turns tabs into commas.
        Dim rtn As Boolean = SetVariableComment(var, value.Replace(vbTab, " "))
        Return rtn
    End Function

    ''' <summary>
    ''' æå®å¤æ°ã?®å¤ãè¨å®ãã?
    ''' </summary>
    ''' <param name="name">å¤æ°åã?</param>
    ''' <param name="value">å¤æ°ã?®å¤ã?</param>
    ''' <returns>æå?å ´åã?true</returns>
    Public Function SetVarValue(ByVal name As String, ByVal value As String) As Boolean
        If Not IsExistName(name) Then Return False
        Dim var As Variable = GetVariable(name)
        ' Array variables are left unchanged, yet the call reports success. Scalars are written
        ' directly through the variable, without any size check against the back end.
        If var.Type.IsArray Then Return True
        var.Value("") = value
        Return True
    End Function

    ''' <summary>
    ''' Reports whether the value would be accepted for the named variable: False for unknown names,
    ''' True for arrays without any inspection, and otherwise the result of the type's CanParse.
    ''' </summary>
    Public Function CheckChangeValue(ByVal name As String, ByVal value As String) As Boolean
        If Not IsExistName(name) Then Return False
        Dim var As Variable = GetVariable(name)
        If var.Type.IsArray Then Return True
        Return var.Type.CanParse(value)
    End Function

    ''' <summary>
    ''' æ¤æ»å¯¾è±¡å­å?¦å???æå­ï?''''', ':''ã?§ã??ã?²ã?¨ã?¤ã?
    ''' </summary>
    ''' <param name="value">æ¤æ»å¯¾è±¡æå­å??</param>
    ''' <returns>True ... ä½¿ç¨å??ã?</returns>
    Public Function CheckInitialValue(ByVal value As String) As Boolean
        ' Only ';' is refused. The initial value is the last field in Refresh's parse, where the
        ' split stops at four parts, so "a:RW:c:1:2" gives the initial value "1:2".
        If value.IndexOf(";"c) >= 0 Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Redefines the variable with a new initial value through the back end's AddVariable call,
    ''' keeping the same ident and comment.
    ''' </summary>
    Public Function SetVarInitialValue(ByVal name As String, ByVal initialValue As String) As Boolean
        If Not IsExistName(name) Then Return False
        Dim var As Variable = GetVariable(name)
        If var.ReadOnly Then Return False
        ' The variable is redefined in place, so only the change in length is charged.
        Dim len As Integer = initialValue.Length - var.InitialValue.Length
        ' For example, replacing "10" with "1000" charges 2 characters; a shorter value charges a
        ' negative amount.
        If Me.Available <= len Then Return False
        If m_varAPI.AddVariable(var.IdentWithSize, var.Comment, initialValue) <> 0 Then Return False
        ' The object and the counter change only after the back end accepts the redefinition.
        var.InitialValue = initialValue
        m_listLen += len
        Return True
    End Function

#End Region

#Region "ãªã?ã¬ãã?¥ã¢ã¯ã»?¡ãªã?©ã¤å¨¯"

    ''' <summary>
    ''' Rebuilds both lists from scratch with new Variable objects; if the back end returns a
    ''' nonzero status, both lists stay empty.
    ''' </summary>
    Public Sub Refresh()
        m_varList = New List(Of Variable)
        m_invisibleList = New List(Of Variable)

        Dim records As String = ""
        If m_varAPI.GetVarListStringEx(records) <> 0 Then Return
        ' Records are separated by ';', and each record splits into at most four ':' fields: name,
        ' access mode, comment and initial value.
        Dim lst As String() = Split(records, ";")
        For Each str As String In lst
            Dim ary As String() = Split(str, ":", 4)
            ' Records with fewer than four fields are skipped, such as an empty piece after the
            ' last ';'.
            If ary.Length > 3 Then
                Dim varName As String = ary(0)   '@ 窯ã¯?¡å¤æ°æ¬ä½
                Dim accessMode As String = ary(1) '@ 窯ã¯?¡ã¢ã¯ã»?¡ã¢ã¼ã??
                Dim comment As String = ary(2)
                Dim initital As String = ary(3)

                Dim varObj As Variable = Variable.Parse(Me.m_varAPI, varName)
                varObj.Comment = comment
                varObj.InitialValue = initital
                ' Modes are matched without regard to case; any mode other than RO, RO_HDN or RW
                ' drops the record.
                Select Case accessMode.ToUpper()
                    Case "RO"
                        '@ 窯ã¯?¡èªå£å¤æ°
                        varObj.ReadOnly = True
                        m_varList.Add(varObj)
                    Case "RO_HDN"
                        '@ 窯ã¯?¡ãã£ã­ã¼å¤æ°
                        varObj.ReadOnly = True
                        ' Hidden variables go into a separate list that only the existence checks
                        ' read.
                        m_invisibleList.Add(varObj)
                    Case "RW"
                        m_varList.Add(varObj)
                End Select
            End If
        Next

    End Sub

    ''' <summary>
    ''' å¤æ°ãªã?¹ãã?®é¨åå?·ã?é¯è±ï??
    ''' </summary>
    Public Sub SortByNameAscend()
        ' Each sort reorders the visible list in place, so indices taken earlier from
        ' GetIndexFromName or used with GetVariable(index) no longer hold. A full garbage
        ' collection is forced afterwards.
        m_varList.Sort(AddressOf Variable.CompareByNameAscend)
        GC.Collect()
    End Sub
    ''' <summary>
    ''' å¤æ°ãªã?¹ãã?®é¨åå?·ã??¼ï??
    ''' </summary>
    Public Sub SortByNameDescend()
        m_varList.Sort(AddressOf Variable.CompareByNameDescend)
        GC.Collect()
    End Sub
    ''' <summary>
    ''' å¤æ°ãªã?¹ãã?®ã?¿ã¤ãé¨åå?·ã?é¯è±ï??
    ''' </summary>
    Public Sub SortByTypeAscend()
        ' List.Sort is not stable, so the order of variables that compare equal by type is not
        ' preserved.
        m_varList.Sort(AddressOf Variable.CompareByTypeAscend)
        GC.Collect()
    End Sub
    ''' <summary>
    ''' å¤æ°ãªã?¹ãã?®ã?¿ã¤ãé¨åå?·ã??¼ï??
    ''' </summary>
    Public Sub SortByTypeDescend()
        m_varList.Sort(AddressOf Variable.CompareByTypeDescend)
        GC.Collect()
    End Sub

    ''' <summary>
    ''' å¤æ°ã®ã?¨ã¯ã¹ãã¼ã??<br/>
    ''' csvå½¢å¼ã?§ä¿å­ããã?
    ''' </summary>
    ''' <remarks>
    ''' read onlyå¤æ°ã?¯Exportå¯¾è±¡å¤?
    ''' </remarks>
    ''' <param name="filePath">ã¨ã¯ã¹ãã¼ã?å?ã®ãã?¹å??</param> 
    ''' <returns>æå?å ´åã?true</returns> 
    Public Function ExportToCsv(ByVal filePath As String, Optional ByVal exportReadOnly As Boolean = False) As Boolean
        ' Any exception, including one from the header text lookup or from the file transfer,
        ' makes the method return False.
        Try

            ' Despite the method name, fields are separated by tabs and the file is written as
            ' UTF-16 (Encoding.Unicode), with every field wrapped in double quotes.
            Dim delimiter As String = vbTab
            Dim cr As String = vbCrLf
            ' The data goes to a temporary file first, which is copied or transferred to filePath
            ' once it is closed.
            Dim tmpFile As String = System.IO.Path.GetTempFileName
            Using sw As IO.StreamWriter = New IO.StreamWriter(tmpFile, False, System.Text.Encoding.Unicode)
                '@ 窯ã¯?¡ãwrite
                sw.Write("""")
                ' The header row holds five quoted column titles from the message table: name,
                ' assign element, comment, initial value and value.
                sw.Write(AppFrameLib.MessageManager.GetText("VariableManager", "VarName")) 'å¤æ°å
                sw.Write("""" & delimiter & """")
                sw.Write(AppFrameLib.MessageManager.GetText("VariableManager", "VariableAssignElement"))
                sw.Write("""" & delimiter & """")
                sw.Write(AppFrameLib.MessageManager.GetText("VariableManager", "VarComment")) 'ã³ã¡ã³ã
                sw.Write("""" & delimiter & """")
                sw.Write(AppFrameLib.MessageManager.GetText("VariableManager", "VarInit")) 'åæå¤(?¯å¤æ? 
                sw.Write("""" & delimiter & """")
                sw.Write(AppFrameLib.MessageManager.GetText("VariableManager", "VarValue")) 'å¤
                sw.WriteLine("""")

                '@ 窯ã¯?¡ex.-Dataè¨å®ãè§£èª?
                '@ 窯ã¯?¡å¤æ°åãDataã###å¤å¤´ãåæå¤ã«å¤ãå¤æ°ã?å¾ãã??
                For Each var In m_varList
                    ' Read-only variables are skipped unless exportReadOnly is True; hidden
                    ' variables are never exported because only m_varList is walked.
                    If exportReadOnly = False AndAlso var.ReadOnly Then Continue For
                    ' A single variable may produce several rows, one string array per row.
                    Dim varData As String()() = Variable.ExportToCsv(var)
                    For j As Integer = 0 To varData.Length - 1
                        Dim ary As String() = varData(j)
                        For i As Integer = 0 To ary.Length - 1
                            Dim value As String = ary(i)   '@ 窯ã¯?¡å¤æ°æ¬ä½
                            ' Embedded quotes are doubled, so the value He said "hi" is written as
                            ' "He said ""hi""".
                            value = value.Replace("""", """""")
                            sw.Write("""")
                            sw.Write(value)
                            sw.Write("""")
                            If i <> ary.Length - 1 Then sw.Write(delimiter)
                        Next
                        ' Each row ends with CRLF, and no delimiter follows its last field.
                        sw.Write(cr)
                    Next
                Next
                sw.Flush()
            End Using

            Dim stat As Integer = 0
            ' Local operation copies the file, while remote operation sends it with PutFile; a
            ' nonzero status from either means failure.
            If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
                stat = FZ_FormBase.FZ_FormBase.CopyFile(tmpFile, filePath)
            Else
                stat = FZ_FormBase.FZ_FormBase.PutFile(tmpFile, filePath)
            End If
            ' The temporary file is deleted before the status is checked, so it is removed after a
            ' failed transfer as well.
            If System.IO.File.Exists(tmpFile) Then System.IO.File.Delete(tmpFile)
            If stat <> 0 Then Return False
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' å¤æ°ã?¹ãã¥ã¼(csvå½¢å¼)ã?å¤æ°ã?«å¤æ?¥å?¥
    ''' </summary>
    ''' <param name="filePath">Importå¯¾è±¡ã®ãã?¹å?</param> 
    ''' <returns>æå?å ´åã?true</returns> 
    Public Function ImportFromCsv(ByVal filePath As String) As Boolean

        ' Stays True only if every record imports; the first bad record stops the loop.
        Dim allGo As Boolean = True
        Dim tmpFile As String = ""
        Try
            tmpFile = System.IO.Path.GetTempFileName()
            Dim stat As Integer = 0
            ' The source is fetched into a temporary file, by a copy when local or by GetFile when
            ' remote.
            If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
                stat = FZ_FormBase.FZ_FormBase.CopyFile(filePath, tmpFile)
            Else
                stat = FZ_FormBase.FZ_FormBase.GetFile(filePath, tmpFile)
            End If
            If stat <> 0 Then Return False '@åä¿¡å¤±æ?
            If System.IO.File.Exists(tmpFile) = False Then Return False
            ' Existing visible variables are removed before the file is parsed, so a file that
            ' fails part way leaves only the variables imported before the failing record.
            RemoveAllVariable()

            Dim csvStr As String = AppFrameLib.Text.ReadAllText(tmpFile)
            If System.IO.File.Exists(tmpFile) Then System.IO.File.Delete(tmpFile)
            ' Tabs are turned into commas so that a file written by ExportToCsv can be read by the
            ' comma-based CSV parser.
            If csvStr.IndexOf(vbTab) >= 0 Then csvStr = csvStr.Replace(vbTab, ",")

            Dim records As String()() = AppFrameLib.Csv.CsvToArray(csvStr)
            '@ 窯ã¯?¡å¤æ°ä¸è¦§ãå½¢å¼ç°å¸¸å¤¤åheaderãfooterãã?¿ã?®ã??ã?¿ã?¼ã??
            If records.Length <= 1 Then
                Refresh()
                Return True
            End If
            '@ 窯ã¯?¡å¤æ°ãä»å¾é è¨
            Dim totalList As New List(Of String)
            ' Row 0 is the header, so parsing starts at row 1.
            Dim i As Integer = 1   '@ 窯ã¯?¡headerå±¤ã?¯é£åð=1å¤å¤´ã?0ã??é??
            While i < records.Length
                ' Builds a Variable from the record that starts at row i; more than one row may
                ' belong to it.
                Dim tmpVar As Variable = Variable.ImportFromCsv(records, i, Me.m_varAPI)
                ' Names are tracked in upper case, so duplicates are detected without regard to
                ' case, just as IsExistName compares them.
                If totalList.IndexOf(tmpVar.Name.ToUpper) >= 0 Then
                    Debug.Assert(False)
                    allGo = False
                    Exit While
                End If
                '@ 窯ã¯?¡ï¼ï¼0ã??»å¤å¤´ã?ã?¤å¦çç¨è¿½å å¼ã?³å¤æ°.csv?
                If tmpVar.Name.Length > VARNAME_MAX OrElse tmpVar.Comment.Length > COMMENT_MAX Then
                    Debug.Assert(False)
                    allGo = False
                    Exit While
                End If
                If Variable.CheckSymbolCharactors(tmpVar.SymbolName) = False Then
                    Debug.Assert(False)
                    allGo = False
                    Exit While
                End If
                If Not Me.CheckComment(tmpVar.Comment) Then
                    allGo = False
                    Exit While
                End If
                If Not Me.CheckInitialValue(tmpVar.InitialValue) Then
                    allGo = False
                    Exit While
                End If
                ' AddVariable writes only to the back end and charges m_listLen; the object is not
                ' added to m_varList here.
                If Me.AddVariable(tmpVar) = False Then
                    '@å¤æ°ã®è¿½å å¤±æ?
                    allGo = False
                    Exit While
                End If
                ' UpdateDataFromCsv returns the number of rows this variable used, which moves i
                ' to the first row of the next variable.
                i += Variable.UpdateDataFromCsv(records, i, tmpVar)
                totalList.Add(tmpVar.Name.ToUpper)
            End While
        Catch ex As Exception
            allGo = False
        Finally
            ' The temporary file is removed on every path, including early returns and exceptions.
            If System.IO.File.Exists(tmpFile) Then System.IO.File.Delete(tmpFile)
        End Try
        ' This reload is what brings the imported variables into m_varList, and it also runs after
        ' a failed record or an exception.
        Refresh()
        Return allGo

    End Function
#End Region
End Class
