''PanDAシステム設定パラメータ管理クラス
Public Class SystemSettingParameter

    ''パラメーター情報
    Public Structure ParamInfo
        Dim Name As String          ''パラメーター名称
        Dim ValString As String     ''値
        Dim IsExists As Boolean     ''存在するかどうか
    End Structure

    Public Section As String                ''セクション名
    ''' <summary>
    ''' Drives the grid layout: only expanded sections contribute parameter rows.
    ''' </summary>
    Public IsExpand As Boolean              ''構造体を展開中かどうか
    Public Param As List(Of ParamInfo)      ''パラメータ情報

    ''コンストラクタ
    Public Sub New(ByVal section As String)
        Me.Section = section
        Me.IsExpand = False
        Me.Param = New List(Of ParamInfo)
    End Sub

    ''パラメーター追加
    ''
    ''[引数]
    ''name : パラメーター名称 
    ''val  : 値 
    ''
    Public Sub AddParameter(ByVal name As String, ByVal val As String, ByVal isExists As Boolean)
        Dim newParam As ParamInfo = Nothing
        newParam.Name = name
        newParam.ValString = val
        newParam.IsExists = isExists
        Param.Add(newParam)
    End Sub

    ''オペレータ 「=」オーバーロード
    Public Shared Operator =(ByVal src As SystemSettingParameter, ByVal dst As SystemSettingParameter) As Boolean

        ' Nothing on either side counts as unequal, so even two Nothing values compare False and
        ' <> gives True.
        If src Is Nothing OrElse dst Is Nothing Then
            Return False
        End If

        ' Compares by position: the same section name, the same count, then each name and value in
        ' the same order. IsExists is not compared.
        If (src.Section) <> (dst.Section) OrElse _
           (src.Param.Count <> dst.Param.Count) Then
            Return False
        End If

        For i As Integer = 0 To src.Param.Count - 1
            Dim srcParam As ParamInfo = (src.Param.Item(i))

            If (srcParam.Name) <> (dst.Param.Item(i).Name) Or _
               (src.Param.Item(i).ValString) <> (dst.Param.Item(i).ValString) Then
                Return False
            End If
        Next

        Return True
    End Operator

    ''オペレータ 「<>」オーバーロード
    Public Shared Operator <>(ByVal src As SystemSettingParameter, ByVal dst As SystemSettingParameter) As Boolean
        Return Not (src = dst)
    End Operator

End Class
