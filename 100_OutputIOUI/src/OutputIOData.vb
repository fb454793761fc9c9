' Holds one digital output setting, parsed from a comma-separated collection string of the form
' INT,offset,value or DBL,offset,value or STR,offset,size,codepage,value, and rebuilds that string
' after edits. The string-taking constructor calls SetData, which uses SplitData to cut the fields
' and then fills the base-class fields, the one matching config object and the data size. If
' parsing fails for any reason, the fields are copied from an InvalidSetting instance made by
' CreateInvalidOutputData. The Set*Config methods replace the config object and regenerate the
' unsaved string through SetChangedOutputData. That method writes the same field order SetData
' reads, so a generated string parses back to the same values.
Option Explicit On
Option Strict On

Imports OutputDataSupport

''' <summary>
''' 出力処理(デジタル)の設定データクラス
''' </summary>
Public Class OutputIOData
  Inherits OutputData

#Region "定数定義"

  ''' <summary>
  ''' コレクションの制定データ取得用のインデックス(文字列)
  ''' "データタイプ,オフセット,データサイズ,データ"
  ''' </summary>
  Private Enum StringOutputDataIndices
    ''' <summary>データタイプ</summary>
    DataType = 0
    ''' <summary>オフセット</summary>
    Offset = 1
    ''' <summary>サイズ</summary>
    Size = 2
    ''' <summary>コードページ</summary>
    CodePage = 3
    ''' <summary>データ</summary>
    Data = 4
    ''' <summary>要素数</summary>
    Count = 5
  End Enum

  ''' <summary>
  ''' コレクションの制定データ取得用のインデックス(整数)
  ''' "データタイプ,オフセット,データ"
  ''' </summary>
  Private Enum IntegerOutputDataIndices
    ''' <summary>データタイプ</summary>
    DataType = 0
    ''' <summary>オフセット</summary>
    Offset = 1
    ''' <summary>データ</summary>
    Data = 2
    ''' <summary>要素数</summary>
    Count = 3
  End Enum

  ''' <summary>
  ''' コレクションの制定データ取得用のインデックス(実数)
  ''' "データタイプ,オフセット,データ"
  ''' </summary>
  Private Enum DoubleOutputDataIndices
    ''' <summary>データタイプ</summary>
    DataType = 0
    ''' <summary>オフセット</summary>
    Offset = 1
    ''' <summary>データ</summary>
    Data = 2
    ''' <summary>要素数</summary>
    Count = 3
  End Enum
#End Region

#Region "インスタンス変数定義"

  ''' <summary>整数設定</summary>
  Private m_clsIntegerCfg As IntegerConfig = Nothing
  ''' <summary>実数設定</summary>
  Private m_clsDoubleCfg As DoubleConfig = Nothing
  ''' <summary>文字列設定</summary>
  Private m_clsStringCfg As StringConfig = Nothing

#End Region

#Region "プロパティ定義"

  ''' <summary>
  ''' 整数設定情報
  ''' </summary>
  Public ReadOnly Property IntegerCfg() As IntegerConfig
    Get
      ' SetData and the Set*Config methods leave at most one of the three config fields set; only
      ' the full constructor stores whatever combination it is given.
      Return Me.m_clsIntegerCfg
    End Get
  End Property

  ''' <summary>
  ''' 実数設定情報
  ''' </summary>
  Public ReadOnly Property DoubleCfg() As DoubleConfig
    Get
      Return Me.m_clsDoubleCfg
    End Get
  End Property

  ''' <summary>
  ''' 文字列設定情報
  ''' </summary>
  Public ReadOnly Property StringCfg() As StringConfig
    Get
      Return Me.m_clsStringCfg
    End Get
  End Property

#End Region

#Region "コンストラクタ定義"

  ''' <summary>
  ''' コンストラクタ
  ''' </summary>
  Public Sub New()
    ' Offset -1 and NoSetting mark an empty entry; m_intDataSize is not assigned by this
    ' constructor.
    Me.m_intOffset = -1
    Me.m_strOriginalOutputData = String.Empty
    Me.m_strChangedOutputData = String.Empty
    Me.m_enmDataType = DataTypes.NoSetting
    Me.m_strDataValue = String.Empty
    Me.m_strDataValuePreview = String.Empty
    Me.m_clsIntegerCfg = Nothing
    Me.m_clsDoubleCfg = Nothing
    Me.m_clsStringCfg = Nothing
    Me.m_strTitle = String.Empty
  End Sub

  ''' <summary>
  ''' コンストラクタ
  ''' </summary>
  ''' <param name="outputNo">出力No</param>
  ''' <param name="data">データ</param>
  Public Sub New(ByVal outputNo As Integer, ByVal data As String, ByVal title As String)

    '-----------------------------------
    ' データから各種設定をセット 
    '-----------------------------------
    If Me.SetData(outputNo, data) = False Then

      ' 設定値が異常だった場合、無効な設定値をセット
      Dim clsInvalidData As OutputIOData = OutputIOData.CreateInvalidOutputData(outputNo, data, title)

      ' 全てのプロパティに無効な設定データ情報をセット
      Me.m_strOriginalOutputData = data
      ' Only the original string is kept from the failed parse; type, value, preview and configs
      ' come from the InvalidSetting instance, so DataType becomes InvalidSetting, value and
      ' preview become empty and all configs become Nothing, replacing whatever SetData had
      ' assigned to these fields before it failed.
      Me.m_strChangedOutputData = String.Empty
      Me.m_enmDataType = clsInvalidData.DataType
      Me.m_strDataValue = clsInvalidData.DataValue
      Me.m_strDataValuePreview = clsInvalidData.DataValuePreview
      Me.m_clsIntegerCfg = clsInvalidData.IntegerCfg
      Me.m_clsDoubleCfg = clsInvalidData.DoubleCfg
      Me.m_clsStringCfg = clsInvalidData.StringCfg

      ' The temporary instance served only as a source of fallback values.
      clsInvalidData = Nothing

    End If

    ' The title is set on both paths and after the fallback, because the title given to
    ' CreateInvalidOutputData lives only in the discarded instance.
    Me.m_strTitle = title

  End Sub

  ''' <param name="outputNo">出力No</param>
  ''' <param name="data">データ</param>
  ''' <param name="dataType">設定データタイプ</param>
  ''' <param name="dataValue">設定値</param>
  ''' <param name="dataValuePreview">設定値のプレビュー(変数の場合の評価されている値)を設定</param>
  ''' <param name="integerCfg">整数設定データインスタンス</param>
  ''' <param name="doubleCfg">実数設定データインスタンス</param>
  ''' <param name="stringCfg">文字列設定データインスタンス</param>
  Public Sub New(ByVal outputNo As Integer, _
                 ByVal data As String, _
                 ByVal dataType As DataTypes, _
                 ByVal dataValue As String, _
                 ByVal dataValuePreview As String, _
                 ByVal title As String, _
                 ByVal integerCfg As IntegerConfig, _
                 ByVal doubleCfg As DoubleConfig, _
                 ByVal stringCfg As StringConfig _
                 )

    ' Nothing is parsed or checked here: data is kept only as the original string, offset is -1
    ' and the data size is not computed.
    Me.m_intOffset = -1
    Me.m_strOriginalOutputData = data
    Me.m_strChangedOutputData = String.Empty
    Me.m_enmDataType = dataType
    Me.m_strDataValue = dataValue
    Me.m_strDataValuePreview = dataValuePreview
    Me.m_strTitle = title
    Me.m_clsIntegerCfg = integerCfg
    Me.m_clsDoubleCfg = doubleCfg
    Me.m_clsStringCfg = stringCfg

  End Sub

#End Region

#Region "パブリックメソッド定義"

  ''' <summary>
  ''' 整数設定用のデータを作成
  ''' </summary>
  Public Sub SetIntegerConfig()

    ' 設定データの値を一度クリア
    Me.m_clsIntegerCfg = Nothing
    ' Clearing all three first leaves only the new integer config set afterwards.
    Me.m_clsDoubleCfg = Nothing
    ' SetChangedOutputData picks its format from DataType, which none of the Set*Config methods
    ' changes. If DataType is Double or String, the matching config is Nothing there, so the
    ' unsaved string stays as it was. For NoSetting or InvalidSetting, it becomes empty.
    Me.m_clsStringCfg = Nothing

    ' 整数設定データの値をセット
    Me.m_clsIntegerCfg = New IntegerConfig()

    ' 未保存の出力データを作成・セット
    Me.SetChangedOutputData()

  End Sub

  ''' <summary>
  ''' 実数設定用のデータを作成
  ''' </summary>
  Public Sub SetDoubleConfig()

    ' 設定データの値を一度クリア
    Me.m_clsIntegerCfg = Nothing
    Me.m_clsDoubleCfg = Nothing
    ' Same clear-then-create order as SetIntegerConfig; the unsaved string becomes
    ' DBL,offset,value only if DataType is already Double, and m_intDataSize is not recalculated
    ' here.
    Me.m_clsStringCfg = Nothing

    ' 実数設定データの値をセット
    Me.m_clsDoubleCfg = New DoubleConfig()

    ' 未保存の出力データを作成・セット
    Me.SetChangedOutputData()

  End Sub

  ''' <summary>
  ''' 文字列設定用のデータを作成
  ''' </summary>
  ''' <param name="size">サイズ</param>
  ''' <param name="codePage">コードページ</param>
  Public Sub SetStringConfig(ByVal size As Integer, _
                             ByVal codePage As Integer)

    ' 設定データの値を一度クリア
    Me.m_clsIntegerCfg = Nothing
    Me.m_clsDoubleCfg = Nothing
    ' Size is recalculated after the new config exists because CalculateSize reads the string size
    ' from m_clsStringCfg: with DataType String and size 20 the data size becomes 20, while for
    ' DataType Integer it stays at the fixed 4.
    Me.m_clsStringCfg = Nothing

    ' 文字列設定データの値をセット
    Me.m_clsStringCfg = New StringConfig(size, codePage)

    ' 未保存の出力データを作成・セット
    Me.SetChangedOutputData()

    ' サイズ計算
    Me.m_intDataSize = Me.CalculateSize()

  End Sub

#End Region

#Region "共有メソッド定義"

  ''' <summary>
  ''' データを生成し返す
  ''' </summary>
  ''' <returns>生成したデータ</returns>
  Public Shared Function CreateBlankOutputData(Optional ByVal outputNo As Integer = -1) As OutputIOData

    ' A negative number, including the default -1, gives the parameterless NoSetting object; any
    ' other number goes through the parsing constructor with an empty string.
    If 0 > outputNo Then
      Return New OutputIOData()
    End If

    ' The empty string has no comma, so SplitData returns False and the result has DataType
    ' InvalidSetting, not NoSetting.
    Return New OutputIOData(outputNo, "", "")

  End Function

  ''' <summary>
  ''' 無効な設定データとして生成
  ''' </summary>
  ''' <param name="outputNo">出力No</param>
  ''' <param name="data">設定文字列(エラーメッセージとして使用)</param>
  ''' <returns>生成したデータ</returns>
  Public Shared Function CreateInvalidOutputData(ByVal outputNo As Integer, ByVal data As String, ByVal title As String) As OutputIOData

    ' Offset stays -1, value and preview are empty and all configs are Nothing; the data string is
    ' kept as the original output data so the rejected text remains available.
    Return New OutputIOData(outputNo, _
                            data, _
                            DataTypes.InvalidSetting, _
                            String.Empty, _
                            String.Empty, _
                            title, _
                            Nothing, _
                            Nothing, _
                            Nothing)

  End Function

#End Region

#Region "プライベートメソッド定義"

  ''' <summary>
  ''' コレクションの設定文字列から設定データを抽出しプロパティに値をセットする
  ''' </summary>
  ''' <param name="outputNo">出力No</param>
  ''' <param name="data">コレクションの設定文字列</param>
  Private Function SetData(ByVal outputNo As Integer, ByVal data As String) As Boolean

    ' Any exception from splitting, the integer conversions or config creation ends in False,
    ' including a Nothing data string, whose Length read throws inside SplitData; fields assigned
    ' before the failure keep their new values.
    Try

      ' This one-element placeholder is replaced by SplitData with an array sized for the detected
      ' type: 3 for INT and DBL, 5 for STR.
      Dim strData(0) As String

      ' 設定文字列データを複数に分割
      If Me.SplitData(data, strData) = False Then

        Return False

      End If

      ' SplitData succeeds only when the trimmed first field is INT, DBL or STR, so after a
      ' successful split one of these branches runs.
      If strData(0) = "INT" Then
        '-------------------
        ' 整数設定
        '-------------------
        Me.m_enmDataType = DataTypes.Integer
        ' CType from String throws on non-numeric text, which the Catch turns into False; for
        ' INT,16,V1 the offset is 16 and the value is V1.
        Me.m_intOffset = CType(strData(1), Integer)
        Me.m_strDataValue = strData(2)

        ' プレビューデータをセット
        VariableManagerFunction.GetVariableValue(Me.m_strDataValue, Me.m_strDataValuePreview)

        ' 整数格納クラスをインスタンス
        Me.m_clsIntegerCfg = New IntegerConfig()

        Me.m_clsDoubleCfg = Nothing
        Me.m_clsStringCfg = Nothing

      ElseIf strData(0) = "DBL" Then
        '-------------------
        ' 実数設定
        '-------------------
        Me.m_enmDataType = DataTypes.Double
        Me.m_intOffset = CType(strData(1), Integer)
        Me.m_strDataValue = strData(2)

        ' プレビューデータをセット
        VariableManagerFunction.GetVariableValue(Me.m_strDataValue, Me.m_strDataValuePreview)


        ' 実数格納クラスをインスタンス
        Me.m_clsIntegerCfg = Nothing
        Me.m_clsDoubleCfg = New DoubleConfig()
        Me.m_clsStringCfg = Nothing

      ElseIf strData(0) = "STR" Then
        '-------------------
        ' 文字列設定
        '-------------------
        Me.m_enmDataType = DataTypes.String
        Me.m_intOffset = CType(strData(1), Integer)
        ' For STR the value is the fifth field, after size and codepage; in STR,0,20,1200,ab,c the
        ' value is ab,c because SplitData keeps everything after the fourth comma.
        Me.m_strDataValue = strData(4)

        ' プレビューデータをセット
        VariableManagerFunction.GetVariableValue(Me.m_strDataValue, Me.m_strDataValuePreview)


        ' 文字列格納クラスをインスタンス
        Me.m_clsIntegerCfg = Nothing
        Me.m_clsDoubleCfg = Nothing
        ' Integer.Parse throws on empty or non-numeric size or codepage text, which the Catch
        ' turns into False.
        Me.m_clsStringCfg = New StringConfig(Integer.Parse(strData(2)), Integer.Parse(strData(3)))

      Else

        Return False

      End If

      ' 未保存のデータにて返す
      Me.m_strOriginalOutputData = data
      ' An empty changed string marks the freshly parsed setting as having no unsaved edits.
      Me.m_strChangedOutputData = String.Empty

      ' サイズ計算
      Me.m_intDataSize = Me.CalculateSize()

    Catch ex As Exception

      Return False

    End Try

    Return True

  End Function

  ''' <summary>
  ''' 複数の設定データに分ける
  ''' </summary>
  ''' <param name="data">設定文字列</param>
  ''' <param name="outDatas">分解したデータ</param>
  ''' <returns>True:成功 False:失敗</returns>
  Private Function SplitData(ByVal data As String, ByRef outDatas() As String) As Boolean

    ' The loop collects the text between commas. The first field decides how many fields to
    ' expect, and once only the last field is left, the rest of the string is taken whole and
    ' untrimmed, so the value may itself contain commas.
    Dim strWork As String = ""
    Dim intIndex As Integer = 0
    Dim intCount As Integer = 0
    Dim blnFirstComma As Boolean = False
    Dim blnLastComma As Boolean = False

    Dim chrChar As Char
    Dim intPos As Integer

    For intPos = 0 To data.Length - 1

      chrChar = data(intPos)

      If chrChar = "," Then

        ' The field count is fixed at the first comma; an unknown type token stops the scan with
        ' blnFirstComma still False, so the function returns False.
        If intIndex = 0 Then
          If strWork.Trim = "INT" Then
            intCount = 3
          ElseIf strWork.Trim = "DBL" Then
            intCount = 3
          ElseIf strWork.Trim = "STR" Then
            intCount = 5
          Else
            Exit For
          End If

          ' カンマが1回以上は見つかっているのを確認
          blnFirstComma = True

          ' 戻り値を領域確保
          ReDim outDatas(intCount - 1)

        End If
        ' 分割した設定データの領域に格納
        outDatas(intIndex) = strWork.Trim
        strWork = ""
        intIndex += 1

        ' When intIndex reaches the last slot (2 of 3, or 4 of 5), everything after this comma
        ' becomes the last field. For DBL,8,1.5 the second comma gives index 2 and the last field
        ' 1.5, and a trailing comma as in INT,5, gives an empty last field that still succeeds.
        If intIndex >= outDatas.Length - 1 Then

          ' 最後の分割データを設定
          strWork = data.Substring(intPos + 1)
          outDatas(intIndex) = strWork

          ' カンマがラスト分以上は見つかっている
          blnLastComma = True
          Exit For

        End If

      Else

        ' 文字を連結
        strWork += chrChar

      End If

    Next

    ' No comma at all, or an unknown type before the first comma, leaves this False.
    If blnFirstComma = False Then
      ' カンマが見つかっていない場合
      Return False
    End If

    ' Too few commas never reach the last slot; for example STR,0,20 has two commas where four are
    ' needed, so the split fails.
    If blnLastComma = False Then
      ' 分割したデータがデータ数に満たさなかった場合
      Return False
    End If

    Return True


  End Function

  ''' <summary>
  ''' 未保存の出力データにプロパティに現在セットされているデータをセットする
  ''' </summary>
  Protected Overrides Sub SetChangedOutputData()

    ' Fields are written in the order SetData reads them, so the result parses back to the same
    ' type, offset, size, codepage and value; for NoSetting or InvalidSetting no case matches and
    ' the unsaved string becomes empty.
    Dim strCollection As String = ""

    ' 現在の設定より出力設定データを作成
    Select Case Me.DataType
      Case DataTypes.Integer
        '---------------------------------------
        ' 整数タイプの未保存の出力データを作成
        '--------------------------------------
        If Me.IntegerCfg Is Nothing Then
          ' Without the matching config the method exits before the final assignment, leaving the
          ' previous unsaved string unchanged.
          Exit Sub
        End If

        strCollection = String.Format("{0},{1},{2}", _
                                      "INT", _
                                      Me.Offset, _
                                      Me.DataValue _
                                      )

      Case DataTypes.Double
        '---------------------------------------
        ' 実数タイプの未保存の出力データを作成
        '---------------------------------------
        If Me.DoubleCfg Is Nothing Then
          Exit Sub
        End If

        strCollection = String.Format("{0},{1},{2}", _
                                      "DBL", _
                                      Me.Offset, _
                                      Me.DataValue _
                                      )

      Case DataTypes.String
        '----------------------------------------
        ' 文字列タイプの未保存の出力データを作成
        '----------------------------------------
        If Me.StringCfg Is Nothing Then
          Exit Sub
        End If

        ' With offset 0, size 20, codepage 1200 and value ab, this gives STR,0,20,1200,ab.
        strCollection = String.Format("{0},{1},{2},{3},{4}", _
                                      "STR", _
                                      Me.Offset, _
                                      Me.StringCfg.Size, _
                                      Me.StringCfg.CodePage, _
                                      Me.DataValue _
                                      )
    End Select

    Me.m_strChangedOutputData = strCollection

  End Sub

  ''' <summary>
  ''' 指定出力データタイプから該当する領域サイズを取得する
  ''' </summary>
  ''' <returns>領域サイズ</returns>
  Protected Overrides Function CalculateSize() As Integer

    ' Sizes are byte counts: 4 for an integer, 8 for a double, the configured Size for a string,
    ' and 0 for NoSetting, for InvalidSetting or for a string with no config.
    Dim intSize As Integer = 0

    Select Case Me.m_enmDataType

      Case DataTypes.Integer
        '----------------
        ' 整数
        '----------------
        intSize = 4

      Case DataTypes.Double
        '----------------
        ' 実数
        '----------------
        intSize = 8

      Case DataTypes.String
        '----------------
        ' 文字列(Byte単位)
        '----------------
        If Me.m_clsStringCfg IsNot Nothing Then
          intSize = Me.m_clsStringCfg.Size
        End If

    End Select

    Return intSize

  End Function


#End Region

End Class
