''' <summary>
''' Models one unit as lists of input and output parameters plus expand flags, and offers row
''' counts, title access and write operations through two subclasses. UnitDataFromFile keeps copies
''' taken at construction, and its write methods do nothing. UnitDataFromMemory wraps a
''' VariableManager.Unit, queries its title on each access, and passes parameter values, titles and
''' variable assignments on to ExternalLibAccessor or the wrapped unit. Both constructors drop
''' STREAM inputs and inputs without a value, so InParams can be shorter than the unit's own input
''' list. The row-count properties walk these lists and count the rows that collapsed accordions
''' leave visible.
''' </summary>
Public MustInherit Class UnitData

    Public InParams As List(Of UnitParameter)
    Public OutParams As List(Of UnitParameter)

    ''' <summary>
    ''' Expand state of the unit as a whole and of its input and output sections; every constructor
    ''' starts all three as False.
    ''' </summary>
    Public IsExpand As Boolean
    Public IsInExpand As Boolean
    Public IsOutExpand As Boolean

    Public ResultName As Integer

    Public MustOverride ReadOnly Property UnitTitleWithNo As String
    Public MustOverride ReadOnly Property UnitTitle As String
    Public MustOverride ReadOnly Property InputParamRowCount As Integer
    Public MustOverride ReadOnly Property OutputParamRowCount As Integer

    ''' <summary>
    ''' UnitDataFromMemory uses paramId as a position in the unit's unfiltered input list, not in
    ''' InParams.
    ''' </summary>
    Public MustOverride Function GetSettingDialog(ByVal paramId As Integer) As ProcItemDialog.IProcItemDialog

    Public MustOverride Sub SetInParamValue(ByVal dst As UnitParameter, ByVal setVal As String)
    Public MustOverride Function SetUnitTitle(ByVal unitNo As Integer, ByVal unitTitle As String) As Integer

End Class
Public Class UnitDataFromFile
    Inherits UnitData


    Private m_UnitTitle As String
    Private m_UnitTitleWithNo As String
    ''' <summary>
    ''' Builds the snapshot from a unit: the title comes from ExternalLibAccessor by unit number,
    ''' while the numbered title and the parameter fields are copied from the unit.
    ''' </summary>
    Public Sub New(ByVal unit As VariableManager.Unit)
        m_UnitTitle = ExternalLibAccessor.GetUnitTitle(unit.UnitNo)
        m_UnitTitleWithNo = unit.UnitTitleWithNo
        InParams = New List(Of UnitParameter)
        OutParams = New List(Of UnitParameter)
        IsExpand = False
        IsInExpand = False
        IsOutExpand = False

        For Each Param As VariableManager.UnitParam In unit.InputParams
            ' STREAM inputs and inputs with HasValue False get no entry, so positions in InParams
            ' can differ from Param.Index.
            If (Not Param.Type = VariableManager.UnitParam.ParamType.STREAM) And
               Param.HasValue Then
                ' Starts as "0"; that text is kept as the setting value if GetUnitData leaves the
                ' variable unchanged.
                Dim setVal As String = CStr(0)
                ExternalLibAccessor.GetUnitData(unit.UnitNo, Param.Ident, setVal)
                Me.InParams.Add(New UnitParameterFromFile(Param.Index, Param.Ident, Param.Type, Param.IsExpand, Param.Value, Param.DisplayName, Param.AssignedVariable, Param.Comment, setVal))
            End If
        Next

        ' Output parameters are all kept, unfiltered, and each gets the fixed setting value "0".
        For Each Param As VariableManager.UnitParam In unit.OutputParams
            Me.OutParams.Add(New UnitParameterFromFile(Param.Index, Param.Ident, Param.Type, Param.IsExpand, Param.Value, Param.DisplayName, Param.AssignedVariable, Param.Comment, "0"))
        Next

    End Sub

    ''' <summary>
    ''' Builds a unit from ready-made parts; List is a reference type, so later changes to the
    ''' caller's lists show up in InParams and OutParams.
    ''' </summary>
    Public Sub New(ByVal unitTitle As String, ByVal unitTitleWithNo As String, ByVal setInputParams As List(Of UnitParameter), ByVal setOutputParams As List(Of UnitParameter))
        IsExpand = False
        IsInExpand = False
        IsOutExpand = False
        m_UnitTitle = unitTitle
        m_UnitTitleWithNo = unitTitleWithNo
        InParams = setInputParams
        OutParams = setOutputParams
    End Sub


    Public Overrides ReadOnly Property UnitTitleWithNo As String
        Get
            Return m_UnitTitleWithNo
        End Get
    End Property

    Public Overrides ReadOnly Property UnitTitle As String
        Get
            Return m_UnitTitle
        End Get
    End Property

    ''' <summary>
    ''' Counts the displayed rows of InParams. An ACCORDION row always counts, and its IsExpand
    ''' decides whether anything after it counts until the next ACCORDION. A CHILD_ACCORDION counts
    ''' only under an open ACCORDION, and its IsExpand decides whether the plain rows after it
    ''' count. Rows before any accordion count, because both flags start True. Example: [ACCORDION
    ''' closed, A, ACCORDION open, CHILD closed, B, CHILD open, C] gives 1+0+1+1+0+1+1 = 5.
    ''' </summary>
    Public Overrides ReadOnly Property InputParamRowCount As Integer
        Get
            Dim ParamNum As Integer = 0
            Dim AccordionFlag As Boolean = True
            Dim TypeFlag As Boolean = True

            For Each Param As UnitParameter In Me.InParams
                If Param.Type = VariableManager.UnitParam.ParamType.ACCORDION Then
                    ParamNum += 1
                    AccordionFlag = Param.IsExpand
                    TypeFlag = Param.IsExpand
                ElseIf AccordionFlag AndAlso Param.Type = VariableManager.UnitParam.ParamType.CHILD_ACCORDION Then
                    ParamNum += 1
                    TypeFlag = Param.IsExpand
                ElseIf AccordionFlag Then
                    If TypeFlag Then
                        ParamNum += 1
                    End If
                End If
            Next

            Return ParamNum
        End Get
    End Property


    ''' <summary>
    ''' Same counting rules as InputParamRowCount, applied to OutParams.
    ''' </summary>
    Public Overrides ReadOnly Property OutputParamRowCount As Integer
        Get
            Dim ParamNum As Integer = 0
            Dim AccordionFlag As Boolean = True
            Dim TypeFlag As Boolean = True

            For Each Param As UnitParameter In Me.OutParams
                If Param.Type = VariableManager.UnitParam.ParamType.ACCORDION Then
                    ParamNum += 1
                    AccordionFlag = Param.IsExpand
                    TypeFlag = Param.IsExpand
                ElseIf AccordionFlag AndAlso Param.Type = VariableManager.UnitParam.ParamType.CHILD_ACCORDION Then
                    ParamNum += 1
                    TypeFlag = Param.IsExpand
                ElseIf AccordionFlag Then
                    If TypeFlag Then
                        ParamNum += 1
                    End If
                End If
            Next

            Return ParamNum
        End Get
    End Property

    ''' <summary>
    ''' There is no wrapped unit to ask for a dialog, so callers always get Nothing.
    ''' </summary>
    Public Overrides Function GetSettingDialog(ByVal paramId As Integer) As ProcItemDialog.IProcItemDialog
        Return Nothing
    End Function

    Public Overrides Sub SetInParamValue(ByVal dst As UnitParameter, ByVal setVal As String)
        Return
    End Sub

    ''' <summary>
    ''' Returns Nothing, which is 0 for an Integer result; no title is written.
    ''' </summary>
    Public Overrides Function SetUnitTitle(ByVal unitNo As Integer, ByVal unitTitle As String) As Integer
        Return Nothing
    End Function


End Class
Public Class UnitDataFromMemory
    Inherits UnitData

    Private m_unit As VariableManager.Unit
    ''' <summary>
    ''' Builds one UnitParameterFromMemory per kept parameter; each one reads its own setting value
    ''' from ExternalLibAccessor using the unit number.
    ''' </summary>
    Public Sub New(ByVal unit As VariableManager.Unit)
        m_unit = unit
        InParams = New List(Of UnitParameter)
        OutParams = New List(Of UnitParameter)
        IsExpand = False
        IsInExpand = False
        IsOutExpand = False


        For Each Param As VariableManager.UnitParam In m_unit.InputParams
            ' Same filter as the file variant: STREAM inputs and inputs without a value are left
            ' out of InParams.
            If (Not Param.Type = VariableManager.UnitParam.ParamType.STREAM) And
               Param.HasValue Then

                Me.InParams.Add(New UnitParameterFromMemory(Param, m_unit.UnitNo))
            End If
        Next

        For Each Param As VariableManager.UnitParam In m_unit.OutputParams
            Me.OutParams.Add(New UnitParameterFromMemory(Param, m_unit.UnitNo))
        Next

    End Sub

    Public Overrides ReadOnly Property UnitTitleWithNo As String
        Get
            Return m_unit.UnitTitleWithNo
        End Get
    End Property

    Public Overrides ReadOnly Property UnitTitle As String
        Get
            ' Queried from ExternalLibAccessor on every access rather than cached at construction.
            Return ExternalLibAccessor.GetUnitTitle(m_unit.UnitNo)
        End Get
    End Property

    ''' <summary>
    ''' Same counting rules as UnitDataFromFile.InputParamRowCount; see the worked example there.
    ''' </summary>
    Public Overrides ReadOnly Property InputParamRowCount As Integer
        Get
            Dim ParamNum As Integer = 0
            Dim AccordionFlag As Boolean = True
            Dim TypeFlag As Boolean = True

            For Each Param As UnitParameter In Me.InParams
                If Param.Type = VariableManager.UnitParam.ParamType.ACCORDION Then
                    ParamNum += 1
                    AccordionFlag = Param.IsExpand
                    TypeFlag = Param.IsExpand
                ElseIf AccordionFlag AndAlso Param.Type = VariableManager.UnitParam.ParamType.CHILD_ACCORDION Then
                    ParamNum += 1
                    TypeFlag = Param.IsExpand
                ElseIf AccordionFlag Then
                    If TypeFlag Then
                        ParamNum += 1
                    End If
                End If
            Next

            Return ParamNum
        End Get
    End Property


    Public Overrides ReadOnly Property OutputParamRowCount As Integer
        Get
            Dim ParamNum As Integer = 0
            Dim AccordionFlag As Boolean = True
            Dim TypeFlag As Boolean = True

            For Each Param As UnitParameter In Me.OutParams
                If Param.Type = VariableManager.UnitParam.ParamType.ACCORDION Then
                    ParamNum += 1
                    AccordionFlag = Param.IsExpand
                    TypeFlag = Param.IsExpand
                ElseIf AccordionFlag AndAlso Param.Type = VariableManager.UnitParam.ParamType.CHILD_ACCORDION Then
                    ParamNum += 1
                    TypeFlag = Param.IsExpand
                ElseIf AccordionFlag Then
                    If TypeFlag Then
                        ParamNum += 1
                    End If
                End If
            Next

            Return ParamNum
        End Get
    End Property

    ''' <summary>
    ''' paramId indexes m_unit.InputParams, the unfiltered list, so it must be a position there
    ''' rather than in InParams.
    ''' </summary>
    Public Overrides Function GetSettingDialog(ByVal paramId As Integer) As ProcItemDialog.IProcItemDialog
        Return m_unit.InputParams(paramId).GetSettingDialog
    End Function

    Public Overrides Sub SetInParamValue(ByVal dst As UnitParameter, ByVal setVal As String)
        ' dst.Index selects the parameter in the unit's full input list to get its Ident, and the
        ' value is then written through ExternalLibAccessor; dst's SettingValue is not updated.
        ExternalLibAccessor.SetUnitData(m_unit.UnitNo, m_unit.InputParams(dst.Index).Ident, setVal)
    End Sub

    ''' <summary>
    ''' The unitNo argument is used rather than m_unit.UnitNo, so the title written can belong to
    ''' another unit; the result is always 0.
    ''' </summary>
    Public Overrides Function SetUnitTitle(ByVal unitNo As Integer, ByVal unitTitle As String) As Integer
        ExternalLibAccessor.SetUnitTitle(unitNo, unitTitle)
        Return Nothing
    End Function

    ''' <summary>
    ''' This and the two methods below only forward to the wrapped unit and add no logic of their
    ''' own.
    ''' </summary>
    Public Sub FlushAssignInfo()
        m_unit.FlushAssignInfo()
    End Sub

    Public Sub SetInputAssignVariable(ByVal paramIdent As String, ByVal scopedVariableIdent As String)
        m_unit.SetInputAssignVariable(paramIdent, scopedVariableIdent)
    End Sub

    Public Sub SetOutputAssignVariable(ByVal paramIdent As String, ByVal scopedVariableIdent As String)
        m_unit.SetOutputAssignVariable(paramIdent, scopedVariableIdent)
    End Sub

End Class
