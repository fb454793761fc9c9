''' <summary>
''' Reads the unit number, title and operating mode from the command arguments through native calls,
''' and keeps them in shared module fields that ProcItemForm copies when it is built. BeginSetupUnit
''' must run before any form is created. It opens the unit's text data and, in normal mode, starts
''' setup in the native library. EndSetupUnit runs after the form has closed and hands the native
''' library the exitMode that the form's DialogResult setter stored. In Nonstop mode both native
''' begin and end calls are skipped, and EndSetupUnit reports 0.
''' </summary>
Public Module Initialize
    ''' <summary>
    ''' These are the values of operateMode; BeginSetupUnit can also return -1 when the native begin
    ''' call fails.
    ''' </summary>
    Public Const operateNormal As Integer = 0
    Public Const operateNonstop As Integer = 1

    Private Declare Unicode Function BeginSetupUnit2 Lib "FZ-VBSupport.dll" (ByVal unitNo As Integer) As Integer
    Private Declare Unicode Function EndSetupUnit2 Lib "FZ-VBSupport.dll" (ByVal unitNo As Integer, ByVal exitMode As Integer) As Integer
    Private Declare Unicode Function SetSetupUnitStatus Lib "FZ-SharedData.dll" (ByVal setupUnitStatus As Integer) As Integer
    Private Declare Unicode Function GetCommandArg Lib "FZ-VBSupport.dll" (ByVal argNo As Integer, ByVal argv As System.Text.StringBuilder) As Integer
    Private Declare Unicode Function GetUnitTitle Lib "FZ-VBSupport.dll" (ByVal unitNo As Integer, ByVal unitTitle As System.Text.StringBuilder) As Integer
    Private Declare Unicode Function OpenTextData Lib "FZ-VBSupport.dll" (ByVal ident As String) As IntPtr

    ''' <summary>
    ''' These fields keep their defaults (unit 0, empty strings, zero handle) until BeginSetupUnit
    ''' fills them.
    ''' </summary>
    Public unitNo As Integer = 0
    Public unitTitle As String = ""
    Public uiIdent As String = ""
    Public textHandle As IntPtr = System.IntPtr.Zero
    Public operateMode As Integer = operateNormal

    Public Function BeginSetupUnit() As Integer
        ' One buffer of capacity 1024 takes each native string output in turn; each value is read
        ' out before the next call overwrites it.
        Dim argv As System.Text.StringBuilder = New System.Text.StringBuilder(1024)

        ' get unit number
        GetCommandArg(0, argv)
        ' CInt throws if argument 0 is not numeric, so a missing or bad unit number aborts startup
        ' here.
        unitNo = CInt(argv.ToString())

        ' get unit title
        GetUnitTitle(unitNo, argv)
        ' For example, unit 3 with native title "Search" gives "3.Search", which ProcItemForm
        ' shows as its caption.
        unitTitle = unitNo.ToString() + "." + argv.ToString()

        ' get unit UI setting name
        uiIdent = GetUnitUiIdent(unitNo)
        textHandle = OpenTextData(uiIdent)

        ' get operate mode
        If GetCommandArg(1, argv) = 0 AndAlso argv.ToString() = "Nonstop" Then
            operateMode = operateNonstop
        Else
            operateMode = operateNormal
        End If

        ' begin setup unit
        If operateMode <> operateNonstop Then
            ' normal mode
            If BeginSetupUnit2(unitNo) <> 0 Then
                ' -1 marks a failed begin; EndSetupUnit still takes the normal branch for it,
                ' because -1 is not operateNonstop.
                operateMode = -1
            End If
        End If

        Return operateMode
    End Function

    ''' <summary>
    ''' This is passed to EndSetupUnit2; ProcItemForm's DialogResult setter sets it to 1 for OK and
    ''' to 0 for anything else.
    ''' </summary>
    Public exitMode As Integer = operateNormal
    Public Function EndSetupUnit() As Integer
        ' end setup unit
        Dim result As Integer
        If operateMode <> operateNonstop Then
            ' normal mode
            result = EndSetupUnit2(unitNo, exitMode)
        Else
            ' nonstop
            result = 0
        End If

        ' The status is published in both modes, so Nonstop always reports 0.
        SetSetupUnitStatus(result)

        Return result
    End Function

    ''' <summary>
    ''' Prefers the unit's stored "uiIdent" value and falls back to the unit's item ident when that
    ''' read returns nonzero.
    ''' </summary>
    Private Function GetUnitUiIdent(ByVal unitNo As Integer) As String
        Dim uiIdent As String = ""

        If FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "uiIdent", uiIdent) <> 0 Then
            uiIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        End If

        Return uiIdent
    End Function
End Module
