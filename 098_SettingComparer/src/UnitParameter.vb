''' <summary>
''' Describes one unit parameter: its display text, expand state, current setting value and result
''' fields, with two ways to supply them. UnitParameterFromFile holds the values passed to its
''' constructor, so IsExpand changes stay inside that object. UnitParameterFromMemory reads through
''' to a wrapped VariableManager.UnitParam and writes IsExpand back to it. It takes its setting
''' value once from ExternalLibAccessor at construction. It sets ResultVariableCorrectAssign to 1
''' when the assigned variable fails IsCorrectAssignSetting, and to 0 otherwise.
''' </summary>
Public MustInherit Class UnitParameter

    ''' <summary>
    ''' These result fields are public; within these classes only UnitParameterFromMemory writes one
    ''' of them (ResultVariableCorrectAssign).
    ''' </summary>
    Public ResultValue As Integer
    Public ResultAssignedVariable As Integer
    Public ResultVariableCorrectAssign As Integer = 0

    Public MustOverride ReadOnly Property Type As VariableManager.UnitParam.ParamType

    ''' <summary>
    ''' UnitData's row-count properties read this on ACCORDION and CHILD_ACCORDION entries to decide
    ''' which of the following rows count.
    ''' </summary>
    Public MustOverride Property IsExpand As Boolean


    Public MustOverride ReadOnly Property Value As String
    Public MustOverride ReadOnly Property SettingValue As String
    Public MustOverride ReadOnly Property DisplayName As String
    Public MustOverride ReadOnly Property AssignedVariable As String
    Public MustOverride ReadOnly Property Comment As String

    ''' <summary>
    ''' UnitDataFromMemory uses this as an index into the wrapped unit's unfiltered InputParams.
    ''' </summary>
    Public MustOverride ReadOnly Property Index As Integer
    Public MustOverride ReadOnly Property Ident As String


End Class
Public Class UnitParameterFromFile
    Inherits UnitParameter


    Private m_Index As Integer
    Private m_Ident As String
    Private m_Type As VariableManager.UnitParam.ParamType
    ''' <summary>
    ''' Own copy of the expand state; setting IsExpand changes only this object.
    ''' </summary>
    Private m_IsExpand As Boolean
    Private m_Value As String
    Private m_DisplayName As String
    Private m_AssignedVariable As String
    Private m_Comment As String
    ''' <summary>
    ''' Setting value given by the caller, for example "0" for the outputs that UnitDataFromFile
    ''' builds.
    ''' </summary>
    Private m_SetValue As String

    Public Sub New(ByVal index As Integer, ByVal ident As String, ByVal type As VariableManager.UnitParam.ParamType, ByVal isExpand As Boolean, ByVal value As String, ByVal displayName As String, ByVal assignedVariable As String, ByVal comment As String, ByVal setValue As String)
        m_Index = index
        m_Ident = ident
        m_Type = type
        m_IsExpand = isExpand
        m_Value = value
        m_DisplayName = displayName
        m_AssignedVariable = assignedVariable
        m_Comment = comment
        m_SetValue = setValue

    End Sub

    Public Overrides ReadOnly Property Type As VariableManager.UnitParam.ParamType
        Get
            Return m_Type
        End Get
    End Property

    Public Overrides Property IsExpand As Boolean
        Get
            Return m_IsExpand
        End Get
        Set(ByVal value As Boolean)
            m_IsExpand = value
        End Set
    End Property

    Public Overrides ReadOnly Property Value As String
        Get
            Return m_Value
        End Get
    End Property

    Public Overrides ReadOnly Property SettingValue As String
        Get
            Return m_SetValue
        End Get
    End Property

    Public Overrides ReadOnly Property DisplayName As String
        Get
            Return m_DisplayName
        End Get
    End Property

    Public Overrides ReadOnly Property AssignedVariable As String
        Get
            Return m_AssignedVariable
        End Get
    End Property

    Public Overrides ReadOnly Property Comment As String
        Get
            Return m_Comment
        End Get
    End Property

    Public Overrides ReadOnly Property Index As Integer
        Get
            Return m_Index
        End Get
    End Property

    Public Overrides ReadOnly Property Ident As String
        Get
            Return m_Ident
        End Get
    End Property

End Class
Public Class UnitParameterFromMemory
    Inherits UnitParameter

    ''' <summary>
    ''' Wrapped parameter; every property except SettingValue reads from it on each access.
    ''' </summary>
    Private m_param As VariableManager.UnitParam
    Private m_setValue As String

    Public Sub New(ByVal param As VariableManager.UnitParam, ByVal unitNo As Integer)
        m_param = param

        ' Must run after m_param is set, because Me.Ident reads m_param.Ident; m_setValue stays
        ' Nothing unless GetUnitData fills it.
        ExternalLibAccessor.GetUnitData(unitNo, Me.Ident, m_setValue)

        ' 1 marks an assignment that IsCorrectAssignSetting rejects, 0 one it accepts.
        If Not ExternalLibAccessor.IsCorrectAssignSetting(m_param.AssignedVariable) Then
            Me.ResultVariableCorrectAssign = 1
        Else
            Me.ResultVariableCorrectAssign = 0
        End If
    End Sub

    Public Overrides ReadOnly Property Type As VariableManager.UnitParam.ParamType
        Get
            Return m_param.Type
        End Get
    End Property

    Public Overrides Property IsExpand As Boolean
        Get
            Return m_param.IsExpand
        End Get
        Set(ByVal value As Boolean)
            ' Writes to the wrapped parameter rather than to a field of this object.
            m_param.IsExpand = value
        End Set
    End Property

    Public Overrides ReadOnly Property Value As String
        Get
            Return m_param.Value
        End Get
    End Property

    Public Overrides ReadOnly Property SettingValue As String
        Get
            ' Read once at construction; values written later through
            ' UnitDataFromMemory.SetInParamValue are not reflected here.
            Return m_setValue
        End Get
    End Property

    Public Overrides ReadOnly Property DisplayName As String
        Get
            Return m_param.DisplayName
        End Get
    End Property

    Public Overrides ReadOnly Property AssignedVariable As String
        Get
            Return m_param.AssignedVariable
        End Get
    End Property

    Public Overrides ReadOnly Property Comment As String
        Get
            Return m_param.Comment
        End Get
    End Property

    Public Overrides ReadOnly Property Index As Integer
        Get
            Return m_param.Index
        End Get
    End Property


    Public Overrides ReadOnly Property Ident As String
        Get
            Return m_param.Ident
        End Get

    End Property


End Class
