''' <summary>
''' Which settings of a template unit the template's user may edit, kept in the scene data
''' "editableData:&lt;unitNo&gt;" as idents joined by ";": "allEditable", "allUneditable" or the
''' editable parameter idents. Changes are kept only by ApplySettings.
''' </summary>
Public Class EditableDataManager

    Private Const IDENT_ALLEDITABLE As String = "allEditable"
    Private Const IDENT_ALLUNEDITABLE As String = "allUneditable"

    Private m_unitNo As Integer
    Private m_idents As New List(Of String)
    Private m_allEditable As Boolean = False
    Private m_allUneditable As Boolean = False

    Public Sub New(ByVal unitNo As Integer)
        m_unitNo = unitNo
        Dim setting As String = ""
        If FZ_FormBase.FZ_FormBase.GetSceneData(DataIdent, setting) <> 0 Then setting = ""
        For Each ident As String In setting.Split(";"c)
            If ident = "" Then Continue For
            If String.Compare(ident, IDENT_ALLEDITABLE, True) = 0 Then
                m_allEditable = True
            ElseIf String.Compare(ident, IDENT_ALLUNEDITABLE, True) = 0 Then
                m_allUneditable = True
            ElseIf Not IsEditable(ident) Then
                m_idents.Add(ident)
            End If
        Next
    End Sub

    Private ReadOnly Property DataIdent() As String
        Get
            Return String.Format("editableData:{0}", m_unitNo)
        End Get
    End Property

    Private Function IsEditable(ByVal ident As String) As Boolean
        Return m_idents.Exists(Function(item) String.Compare(item, ident, True) = 0)
    End Function

    ''' <summary>
    ''' Read-only unless the parameter is in the list; the list counts whatever AllEditable or
    ''' AllUneditable say, so the individual choices survive switching between the modes.
    ''' </summary>
    Public Function IsReadOnly(ByVal ident As String) As Boolean
        Return Not IsEditable(ident)
    End Function

    Public Property AllEditable() As Boolean
        Get
            Return m_allEditable
        End Get
        Set(ByVal value As Boolean)
            m_allEditable = value
        End Set
    End Property

    Public Property AllUneditable() As Boolean
        Get
            Return m_allUneditable
        End Get
        Set(ByVal value As Boolean)
            m_allUneditable = value
        End Set
    End Property

    Public Sub AddEditableParameter(ByVal ident As String)
        If Not IsEditable(ident) Then m_idents.Add(ident)
    End Sub

    Public Sub RemoveEditableParameter(ByVal ident As String)
        m_idents.RemoveAll(Function(item) String.Compare(item, ident, True) = 0)
    End Sub

    Public Sub ApplySettings()
        Dim idents As New List(Of String)(m_idents)
        If m_allEditable Then idents.Insert(0, IDENT_ALLEDITABLE)
        If m_allUneditable Then idents.Insert(0, IDENT_ALLUNEDITABLE)
        FZ_FormBase.FZ_FormBase.SetSceneData(DataIdent, String.Join(";", idents.ToArray()))
    End Sub

End Class
