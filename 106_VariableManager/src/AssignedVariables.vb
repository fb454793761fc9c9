' Keeps an in-memory map from parameter idents to assigned variable names for one unit, loaded
' from and saved to one unit data string in the form KEY:VALUE;KEY:VALUE;. Rebuild parses that
' string into the dictionary. The getters and setters work only on the dictionary, and Flush
' writes it back. Changes made without flush=True stay local until Flush is called.
Imports System.Text

Public Class AssignedVariables

    Private m_unitNo As Integer
    Private m_assignedDataIdent As String = ""
    ''' <summary>
    ''' Keys are always stored upper-cased, so lookups match whatever casing the caller uses.
    ''' </summary>
    Private m_dic As New Dictionary(Of String, String)

    Public Sub New(ByVal unitNo As Integer, ByVal assignedDataIdent As String)
        m_unitNo = unitNo
        m_assignedDataIdent = assignedDataIdent
        Rebuild()
    End Sub

    Public Sub Rebuild()
        ' Cleared before reading, so a failed read leaves the map empty rather than holding old
        ' entries.
        m_dic.Clear()

        Dim retVal As Integer
        Dim data As String = ""
        retVal = FZ_FormBase.FZ_FormBase.GetUnitData(m_unitNo, m_assignedDataIdent, data)
        If (retVal <> 0) Then
            Return
        End If
        ' The whole string is upper-cased, so values loaded here also come back in upper case,
        ' unlike values set later through SetAssignedVariable.
        data = data.ToUpper
        Dim paramIdents() As String = Split(data, ";")
        For Each paramIdent As String In paramIdents
            Dim setting() As String = Split(paramIdent, ":")
            ' Pieces without exactly one colon are skipped, including the empty piece after a
            ' trailing semicolon; e.g. "A:X;B;C:Y:Z;" keeps only A.
            If (setting.Length <> 2) Then
                Continue For
            ElseIf (m_dic.ContainsKey(setting(0))) Then
                Continue For
            Else
                m_dic.Add(setting(0), setting(1))
            End If
        Next

    End Sub

    Public Function GetAssignedVariable(ByVal paramIdent As String) As String
        If (m_dic.ContainsKey(paramIdent.ToUpper) = False) Then
            Return ""
        Else
            Return m_dic(paramIdent.ToUpper)
        End If
    End Function

    Public Sub SetAssignedVariable(ByVal paramIdent As String, ByVal variable As String, Optional ByVal flush As Boolean = False)
        ' A null or empty variable means unassign, so the call goes to RemoveAssign with the same
        ' flush choice.
        If (String.IsNullOrEmpty(variable) = True) Then
            Me.RemoveAssign(paramIdent, flush)
            Return
        End If

        If (m_dic.ContainsKey(paramIdent.ToUpper) = True) Then
            m_dic(paramIdent.ToUpper) = variable
        Else
            m_dic.Add(paramIdent.ToUpper, variable)
        End If

        If (flush = True) Then
            Me.Flush()
        End If
    End Sub

    Public Sub RemoveAssign(ByVal paramIdent As String, Optional ByVal flush As Boolean = False)
        If (m_dic.ContainsKey(paramIdent.ToUpper) = True) Then
            m_dic.Remove(paramIdent.ToUpper)
        End If

        If (flush = True) Then
            Me.Flush()
        End If
    End Sub

    Public Sub Flush()
        Dim sb As New StringBuilder
        For Each item In m_dic
            ' Each pair gets a trailing semicolon, matching the split Rebuild performs.
            sb.AppendFormat("{0}:{1};", item.Key, item.Value)
        Next

        Dim retVal As Integer
        retVal = FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, m_assignedDataIdent, sb.ToString)
        ' If the write fails, the map is reloaded from stored data, which discards the unsaved
        ' local edits.
        If (retVal <> 0) Then
            Me.Rebuild()
        End If
    End Sub
End Class
