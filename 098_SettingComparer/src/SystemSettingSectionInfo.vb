''PanDAシステム設定情報
Public Module SystemSettingSectionInfo

    ''セクション情報
    Public Structure SectionInfo
        Dim SectionName As String       ''セクション名
        ''' <summary>
        ''' Key names for the section, in the order GetKeyList returned them.
        ''' </summary>
        Dim Keys As String()            ''キー(パラメーター名称)
    End Structure

    ''セクション情報リスト
    Public Info As New List(Of SectionInfo)

End Module
