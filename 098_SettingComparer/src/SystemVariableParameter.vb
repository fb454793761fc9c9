' Holds one system variable's settings for comparison, either as plain strings given to the first
' constructor or as a live Variable object given to the second. The m_hasVariable flag picks the
' mode in every property. Plain mode stores and returns its fields. Object mode reads from
' m_variable, usually reloading it through ExternalLibAccessor.GetSystemVariable(Name) first, and
' writes through ExternalLibAccessor before reloading. The Change methods open edit dialogs or
' apply given text, report failures through StatusManager, and return False in plain mode. The =
' operator and IsSame compare two records field by field, so a library-backed record can be
' checked against a plain one.
Option Strict On

Imports VariableManager

''' <summary>
''' システム変数パラメータ情報クラス
''' </summary>
''' <remarks></remarks>
Public Class SystemVariableParameter
    ''' <summary>
    ''' Cached library object, used only in object mode. Most getters and every write replace it
    ''' with a fresh GetSystemVariable(Name) result, but Name, SymbolName and IniValString read it
    ''' without reloading.
    ''' </summary>
    Private m_variable As Variable = Nothing       ' 変数オブジェクト

    Private m_name As String                ' 変数名
    Private m_symbolName As String          ' シンボル名
    Private m_type As VariableType                ' タイプ
    Private m_comment As String             ' コメント
    ''' <summary>
    ''' Comma-separated integers, one per dimension: Dimensition counts its parts in plain mode, and
    ''' the ElementString setter parses them with Integer.Parse in object mode.
    ''' </summary>
    Private m_elementString As String
    Private m_initValString As String       ' 初期値
    Private m_valString As String           ' 現在値
    ''' <summary>
    ''' Set once by the constructor that was called and never changed afterwards; it decides whether
    ''' each property and Change method uses the plain fields or the library object.
    ''' </summary>
    Private m_hasVariable As Boolean = False       ' 変数オブジェクトを持っているか

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New( _
        ByVal name As String, _
        ByVal symbolName As String, _
        ByVal type As VariableType, _
        ByVal comment As String, _
        ByVal element As String, _
        ByVal initVal As String, _
        ByVal val As String)

        ' 変数オブジェクトを空に
        Me.m_variable = Nothing

        ' 各データメンバを設定
        Me.m_name = name
        Me.m_symbolName = symbolName
        Me.m_type = type
        Me.m_comment = comment
        Me.m_elementString = element
        Me.m_initValString = initVal
        Me.m_valString = val

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="variable">変数オブジェクト</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal variable As Variable)
        ' 変数オブジェクトがあることを設定
        Me.m_hasVariable = True

        ' 変数オブジェクトを設定
        Me.m_variable = variable

    End Sub

    ''' <summary>
    ''' ＝でのオペレータオーバーロード
    ''' </summary>
    ''' <param name="src"></param>
    ''' <param name="dst"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Operator =(ByVal src As SystemVariableParameter, ByVal dst As SystemVariableParameter) As Boolean

        ' NULLチェック
        If src Is Nothing OrElse dst Is Nothing Then
            ' If either side is Nothing the result is False, so two Nothing operands are also
            ' unequal and <> yields True for them.
            Return False
        End If

        ' 全てのデータが一致している場合
        If src.Type = dst.Type AndAlso _
            src.Name = dst.Name AndAlso _
            src.Comment = dst.Comment AndAlso _
            src.ElementString = dst.ElementString AndAlso _
            src.isSameIniVal(dst) AndAlso _
            src.isSameVal(dst) Then

            ' Reached only when type, name, comment, element string, initial value and value all
            ' match; SymbolName is not part of this test, unlike in IsSame.
            Return True

        End If

        Return False

    End Operator

    ''' <summary>
    ''' ＜＞でのオペレータオーバーロード
    ''' </summary>
    ''' <param name="src"></param>
    ''' <param name="dst"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Operator <>(ByVal src As SystemVariableParameter, ByVal dst As SystemVariableParameter) As Boolean
        ' Defined as the negation of =, so the Nothing rule above carries over.
        Return Not (src = dst)
    End Operator


#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 変数名を取得する
    ''' </summary>
    ''' <value></value>
    ''' <returns>変数名</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Name() As String
        Get
            If m_hasVariable = False Then
                Return m_name
            Else
                ' Read from the cached object without reloading; the other properties use this
                ' name as the key when they call GetSystemVariable.
                Return m_variable.Name
            End If
        End Get
    End Property

    ''' <summary>
    ''' シンボル名を取得する
    ''' </summary>
    ''' <value></value>
    ''' <returns>シンボル名</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SymbolName() As String
        Get
            If m_hasVariable = False Then
                Return m_symbolName
            Else
                Return m_variable.SymbolName
            End If
        End Get
    End Property

    ''' <summary>
    ''' 型
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Type() As VariableType
        Get
            If m_hasVariable = False Then
                Return m_type
            Else
                ' Reloads before reading, so the result is the library's current type rather than
                ' the type cached at construction.
                m_variable = ExternalLibAccessor.GetSystemVariable(Name)
                Return m_variable.Type
            End If
        End Get
        Set(ByVal value As VariableType)
            If m_hasVariable = False Then
                m_type = value
            Else
                ' The current symbol name is passed unchanged and only the type is replaced; the
                ' cache is then reloaded.
                ExternalLibAccessor.SetSystemVariableSymbolType(Name, SymbolName, value)
                m_variable = ExternalLibAccessor.GetSystemVariable(Name)
            End If

        End Set
    End Property

    ''' <summary>
    ''' コメント
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Comment() As String
        Get
            If m_hasVariable = False Then
                Return m_comment
            Else
                m_variable = ExternalLibAccessor.GetSystemVariable(Name)
                Return m_variable.Comment
            End If
        End Get
        Set(ByVal value As String)
            If m_hasVariable = False Then
                m_comment = value
            Else
                ExternalLibAccessor.SetSystemVarComment(Name, value)
                m_variable = ExternalLibAccessor.GetSystemVariable(Name)

            End If
        End Set
    End Property

    ''' <summary>
    ''' エレメント
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ElementString() As String
        Get
            If m_hasVariable = False Then
                Return m_elementString
            Else
                m_variable = ExternalLibAccessor.GetSystemVariable(Name)
                Return m_variable.ElementString
            End If
        End Get
        Set(ByVal value As String)
            If m_hasVariable = False Then
                m_elementString = value
            Else
                ' 配列の場合のみ
                If IsArray() Then
                    ' The text must be comma-separated integers: "3,4" becomes {3, 4}, while a
                    ' part such as "a" or an empty part makes Integer.Parse throw. For a non-array
                    ' variable the value is dropped with no write and no reload.
                    ExternalLibAccessor.SetSystemVariableArrayElements(Name, _
                          Array.ConvertAll(value.Split(","c), Function(str As String) Integer.Parse(str)))

                    m_variable = ExternalLibAccessor.GetSystemVariable(Name)
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' 初期値
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IniValString() As String
        Get
            If m_hasVariable = False Then
                Return m_initValString
            Else
                ' Unlike most getters this one does not reload, so it returns the initial value as
                ' of whichever member last refreshed m_variable.
                Return m_variable.InitialValue
            End If
        End Get
        Set(ByVal value As String)
            If m_hasVariable = False Then
                m_initValString = value
            Else

                ExternalLibAccessor.SetSystemInitVal(Name, value)
                m_variable = ExternalLibAccessor.GetSystemVariable(Name)

            End If
        End Set
    End Property
    ''' <summary>
    ''' 現在値
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ValString() As String
        Get
            If m_hasVariable = False Then
                Return m_valString
            Else

                ' Builds display text from the library's element values: at most ten values joined
                ' by commas, with doubles reformatted and trailing commas removed. The result is
                ' capped at 255 characters, and "..." marks anything left out.
                m_variable = ExternalLibAccessor.GetSystemVariable(Name)

                Dim elements As String()        ' エレメント名のリスト
                Dim isOmitted As Boolean        ' 省略したか
                Dim str As String = ""

                elements = m_variable.ElementStrings
                isOmitted = False

                For i As Integer = 0 To elements.Length - 1
                    Dim valStr As String = m_variable.Value(elements(i))

                    ' 実数型の場合は数値として整形する
                    If m_variable.Type = VariableType.DoubleSave Or m_variable.Type = VariableType.DoubleArraySave Then
                        Dim dblVal As Double = 0
                        ' Text that does not parse as a double is kept as is; parsed text is
                        ' rewritten by Double.ToString in the current culture, so with a "."
                        ' decimal separator "1.50" becomes "1.5".
                        If Double.TryParse(valStr, dblVal) Then
                            valStr = dblVal.ToString()
                        End If
                    End If

                    str &= valStr & ","

                    ' 表示は10個まで
                    If i >= 9 Then
                        ' With twelve elements "1" to "12", the loop stops at index 9 holding
                        ' "1,...,10" minus its last comma and flags the omission, giving
                        ' "1,2,3,4,5,6,7,8,9,10..."; with exactly ten elements nothing is flagged.
                        If i <> elements.Length - 1 Then
                            isOmitted = True
                        End If
                        str = str.Remove(str.Length - 1, 1)
                        Exit For
                    End If
                Next

                ' 末尾のコンマを削除
                If Not isOmitted Then
                    ' Strips every trailing comma, so trailing empty values vanish too: the values
                    ' "1", "", "" build "1,,," and end as "1".
                    Do While str.Length > 0
                        If str(str.Length - 1) <> "," Then
                            Exit Do
                        End If
                        str = str.Remove(str.Length - 1, 1)
                    Loop
                End If

                ' 長すぎる場合は切り詰める
                If str.Length > 255 Then
                    ' 252 characters plus the three-character marker keep the result within 255.
                    str = str.Substring(0, 252)
                    isOmitted = True
                End If

                ' An empty array gives an empty string with no marker.
                If isOmitted And str.Length > 0 Then
                    str &= "..."
                End If

                Return str

            End If
        End Get
        Set(ByVal value As String)
            If m_hasVariable = False Then
                m_valString = value
            Else

                ' 配列の場合のみ
                If IsArray() Then

                    ' データを設定
                    Dim values As String() = value.Split(","c)      ' 値のリスト
                    ' The input is matched to elements by position. Elements without a
                    ' comma-separated part keep their current value.
                    ' Extra parts are ignored.
                    Dim elements As String() = m_variable.ElementStrings    ' エレメント名のリスト

                    ' 設定
                    For i As Integer = 0 To Math.Min(elements.Length, values.Length) - 1
                        ' Writes straight into the cached object rather than through
                        ' ExternalLibAccessor; the reload below then picks up the stored state.
                        m_variable.Value(elements(i)) = values(i)
                    Next

                Else
                    ' A non-array value is stored through the library in one call.
                    ExternalLibAccessor.SetSystemVal(Name, value)
                End If

                ' Reloaded in both branches so that later reads see what was stored.
                m_variable = ExternalLibAccessor.GetSystemVariable(Name)

            End If
        End Set
    End Property

    ''' <summary>
    ''' 次元数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Dimensition() As String
        Get
            ' Plain mode counts the comma-separated parts of ElementString: "3,4" gives "2", and
            ' an empty string still gives "1" because Split returns one empty part.
            If m_hasVariable = False Then

                ' コンマ区切りで、1コマでも文字列があれば次元数は１以上となる
                Dim elements As String() = Me.ElementString.Split(","c)

                ' 文字列数をそのまま次元数とみなす
                Return CStr(elements.Length)
            Else
                m_variable = ExternalLibAccessor.GetSystemVariable(Name)
                ' Returned as text; ChangeIniValue and ChangeValue convert it back with CDbl.
                Return CStr(m_variable.Dimensition)
            End If
        End Get
    End Property


#End Region

#Region "public"

    ''' <summary>
    ''' 配列かどうか
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsArray() As Boolean

        ' In object mode Me.Type reloads the library object, so every call also refreshes
        ' m_variable.
        Select Case Me.Type

            Case VariableManager.VariableType.IntegerArray, _
                VariableManager.VariableType.IntegerArraySave, _
                VariableManager.VariableType.DoubleArray, _
                VariableManager.VariableType.DoubleArraySave, _
                VariableManager.VariableType.StringArray, _
                VariableManager.VariableType.StringArraySave

                ' Only the six array types, with or without Save, count as arrays; every other
                ' type, including DoubleSave, does not.
                Return True

            Case Else
                Return False

        End Select

    End Function

    ''' <summary>
    ''' 型を変更する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ChangeType() As Boolean
        Dim flag As Boolean = False

        ' 変数オブジェクトを持っていない場合
        If Me.m_hasVariable = False Then

            ' 変更は行わない
            Return False

        End If

        ' 型、シンボル名の設定
        Using form As VariableAddForm = New VariableAddForm( _
            ExternalLibAccessor.GetText("RenameTitle"), SymbolName, Type)
            ' The form receives a title from GetText plus the current symbol name and type; Cancel
            ' falls through to the final False.
            If form.ShowDialog = DialogResult.OK Then

                ' シンボル名設定エラーチェック
                flag = ExternalLibAccessor.CheckSystemVariableChangeSymbolType(Name, SymbolName, form.Type)
                ' The check receives the current symbol name together with the type chosen in the
                ' form.
                If flag = False Then

                    StatusManager.ContinueError("MessageWarnningCheckVarName", Nothing)

                    Return False
                End If

                ' 変数情報を設定
                flag = ExternalLibAccessor.SetSystemVariableSymbolType(Name, SymbolName, form.Type)
                ' Reloaded before the result is tested, so the cache matches the library even when
                ' the write failed.
                m_variable = ExternalLibAccessor.GetSystemVariable(Name)

                If flag = False Then

                    StatusManager.ContinueError("MessageErrorChangeError", Nothing)

                    Return False

                End If

                Return True

            End If

            ' The dialog was cancelled, so nothing was written.
            Return False

        End Using

    End Function

    ''' <summary>
    ''' 初期値を変更する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ChangeIniValue() As Boolean
        Dim flag As Boolean = False

        ' 変数オブジェクトを持っていない場合
        If Me.m_hasVariable = False Then

            ' 変更は行わない
            Return False

        End If

        ' 複数次元の配列の場合
        Dim form As IInitialValueSetForm

        ' Arrays of up to two dimensions get the 2-D form, which takes the integer element sizes.
        ' Deeper arrays get the generic form, which takes the element names, and a scalar gets the
        ' single-value form.
        If IsArray() Then

            ' 二次元設定フォームを使用
            If CDbl(Me.Dimensition) <= 2 Then
                form = New Array2DInitialValueSetForm(m_variable.Type, m_variable.Elements, m_variable.InitialValue)

            Else

                ' 汎用配列設定フォームを使用
                form = New ArrayInitialValueSetForm(m_variable.Type, m_variable.ElementStrings, m_variable.InitialValue)

            End If

        Else

            ' 単一変数設定フォームを使用
            form = New InitialValueSetForm(m_variable.Type, m_variable.InitialValue)

        End If

        ' The form is held through an interface, so disposal goes through TryCast; if the form is
        ' not IDisposable, Using receives Nothing and disposes nothing.
        Using formDisposer As IDisposable = TryCast(form, IDisposable)
            ' シンボル名、データ型、初期値の設定
            If form.ShowDialog = DialogResult.OK Then

                ' 初期値設定エラーチェック
                flag = ExternalLibAccessor.CheckSystemVariableInitValue(form.InitialValue)
                ' Validation sees only the value text, not the variable name.
                If flag = False Then

                    StatusManager.ContinueError("MessageWarnningCheckVarComment", Nothing)

                    Return False
                End If

                ' 変数情報を設定
                flag = ExternalLibAccessor.SetSystemInitVal(Name, form.InitialValue)
                m_variable = ExternalLibAccessor.GetSystemVariable(Name)

                If flag = False Then

                    StatusManager.ContinueError("MessageErrorChangeError", Nothing)

                    Return False

                End If

                Return True

            Else
                Return False

            End If
        End Using

    End Function

    ''' <summary>
    ''' 値を変更する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ChangeValue() As Boolean
        Dim flag As Boolean = False


        ' 変数オブジェクトを持っていない場合
        If Me.m_hasVariable = False Then

            ' 変更は行わない
            Return False

        End If

        ' 単一変数設定フォームを使用
        Dim valueForm As IValueSetForm

        If IsArray() Then

            ' 二次元設定フォームを使用
            If CDbl(Me.Dimensition) <= 2 Then
                ' Value forms receive the live cached object itself.
                valueForm = New Array2DValueSetForm(m_variable)

            Else

                ' 汎用配列設定フォームを使用
                valueForm = New ArrayValueSetForm(m_variable)

            End If

        Else
            valueForm = New ValueSetForm(m_variable)
        End If

        Using formDisposer As IDisposable = TryCast(valueForm, IDisposable)
            ' シンボル名、データ型、初期値の設定
            If valueForm.ShowDialog = DialogResult.OK Then

                ' 変数情報を設定
                m_variable = ExternalLibAccessor.GetSystemVariable(Name)
                ' This method stores nothing itself; after OK it only reloads the cache and
                ' reports True.
                Return True

            Else
                Return False

            End If
        End Using

    End Function

    ''' <summary>
    ''' 初期値を変更する（直設定）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ChangeIniValue(ByVal setValue As String) As Boolean
        ' Runs the same check and write as the dialog version, without a dialog, for callers that
        ' already hold the new text.
        Dim flag As Boolean = False

        ' 変数オブジェクトを持っていない場合
        If Me.m_hasVariable = False Then

            ' 変更は行わない
            Return False

        End If

        ' 初期値設定エラーチェック
        flag = ExternalLibAccessor.CheckSystemVariableInitValue(setValue)
        If flag = False Then

            StatusManager.ContinueError("MessageWarnningCheckVarComment", Nothing)

            Return False
        End If

        ' 変数情報を設定
        flag = ExternalLibAccessor.SetSystemInitVal(Name, setValue)
        m_variable = ExternalLibAccessor.GetSystemVariable(Name)

        If flag = False Then

            StatusManager.ContinueError("MessageErrorChangeError", Nothing)

            Return False

        End If

        Return True

    End Function

    ''' <summary>
    ''' 値を変更する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ChangeValue(ByVal setValue As String) As Boolean
        Dim flag As Boolean

        ' 変数オブジェクトを持っていない場合
        If Me.m_hasVariable = False Then

            ' 変更は行わない
            Return False

        End If

        ' 配列の場合のみ
        If IsArray() Then

            ' データを設定
            Dim values As String() = setValue.Split(","c)      ' 値のリスト
            ' setValue must hold at least as many comma-separated parts as the array has elements,
            ' and extra parts are ignored. On this path flag becomes True without any result from
            ' the library.
            Dim elements As String() = m_variable.ElementStrings    ' エレメント名のリスト

            ' 値の設定
            For i As Integer = 0 To elements.Length - 1
                ' Writes into the cached object directly, and the reload below then refreshes it.
                m_variable.Value(elements(i)) = values(i)
            Next

            flag = True

        Else

            ' 変数の設定
            flag = ExternalLibAccessor.SetSystemVal(Name, setValue)

        End If

        ' 変数情報を設定
        m_variable = ExternalLibAccessor.GetSystemVariable(Name)

        If flag = False Then

            StatusManager.ContinueError("MessageErrorChangeError", Nothing)

            Return False

        End If

        Return True

    End Function


    ''' <summary>
    ''' 変数オブジェクトのエレメント情報を変更する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ChangeElement() As Boolean

        ' 変数オブジェクトを持っていない場合
        If Me.m_hasVariable = False Then

            ' 変更は行わない
            Return False

        End If

        ' 配列でない場合
        If Me.IsArray() = False Then

            ' 変更は行われたとする
            Return True

        End If

        ' エレメント情報を取得する
        Dim elements As Integer() = m_variable.Elements
        ' A non-array variable has already returned True without a dialog. The dialog starts from
        ' the per-dimension sizes in the cache, which IsArray has just reloaded.
        Using setForm As New ArrayDefineForm(Name, elements)

            If setForm.ShowDialog() = DialogResult.OK Then
                Dim flag As Boolean = ExternalLibAccessor.SetSystemVariableArrayElements(Name, setForm.Elements)
                m_variable = ExternalLibAccessor.GetSystemVariable(Name)

                If flag = False Then

                    StatusManager.ContinueError("MessageErrorChangeError", Nothing)

                    Return flag
                End If

                Return flag

            End If
        End Using

        ' Reached only when the dialog is cancelled.
        Return False

    End Function

    ''' <summary>
    ''' コメントを変更する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ChangeComment() As Boolean
        Dim flag As Boolean = False


        ' 変数オブジェクトを持っていない場合
        If Me.m_hasVariable = False Then

            ' 変更は行わない
            Return flag

        End If

        ' 単一変数設定フォームを使用
        Using strform As StringSetForm = New StringSetForm( _
         ExternalLibAccessor.GetText("VarComment"), ExternalLibAccessor.GetText("VarComment"), ExternalLibAccessor.GetText("VariableCommentDescription"), Me.Comment)

            ' 文字列数をセット
            strform.MaxLength = 200

            ' チェックイベントの設定
            AddHandler strform.TextValidating, AddressOf CheckChangeComment

            ' CheckChangeComment runs on each TextValidating event while the dialog is open and
            ' can reject an edit; MaxLength limits input to 200 characters.
            If strform.ShowDialog() = DialogResult.OK Then

                ' コメントセット
                flag = ExternalLibAccessor.SetSystemVarComment(Name, strform.TextString)
                m_variable = ExternalLibAccessor.GetSystemVariable(Name)

                ' A failed write is reported, and flag, now False, is returned after the handler
                ' is removed.
                If flag = False Then
                    StatusManager.ContinueError("MessageErrorChangeError", Nothing)
                End If

            End If

            ' チェックイベントの削除
            RemoveHandler strform.TextValidating, AddressOf CheckChangeComment

        End Using

        ' False unless the dialog was confirmed and the comment was set.
        Return flag

    End Function

    ''' <summary>
    ''' コメントを変更する（直設定）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ChangeComment(ByVal setVal As String) As Boolean
        ' Sets the text directly, without the dialog and without the CheckSystemVariableComment
        ' test that the dialog applies through its handler.
        Dim flag As Boolean = False

        ' 変数オブジェクトを持っていない場合
        If Me.m_hasVariable = False Then

            ' 変更は行わない
            Return flag

        End If

        ' コメント設定
        flag = ExternalLibAccessor.SetSystemVarComment(Name, setVal)
        m_variable = ExternalLibAccessor.GetSystemVariable(Name)

        If flag = False Then

            StatusManager.ContinueError("MessageErrorChangeError", Nothing)

            Return False

        End If

        Return True

    End Function

    ''' <summary>
    ''' コメントの有効性チェック
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CheckChangeComment(ByVal sender As Object, ByVal e As ValueChangeEventArgs)
        ' 入力チェック
        If ExternalLibAccessor.CheckSystemVariableComment(e.NewValue) = False Then
            ' The warning is raised once for each rejected value.
            StatusManager.ContinueError("MessageWarnningCheckVarComment", Nothing)
            ' 不正な値の場合は変更をキャンセルする
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' シンボル名が一致するか調べる
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsSame(ByVal target As SystemVariableParameter, _
                           ByRef isSameName As Boolean, _
                           ByRef isSameType As Boolean, _
                           ByRef isSameElement As Boolean, _
                           ByRef isSameIniVal As Boolean, _
                           ByRef isSameVal As Boolean, _
                           ByRef isSameComment As Boolean) As Boolean

        ' 初期化
        isSameName = True
        ' All six outputs start True, so values the caller passed in never leak through; each test
        ' below can only clear its own flag.
        isSameType = True
        isSameElement = True
        isSameIniVal = True
        isSameVal = True
        isSameComment = True

        ' 名前
        If Me.SymbolName <> target.SymbolName Then isSameName = False

        ' 型
        If Me.Type <> target.Type Then isSameType = False

        ' エレメント
        If Me.ElementString <> target.ElementString Then isSameElement = False

        ' 初期値
        If Me.isSameIniVal(target) = False Then isSameIniVal = False

        ' 現在値
        If Me.isSameVal(target) = False Then isSameVal = False

        ' コメント
        If Me.Comment <> target.Comment Then isSameComment = False

        ' 全てが一致している場合
        If isSameName And isSameType And isSameElement And _
            isSameIniVal And isSameVal And isSameComment Then
            ' True only when all six flags stayed True; either way the flags tell the caller which
            ' fields differed. Here the name flag compares SymbolName, not Name.
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' 初期値が一致するか調べる
    ''' </summary>
    ''' <param name="target">一致するかを調べる対象のデータ</param>
    ''' <returns>True：一致している　False：一致していない</returns>
    ''' <remarks></remarks>
    Private Function isSameIniVal(ByVal target As SystemVariableParameter) As Boolean

        ' Exact string comparison; in object mode both texts come from the cache without a reload.
        If Me.IniValString <> target.IniValString Then Return False

        Return True

    End Function

    ''' <summary>
    ''' 現在値が一致するか調べる
    ''' </summary>
    ''' <param name="target">一致するかを調べる対象のデータ</param>
    ''' <returns>True：一致している　False：一致していない</returns>
    ''' <remarks></remarks>
    Private Function isSameVal(ByVal target As SystemVariableParameter) As Boolean

        ' A record built from plain values compares its own value text; the library is read only
        ' in variable-object mode.
        If m_hasVariable = False Then Return Me.ValString = target.ValString

        ' データを設定
        Dim tvalues As String() = target.ValString.Split(","c)      ' 値のリスト
        ' The target is the file's record, whose ValString lists every element value. This side
        ' uses raw element values.
        Dim elements As String() = Nothing    ' エレメント名のリスト

        m_variable = ExternalLibAccessor.GetSystemVariable(Name)
        ' Element counts must match first: three elements against target text "1,2" return False,
        ' and an empty target text counts as one empty part.
        elements = m_variable.ElementStrings

        ' サイズが一致しない場合
        If elements.Length <> tvalues.Length Then Return False

        ' 値を比較
        For i As Integer = 0 To elements.Length - 1

            ' Raw element text is compared exactly, so "1.50" and "1.5" differ even for double
            ' types.
            If m_variable.Value(elements(i)) <> tvalues(i) Then
                Return False
            End If

        Next

        Return True

    End Function

#End Region

End Class
