' Holds one parameter row of a processing unit for display and editing. Display name, comment and
' value labels are stored as message idents and resolved through AppFrameLib.MessageManager, under
' the owning item ident, each time they are read. The live value is read from FZ_FormBase unit
' data by unit number and parameter ident. Enablement comes from formatting a precondition with
' the unit and multi numbers and asking "Macro_IO" system data. The constructor sets item ident,
' unit number, index and type, and the Friend setters plus the Set...Ident methods fill in the
' rest; GetSettingDialog uses XmlPath and SettingNode, so those must be set before it is called.
Imports System.Text.RegularExpressions
Imports ProcItemDialog

''' <summary>ユニットパラメータ表示クラス</summary>
Public Class UnitParam
#Region "メンバー変数"
    ''' <summary>
    ''' Message group for every MessageManager.GetText call in this class; only the constructor and
    ''' Clone assign it.
    ''' </summary>
    Private m_itemIdent As String = ""
    Private m_ident As String = ""
    Private m_variable As String = ""
    Private m_comment As String = ""
    ''' <summary>
    ''' Holds a message ident rather than text; DisplayName resolves it on every read.
    ''' </summary>
    Private m_displayName As String = ""
    ''' <summary>
    ''' A suffix merged into the display name, either through a "{0}" placeholder or appended after
    ''' a space.
    ''' </summary>
    Private m_displayNameAddText As String = ""

    ''' <summary>
    ''' Index, unit number and multi number stay -1 until the constructor or the Friend setters
    ''' assign them.
    ''' </summary>
    Private m_index As Integer = -1
    Private m_unitNo As Integer = -1
    Private m_multiNo As Integer = -1

    ''' <summary>
    ''' The constructor always overwrites this default with its type argument.
    ''' </summary>
    Private m_type As ParamType = ParamType.Group

    ''' <summary>
    ''' Only DataGroup reads or writes this, and it defaults to Input.
    ''' </summary>
    Private m_type2 As ParamGroup = ParamGroup.Input

    ''' <summary>
    ''' m_isExpand is the current open/closed state, while m_isExpandDefault is the initial state
    ''' that Clone restores into the copy.
    ''' </summary>
    Private m_isExpand As Boolean = True
    Private m_isExpandDefault As Boolean = True
    ''' <summary>
    ''' A format string with {0} for the unit number and {1} for the multi number; when it is empty,
    ''' IsEnable returns True without any system query.
    ''' </summary>
    Private m_precondition As String = ""
    ''' <summary>
    ''' Clone hands the same array reference to the copy, so changes to its elements show through
    ''' both objects.
    ''' </summary>
    Private m_editableData As String() = New String() {}
    Private m_nodePath As String
    Private m_xmlPath As String

    ''' <summary>
    ''' Maps a raw unit value to a message ident. While this is Nothing, Value returns the raw text.
    ''' </summary>
    Private m_valueDisplay As Dictionary(Of String, String) = Nothing
    Private m_isReadOnly As Boolean = False

    ''' <summary>
    ''' CanEditVariable ignores this flag for Action, Group, SubGroup and Invalid rows.
    ''' </summary>
    Private m_canEditVariable As Boolean = True

    Private m_hasValue As Boolean = True
    Private m_hasEditable As Boolean = True
    Private m_hasSettingDialog As Boolean = True

#End Region

#Region "コンストラクタ"
    ''' <summary>コンストラクタ
    ''' <para>Accessibility：internal</para>
    ''' </summary>
    Friend Sub New(ByVal itemIdent As String, ByVal unitNo As Integer, ByVal index As Integer, ByVal type As ParamType)
        m_itemIdent = itemIdent
        m_index = index
        m_unitNo = unitNo
        m_type = type
    End Sub

#End Region

#Region "プロパティ"
    ''' <summary>ユニットNo</summary>
    Public Property UnitNo() As Integer
        Get
            Return m_unitNo
        End Get
        Friend Set(ByVal value As Integer)
            m_unitNo = value
        End Set
    End Property

    ''' <summary>インデックス</summary>
    Public Property Index() As Integer
        Get
            Return m_index
        End Get
        Friend Set(ByVal value As Integer)
            m_index = value
        End Set
    End Property

    ''' <summary>パラメータの種類</summary>
    Public ReadOnly Property Type() As ParamType
        Get
            Return m_type
        End Get
    End Property

    ''' <summary>パラメータのグループ</summary>
    Public Property [DataGroup]() As ParamGroup
        Get
            Return m_type2
        End Get
        Friend Set(ByVal value As ParamGroup)
            m_type2 = value
        End Set
    End Property

    ''' <summary>表記名</summary>
    Public ReadOnly Property DisplayName() As String
        Get
            ' The message text is looked up again on every read. With add text "1", a message
            ' "Input {0}" gives "Input 1".
            Dim text As String = AppFrameLib.MessageManager.GetText(m_itemIdent, m_displayName)
            If text.Contains("{0}") Then
                '｢{0}-[1]｣と入力されている場合はそれを優先(旧仕様)
                Return String.Format(text, m_displayNameAddText)
            Else
                ' A message "Threshold" with add text "2" gives "Threshold 2"; with empty add text
                ' the result keeps a trailing space, as in "Threshold ".
                Return text & " " & m_displayNameAddText
            End If
        End Get
    End Property

    ''' <summary>表記名のIdentを設定する(DetailDatadef.csv参照Ident)</summary>
    Public Sub SetDisplayNameIdent(ByVal messageIdent As String, ByVal addText As String)
        m_displayName = messageIdent
        m_displayNameAddText = addText
    End Sub

    ''' <summary>パラメータ識別子</summary>
    Public Property Ident() As String
        Get
            Return m_ident
        End Get
        Friend Set(ByVal value As String)
            m_ident = value
        End Set
    End Property

    ''' <summary>マルチNo</summary>
    Public Property MultiNo() As Integer
        Get
            Return m_multiNo
        End Get
        Friend Set(ByVal value As Integer)
            m_multiNo = value
        End Set
    End Property

    ''' <summary>シーン変数名</summary>
    Public Property AssignedVariable() As String
        Get
            Return m_variable
        End Get
        Friend Set(ByVal value As String)
            m_variable = value
        End Set
    End Property

    ''' <summary>補足説明</summary>
    Public ReadOnly Property Comment() As String
        Get
            Return AppFrameLib.MessageManager.GetText(m_itemIdent, m_comment)
        End Get
    End Property

    ''' <summary>補足説明のIdentを設定する</summary>
    Public Sub SetCommentIdent(ByVal messageIdent As String)
        m_comment = messageIdent
    End Sub

    Public ReadOnly Property Value() As String
        Get
            Dim sVal As String = ""
            ' The status code is not checked, so the result is whatever GetUnitData leaves in
            ' sVal, which starts as "".
            Call FZ_FormBase.FZ_FormBase.GetUnitData(m_unitNo, m_ident, sVal)

            '表示値指定がある場合値の変換を行う
            If ((m_valueDisplay IsNot Nothing) AndAlso (m_valueDisplay.ContainsKey(sVal))) Then
                ' Keys are matched against the exact raw string, so "0" and "00" are different
                ' keys. An unmatched value falls through to the raw text.
                Return AppFrameLib.MessageManager.GetText(m_itemIdent, m_valueDisplay(sVal))
            End If

            Return sVal
        End Get
    End Property

    ''' <summary>表示値のIdentを設定する(DetailDatadef.csv参照Ident)</summary>
    Public Sub SetValueDisplay(ByVal identDictionary As Dictionary(Of String, String))
        m_valueDisplay = identDictionary
    End Sub

    Public Property IsReadOnly() As Boolean
        Get
            Return m_isReadOnly

        End Get
        Friend Set(ByVal value As Boolean)
            m_isReadOnly = value

        End Set
    End Property

    Public Property CanEditVariable() As Boolean
        Get
            ' Structural rows (Action, Group, SubGroup, Invalid) report False whatever was stored.
            ' Every other type, including Repeat, Value and the accordion kinds, returns the
            ' stored flag.
            If (m_type = ParamType.Action OrElse
               m_type = ParamType.Group OrElse
               m_type = ParamType.SubGroup OrElse
               m_type = ParamType.Invalid) Then
                Return False
            Else
                Return m_canEditVariable
            End If
        End Get
        Friend Set(ByVal value As Boolean)
            m_canEditVariable = value

        End Set
    End Property

    Public Property HasValue() As Boolean
        Get
            Return m_hasValue
        End Get
        Set(ByVal value As Boolean)
            m_hasValue = value
        End Set
    End Property

    Public Property HasSettingDialog() As Boolean
        Get
            Return m_hasSettingDialog
        End Get
        Set(ByVal value As Boolean)
            m_hasSettingDialog = value
        End Set
    End Property

    Public Property HasEditable() As Boolean
        Get
            Return m_hasEditable
        End Get
        Set(ByVal value As Boolean)
            m_hasEditable = value
        End Set
    End Property


    Public Property SettingNode() As String
        Get
            Return m_nodePath
        End Get
        Set(ByVal value As String)
            m_nodePath = value
        End Set
    End Property


    Public Property XmlPath() As String
        Get
            Return m_xmlPath
        End Get
        Set(ByVal value As String)
            m_xmlPath = value
        End Set
    End Property

    Public Property IsExpand() As Boolean
        Get
            Return m_isExpand
        End Get
        Set(ByVal value As Boolean)
            m_isExpand = value
        End Set
    End Property


    Public Property IsExpandDefault() As Boolean
        Get
            Return m_isExpandDefault
        End Get
        Friend Set(ByVal value As Boolean)
            m_isExpandDefault = value
        End Set
    End Property


    Public Property Precondition() As String
        Get
            Return m_precondition
        End Get
        Friend Set(ByVal value As String)
            m_precondition = value
        End Set
    End Property

    Public Property EditableData() As String()
        Get
            Return m_editableData
        End Get
        Friend Set(ByVal value As String())
            m_editableData = value
        End Set
    End Property

    Public ReadOnly Property IsEnable() As Boolean
        Get
            ' Nothing and "" both count as no precondition, so the row is enabled.
            If (m_precondition Is Nothing OrElse m_precondition = "") Then
                Return True
            End If

            ' For a precondition "X{0}_{1}" with unit 3 and multi number still -1, the key sent is
            ' "X3_-1".
            Dim k As String = String.Format(m_precondition, m_unitNo, m_multiNo)

            Dim val As String = ""
            Dim result As Integer = FZ_FormBase.FZ_FormBase.GetSystemData("Macro_IO", k, val)
            ' Only a status of 0 with a numeric value decides the result; a failed call or
            ' non-numeric text leaves the row enabled.
            If (result = 0 AndAlso IsNumeric(val)) Then
                ' CInt rounds, so "0.4" becomes 0 and disables the row, while "1.5" becomes 2 and
                ' keeps it enabled.
                If (CInt(val) = 0) Then
                    Return False
                Else
                    Return True
                End If
            End If
            '戻り値が取得できない場合、通常通り表示する
            Return True
        End Get
    End Property

#End Region

#Region "機能パブリック"
    ''' <summary>設定ダイアログを取得する</summary>
    Public Function GetSettingDialog() As IProcItemDialog
        ' DialogFactory builds the dialog from the XML path and node path plus this row's unit
        ' number, ident and multi number.
        Dim dialog As IProcItemDialog = DialogFactory.CreateSettingDialog(m_xmlPath, m_nodePath, Me.m_unitNo, Me.m_ident, Me.m_multiNo)
        dialog.Title = DisplayName
        ' A display name "Threshold 1" with assigned variable "SC.X" gives the title "Threshold 1
        ' (SC.X)".
        If (AssignedVariable <> "") Then
            dialog.Title &= " (" & AssignedVariable & ")"
        End If

        Return dialog
    End Function

    ''' <summary>コアRAの言語設定に従ったヘルプ画像のフルパスを返す</summary>
    Public Function GetHelpImagePath() As String
        ' Only Group rows have a help image; every other type returns "".
        If Type = UnitParam.ParamType.Group Then

            Dim language As String = ""

            ' The status of the language read is ignored, so language keeps "" if the call leaves
            ' it unchanged.
            Call FZ_FormBase.FZ_FormBase.GetSystemData("Configuration", "language", language)
            Dim RAPath As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath()

            ' With unit item ident U, parameter ident P and language L, the result is the core RA
            ' path combined with "help\U_P_L.png".
            Return System.IO.Path.Combine(RAPath, "help\" + FZ_FormBase.FZ_FormBase.GetUnitItemIdent(UnitNo) + "_" + Ident + "_" + language + ".png")
        End If

        Return ""
    End Function


    ''' <summary>
    ''' オブジェクトの複製を作成します
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Clone() As UnitParam
        ' The constructor copies item ident, unit number, index and type; the assignments below
        ' copy the remaining fields.
        Dim up As UnitParam = New UnitParam(m_itemIdent, m_unitNo, m_index, m_type)

        up.m_type2 = m_type2
        up.m_itemIdent = m_itemIdent
        up.m_ident = m_ident
        up.m_multiNo = m_multiNo
        up.m_variable = m_variable
        up.m_comment = m_comment
        up.m_displayName = m_displayName
        up.m_displayNameAddText = m_displayNameAddText
        up.m_xmlPath = m_xmlPath
        up.m_nodePath = m_nodePath
        up.m_isExpandDefault = m_isExpandDefault
        up.m_isExpand = m_isExpandDefault       '(開閉状態を戻すためDefaultの状態をコピーする)
        up.m_precondition = m_precondition
        ' Arrays and dictionaries are assigned by reference, so the copy shares m_editableData and
        ' m_valueDisplay with the original.
        up.m_editableData = m_editableData
        up.m_valueDisplay = m_valueDisplay
        up.m_isReadOnly = m_isReadOnly
        up.m_canEditVariable = m_canEditVariable
        up.m_hasEditable = m_hasEditable
        up.m_hasValue = m_hasValue
        up.m_hasSettingDialog = m_hasSettingDialog

        Return up
    End Function
#End Region

#Region "定義"

    ''' <summary>
    ''' The group is only stored and returned through DataGroup here; nothing in this class branches
    ''' on it.
    ''' </summary>
    Public Enum ParamGroup
        Input
        Output
    End Enum
    ''' <summary>ユニットパラメータ種類</summary>
    Public Enum ParamType
        ''' <summary>無効なパラメータ</summary>
        Invalid
        ''' <summary>グループ表示</summary>
        [Group]
        ''' <summary>サブグループ表示</summary>
        SubGroup
        ''' <summary>状態遷移</summary>
        Action
        ''' <summary>入力パラメータ</summary>
        InputParam
        ''' <summary>出力パラメータ</summary>
        OutputParam
        ''' <summary>The kinds below are the ones 098's comparison tells apart; no definition read here makes them.</summary>
        Repeat
        ''' <summary>
        ''' No member shown here branches on these later kinds. CanEditVariable handles them like
        ''' InputParam and OutputParam.
        ''' </summary>
        Value
        ACCORDION
        CHILD_ACCORDION
        STREAM
    End Enum
#End Region

End Class
