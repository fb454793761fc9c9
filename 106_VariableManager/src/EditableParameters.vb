''' <summary>
''' Reads a unit's "editableData" item as a semicolon-separated list of upper-cased idents and
''' answers whether a given ident is read-only. An ident is editable only if the list holds it
''' (compared without regard to case) or if the list holds ALLEDITABLE, which makes every ident
''' editable. If the read fails, every ident is read-only.
''' </summary>
Public Class EditableParameters

    Private m_unitNo As Integer = -1
    Private m_editableIdents As New List(Of String)
    Private m_allEditable As Boolean = False

    Public Sub New(ByVal unitNo As Integer)
        m_unitNo = unitNo

        Dim retVal As Integer
        Dim setting As String = ""
        retVal = FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "editableData", setting)
        If (retVal = 0) Then
            Dim idents() As String = Split(setting.ToUpper, ";")
            m_editableIdents.AddRange(idents)
        End If

        If (m_editableIdents.Contains("allEditable".ToUpper)) Then
            m_allEditable = True
            Return
        End If

    End Sub

    Public Function IsReadOnly(ByVal ident As String) As Boolean
        If (m_allEditable = True) Then
            Return False
        End If

        Return (Not m_editableIdents.Contains(ident.ToUpper))
    End Function

    Public ReadOnly Property IsAllEditable() As Boolean
        Get
            Return m_allEditable
        End Get
    End Property

End Class
