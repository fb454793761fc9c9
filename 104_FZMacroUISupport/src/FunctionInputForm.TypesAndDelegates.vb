' Holds the row types and handlers used by the function input form's variable list, its
' editable-state dialog and its macro text box. RefValue wraps one variable entry: a name, a type
' code of 0, 1 or 2, and two identifiers. On each read it resolves a localized type label and the
' variable's current value. RefValueSort orders RefValue rows by one of five columns and flips
' that column's direction each time the column is chosen. The editable-state button turns the
' dialog's result into the shared data strings and flags, and three delegate types declare the
' macro validation and restore callbacks.
Imports FZ_PanDAForm
Imports FZ_FormBase
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Collections.Generic

Imports FZ_CustomCtrl

Partial Public Class FunctionInputForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "内部クラス定義"

    ''' <summary>
    ''' 変数設定リストを表示するためのクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class RefValue
        ''' <summary>
        ''' 変数名
        ''' </summary>
        ''' <remarks></remarks>
        Private _name As String

        ''' <summary>
        ''' 種類：0=RefUnit 1=RefSystem 2=RefGlobal
        ''' </summary>
        ''' <remarks></remarks>
        Private _type As String

        ''' <summary>
        ''' ユニット番号（RefUnit:ユニット番号/RefSystem:システム名/RefGlobal:#MONT#）
        ''' </summary>
        ''' <remarks></remarks>
        Private _ident0 As String

        ''' <summary>
        ''' 変数項目（入力データ名もしくは入力データフレームの識別子）
        ''' </summary>
        ''' <remarks></remarks>
        Private _ident1 As String

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="name">変数名</param>
        ''' <param name="type">種類：0=RefUnit 1=RefSystem 2=RefGlobal</param>
        ''' <param name="ident0">ユニット番号（RefUnit:ユニット番号/RefSystem:システム名/RefGlobal:#MONT#）</param>
        ''' <param name="ident1">変数項目（入力データ名もしくは入力データフレームの識別子）</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal name As String, ByVal type As String, ByVal ident0 As String, ByVal ident1 As String)
            ' The type text is compared numerically with -1, so it must hold a number. A value of
            ' -1 keeps the name as given. Any other type adds a trailing @ unless the name already
            ' ends in one: "abc" becomes "abc@", and "abc@" stays as it is.
            If type = -1 Then
                '#FRM#
                _name = name
            ElseIf name.EndsWith("@") Then
                '直接入力：ユーザーにて末尾に@がある
                _name = name
            Else
                '未指定：内部で末尾に@を保持している
                _name = (name + "@")
            End If

            _type = type
            _ident0 = ident0
            _ident1 = ident1
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return _name
            End Get
        End Property

        Public ReadOnly Property Type() As String
            Get
                Return _type
            End Get
        End Property

        Public ReadOnly Property TypeName() As String
            Get
                ' Each read opens the text resource, looks up the label keyed by the type code and
                ' closes the handle again, so the resource is held only for the duration of one
                ' property access.
                Dim hText As IntPtr = OpenTextData("FZ-MacroUISupport", 0)
                Dim szInstance As String = ""
                Dim szText As String = ""

                '種類（プルダウン）：0=RefUnit 1=RefSystem 2=RefGlobal
                Select Case _type
                    Case "0"
                        szInstance = "RefUnit"

                    Case "1"
                        szInstance = "RefSystem"

                    Case "2"
                        szInstance = "RefGlobal"
                End Select
                szText = GetText(hText, szInstance)

                CloseTextData(hText)
                Return szText
            End Get

        End Property
        Public ReadOnly Property ident0() As String
            Get
                Return _ident0
            End Get
        End Property
        Public ReadOnly Property ident1() As String
            Get
                Return _ident1
            End Get
        End Property
        Public ReadOnly Property Value() As String
            Get
                ' The value is fetched again on every read and is never cached. Code 0 reads unit
                ' data and code 1 reads system data, both using the two identifiers. Code 2 reads
                ' global data by ident0 alone, and any other code skips the fetch. Exceptions are
                ' discarded, so a failed or skipped read returns whatever lngFZ_Data holds,
                ' starting from its initial text.
                Dim lngFZ_Data As String = ""
                Select Case _type
                    Case "0"
                        Try
                            GetUnitData(ident0, ident1, lngFZ_Data)
                        Catch

                        End Try
                    Case "1"
                        Try
                            GetSystemData(ident0, ident1, lngFZ_Data)
                        Catch

                        End Try
                    Case "2"
                        Try
                            GetGlobalData(ident0, lngFZ_Data)
                        Catch

                        End Try
                End Select
                Return lngFZ_Data
            End Get
        End Property

    End Class

    ''' <summary>
    ''' 変数設定リストの１行分の表示テキストを比較するためのクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class RefValueSort
        Implements IComparer(Of RefValue)
        ''' <summary>
        ''' 並び替える列（0～4）
        ''' </summary>
        ''' <remarks></remarks>
        Private column As Integer

        ''' <summary>
        ''' compare direction
        ''' </summary>
        ''' <remarks></remarks>
        Private order(4) As Boolean

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' Every column starts with its flag False, which compares y to x. The first Col
            ' assignment to a column therefore flips the flag to True and sorts that column
            ' ascending.
            column = 0
            Call Array.Clear(order, 0, order.Length)
        End Sub

        ''' <summary>
        ''' 並び替える列（0～4）をセットする
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Col() As Integer
            Get
                Return column
            End Get
            Set(ByVal Value As Integer)
                ' Value must lie within 0 to 4, the bounds of order. Assigning a column toggles
                ' only that column's flag. Choosing column 2 twice gives ascending, then
                ' descending, while the other columns keep their own last direction.
                column = Value
                order(column) = Not order(column)

            End Set
        End Property

        ''' <summary>
        ''' 指定列の比較
        ''' </summary>
        ''' <param name="x"></param>
        ''' <param name="y"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function Compare(ByVal x As RefValue, ByVal y As RefValue) As Integer Implements System.Collections.Generic.IComparer(Of RefValue).Compare
            ' All comparisons ignore case. Column 1 compares the raw type codes, not TypeName.
            ' Column 4 calls Value, which reads live data for both rows on every comparison a sort
            ' makes.
            Select Case column
                Case 0
                    If order(column) Then
                        Return [String].Compare(x.Name, y.Name, True)
                    Else
                        Return [String].Compare(y.Name, x.Name, True)
                    End If

                Case 1
                    If order(column) Then
                        Return [String].Compare(x.Type, y.Type, True)
                    Else
                        Return [String].Compare(y.Type, x.Type, True)
                    End If

                Case 2
                    If order(column) Then
                        Return [String].Compare(x.ident0, y.ident0, True)
                    Else
                        Return [String].Compare(y.ident0, x.ident0, True)
                    End If

                Case 3
                    If order(column) Then
                        Return [String].Compare(x.ident1, y.ident1, True)
                    Else
                        Return [String].Compare(y.ident1, x.ident1, True)
                    End If

                Case 4
                    If order(column) Then
                        Return [String].Compare(x.Value, y.Value, True)
                    Else
                        Return [String].Compare(y.Value, x.Value, True)
                    End If

                Case Else
                    Return 0
            End Select
        End Function
    End Class

#End Region

    Private Sub SetEditableState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetEditableState.Click
        Dim BtnNo As Integer = 0

        ' The dialog receives the unit number and the current editable flag. DataIdent_scn and
        ' DataIdent_unt are set before it opens, whatever result it later returns.
        Dim editableState As SetEditableState = New SetEditableState(Me, _unitNo, tmpEditableState)

        DataIdent_scn = "editabledata:" + _unitNo.ToString
        DataIdent_unt = "editabledata"

        ' OK marks everything editable and Retry limits the setting to load and save; both request
        ' a save. Cancel only clears isSaveEdit and leaves the data strings and tmpEditableState
        ' unchanged. Any other result changes nothing.
        editableState.ShowDialog()
        If editableState.DialogResult = System.Windows.Forms.DialogResult.OK Then
            setData_scn = "allEditable"
            setData_unt = "allEditable"
            tmpEditableState = True
            isSaveEdit = True
        ElseIf editableState.DialogResult = System.Windows.Forms.DialogResult.Retry Then
            setData_scn = "load;save"
            setData_unt = "load;save"
            tmpEditableState = False
            isSaveEdit = True
        ElseIf editableState.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            isSaveEdit = False
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here once
        ' its result has been read.
        editableState.Dispose()

    End Sub


#Region "#### デリゲート定義 ####"

    ''' <summary>
    ''' シーンマクロコードを検証するイベントのデリゲート宣言です。
    ''' </summary>
    ''' <param name="macroCode">検証対象のマクロコードです。</param>
    ''' <param name="result">検証結果を格納するための参照渡しのパラメータです。</param>
    ''' <remarks></remarks>
    Public Delegate Sub SceneMacroCodeValidateEventHandler(ByVal macroCode As String, ByRef result As Boolean, ByVal macEnabled As Boolean)

    ''' <summary>
    ''' ユニットマクロコードを検証するイベントのデリゲート宣言です。
    ''' </summary>
    ''' <param name="macroCode">検証対象のマクロコードです。</param>
    ''' <param name="result">検証結果を格納するための参照渡しのパラメータです。</param>
    ''' <remarks></remarks>
    Public Delegate Sub MacroCodeValidateEventHandler(ByVal macroCode As String, ByRef result As Boolean)

    ''' <summary>
    ''' シーンマクロの復元テンプレートとしてマクロコードを取得するイベントのデリゲート宣言です。
    ''' </summary>
    ''' <remarks></remarks>
    Public Delegate Sub RestoreTemplateSceneMacroEventHandler()


#End Region

#Region "#### インテリセンス的なもの用 ####"

    ''' <summary>
    ''' Every change to the macro text, whether typed or set in code, is passed on to
    ''' txtMacro_Change.
    ''' </summary>
    Private Sub txtMacro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMacro.TextChanged
        txtMacro_Change()
    End Sub

#End Region

End Class
