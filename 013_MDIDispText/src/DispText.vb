Imports System.IO
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Json
Imports System.Text
Imports VariableManager

''' <summary>
''' Text display tile: shows a fixed text or a value read from unit data, a scene variable, global
''' data, system data or a system variable, as DispText_setting sets it up. A number is shown with
''' its decimal digits, in the NG colours when it is outside the judge limits.
''' </summary>
Public Class DispText
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

#Region "データ定義"
    ''' <summary>DataType: the index of DispText_setting's data type list.</summary>
    Private Enum MyDataType
        ''' <summary>
        ''' DataType is stored as this enum's integer. Direct shows DataIdent itself. For types 1 to
        ''' 5, ReadData reads the value, and any other number reads nothing, giving "".
        ''' </summary>
        Direct = 0
        UnitData
        SceneVariable
        GlobalData
        SystemData
        SystemVariable
    End Enum

    'オプションイベントメッセージパラメータ (parameter = action + controlID)
    Private Enum OptionEventParam
        ''' <summary>
        ''' The tile's controlID is recovered as parameter Mod 1000, so it must lie in 0 to 999. For
        ''' example, with controlID 7, a parameter of 2007 leaves 2000 (Display) and 10007 leaves
        ''' 10000 (Update).
        ''' </summary>
        Display = 1000 * 2
        Hide = 1000 * 3
        Update = 1000 * 10
    End Enum

    'イベント種類
    Private Enum OptionEvent
        ''' <summary>
        ''' Only these three event numbers are handled; Enum.IsDefined rejects every other eventNo.
        ''' </summary>
        All = 224
        Local = 480
        Remote = 736
    End Enum

    Private WithEvents lblText As Label
    ''' <summary>
    ''' Until SettingDataChange loads valid settings, this instance keeps all-zero fields: Direct
    ''' type, string value, left alignment and colours of ARGB 0.
    ''' </summary>
    Private data As New DataDef
#End Region

#Region "設定データ"
    ''' <summary>
    ''' DataContractJsonSerializer uses the field names as JSON keys, so renaming a field stops
    ''' stored settings from filling it.
    ''' </summary>
    <DataContract()> _
    Public Class DataDef
        <DataMember()> Public DataType As Integer
        ''' <summary>
        ''' For UnitData, this names the unit (a number, a scene unit label or a unit title). For
        ''' SystemData, it is the first argument of GetSystemData. Other types ignore it.
        ''' </summary>
        <DataMember()> Public DataIdent0 As String
        ''' <summary>
        ''' The literal text for Direct; otherwise the ident passed to ReadData.
        ''' </summary>
        <DataMember()> Public DataIdent As String
        ''' <summary>0 string, 1 number.</summary>
        <DataMember()> Public ValueType As Integer
        ''' <summary>Numbers, or idents read from the same data as the value; empty for no limit.</summary>
        <DataMember()> Public DataJudgeMax As String
        <DataMember()> Public DataJudgeMin As String
        ''' <summary>0 left, 1 center, 2 right.</summary>
        <DataMember()> Public Align As Integer
        ''' <summary>
        ''' Decimals for numeric values; a negative count is treated as 0.
        ''' </summary>
        <DataMember()> Public numDigits As Integer
        ''' <summary>
        ''' Matched against the option event parameter Mod 1000.
        ''' </summary>
        <DataMember()> Public controlID As Integer
        ''' <summary>
        ''' Variable name read by UpdateControlState; empty turns z-order control off.
        ''' </summary>
        <DataMember()> Public stateZOrder As String
        ''' <summary>
        ''' Sizes below 1 are raised to 1 when the font is built.
        ''' </summary>
        <DataMember()> Public fontSize As Integer
        <DataMember()> Public fontStyleBold As Boolean
        <DataMember()> Public fontStyleItalic As Boolean
        <DataMember()> Public fontStyleUnderLine As Boolean
        <DataMember()> Public fontStyleStrikeout As Boolean
        ''' <summary>
        ''' Colours are stored as ARGB integers from ToArgb and restored with FromArgb.
        ''' </summary>
        <DataMember()> Public foreColor As Integer
        <DataMember()> Public backColor As Integer
        <DataMember()> Public foreColorNG As Integer
        <DataMember()> Public backColorNG As Integer
    End Class

    '初期設定データ取得
    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            ' Fields not set here stay zero or Nothing: Direct type, string value, left alignment,
            ' no decimals and controlID 0.
            Dim obj As New DataDef
            obj.fontSize = 12
            obj.foreColor = Color.Black.ToArgb
            obj.backColor = Color.White.ToArgb
            obj.foreColorNG = Color.White.ToArgb
            obj.backColorNG = Color.Red.ToArgb
            Return ObjToString(obj)
        End Get
    End Property

    ''' <summary>
    ''' Writes the JSON as UTF-8 text, the form StringToObj reads back.
    ''' </summary>
    Public Shared Function ObjToString(ByVal obj As DataDef) As String
        Dim serializer As New DataContractJsonSerializer(GetType(DataDef))
        Using ms As New MemoryStream()
            serializer.WriteObject(ms, obj)
            Return Encoding.UTF8.GetString(ms.ToArray())
        End Using
    End Function

    ''' <summary>Nothing for empty text; malformed text shows a message and gives Nothing too.</summary>
    Public Shared Function StringToObj(ByVal strData As String) As DataDef
        If String.IsNullOrEmpty(strData) Then Return Nothing
        Try
            Using ms As New MemoryStream(Encoding.UTF8.GetBytes(strData))
                ' Only SerializationException is caught here; any other exception reaches the
                ' caller.
                Return CType(New DataContractJsonSerializer(GetType(DataDef)).ReadObject(ms), DataDef)
            End Using
        Catch ex As SerializationException
            FZ_CustomControl.MessageDialog.Show("Failed to load setting data.")
            Return Nothing
        End Try
    End Function

    Public Shared Function GetFontStyle(ByVal dataSet As DataDef) As FontStyle
        ' Each true flag ORs in its style bit, and all false gives 0 (Regular). Bold plus
        ' Underline, for example, gives Bold Or Underline.
        Return CType(If(dataSet.fontStyleBold, FontStyle.Bold, 0) _
            Or If(dataSet.fontStyleItalic, FontStyle.Italic, 0) _
            Or If(dataSet.fontStyleUnderLine, FontStyle.Underline, 0) _
            Or If(dataSet.fontStyleStrikeout, FontStyle.Strikeout, 0), FontStyle)
    End Function

    Protected Overrides Sub SettingDataChange()
        MyBase.SettingDataChange()
        Dim obj As DataDef = StringToObj(SettingData)
        ' When the text cannot be parsed, the previous settings and label appearance stay as they
        ' were.
        If obj Is Nothing Then Return
        data = obj
        ' The font keeps the label's current family and changes only size and style. Math.Max
        ' keeps the size positive, since Font rejects a size of 0 or less.
        lblText.Font = New Font(lblText.Font.FontFamily, CSng(Math.Max(1, data.fontSize)), GetFontStyle(data))
        ' Any Align other than 1 or 2 falls back to left.
        Select Case data.Align
            Case 1 : lblText.TextAlign = ContentAlignment.MiddleCenter
            Case 2 : lblText.TextAlign = ContentAlignment.MiddleRight
            Case Else : lblText.TextAlign = ContentAlignment.MiddleLeft
        End Select
        UpdateText()
        UpdateControlState()
    End Sub
#End Region

#Region "イベント"
    Public Sub New()
        ' This starting font is replaced on each settings load, which keeps only its family.
        lblText = New Label With {.Dock = DockStyle.Fill, .Font = New Font("ＭＳ ゴシック", 12.0!)}
        Controls.Add(lblText)
        ClientSize = New Size(200, 40)
        Text = "DispText"
    End Sub

    Public Overrides Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer)
        MyBase.OptionEventProc(eventNo, parameter)
        If parameter Mod 1000 <> data.controlID OrElse Not [Enum].IsDefined(GetType(OptionEvent), eventNo) Then Return
        ' After the controlID filter, subtracting controlID leaves the action code. Codes other
        ' than these three are ignored.
        Select Case parameter - data.controlID
            Case OptionEventParam.Display
                Me.BringToFront()
            Case OptionEventParam.Hide
                Me.SendToBack()
            Case OptionEventParam.Update
                UpdateText()
        End Select
    End Sub

    ''' <summary>
    ''' Measurement start and display both refresh the text and then apply the z-order variable.
    ''' </summary>
    Public Overrides Sub MeasureInitProc()
        MyBase.MeasureInitProc()
        UpdateText()
        UpdateControlState()
    End Sub

    Public Overrides Sub MeasureDispProc()
        MyBase.MeasureDispProc()
        UpdateText()
        UpdateControlState()
    End Sub

    ''' <summary>
    ''' A scene change refreshes only the text, not the z-order.
    ''' </summary>
    Public Overrides Sub SceneChangeProc(ByVal initial As Boolean)
        MyBase.SceneChangeProc(initial)
        UpdateText()
    End Sub
#End Region

#Region "表示"
    ''' <summary>Shows the value; a number outside the judge limits takes the NG colours.</summary>
    Private Sub UpdateText()
        ' For Direct, DataIdent is shown as is; for other types, ReadData returns "" when the
        ' value cannot be read.
        Dim text As String = If(data.DataType = MyDataType.Direct, data.DataIdent, ReadData(data.DataIdent))
        Dim ng As Boolean = False
        ' With ValueType 1 but a non-numeric value, the text is shown unformatted in the normal
        ' colours.
        If data.ValueType = 1 AndAlso IsNumeric(text) Then
            Dim value As Double = CDbl(text)
            ' For example, 3.14159 with numDigits 2 gives "F2", shown as "3.14"; a numDigits of -1
            ' gives "F0", shown as "3".
            text = value.ToString("F" & Math.Max(0, data.numDigits))
            Dim max As Double = GetLimit(data.DataJudgeMax)
            Dim min As Double = GetLimit(data.DataJudgeMin)
            ' Any comparison with NaN is false, so a missing limit never sets NG. The unrounded
            ' value is compared: 10.004 with 2 digits shows "10.00", yet exceeds a max of 10 and
            ' turns NG.
            ng = value > max OrElse value < min
        End If
        lblText.Text = text
        lblText.ForeColor = Color.FromArgb(If(ng, data.foreColorNG, data.foreColor))
        lblText.BackColor = Color.FromArgb(If(ng, data.backColorNG, data.backColor))
    End Sub

    ''' <summary>A number, or an ident read like the value; NaN (no limit) when neither.</summary>
    Private Function GetLimit(ByVal limit As String) As Double
        ' A numeric limit is used directly. Any other text is read as an ident from the tile's
        ' data type, and a non-numeric result gives NaN. Under Direct, ReadData returns "", so
        ' ident limits never apply there.
        If String.IsNullOrEmpty(limit) Then Return Double.NaN
        If Not IsNumeric(limit) Then limit = ReadData(limit)
        Return If(IsNumeric(limit), CDbl(limit), Double.NaN)
    End Function

    ''' <summary>The data named ident in the tile's data type; "" when it can't be read.</summary>
    Private Function ReadData(ByVal ident As String) As String
        Dim value As String = ""
        If String.IsNullOrEmpty(ident) Then Return value
        ' Direct falls through this Select, so it returns "".
        Select Case data.DataType
            Case MyDataType.UnitData
                ' The unit is resolved again on every read, so a renamed unit or changed label
                ' takes effect at once. A negative unit number reads nothing.
                Dim unitNo As Integer = GetUnitNo(data.DataIdent0)
                If unitNo < 0 Then Return ""
                ' A numeric ident selects the data by number, and any other ident selects it by
                ' name.
                If IsNumeric(ident) Then
                    GetUnitData(unitNo, CInt(ident), value)
                Else
                    GetUnitData(unitNo, ident, value)
                End If
            Case MyDataType.SceneVariable
                ' Scene variables are looked up with the "SC." prefix, and system variables with
                ' "SY.".
                Variable.GetValue("SC." & ident, value)
            Case MyDataType.GlobalData
                GetGlobalData(ident, value)
            Case MyDataType.SystemData
                GetSystemData(data.DataIdent0, ident, value)
            Case MyDataType.SystemVariable
                Variable.GetValue("SY." & ident, value)
        End Select
        Return value
    End Function

    ''' <summary>Unit by number, by the scene's unit label, then by title; -1 when none.</summary>
    Private Function GetUnitNo(ByVal unitName As String) As Integer
        ' The lookups run in order, and the first that succeeds wins: a numeric name is taken as
        ' the unit number, then the scene's "unitLabel:" entry, then the first unit whose title
        ' matches exactly (case-sensitive).
        If IsNumeric(unitName) Then Return CInt(unitName)
        Dim unitNo As String = ""
        GetSceneData("unitLabel:" & unitName, unitNo)
        If IsNumeric(unitNo) Then Return CInt(unitNo)
        For index As Integer = 0 To GetUnitCount() - 1
            If String.Compare(unitName, GetUnitTitle(index)) = 0 Then Return index
        Next
        Return -1
    End Function

    ''' <summary>The variable stateZOrder: positive brings the tile to the front, negative sends it back.</summary>
    Private Sub UpdateControlState()
        If String.IsNullOrEmpty(data.stateZOrder) Then Return
        Dim value As String = "0"
        ' A return of 0 counts as a successful read. A value of 0, a failed read or a non-numeric
        ' value leaves the z-order unchanged.
        If Variable.GetValue(data.stateZOrder, value) = 0 AndAlso IsNumeric(value) Then
            If CDbl(value) > 0 Then
                Me.BringToFront()
            ElseIf CDbl(value) < 0 Then
                Me.SendToBack()
            End If
        End If
    End Sub
#End Region

End Class

'********************************************************************************************
' Classes for DispText_n (their settings: DispText_n_setting)
'********************************************************************************************
Public Class DispText_1 : Inherits DispText : End Class
''' <summary>
''' Each DispText_n class adds no members and behaves exactly like DispText.
''' </summary>
Public Class DispText_2 : Inherits DispText : End Class
Public Class DispText_3 : Inherits DispText : End Class
Public Class DispText_4 : Inherits DispText : End Class
Public Class DispText_5 : Inherits DispText : End Class
Public Class DispText_6 : Inherits DispText : End Class
Public Class DispText_7 : Inherits DispText : End Class
Public Class DispText_8 : Inherits DispText : End Class
Public Class DispText_9 : Inherits DispText : End Class
Public Class DispText_10 : Inherits DispText : End Class
Public Class DispText_11 : Inherits DispText : End Class
Public Class DispText_12 : Inherits DispText : End Class
Public Class DispText_13 : Inherits DispText : End Class
Public Class DispText_14 : Inherits DispText : End Class
Public Class DispText_15 : Inherits DispText : End Class
Public Class DispText_16 : Inherits DispText : End Class
Public Class DispText_17 : Inherits DispText : End Class
Public Class DispText_18 : Inherits DispText : End Class
Public Class DispText_19 : Inherits DispText : End Class
Public Class DispText_20 : Inherits DispText : End Class
Public Class DispText_21 : Inherits DispText : End Class
Public Class DispText_22 : Inherits DispText : End Class
Public Class DispText_23 : Inherits DispText : End Class
Public Class DispText_24 : Inherits DispText : End Class
Public Class DispText_25 : Inherits DispText : End Class
Public Class DispText_26 : Inherits DispText : End Class
Public Class DispText_27 : Inherits DispText : End Class
Public Class DispText_28 : Inherits DispText : End Class
Public Class DispText_29 : Inherits DispText : End Class
Public Class DispText_30 : Inherits DispText : End Class
Public Class DispText_31 : Inherits DispText : End Class
Public Class DispText_32 : Inherits DispText : End Class
Public Class DispText_33 : Inherits DispText : End Class
Public Class DispText_34 : Inherits DispText : End Class
Public Class DispText_35 : Inherits DispText : End Class
Public Class DispText_36 : Inherits DispText : End Class
Public Class DispText_37 : Inherits DispText : End Class
Public Class DispText_38 : Inherits DispText : End Class
Public Class DispText_39 : Inherits DispText : End Class
Public Class DispText_40 : Inherits DispText : End Class
