' Reads the calibration-support display settings from a profile file into three shared fields:
' loadPara for the eight display slots, loadData for line styles and axes, and loadRefUnit for the
' reference-unit item list. LoadProfileData is the public entry point; it reads the Version key
' and hands the file to the loader for that format. The loaders are layered: each newer one calls
' the previous one and then reads only the keys its format added, and members that older files
' lack are filled with fixed defaults. Every lookup goes through GetSettingData, which shares one
' ByRef status flag, so the first missing key turns the whole load into a failure.
Imports FZ_PanDASupport.FZ_SharedClass
Public Class SaveLoad
    ''' <summary>
    ''' Drawing settings for one line, read from one profile section as the six keys LineStyle,
    ''' LineWidth, LineColor, LineColorR, LineColorG and LineColorB.
    ''' </summary>
    Public Structure LINEDATA
        Public lineStyle As Integer '線の種類
        Public lineWidth As Integer '線の幅
        Public lineColor As Integer '線の色(プリセットカラー)
        Public R As Integer         '線の表示色のR値
        Public G As Integer         '線の表示色のG値
        Public B As Integer         '線の表示色のB値
    End Structure

    ''' <summary>
    ''' Eight display slots, indexes 0 to 7, matching the loop in LoadSaveData100; being shared,
    ''' each load overwrites the previous results in place.
    ''' </summary>
    Public Shared loadPara(7) As CalibSupportForm.CALIBPARA
    ''' <summary>
    ''' Always held in the newest layout, SETTINGDATA_102, whatever the file's version;
    ''' LoadProfileData fills the members an older file lacks with defaults.
    ''' </summary>
    Public Shared loadData As SETTINGDATA_102
    ''' <summary>
    ''' Stays Nothing until GetOldRefUnit or LoadSaveData103 resizes it with ReDim; a load that
    ''' fails before that point leaves the previous array in place.
    ''' </summary>
    Public Shared loadRefUnit() As RefUnit
    '0~
    '1.01~    '校正データ間隔設定追加
    '1.02~    '校正パスのX,Y軸設定(loadDataは変更しないため1.01と同じ)
    '1.03~    '基準ユニット設定対応
    '旧いバージョンの条件を下に記述する
    Const VERSION_100 As String = ""
    Const VERSION_101 As String = "1.01"
    Const VERSION_102 As String = "1.02"
    Const VERSION_103 As String = "1.03"
    ''' <summary>
    ''' LoadProfileData's Select Case compares the file's Version text to these constants, so a new
    ''' format needs a constant, a loader and a Case branch.
    ''' </summary>
    Public Const VERSION_CURRENT As String = VERSION_103

    ''' <summary>
    ''' One reference-unit item: its identifier, a type code and the number of elements of that
    ''' type.
    ''' </summary>
    Structure RefUnit
        Dim itemIdent As String '変数名
        Dim dataType As Integer
        '0:Double
        '1:Longword
        Dim dataNum As Integer  '個数
    End Structure
    ''' <summary>
    ''' Key layout of the earliest format; the later structures repeat these members and append the
    ''' ones each version added.
    ''' </summary>
    Public Structure SETTINGDATA_100
        Dim dispDataNo As Integer   '表示データNo
        Dim gridLineFlag As Integer '縦横グリッド線の表示
        Dim gridInterval As Double  '縦横グリッド線の間隔
        Dim dispWidth As Double     '表示サイズ
        Dim baseAxis As Integer     'どちらの軸をゼロに合わせるか
        Dim direction As Integer    '進行方向（上 or 下）
        Dim rotPolar As Double      '回転極座標
        Dim dispPointFlg As Integer '点を表示するか
        Dim lineCameraX As LINEDATA        'カメラ座標X軸
        Dim lineCameraY As LINEDATA        'カメラ座標Y軸
        Dim lineRealXPositive As LINEDATA  '実座標X軸(+)
        Dim lineRealXNegative As LINEDATA  '実座標X軸(-)
        Dim lineRealYPositive As LINEDATA  '実座標Y軸(+)
        Dim lineRealYNegative As LINEDATA  '実座標Y軸(-)
        Dim lineGrid As LINEDATA           'グリッド線
    End Structure


    Public Structure SETTINGDATA_101
        Dim dispDataNo As Integer   '表示データNo
        Dim gridLineFlag As Integer '縦横グリッド線の表示
        Dim gridInterval As Double  '縦横グリッド線の間隔
        Dim dispWidth As Double     '表示サイズ
        Dim baseAxis As Integer     'どちらの軸をゼロに合わせるか
        Dim direction As Integer    '進行方向（上 or 下）
        Dim rotPolar As Double      '回転極座標
        Dim dispPointFlg As Integer '点を表示するか
        Dim lineCameraX As LINEDATA        'カメラ座標X軸
        Dim lineCameraY As LINEDATA        'カメラ座標Y軸
        Dim lineRealXPositive As LINEDATA  '実座標X軸(+)
        Dim lineRealXNegative As LINEDATA  '実座標X軸(-)
        Dim lineRealYPositive As LINEDATA  '実座標Y軸(+)
        Dim lineRealYNegative As LINEDATA  '実座標Y軸(-)
        Dim lineGrid As LINEDATA           'グリッド線
        Dim lineDataInterval As LINEDATA   '校正データ間隔
    End Structure
    ''' <summary>
    ''' The layout loadData uses for every file version, so members a file does not contain must be
    ''' given defaults by LoadProfileData.
    ''' </summary>
    Public Structure SETTINGDATA_102
        Dim dispDataNo As Integer   '表示データNo
        Dim gridLineFlag As Integer '縦横グリッド線の表示
        Dim gridInterval As Double  '縦横グリッド線の間隔
        Dim dispWidth As Double     '表示サイズ
        Dim baseAxis As Integer     'どちらの軸をゼロに合わせるか
        Dim direction As Integer    '進行方向（上 or 下）
        Dim rotPolar As Double      '回転極座標
        Dim dispPointFlg As Integer '点を表示するか
        Dim lineCameraX As LINEDATA        'カメラ座標X軸
        Dim lineCameraY As LINEDATA        'カメラ座標Y軸
        Dim lineRealXPositive As LINEDATA  '実座標X軸(+)
        Dim lineRealXNegative As LINEDATA  '実座標X軸(-)
        Dim lineRealYPositive As LINEDATA  '実座標Y軸(+)
        Dim lineRealYNegative As LINEDATA  '実座標Y軸(-)
        Dim lineGrid As LINEDATA           'グリッド線
        Dim lineDataInterval As LINEDATA   '校正データ間隔
        Dim calibXaxis As Double           '校正設定軸X
        Dim calibYaxis As Double           '校正設定軸Y
        Dim coordSystemNo1 As Integer       '校正座標系No1:校正パスの描画を行うX,Y軸番号
        Dim coordSystemNo2 As Integer       '校正座標系No2:校正パスの描画を行うX,Y軸以外の番号
    End Structure

    ''' <summary>
    ''' Returns 0 on success and -1 when the file is missing, the version is unknown or any required
    ''' key yields no text. Example: a file with Version=1.01 runs LoadSaveData101, which itself
    ''' runs LoadSaveData100 first, then GetOldRefUnit, then the defaults below for the four 1.02
    ''' members.
    ''' </summary>
    Shared Function LoadProfileData(ByVal fileName As String) As Integer
        Dim success As Integer = 0
        'ファイルが存在しない場合：-1
        If FZ_FormBase.FZ_FormBase.IsExistFile(fileName) = 0 Then
            Return -1
        End If
        ' A file whose Version lookup fails is treated as the oldest format rather than rejected;
        ' the -1 left in success is replaced by the loader's own return value.
        Dim version As String = GetSettingData(fileName, "VersionInfo", "Version", success)
        If success = -1 Then
            version = VERSION_100
        End If
        Select Case version
            Case VERSION_100
                '1.00のセーブファイルを読み込む
                success = LoadSaveData100(fileName)
                '旧のユニットパラメータを取得
                Call GetOldRefUnit(fileName, success)
                ' Defaults are applied only after a complete load; on failure the caller gets -1
                ' and these members keep whatever they held before.
                If success = 0 Then
                    'データ間隔の線の設定を入れる
                    loadData.lineDataInterval.lineStyle = 0
                    loadData.lineDataInterval.lineWidth = 1
                    loadData.lineDataInterval.lineColor = 2
                    loadData.lineDataInterval.R = 0
                    loadData.lineDataInterval.G = 192
                    loadData.lineDataInterval.B = 255
                    loadData.calibXaxis = 0.0
                    loadData.calibYaxis = 0.0
                    loadData.coordSystemNo1 = 0
                    loadData.coordSystemNo2 = 0
                End If
            Case VERSION_101
                '1.01のセーブファイルを読み込む
                success = LoadSaveData101(fileName)
                '旧のユニットパラメータを取得
                Call GetOldRefUnit(fileName, success)
                If success = 0 Then
                    loadData.calibXaxis = 0.0
                    loadData.calibYaxis = 0.0
                    loadData.coordSystemNo1 = 0
                    loadData.coordSystemNo2 = 0
                End If
            ' Formats before 1.03 store reference units under the keys type0 to type3, so 1.02
            ' still goes through GetOldRefUnit; only 1.03 reads the combined type key inside
            ' LoadSaveData103.
            Case VERSION_102
                '1.02のセーブファイルを読み込む
                success = LoadSaveData102(fileName)
                '旧のユニットパラメータを取得
                Call GetOldRefUnit(fileName, success)
            Case VERSION_103
                '1.03のセーブファイルを読み込む
                success = LoadSaveData103(fileName)
            ' An unrecognised version string fails without reading anything, so all shared fields
            ' keep the values from the previous load.
            Case Else
                success = -1
        End Select
        Return success
    End Function


    ''' <summary>
    ''' Reads every key of the earliest format and returns 0 or -1. success is passed ByRef to each
    ''' lookup, so once one key is missing all later lookups are skipped and their fields are set to
    ''' -1 instead of being read.
    ''' </summary>
    Private Shared Function LoadSaveData100(ByVal fileName As String) As Integer
        '0:正常 -1:異常
        Dim success As Integer = 0
        '表示データ
        loadData.dispDataNo = GetSettingData(fileName, "DisplaySetting", "DispDataNo", success)
        '表示データのロード
        For j As Integer = 0 To 7
            ' Keys are numbered by slot, for example UnitNo3, DataNo3 and DispData3 for
            ' loadPara(3).
            loadPara(j).unitNo = GetSettingData(fileName, "DisplaySetting", "UnitNo" & j.ToString, success)
            loadPara(j).dataNo = GetSettingData(fileName, "DisplaySetting", "DataNo" & j.ToString, success)
            loadPara(j).dispFlag = GetSettingData(fileName, "DisplaySetting", "DispData" & j.ToString, success)
        Next
        '表示設定
        loadData.gridLineFlag = GetSettingData(fileName, "DisplaySetting", "GridLine", success)
        loadData.gridInterval = GetSettingData(fileName, "DisplaySetting", "Interval", success)
        loadData.dispPointFlg = GetSettingData(fileName, "DisplayPoint", "DispPoint", success)
        loadData.dispWidth = GetSettingData(fileName, "DisplaySize", "Width", success)
        loadData.baseAxis = GetSettingData(fileName, "DisplayPosition", "BaseAxis", success)
        loadData.direction = GetSettingData(fileName, "DisplayPosition", "Direction", success)
        ' CInt rounds the text to a whole number before it is stored in the Double, so a saved
        ' 12.6 loads as 13 and 12.5 loads as 12 under banker's rounding.
        loadData.rotPolar = CInt(GetSettingData(fileName, "DisplayPosition", "RotPolar", success))
        '表示色(カメラ座標X軸)
        loadData.lineCameraX.lineStyle = GetSettingData(fileName, "CameraAxisX", "LineStyle", success)
        loadData.lineCameraX.lineWidth = GetSettingData(fileName, "CameraAxisX", "LineWidth", success)
        loadData.lineCameraX.lineColor = GetSettingData(fileName, "CameraAxisX", "LineColor", success)
        loadData.lineCameraX.R = GetSettingData(fileName, "CameraAxisX", "LineColorR", success)
        loadData.lineCameraX.G = GetSettingData(fileName, "CameraAxisX", "LineColorG", success)
        loadData.lineCameraX.B = GetSettingData(fileName, "CameraAxisX", "LineColorB", success)
        '表示色(カメラ座標Y軸)
        loadData.lineCameraY.lineStyle = GetSettingData(fileName, "CameraAxisY", "LineStyle", success)
        loadData.lineCameraY.lineWidth = GetSettingData(fileName, "CameraAxisY", "LineWidth", success)
        loadData.lineCameraY.lineColor = GetSettingData(fileName, "CameraAxisY", "LineColor", success)
        loadData.lineCameraY.R = GetSettingData(fileName, "CameraAxisY", "LineColorR", success)
        loadData.lineCameraY.G = GetSettingData(fileName, "CameraAxisY", "LineColorG", success)
        loadData.lineCameraY.B = GetSettingData(fileName, "CameraAxisY", "LineColorB", success)
        '表示色(実座標X軸(+))
        loadData.lineRealXPositive.lineStyle = GetSettingData(fileName, "CalibrationAxisXP", "LineStyle", success)
        loadData.lineRealXPositive.lineWidth = GetSettingData(fileName, "CalibrationAxisXP", "LineWidth", success)
        loadData.lineRealXPositive.lineColor = GetSettingData(fileName, "CalibrationAxisXP", "LineColor", success)
        loadData.lineRealXPositive.R = GetSettingData(fileName, "CalibrationAxisXP", "LineColorR", success)
        loadData.lineRealXPositive.G = GetSettingData(fileName, "CalibrationAxisXP", "LineColorG", success)
        loadData.lineRealXPositive.B = GetSettingData(fileName, "CalibrationAxisXP", "LineColorB", success)
        '表示色(実座標X軸(-))
        loadData.lineRealXNegative.lineStyle = GetSettingData(fileName, "CalibrationAxisXN", "LineStyle", success)
        loadData.lineRealXNegative.lineWidth = GetSettingData(fileName, "CalibrationAxisXN", "LineWidth", success)
        loadData.lineRealXNegative.lineColor = GetSettingData(fileName, "CalibrationAxisXN", "LineColor", success)
        loadData.lineRealXNegative.R = GetSettingData(fileName, "CalibrationAxisXN", "LineColorR", success)
        loadData.lineRealXNegative.G = GetSettingData(fileName, "CalibrationAxisXN", "LineColorG", success)
        loadData.lineRealXNegative.B = GetSettingData(fileName, "CalibrationAxisXN", "LineColorB", success)
        '表示色(実座標Y軸(+))
        loadData.lineRealYPositive.lineStyle = GetSettingData(fileName, "CalibrationAxisYP", "LineStyle", success)
        loadData.lineRealYPositive.lineWidth = GetSettingData(fileName, "CalibrationAxisYP", "LineWidth", success)
        loadData.lineRealYPositive.lineColor = GetSettingData(fileName, "CalibrationAxisYP", "LineColor", success)
        loadData.lineRealYPositive.R = GetSettingData(fileName, "CalibrationAxisYP", "LineColorR", success)
        loadData.lineRealYPositive.G = GetSettingData(fileName, "CalibrationAxisYP", "LineColorG", success)
        loadData.lineRealYPositive.B = GetSettingData(fileName, "CalibrationAxisYP", "LineColorB", success)
        '表示色(実座標Y軸(-))
        loadData.lineRealYNegative.lineStyle = GetSettingData(fileName, "CalibrationAxisYN", "LineStyle", success)
        loadData.lineRealYNegative.lineWidth = GetSettingData(fileName, "CalibrationAxisYN", "LineWidth", success)
        loadData.lineRealYNegative.lineColor = GetSettingData(fileName, "CalibrationAxisYN", "LineColor", success)
        loadData.lineRealYNegative.R = GetSettingData(fileName, "CalibrationAxisYN", "LineColorR", success)
        loadData.lineRealYNegative.G = GetSettingData(fileName, "CalibrationAxisYN", "LineColorG", success)
        loadData.lineRealYNegative.B = GetSettingData(fileName, "CalibrationAxisYN", "LineColorB", success)
        'グリッド線の色
        loadData.lineGrid.lineStyle = GetSettingData(fileName, "GridLine", "LineStyle", success)
        loadData.lineGrid.lineWidth = GetSettingData(fileName, "GridLine", "LineWidth", success)
        loadData.lineGrid.lineColor = GetSettingData(fileName, "GridLine", "LineColor", success)
        loadData.lineGrid.R = GetSettingData(fileName, "GridLine", "LineColorR", success)
        loadData.lineGrid.G = GetSettingData(fileName, "GridLine", "LineColorG", success)
        loadData.lineGrid.B = GetSettingData(fileName, "GridLine", "LineColorB", success)
        Return success
    End Function


    ''' <summary>
    ''' If LoadSaveData100 failed, its -1 is already in success, so the six DataIntervalLine lookups
    ''' are skipped and those members become -1.
    ''' </summary>
    Private Shared Function LoadSaveData101(ByVal fileName As String) As Integer
        '0:正常 -1:異常
        Dim success As Integer = 0
        success = LoadSaveData100(fileName)
        'データ間隔の色
        loadData.lineDataInterval.lineStyle = GetSettingData(fileName, "DataIntervalLine", "LineStyle", success)
        loadData.lineDataInterval.lineWidth = GetSettingData(fileName, "DataIntervalLine", "LineWidth", success)
        loadData.lineDataInterval.lineColor = GetSettingData(fileName, "DataIntervalLine", "LineColor", success)
        loadData.lineDataInterval.R = GetSettingData(fileName, "DataIntervalLine", "LineColorR", success)
        loadData.lineDataInterval.G = GetSettingData(fileName, "DataIntervalLine", "LineColorG", success)
        loadData.lineDataInterval.B = GetSettingData(fileName, "DataIntervalLine", "LineColorB", success)
        Return success
    End Function

    Private Shared Function LoadSaveData102(ByVal fileName As String) As Integer
        Dim success As Integer = 0
        ' Each loader restarts from LoadSaveData100, so a 1.02 file re-reads every older key
        ' before the four added here.
        success = LoadSaveData101(fileName)
        '校正設定軸を追加
        loadData.calibXaxis = GetSettingData(fileName, "DisplayPoint", "CalibXaxis", success)
        loadData.calibYaxis = GetSettingData(fileName, "DisplayPoint", "CalibYaxis", success)
        loadData.coordSystemNo1 = GetSettingData(fileName, "DataInterval", "CoordSystemNo1", success)
        loadData.coordSystemNo2 = GetSettingData(fileName, "DataInterval", "CoordSystemNo2", success)
        Return success
    End Function
    ''' <summary>
    ''' Adds the 1.03 reference-unit list, stored under the single key type as semicolon-separated
    ''' entries of the form identifier_type_count, so each entry carries its own type and count.
    ''' </summary>
    Private Shared Function LoadSaveData103(ByVal fileName As String) As Integer
        Dim success As Integer = 0
        success = LoadSaveData102(fileName)
        Dim refUnitStr() As String = Split(GetSettingData(fileName, "ReferenceUnit", "type", success), ";")
        ' Returns before the ReDim, so on failure loadRefUnit keeps whatever the previous load
        ' left in it.
        If success <> 0 Then
            Return success
        End If
        ReDim loadRefUnit(refUnitStr.Length - 1)
        Dim tempRefUnit() As String
        For i As Integer = 0 To refUnitStr.Length - 1
            ' Example: the entry Origin_0_8 gives itemIdent Origin, dataType 0 and dataNum 8; the
            ' type and count parts go through CInt.
            tempRefUnit = Split(refUnitStr(i), "_")
            loadRefUnit(i).itemIdent = tempRefUnit(0)
            loadRefUnit(i).dataType = CInt(tempRefUnit(1))
            loadRefUnit(i).dataNum = CInt(tempRefUnit(2))
        Next
        Return success
    End Function

    '概要：プロファイル上の設定情報を取り出す関数
    '○["ReferenceUnit"] type0=AxisX;AxisY;AxisTheta;Origin;Point1X;Point1Y;Point1Theta;Point2X;Point2Y;Point2Theta;SearchX;SearchY;HalfX;HalfY;LineWidth
    '　["ReferenceUnit"] type2=Distance;Point3X;Point3Y;Point3Theta
    Private Shared Function GetSettingData(ByVal filename As String, ByVal section As String, ByVal key As String, ByRef successFlg As Integer) As String
        ' Returns the raw text of one profile key and reports trouble through successFlg instead
        ' of an exception. The flag is sticky: when it is already nonzero the function returns at
        ' once without reading the file, and an empty file name or a lookup with no text sets it
        ' to -1. The Integer -1 is converted to the String "-1" on return, and callers convert it
        ' back when assigning to numeric fields.
        If successFlg = 0 Then
            If filename = "" Then
                successFlg = -1
                Return -1
            Else
                Dim settingData As String = GetProfileData(filename, section, key)
                If settingData = "" Then
                    successFlg = -1
                    Return -1
                Else
                    Return settingData
                End If
            End If
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Builds loadRefUnit from the pre-1.03 layout, where four keys each hold a semicolon-separated
    ''' list and the key itself decides type and count: type0 gives dataType 0 with 8 elements,
    ''' type1 dataType 0 with 1, type2 dataType 1 with 4, and type3 dataType 1 with 1.
    ''' </summary>
    Private Shared Sub GetOldRefUnit(ByVal filename As String, ByRef successFlg As Integer)
        If successFlg = 0 Then
            If filename = "" Then
                successFlg = -1
            Else
                ' If any of the four keys is missing the flag turns -1, and that lookup and all
                ' later ones return "-1", which Split turns into a one-element array; the table is
                ' still built while the caller is told the load failed.
                Dim tempRefUnit0() As String = Split(GetSettingData(filename, "ReferenceUnit", "type0", successFlg), ";")
                Dim tempRefUnit1() As String = Split(GetSettingData(filename, "ReferenceUnit", "type1", successFlg), ";")
                Dim tempRefUnit2() As String = Split(GetSettingData(filename, "ReferenceUnit", "type2", successFlg), ";")
                Dim tempRefUnit3() As String = Split(GetSettingData(filename, "ReferenceUnit", "type3", successFlg), ";")
                Dim i As Integer = 0 '根本入れ物
                Dim j As Integer = 0 '出力データ用配列の参照番号
                ' Sized to the total item count so j can run across all four lists in order.
                ' Example: 15 type0 names, 2 type1, 4 type2 and 1 type3 give 22 entries, with
                ' type0 at 0 to 14, type1 at 15 and 16, type2 at 17 to 20 and type3 at 21.
                ReDim loadRefUnit(tempRefUnit0.Length + tempRefUnit1.Length + tempRefUnit2.Length + tempRefUnit3.Length - 1)
                For i = 0 To tempRefUnit0.Length - 1
                    loadRefUnit(j).itemIdent = tempRefUnit0(i)
                    loadRefUnit(j).dataType = 0
                    loadRefUnit(j).dataNum = 8
                    j = j + 1
                Next
                For i = 0 To tempRefUnit1.Length - 1
                    loadRefUnit(j).itemIdent = tempRefUnit1(i)
                    loadRefUnit(j).dataType = 0
                    loadRefUnit(j).dataNum = 1
                    j = j + 1
                Next
                For i = 0 To tempRefUnit2.Length - 1
                    loadRefUnit(j).itemIdent = tempRefUnit2(i)
                    loadRefUnit(j).dataType = 1
                    loadRefUnit(j).dataNum = 4
                    j = j + 1
                Next
                For i = 0 To tempRefUnit3.Length - 1
                    loadRefUnit(j).itemIdent = tempRefUnit3(i)
                    loadRefUnit(j).dataType = 1
                    loadRefUnit(j).dataNum = 1
                    j = j + 1
                Next
            End If
        Else
            ' A failure carried in from an earlier loader is normalised to -1, and loadRefUnit is
            ' not touched.
            successFlg = -1
        End If
    End Sub
End Class
