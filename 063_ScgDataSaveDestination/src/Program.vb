''' <summary>
''' Entry module that checks access rights and loads the scene-group result storage setting into
''' module-level fields before it opens the ScgDataSaveDestination form. LoadStorageSetting must run
''' before the form is created, and Main keeps that order. The setting is held in three shared
''' values. scgDataSaveType is 0 for the default path, 1 for one redirected path, or 2 for a split
''' at a scene-group number. borderScgNo and redirectDestination complete the setting.
''' </summary>
Module Program
#Region "メンバー"
#Region "Structure"
    ''' <summary>
    ''' コピー対象データ構造体
    ''' </summary>
    Friend Structure CopyTarget

#Region "メンバー変数"
        ''' <summary>
        ''' シーングループ番号
        ''' </summary>
        Public SceneGroupNo As Integer

        ''' <summary>
        ''' コピー対象ファイル名
        ''' </summary>
        Public fileName As String

        ''' <summary>
        ''' コピー元フォルダパス
        ''' </summary>
        Public sourceFilePath As String

        ''' <summary>
        ''' コピー先フォルダパス
        ''' </summary>
        Public destFilePath As String

        ''' <summary>
        ''' コピーの成否
        ''' </summary>
        Public completed As Boolean
#End Region
    End Structure
#End Region 'Structure

#Region "変数"
    ''' <summary>
    ''' 一括コピー対象リスト
    ''' </summary>
    Friend copyTargets As List(Of CopyTarget)

#Region "格納先設定"
    ''' <summary>
    ''' シーングループ毎測定結果保存先の設定
    ''' </summary>
    Friend scgDataSaveType As Integer = 0

    ''' <summary>
    ''' 保存先を変更する境界のシーングループ番号
    ''' </summary>
    Friend borderScgNo As Integer = 1

    ''' <summary>
    ''' 領域の設定先
    ''' </summary>
    Friend redirectDestination As String = "?"
#End Region

#Region "デフォルトの測定データ保存先"
    ''' <summary>
    ''' デフォルトの測定データの保存先
    ''' </summary>
    Friend defaultDestination As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.DataStoragePath)
#End Region
#End Region
#End Region 'メンバー

#Region "ユーザー定義関数"
    ''' <summary>
    ''' シーングループ毎測定結果保存先の設定を読み込む
    ''' </summary>
    Public Sub LoadStorageSetting()
        Dim nRecordCount As Integer
        ' Set only when a "dataPath1" or "dataPath0" entry has been parsed. Otherwise the built-in
        ' defaults below apply.
        Dim loaded As Boolean = False
        ' 設定ファイルから読み込む
        If FZ_FormBase.FZ_FormBase.IsExistFile(ScgDataSaveDestination.ConfigFileName()) <> 0 Then
            Dim nameList As New ArrayList()
            Dim dataList As New ArrayList()
            ' Fills parallel name and value lists from the "SceneGroup" section, so a name's index
            ' locates its value.
            FZ_CustomControl.SharedClass.GetProfileData(ScgDataSaveDestination.ConfigFileName(), "SceneGroup", nameList, dataList, nRecordCount)
            Try
                ' A missing "dataPath1" makes IndexOf return -1. The ArrayList indexer then
                ' throws, and control falls through to the "dataPath0" attempt.
                Dim dataSettingValue As String = CStr(dataList(nameList.IndexOf("dataPath1")))
                Dim dataSettings() As String = dataSettingValue.Split(","c)

                ' The value has the form "border,path". For example, "3,\USBDisk" gives
                ' borderScgNo 3 and redirectDestination "\USBDisk".
                borderScgNo = Integer.Parse(dataSettings(0))
                ' Taking everything after the first comma keeps a path that itself contains commas
                ' intact.
                redirectDestination = dataSettingValue.Substring(dataSettingValue.IndexOf(",") + 1)

                ' Type 2 means results are stored by scene-group border.
                scgDataSaveType = 2
                loaded = True
            Catch ex As Exception
                Try
                    Dim dataSettingValue As String = CStr(dataList(nameList.IndexOf("dataPath0")))
                    Dim dataSettings() As String = dataSettingValue.Split(","c)
                    ' The path after the first comma decides the type. If it matches the default
                    ' data storage path, nothing is redirected.
                    Dim tableDataStoragePath As String = dataSettingValue.Substring(dataSettingValue.IndexOf(",") + 1)

                    If tableDataStoragePath = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.DataStoragePath) Then
                        scgDataSaveType = 0
                    Else
                        ' Type 1 means all results go to one redirected path.
                        scgDataSaveType = 1
                        redirectDestination = dataSettingValue.Substring(dataSettingValue.IndexOf(",") + 1)
                    End If
                    loaded = True
                Catch e As Exception
                End Try
            End Try
        End If

        ' Reached when the file is absent or neither entry parsed, because the inner catch
        ' swallows the second failure.
        If Not loaded Then
            ' 設定値未指定されている場合
            If FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.StorageId) = 0 Then ' 外部ストレージサポート
                ' With external storage available, the default splits at scene group 1 to
                ' "\USBDisk".
                scgDataSaveType = 2
                borderScgNo = 1
                redirectDestination = "\USBDisk"
            Else ' 外部ストレージ未サポート
                scgDataSaveType = 0
                borderScgNo = 1
                redirectDestination = "?"
            End If
        End If
    End Sub

    ''' <summary>
    ''' エントリポイント
    ''' </summary>
    <STAThread()> _
    Public Sub Main(ByVal cmdArgs() As String)
        ' If the login prompt is cancelled, the program exits without loading settings or showing
        ' the form.
        If Not CheckAccessFunction("ScgDataSaveDestination.ScgDataSaveDestination") Then
            Return
        End If

        LoadStorageSetting()

        ' Using disposes the form once Application.Run returns after it closes.
        Using mainForm As New ScgDataSaveDestination()
            Application.Run(mainForm)
        End Using
    End Sub

    ''' <summary>
    ''' 機能へのアクセス権を確認する
    ''' </summary>
    Private Function CheckAccessFunction(ByVal functionName As String) As Boolean
        ' A result of 0 triggers a login prompt. Any dialog result other than Cancel grants
        ' access.
        If FZ_FormBase.FZ_FormBase.CheckAccessControl(functionName) = 0 Then
            Dim result As DialogResult = FZ_CustomControl.LoginDialog.Show(functionName)
            If result = DialogResult.Cancel Then
                Return False
            End If
        End If
        Return True
    End Function
#End Region 'ユーザー定義関数


End Module
