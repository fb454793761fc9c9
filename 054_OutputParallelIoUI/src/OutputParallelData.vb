''' <summary>
''' Holds one parallel-output setting parsed from a text record, which is either an integer entry
''' ("INT,value") or a judge entry ("JDG,polarity" followed by 16 line-separated "name,output,delay"
''' items). The text constructor calls SetData, which uses SplitData to cut the record into fields
''' and then fills the type, value, preview, title and exactly one of the two config objects. If
''' parsing fails, the constructor copies its fields from an Invalid instance made by
''' CreateInvalidOutputData. SetIntegerConfig and SetJudgeConfig swap the config and rebuild the
''' changed text through SetChangedOutputData. The Win32 class sends scroll-info calls to coredll or
''' user32, depending on the platform flag that Initialize sets.
''' </summary>
Public Class OutputParallelData
    Inherits OutputDataSupport.OutputData

    ''' <summary>
    ''' Field positions for an INT record after splitting: 0 is the type tag and 1 is the value, so
    ''' Count is 2.
    ''' </summary>
    Private Enum IntegerOutputDataIndices
        DataType = 0
        Data
        Count
    End Enum

    ''' <summary>
    ''' ジャッジデータのインデックス
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum JudgeOutputDataIndices
        ''' <summary>
        ''' Field positions for a JDG record: 0 is the tag, 1 is the polarity line, and JudgeData0
        ''' to JudgeData15 occupy 2 to 17, so Count is 18 and SplitData allocates 18 slots.
        ''' </summary>
        DataType = 0
        PolarityReversal
        JudgeData0
        JudgeData1
        JudgeData2
        JudgeData3
        JudgeData4
        JudgeData5
        JudgeData6
        JudgeData7
        JudgeData8
        JudgeData9
        JudgeData10
        JudgeData11
        JudgeData12
        JudgeData13
        JudgeData14
        JudgeData15
        Count
    End Enum

    '------------------------------------------------------------------------------------------
    ' メンバー変数
    '------------------------------------------------------------------------------------------
    Private m_clsIntegerCfg As IntegerConfig
    Private m_clsJudgeCfg As JudgeConfig

    '------------------------------------------------------------------------------------------
    ' プロパティ
    '------------------------------------------------------------------------------------------
    ''' <summary>
    ''' 整数設定を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property IntegerCfg() As IntegerConfig
        Get
            Return m_clsIntegerCfg
        End Get
    End Property

    ''' <summary>
    ''' ジャッジ設定を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property JudgeCfg() As JudgeConfig
        Get
            Return m_clsJudgeCfg
        End Get
    End Property

    '------------------------------------------------------------------------------------------
    ' メソッド
    '------------------------------------------------------------------------------------------
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' Leaves the type as None and both configs as Nothing; CreateBlankOutputData uses this for
        ' negative output numbers.
        m_intOffset = -1
        m_strOriginalOutputData = String.Empty
        m_strChangedOutputData = String.Empty
        m_enmDataType = DataTypes.None
        m_strDataValue = String.Empty
        m_strDataValuePreview = String.Empty
        m_clsIntegerCfg = Nothing
        m_clsJudgeCfg = Nothing
        m_strTitle = String.Empty
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="outputNo">出力番号</param>
    ''' <param name="data">データ</param>
    ''' <param name="title">タイトル</param>
    ''' <param name="wrong">不正設定</param>
    ''' <remarks>
    ''' コンストラクタ
    ''' </remarks>
    Public Sub New(ByVal outputNo As Integer, ByVal data As String, ByVal title As String, Optional ByVal wrong As String = "0")
        ' データのセット
        If Not SetData(outputNo, data, title, wrong) Then
            ' 不正なデータの場合
            Dim newClass As OutputParallelData = CreateInvalidOutputData(outputNo, data, title)
            ' The fallback keeps the raw input text as the original data even though it could not
            ' be parsed.
            m_strOriginalOutputData = data
            m_strChangedOutputData = String.Empty

            ' 新しいクラスの生成に成功した場合
            m_enmDataType = newClass.DataType
            m_strDataValue = newClass.DataValue
            m_strDataValuePreview = newClass.DataValuePreview
            m_strTitle = title
            m_clsIntegerCfg = newClass.IntegerCfg
            m_clsJudgeCfg = newClass.JudgeCfg
            newClass = Nothing
        End If
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="outputNo">出力番号</param>
    ''' <param name="data">データ</param>
    ''' <param name="dataType">データの種類</param>
    ''' <param name="dataValue">データ値</param>
    ''' <param name="dataValuePreview">データ値のプレビュー</param>
    ''' <param name="title">タイトル</param>
    ''' <param name="integerCfg">整数設定</param>
    ''' <param name="judgeCfg">ジャッジ設定</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal outputNo As Integer, ByVal data As String, ByVal dataType As DataTypes, ByVal dataValue As String, ByVal dataValuePreview As String, ByVal title As String, ByVal integerCfg As IntegerConfig, ByVal judgeCfg As JudgeConfig)
        ' Stores the given values without any parsing, so the caller must pass a type and configs
        ' that agree with each other.
        m_intOffset = -1

        m_strOriginalOutputData = data
        m_strChangedOutputData = String.Empty
        m_enmDataType = dataType
        m_strDataValue = dataValue
        m_strDataValuePreview = dataValuePreview
        m_strTitle = title

        m_clsIntegerCfg = integerCfg
        m_clsJudgeCfg = judgeCfg
    End Sub

    ''' <summary>
    ''' 整数設定追加
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetIntegerConfig()
        ' Clearing both configs before creating one keeps the rule that at most one config is set;
        ' the rebuilt text still follows the current DataType.
        m_clsIntegerCfg = Nothing
        m_clsJudgeCfg = Nothing
        m_clsIntegerCfg = New IntegerConfig
        SetChangedOutputData()
    End Sub

    ''' <summary>
    ''' ジャッジ設定追加
    ''' </summary>
    ''' <param name="polarityReversal">極性反転</param>
    ''' <remarks></remarks>
    Public Sub SetJudgeConfig(ByVal polarityReversal As Integer)
        ' If DataType is not Judge, SetChangedOutputData will not produce JDG text from this
        ' config.
        m_clsIntegerCfg = Nothing
        m_clsJudgeCfg = Nothing
        m_clsJudgeCfg = New JudgeConfig(polarityReversal)
        SetChangedOutputData()
    End Sub

    ''' <summary>
    ''' A negative number gives a None-type instance; any other number passes empty data, which
    ''' SplitData rejects because the tag is empty, so the result has the Invalid type.
    ''' </summary>
    Public Shared Function CreateBlankOutputData(Optional ByVal outputNo As Integer = -1) As OutputParallelData
        If 0 > outputNo Then
            Return New OutputParallelData()
        End If
        Return New OutputParallelData(outputNo, "", "", "0")
    End Function

    ''' <summary>
    ''' The invalid instance has empty value and preview and no config, so CalculateSize returns 0
    ''' for it.
    ''' </summary>
    Public Shared Function CreateInvalidOutputData(ByVal outputNo As Integer, ByVal data As String, ByVal title As String) As OutputParallelData
        Return New OutputParallelData(outputNo, data, DataTypes.Invalid, String.Empty, String.Empty, title, Nothing, Nothing)
    End Function

    Private Function SetData(ByVal outputNo As Integer, ByVal data As String, ByVal title As String, ByVal wrong As String) As Boolean
        Try
            ' This placeholder array is replaced, because SplitData resizes it ByRef to the field
            ' count of the record type.
            Dim splitDatas(0) As String
            m_strTitle = String.Empty
            ' A wrong flag of "1" rejects the record before any parsing, and only the title is
            ' kept.
            If "1" = wrong Then
                m_strTitle = title
                Return False
            End If

            '' データを分割する
            If Not SplitData(data, splitDatas) Then
                m_strTitle = title
                Return False
            End If
            ' The tag in field 0 has already been checked by SplitData, so only "INT" or "JDG" can
            ' reach here.
            If splitDatas(IntegerOutputDataIndices.DataType) = "INT" Then
                ' 整数
                m_enmDataType = DataTypes.Integer
                m_strDataValue = splitDatas(IntegerOutputDataIndices.Data)

                ' 整数の場合、プレビューを作成する
                OutputDataSupport.VariableManagerFunction.GetVariableValue(m_strDataValue, m_strDataValuePreview)

                ' 整数設定のインスタンス作成
                m_clsIntegerCfg = New IntegerConfig()
                ' ジャッジ設定
                m_clsJudgeCfg = Nothing
                ' グリッドのタイトル
                m_strTitle = title

            ElseIf splitDatas(IntegerOutputDataIndices.DataType) = "JDG" Then
                ' ジャッジ
                m_enmDataType = DataTypes.Judge

                ' 極性反転は"0"か"1"のみ有効とする
                If (splitDatas(JudgeOutputDataIndices.PolarityReversal) <> "0") AndAlso (splitDatas(JudgeOutputDataIndices.PolarityReversal) <> "1") Then
                    Return False
                End If

                ' Every one of the 16 slots is filled, and empty slots become ",0,0" in the full
                ' data and "" in the preview.
                Dim cnt As Integer = 0
                Dim judgeDataFull(15) As String
                Dim judgeDataPreview(15) As String
                For OutIdx As Integer = JudgeOutputDataIndices.JudgeData0 To JudgeOutputDataIndices.JudgeData15
                    Dim judgeData As String = splitDatas(OutIdx)
                    Dim name As String = ""
                    Dim variableName As String = ""
                    Dim output As String = "0"
                    Dim delay As String = "0"
                    If Not String.IsNullOrEmpty(judgeData) Then
                        ' The last two comma parts are the output and the delay, and everything
                        ' before them is the variable name; for example "a,b,1,50" gives the name
                        ' "a,b", output "1" and delay "50".
                        Dim sData() As String = judgeData.Split(","c)
                        If 2 < sData.Length Then
                            variableName = String.Join(",", sData, 0, sData.Length - 2)
                            output = sData(sData.Length - 2)
                            delay = sData(sData.Length - 1)
                        Else
                            ' An item with fewer than three comma parts fails the whole record.
                            Return False
                        End If
                    End If

                    ' フルデータ(変数名,ON/OFF,ディレイ時間)
                    judgeDataFull(cnt) = String.Format("{0},{1},{2}", variableName, output, delay)
                    ' プレビューデータ(変数名)
                    judgeDataPreview(cnt) = String.Format("{0}", variableName)
                    cnt += 1
                Next
                ' The value is stored as 16 CRLF-separated lines, which SetChangedOutputData later
                ' writes back after the polarity line.
                m_strDataValue = String.Join(vbCrLf, judgeDataFull)
                m_strDataValuePreview = String.Join(",", judgeDataPreview)

                ' 整数設定
                m_clsIntegerCfg = Nothing
                ' ジャッジ設定のインスタンス作成
                m_clsJudgeCfg = New JudgeConfig(CInt(splitDatas(JudgeOutputDataIndices.PolarityReversal)))
                ' グリッドのタイトル
                m_strTitle = title

            Else
                ' 不正なタイプの場合
                Return False
            End If

            ' These are assigned only on success; the changed data starts empty until a Set*Config
            ' call rebuilds it.
            m_intOffset = -1
            m_strOriginalOutputData = data
            m_strChangedOutputData = String.Empty
            m_intDataSize = CalculateSize()
        Catch ex As Exception
            ' Any exception, such as a record with too few fields, is reported as a parse failure,
            ' which sends the constructor to its Invalid fallback.
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' データの分割
    ''' </summary>
    ''' <param name="data">データ</param>
    ''' <param name="outDatas"></param>
    ''' <returns>True:成功  False:失敗</returns>
    ''' <remarks>データを分割する</remarks>
    Private Function SplitData(ByVal data As String, ByRef outDatas() As String) As Boolean
        Dim temp As String = ""
        Dim num As Integer = 0
        Dim txtCnt As Integer = 0

        Dim typeStr As String
        ' Trailing whitespace is removed first, so the last field never ends with blanks or a
        ' final line break.
        Dim dataTrimmed As String = data.TrimEnd()

        '最初のコンマまでを種類とする(INT、JDG)
        typeStr = dataTrimmed.Split(","c)(0)

        Select Case typeStr
            Case ("INT")
                txtCnt = IntegerOutputDataIndices.Count
            Case ("JDG")
                txtCnt = JudgeOutputDataIndices.Count
            Case Else
                ' それ以外はエラー
                Return False
        End Select

        ' Every slot starts empty, so missing trailing lines read as "" and not Nothing.
        ReDim outDatas(txtCnt - 1)
        For inx As Integer = 0 To txtCnt - 1
            outDatas(inx) = ""
        Next inx

        outDatas(num) = typeStr
        num += 1

        ' Starts just past the comma that follows the tag, so "JDG,1" followed by a line break
        ' gives "1" as field 1.
        For txtNo As Integer = typeStr.Length + 1 To (dataTrimmed.Length - 1)
            Dim text As Char = dataTrimmed(txtNo)
            ' Fields after the tag are separated by line feeds; Trim also removes the CR of a CRLF
            ' pair.
            If text = Microsoft.VisualBasic.vbLf Then
                outDatas(num) = temp.Trim()
                temp = ""
                num += 1

                ' Text after the last expected field is ignored.
                If txtCnt <= num Then
                    Exit For
                Else
                    Continue For
                End If
            End If
            temp &= text
        Next

        ' The text after the last line feed becomes the final field, as in "INT,123", which gives
        ' field 1 = "123".
        If txtCnt > num Then
            outDatas(num) = temp
        End If

        Return True
    End Function


    ''' <summary>
    ''' 変更後出力データ設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetChangedOutputData()
        ' 設定後の出力データおよび変更後データを設定
        Dim newData As String = ""
        ' Rebuilds the record in the same layout that SetData parses; a missing matching config
        ' leaves the changed data as it was.
        Select Case DataType
            Case DataTypes.Integer
                If IntegerCfg Is Nothing Then Exit Sub
                newData = String.Format("{0},{1}", "INT", Me.DataValue)
            Case DataTypes.Judge
                If JudgeCfg Is Nothing Then Exit Sub
                ' Argument {3} places CRLF between the polarity and the 16 judge lines, giving
                ' "JDG,1", a line break, then the lines.
                newData = String.Format("{0},{1}{3}{2}", "JDG", JudgeCfg.PolarityReversal, Me.DataValue, vbCrLf)
        End Select
        m_strChangedOutputData = newData
    End Sub

    ''' <summary>
    ''' 出力データサイズ計算
    ''' </summary>
    ''' <remarks>出力データのサイズを返す</remarks>
    Protected Overrides Function CalculateSize() As Integer
        Dim size As Integer = 0

        ' Both valid types count as 4; None and Invalid count as 0.
        Select Case m_enmDataType
            Case DataTypes.Integer
                size = 4
            Case DataTypes.Judge
                size = 4
        End Select
        Return size
    End Function
End Class

    ''' <summary>
    ''' Wraps the scroll-info API for both desktop Windows and Windows CE; Initialize must run
    ''' before the dispatch methods, or the user32 imports are used.
    ''' </summary>
    Public Class Win32

        ''' <summary>
        ''' These are the standard SB_ bar selectors: horizontal bar, vertical bar, scroll-bar
        ''' control, or both bars.
        ''' </summary>
        Public Enum SBOrientation
            SB_HORZ = &H0
            SB_VERT = &H1
            SB_CTL = &H2
            SB_BOTH = &H3
        End Enum

        ''' <summary>
        ''' The fields follow the Win32 SCROLLINFO layout in order; callers set cbSize to the
        ''' structure size and fMask to the fields they want.
        ''' </summary>
        Public Structure SCROLLINFO
            Public cbSize As Int32
            Public fMask As Int32
            Public nMin As Integer
            Public nMax As Integer
            Public nPage As Int32
            Public nPos As Integer
            Public nTrackPos As Integer
        End Structure

        ''' <summary>
        ''' The desktop import from user32, passed the bar as a 4-byte integer and the structure by
        ''' reference.
        ''' </summary>
        <System.Runtime.InteropServices.DllImport("user32", _
            EntryPoint:="GetScrollInfo", _
            CharSet:=System.Runtime.InteropServices.CharSet.Unicode)> _
        Public Shared Function GetScrollInfo_XP(ByVal hWnd As IntPtr, _
            <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)> _
            ByVal nBar As Win32.SBOrientation, _
            <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)> _
            ByRef si As Win32.SCROLLINFO _
            ) As Integer
        End Function

        <System.Runtime.InteropServices.DllImport("user32", _
            EntryPoint:="SetScrollInfo", _
            CharSet:=System.Runtime.InteropServices.CharSet.Unicode)> _
        Public Shared Function SetScrollInfo_XP(ByVal hWnd As IntPtr, _
            <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)> _
            ByVal nBar As Win32.SBOrientation, _
            <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)> _
            ByRef si As Win32.SCROLLINFO, _
            ByVal blnRedraw As Boolean _
            ) As Integer
        End Function

        ''' <summary>
        ''' The same entry points taken from coredll, the system library on Windows CE.
        ''' </summary>
        <System.Runtime.InteropServices.DllImport("coredll", _
            EntryPoint:="GetScrollInfo", _
            CharSet:=System.Runtime.InteropServices.CharSet.Unicode)> _
        Public Shared Function GetScrollInfo_CE(ByVal hWnd As IntPtr, _
            <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)> _
            ByVal nBar As Win32.SBOrientation, _
            <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)> _
            ByRef si As Win32.SCROLLINFO _
            ) As Integer
        End Function

        <System.Runtime.InteropServices.DllImport("coredll", _
            EntryPoint:="SetScrollInfo", _
            CharSet:=System.Runtime.InteropServices.CharSet.Unicode)> _
        Public Shared Function SetScrollInfo_CE(ByVal hWnd As IntPtr, _
            <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)> _
            ByVal nBar As Win32.SBOrientation, _
            <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)> _
            ByRef si As Win32.SCROLLINFO, _
            ByVal blnRedraw As Boolean _
            ) As Integer
        End Function

        'CEの時にtrueをセット
        Private Shared Flag_CE As Boolean = False

        ''' <summary>
        ''' Reads the OS platform once and caches it in Flag_CE for the two dispatch methods.
        ''' </summary>
        Public Shared Sub Initialize()
            Dim os_vi As System.OperatingSystem = _
                System.Environment.OSVersion

            If os_vi.Platform = PlatformID.WinCE Then
                Flag_CE = True
            Else
                Flag_CE = False
            End If
        End Sub

        ''' <summary>
        ''' The Int64 arguments are converted to the imported functions' handle and bar types; the
        ''' API result is returned widened to Int64.
        ''' </summary>
        Public Shared Function GetScrollInfo(ByVal hWnd As Int64, ByVal nBar As Int64, ByRef si As Win32.SCROLLINFO) As Int64
            If Flag_CE Then
                Return GetScrollInfo_CE(hWnd, nBar, si)
            Else
                Return GetScrollInfo_XP(hWnd, nBar, si)
            End If
        End Function

        ''' <summary>
        ''' Passes blnRedraw through, which tells the API whether to redraw the bar after it
        ''' changes.
        ''' </summary>
        Public Shared Function SetScrollInfo(ByVal hWnd As Int64, ByVal nBar As Int64, ByRef si As Win32.SCROLLINFO, ByVal blnRedraw As Boolean) As Int64
            If Flag_CE Then
                Return SetScrollInfo_CE(hWnd, nBar, si, blnRedraw)
            Else
                Return SetScrollInfo_XP(hWnd, nBar, si, blnRedraw)
            End If
        End Function

    End Class
