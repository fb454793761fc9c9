' Holds the state of a macro input form: reference file paths, unit number, source text, flags
' that enable or disable parts of the UI, function lists and reference values. Most of these are
' exposed as plain get/set properties. BuildIntellisenseMenu draws on three sources to build the
' completion list: user functions, reference values from txtMacro, and the entries of
' labelListData. It sorts them ordinally and hands them to IntellisenseMenu1. The constructor
' stores the macro identifier after InitializeComponent, and the Ident property reads and writes
' that same field.
Imports FunctionBrowse
Imports System.Xml


Partial Public Class FunctionInputForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Private _macroTempFile As String = ""
    ''' <summary>
    ''' Each path is the core path from GetCoreRAPath joined directly to a file name with no
    ''' separator inserted, so the result is only a valid path if that core path already ends in
    ''' one.
    ''' </summary>
    Private _functionRefFile As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "LORLANIA-Macro.xml"
    Private _unitItemRefFile As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "LORLANIA-MacroUISetting.xml"
    Private _sysRefFile As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "SystemData.xml"
    ''' <summary>
    ''' Stays -1 until UnitNo is assigned.
    ''' </summary>
    Private _unitNo As Integer = -1
    Private _source As String = ""
    Private _saveCheck As Boolean = False

    ' 説明
    ' 　関数選択データ設定
    Private _userFunctionInfo As New List(Of FunctionInfo)
    Private _notUserFunctionInfo As New List(Of FunctionInfo)

    Private _userFlag As Integer = 0
    Private _btnSaveLoadValid As Boolean = True
    Private _btnClearValid As Boolean = True
    Private _btnLabelEditValid As Boolean = True
    Private _refValueAreaValid As Boolean = True
    Private _supportAreaExpand As Boolean = True
    Private _funcAreaValid As Boolean = True
    Private _labelAreaValid As Boolean = True
    Private _userKywordList As New List(Of String)
    Private _notUserKeywordList As New List(Of String)
    Private _valuePanel As New List(Of ValuePanel)

    Private _keyBord As Boolean = False

    ''' <summary>
    ''' Starts as an empty array rather than Nothing.
    ''' </summary>
    Private _refValue() As RefValue = New RefValue() {}
    Private selectRefIndex As Integer = 0

    Private _firstLineNum As Integer = 0
    Private _maxCharNum As Integer = 0
    Private _macroEnabled As Boolean = False

    Private setEnablestate As Boolean = False

    ' 説明
    '   設定機能利用フラグ
    Private istemplateSetting As Boolean = False

    Private DataIdent_scn As String = ""
    Private DataIdent_unt As String = ""
    Private setData_scn As String = ""
    Private setData_unt As String = ""

    ' 説明
    '   編集画面のシーン設定、地区設定共通編集フラグ
    Private isSaveEdit As Boolean = False
    Private tmpEditableState As Boolean = False
    Private st As New RefValueSort

    ''' <summary>
    ''' Rebuilds the whole completion list on each call and replaces the menu's items with it.
    ''' </summary>
    Private Sub BuildIntellisenseMenu()
        Dim ql As New List(Of IntellisenseItem)
        If (Not _userFunctionInfo Is Nothing) Then
            For Each fi As FunctionInfo In _userFunctionInfo
                ' Only functions whose text begins with a letter are offered.
                If Char.IsLetter(fi.Text(0)) Then
                    Dim img As Integer
                    ' Picks the icon by function type: Calculate or StringCalc gives 7, Control or
                    ' Other gives 6, and any other type gives 5.
                    Select Case fi.Type
                        Case MethodType.Calculate, MethodType.StringCalc
                            img = 7
                        Case MethodType.Control, MethodType.Other
                            img = 6
                        Case Else
                            img = 5
                    End Select
                    Dim item As FzIntellisenseItem = New FzIntellisenseItem(fi) With {.ImageIndex = img}
                    ' When an item with the same Text is already in the list, the new item is
                    ' dropped and the existing one's Text becomes its MenuText. For example, a
                    ' second function with the same text leaves only the first item, now shown by
                    ' its menu text.
                    Dim sameTextItem = ql.Find(Function(a) a.Text = item.Text)
                    If sameTextItem Is Nothing Then
                        ql.Add(item)
                    Else
                        sameTextItem.Text = sameTextItem.MenuText
                    End If
                End If
            Next
        End If

        Dim idx As Integer
        ' Reference values are added only while the reference area is enabled and txtMacro has a
        ' RefValue array; entries that compare equal to Nothing are skipped, and each added entry
        ' uses icon 0.
        If _refValueAreaValid AndAlso (Not txtMacro.RefValue Is Nothing) Then
            Dim refValues = txtMacro.RefValue
            For idx = 0 To refValues.Length - 1
                If refValues(idx) <> Nothing Then
                    ql.Add(New IntellisenseItem(refValues(idx), 0))
                End If
            Next
        End If

        If (Not labelListData Is Nothing) Then
            For Each labelEntry In labelListData
                ' Labels use icon 15 and take the Value of each entry.
                ql.Add(New IntellisenseItem(labelEntry.Value, 15))
            Next
        End If

        ' Sorting is ordinal, so uppercase sorts before lowercase, for example "Zeta" comes before
        ' "abs".
        ql.Sort(AddressOf CompareByText)

        IntellisenseMenu1.SetIntellisenseItems(ql)
    End Sub
    ''' <summary>
    ''' Compares items by their ToString text using ordinal, culture-independent ordering.
    ''' </summary>
    Private Function CompareByText(a As IntellisenseItem, b As IntellisenseItem) As Integer
        Return String.CompareOrdinal(a.ToString, b.ToString)
    End Function


    '' 説明
    ' 　コンストラクタ
    '' 関連変数
    ' macroIdent：マクロ識別子を設定します。必須項目です。
    '' 引き継ぎ変数
    ' macroIdent：マクロ識別子を設定します。必須項目です。
    Public Sub New(ByVal ident As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _macroIdent = ident

    End Sub

    #Region "プロパティ"


    '引き継ぎ変数
    Public Property FullUserSource() As String
        Get
            Return _source
        End Get
        Set(ByVal Value As String)
            _source = Value
        End Set
    End Property

    '引き継ぎ変数
    Public Property MacroTempFile() As String
        Get
            Return _macroTempFile
        End Get
        Set(ByVal Value As String)
            _macroTempFile = Value
        End Set
    End Property

    '引き継ぎ変数
    Public Property SysRefFile() As String
        Get
            Return _sysRefFile
        End Get
        Set(ByVal Value As String)
            _sysRefFile = Value
        End Set
    End Property

    '引き継ぎ変数
    Public Property UnitNo() As Integer
        Get
            Return _unitNo
        End Get
        Set(ByVal Value As Integer)
            _unitNo = Value
        End Set
    End Property

    '引き継ぎ変数
    Public Property SaveCheck() As Boolean
        Get
            Return _saveCheck
        End Get
        Set(ByVal Value As Boolean)
            _saveCheck = Value
        End Set
    End Property

    '引き継ぎ変数
    Public Property FirstLineNum() As Integer
        Get
            Return _firstLineNum
        End Get
        Set(value As Integer)
            _firstLineNum = value
        End Set
    End Property

    '引き継ぎ変数
    Public Property FunctionRefFile() As String
        Get
            Return _functionRefFile
        End Get
        Set(ByVal Value As String)
            _functionRefFile = Value
        End Set
    End Property

    '引き継ぎ変数
    Public ReadOnly Property UserFlag() As Integer
        Get
            ' Read-only; _userFlag is changed only inside the form.
            UserFlag = _userFlag
        End Get
    End Property

    '引き継ぎ変数
    Public Property MaxCharNum() As Integer
        Get
            Return _maxCharNum
        End Get
        Set(ByVal Value As Integer)
            _maxCharNum = Value
        End Set
    End Property

    '引き継ぎ変数
    Public Property Ident() As String
        Get
            ' Backed by the same _macroIdent field the constructor sets, so assigning Ident
            ' replaces the constructor's value.
            Return _macroIdent
        End Get
        Set(ByVal Value As String)
            _macroIdent = Value
        End Set
    End Property

    '引き継ぎ変数
    Public Property MacroEnabled() As Boolean
        Get
            Return _macroEnabled
        End Get
        Set(ByVal Value As Boolean)
            _macroEnabled = Value
        End Set
    End Property

    #End Region

End Class
