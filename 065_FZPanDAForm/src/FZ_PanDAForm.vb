' Declares native entry points from FZ-VBSupport.dll and FZ-SharedData.dll for scene groups,
' scenes, units, measurement, display windows, data load/save and core RA control, and wraps
' several of them in Shared helpers that .NET callers can use directly. The title helpers fill a
' ComboBox, ListBox or array from titles the native side returns in blocks, calling the All0, All1
' and All2 functions in that order on one data pointer. The string helpers allocate a
' StringBuilder buffer, let the native call fill it and return its text. SetupUnit and SetupUnit2
' choose a unit's setup UI program by checking files in a fixed search order, then launch it. When
' the form loads outside a designer, it calls OnFormLoad on nine handler objects in a fixed
' sequence.
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports System.Text
Imports System.Threading

Partial Public Class FZ_PanDAForm
    Inherits FZ_FormBase.FZ_FormBase

    ''' <summary>
    ''' SetupUnit and SetupUnit2 compare operateMode only against operateNonstop, which appends "
    ''' Nonstop" to the UI program's argument. Any other value, operateNormal included, launches the
    ''' program without that suffix.
    ''' </summary>
    Public Const operateNormal As Integer = 0
    Public Const operateNonstop As Integer = 1

    ' シーングループ制御
    Declare Unicode Function ChangeSceneGroup Lib "FZ-VBSupport.dll" (ByVal sceneGroupNo As Integer, ByVal sceneNo As Integer) As Integer
    Declare Unicode Function ClearSceneGroup Lib "FZ-VBSupport.dll" (ByVal sceneGroupNo As Integer) As Integer
    Declare Unicode Function CopySceneGroup Lib "FZ-VBSupport.dll" (ByVal srcSceneGroupNo As Integer, ByVal destSceneGroupNo As Integer) As Integer
    Declare Unicode Function SetSceneGroupTitle Lib "FZ-VBSupport.dll" (ByVal sceneGroupNo As Integer, ByVal sceneGroupTitle As String) As Integer
    ''' <summary>
    ''' Kept private because a Shared overload of the same name allocates the 1024-character buffer
    ''' and returns the title as a String. The other private StringBuilder getters are wrapped the
    ''' same way.
    ''' </summary>
    Private Declare Unicode Function GetSceneGroupTitle Lib "FZ-VBSupport.dll" (ByVal sceneGroupNo As Integer, ByVal sceneGroupTitle As StringBuilder) As Integer
    ''' <summary>
    ''' All0 starts at a group number and returns the total count, the count in the first block and
    ''' a pointer to packed, null-terminated UTF-16 titles. All1 refills the same data pointer,
    ''' passed ByVal, with the next block from a given group number. All2 is called once with data
    ''' after the last block.
    ''' </summary>
    Private Declare Unicode Function GetSceneGroupTitleAll0 Lib "FZ-VBSupport.dll" _
        (ByVal sceneGroupNo As Integer, ByRef totalSceneGroupCount As Integer, _
         ByRef sceneGroupCount As Integer, ByRef data As IntPtr) As Integer
    Private Declare Unicode Function GetSceneGroupTitleAll1 Lib "FZ-VBSupport.dll" _
        (ByVal sceneGroupNo As Integer, ByRef sceneGroupCount As Integer, _
         ByVal data As IntPtr) As Integer
    Private Declare Unicode Function GetSceneGroupTitleAll2 Lib "FZ-VBSupport.dll" _
        (ByVal data As IntPtr) As Integer
    Public Declare Unicode Function GetSceneGroupCount Lib "FZ-VBSupport.dll" () As Integer
    Public Declare Unicode Function GetSceneGroupNo Lib "FZ-VBSupport.dll" () As Integer

    ' シーン制御
    Public Declare Unicode Function ChangeScene Lib "FZ-VBSupport.dll" (ByVal sceneNo As Integer) As Integer
    Public Declare Unicode Function ClearScene Lib "FZ-VBSupport.dll" (ByVal sceneNo As Integer) As Integer
    Public Declare Unicode Function CopyScene Lib "FZ-VBSupport.dll" (ByVal srcSceneNo As Integer, ByVal destSceneNo As Integer) As Integer
    Public Declare Unicode Function SetSceneTitle Lib "FZ-VBSupport.dll" (ByVal sceneNo As Integer, ByVal sceneTitle As String) As Integer
    Private Declare Unicode Function GetSceneTitle Lib "FZ-VBSupport.dll" (ByVal sceneNo As Integer, ByVal sceneTitle As StringBuilder) As Integer
    ''' <summary>
    ''' Same block protocol as the scene group functions: one All0, All1 repeated until every title
    ''' is read, then one All2 with the data pointer.
    ''' </summary>
    Private Declare Unicode Function GetSceneTitleAll0 Lib "FZ-VBSupport.dll" _
        (ByVal sceneNo As Integer, ByRef totalSceneCount As Integer, _
        ByRef sceneCount As Integer, ByRef data As IntPtr) As Integer
    Private Declare Unicode Function GetSceneTitleAll1 Lib "FZ-VBSupport.dll" _
        (ByVal sceneNo As Integer, ByRef sceneCount As Integer, _
        ByVal data As IntPtr) As Integer
    Private Declare Unicode Function GetSceneTitleAll2 Lib "FZ-VBSupport.dll" _
        (ByVal data As IntPtr) As Integer
    ''' <summary>
    ''' The Ex variants add a mode argument that the Shared GetSceneTitle overloads pass through
    ''' unchanged. The values of mode are not interpreted anywhere in this class.
    ''' </summary>
    Private Declare Unicode Function GetSceneTitleAllEx0 Lib "FZ-VBSupport.dll" _
        (ByVal mode As Integer, ByVal sceneNo As Integer, _
        ByRef totalSceneCount As Integer, ByRef sceneCount As Integer, _
        ByRef data As IntPtr) _
        As Integer
    Private Declare Unicode Function GetSceneTitleAllEx1 Lib "FZ-VBSupport.dll" _
        (ByVal mode As Integer, ByVal sceneNo As Integer, _
        ByRef sceneCount As Integer, ByVal data As IntPtr) _
        As Integer
    Private Declare Unicode Function GetSceneTitleAllEx2 Lib "FZ-VBSupport.dll" _
        (ByVal data As IntPtr) _
        As Integer

    Public Declare Unicode Function SetSceneMaker Lib "FZ-VBSupport.dll" (ByVal sceneNo As Integer, ByVal sceneMaker As String) As Integer
    Private Declare Unicode Function GetSceneMaker Lib "FZ-VBSupport.dll" (ByVal sceneNo As Integer, ByVal sceneMaker As StringBuilder) As Integer
    Public Declare Unicode Function SetSceneDescription Lib "FZ-VBSupport.dll" (ByVal sceneNo As Integer, ByVal sceneDescription As String) As Integer
    Private Declare Unicode Function GetSceneDescription Lib "FZ-VBSupport.dll" (ByVal sceneNo As Integer, ByVal sceneDescription As StringBuilder) As Integer
    Public Declare Unicode Function GetSceneCount Lib "FZ-VBSupport.dll" () As Integer
    Public Declare Unicode Function GetSceneNo Lib "FZ-VBSupport.dll" () As Integer

    ' ユニットデータ制御
    Public Declare Unicode Function AssignUnit Lib "FZ-VBSupport.dll" (ByVal unitNo As Integer, ByVal itemIdent As String) As Integer
    Public Declare Unicode Function InsertUnit Lib "FZ-VBSupport.dll" (ByVal unitNo As Integer, ByVal itemIdent As String) As Integer
    Public Declare Unicode Function DeleteUnit Lib "FZ-VBSupport.dll" (ByVal unitNo As Integer) As Integer
    Public Declare Unicode Function CopyUnit Lib "FZ-VBSupport.dll" (ByVal srcUnitNo As Integer, ByVal destUnitNo As Integer, ByVal mode As Integer) As Integer
    ''' <summary>
    ''' VB picks this overload by its four arguments. It binds the export CopyUnit2 and adds a
    ''' source scene number in front of the unit numbers.
    ''' </summary>
    Public Declare Unicode Function CopyUnit Lib "FZ-VBSupport.dll" Alias "CopyUnit2" (ByVal srcSceneNo As Integer, ByVal srcUnitNo As Integer, ByVal destUnitNo As Integer, ByVal mode As Integer) As Integer
    ''' <summary>
    ''' The mode of CopyUnit: 1 inserts the copy at the destination.
    ''' </summary>
    Public Enum CopyUnitMode
        CopyUnitModeInsert = 1
    End Enum
    Public Declare Unicode Function MoveUnit Lib "FZ-VBSupport.dll" (ByVal srcUnitNo As Integer, ByVal destUnitNo As Integer) As Integer
    Public Declare Unicode Function DisableUnit Lib "FZ-VBSupport.dll" (ByVal unitNo As Integer, ByVal disabled As Integer) As Integer

    ' ユニットセットアップ関連
    Private Declare Unicode Function GetSetupUnitStatus Lib "FZ-SharedData.dll" () As Integer
    ''' <summary>
    ''' Wrapped by SetupUnit2, which passes the unit number, the resolved exe path and the argument
    ''' string built from the unit number and the operate mode.
    ''' </summary>
    Private Declare Unicode Function _SetupUnit2 Lib "FZ-VBSupport.dll" (ByVal unitNo As Integer, ByVal exeName As String, ByVal argument As String) As Integer
    Public Declare Unicode Function GetSetupUnitCount Lib "FZ-VBSupport.dll" () As Integer

    ' 測定処理関連
    Public Declare Unicode Function MeasureStart Lib "FZ-VBSupport.dll" () As Integer
    Public Declare Unicode Function MeasureStop Lib "FZ-VBSupport.dll" () As Integer
    ''' <summary>
    ''' The overload with a timeout binds the export MeasureStop2. The parameterless form binds
    ''' MeasureStop.
    ''' </summary>
    Public Declare Unicode Function MeasureStop Lib "FZ-VBSupport.dll" Alias "MeasureStop2" (ByVal timeout As Integer) As Integer
    Public Declare Unicode Function LockMeasureStop Lib "FZ-VBSupport.dll" (ByVal timeout As Integer) As Integer
    Public Declare Unicode Function UnlockMeasureStop Lib "FZ-VBSupport.dll" () As Integer
    ''' <summary>
    ''' By enum order NoWait is 0 and WaitMeasureDisp2 is 3. Every Measure overload defaults to
    ''' NoWait when the caller omits the argument.
    ''' </summary>
    Public Enum MeasureWait
        NoWait
        WaitMeasureProc
        WaitMeasureDisp
        WaitMeasureDisp2
    End Enum
    Public Declare Unicode Function Measure Lib "FZ-VBSupport.dll" (Optional ByVal wait As MeasureWait = MeasureWait.NoWait) As Integer
    ''' <summary>
    ''' The three Measure overloads bind different exports by argument type. No argument binds
    ''' Measure, an Integer image number binds ReMeasure0 and a file name binds ReMeasure1.
    ''' </summary>
    Public Declare Unicode Function Measure Lib "FZ-VBSupport.dll" Alias "ReMeasure0" (ByVal preImageNo As Integer, Optional ByVal wait As MeasureWait = MeasureWait.NoWait) As Integer
    Public Declare Unicode Function Measure Lib "FZ-VBSupport.dll" Alias "ReMeasure1" (ByVal fileName As String, Optional ByVal wait As MeasureWait = MeasureWait.NoWait) As Integer
    ''' <summary>
    ''' Returns a pointer and a count that the private TestMeasure turns into 1 + count * 4
    ''' Integers. TestMeasure1 is then handed the same pointer.
    ''' </summary>
    Private Declare Unicode Function TestMeasure0 Lib "FZ-VBSupport.dll" _
        (ByVal mode As Integer, ByVal preImageNo As Integer, ByVal fileName As String, _
         ByVal parallelExecute As Integer, ByRef commData As IntPtr, ByRef count As Integer) _
         As Integer
    Private Declare Unicode Function TestMeasure1 Lib "FZ-VBSupport.dll" _
        (ByVal commData As IntPtr) _
         As Integer
    Public Declare Unicode Function SetMeasureOut Lib "FZ-VBSupport.dll" (ByVal mode As Integer) As Integer
    Public Declare Unicode Function GetMeasureOut Lib "FZ-VBSupport.dll" () As Integer
    Public Declare Unicode Function ClearMeasureData Lib "FZ-VBSupport.dll" (ByVal unitNo As Integer) As Integer

    ' イメージ画面、テキストウィンドウ関連
    Public Declare Unicode Function SetImageWindow Lib "FZ-VBSupport.dll" Alias "SetImageWindow0" (ByVal windowNo As Integer, ByVal handle As IntPtr) As Integer
    Public Declare Unicode Function SetImageWindow Lib "FZ-VBSupport.dll" (ByVal windowNo As Integer, ByVal locationX As Integer, ByVal locationY As Integer, ByVal width As Integer, ByVal height As Integer, ByVal unitNo As Integer, ByVal subNo As Integer, ByVal magnification As Double, ByVal originX As Integer, ByVal originY As Integer, ByVal update As Integer, ByVal visible As Integer) As Integer
    Public Declare Unicode Function GetImageWindow Lib "FZ-VBSupport.dll" (ByVal windowNo As Integer, ByRef locationX As Integer, ByRef locationY As Integer, ByRef width As Integer, ByRef height As Integer, ByRef unitNo As Integer, ByRef subNo As Integer, ByRef magnification As Double, ByRef originX As Integer, ByRef originY As Integer, ByRef update As Integer, ByRef visible As Integer) As Integer
    Public Declare Unicode Function GetImageWindowMagnification Lib "FZ-VBSupport.dll" (ByVal windowNo As Integer, ByRef magnification As Double) As Integer
    Public Declare Unicode Function SetTextWindow Lib "FZ-VBSupport.dll" Alias "SetTextWindow0" (ByVal handle As IntPtr) As Integer
    Public Declare Unicode Function SetTextWindow Lib "FZ-VBSupport.dll" (ByVal unitNo As Integer, ByVal subNo As Integer, ByVal update As Integer, ByVal visible As Integer) As Integer
    Public Declare Unicode Function GetTextWindow Lib "FZ-VBSupport.dll" (ByRef unitNo As Integer, ByRef subNo As Integer, ByRef update As Integer, ByRef visible As Integer) As Integer
    Public Declare Unicode Function SetDisplayUnitNo Lib "FZ-VBSupport.dll" (ByVal unitNo As Integer) As Integer
    Public Declare Unicode Function GetDisplayUnitNo Lib "FZ-VBSupport.dll" () As Integer

    ' 機能選択キーの処理
    Public Declare Unicode Function SetJudgeWindow Lib "FZ-VBSupport.dll" (ByVal handle As IntPtr, ByVal locationX As Integer, ByVal locationY As Integer, ByVal fontSize As Integer) As Integer
    Public Declare Unicode Function SetTimeWindow Lib "FZ-VBSupport.dll" (ByVal handle As IntPtr, ByVal locationX As Integer, ByVal locationY As Integer, ByVal fontSize As Integer) As Integer

    ' システムデータ、シーン関連データのロード・セーブ
    Public Declare Unicode Function SaveSystemData Lib "FZ-VBSupport.dll" Alias "SaveSystemData0" () As Integer
    Public Declare Unicode Function SaveSystemData Lib "FZ-VBSupport.dll" (ByVal fileName As String) As Integer
    Public Declare Unicode Function LoadSystemData Lib "FZ-VBSupport.dll" (ByVal fileName As String) As Integer
    Public Declare Unicode Function SaveSceneGroup Lib "FZ-VBSupport.dll" Alias "SaveSceneGroup0" () As Integer
    Public Declare Unicode Function SaveSceneGroup Lib "FZ-VBSupport.dll" (ByVal sceneGroupNo As Integer, ByVal fileName As String) As Integer
    Public Declare Unicode Function LoadSceneGroup Lib "FZ-VBSupport.dll" (ByVal sceneGroupNo As Integer, ByVal fileName As String) As Integer
    Public Declare Unicode Function SaveScene Lib "FZ-VBSupport.dll" (ByVal sceneNo As Integer, ByVal fileName As String) As Integer
    Public Declare Unicode Function LoadScene Lib "FZ-VBSupport.dll" (ByVal sceneNo As Integer, ByVal fileName As String) As Integer
    Public Declare Unicode Function SaveUnitData Lib "FZ-VBSupport.dll" (ByVal sceneNo As Integer, ByVal unitNo As Integer, ByVal unitCount As Integer, ByVal fileName As String) As Integer
    ''' <summary>
    ''' OverWrite is 0 and Insert is 1. The alias members are assigned from Insert, so all three
    ''' compare equal when passed to LoadUnitData.
    ''' </summary>
    Public Enum LoadUnitDataMode
        OverWrite
        Insert
        ' The callers' other names for Insert (the flow editors insert the loaded units).
        LoadUnitDataModeInsert = Insert
        Flow = Insert
    End Enum
    Public Declare Unicode Function LoadUnitData Lib "FZ-VBSupport.dll" (ByVal sceneNo As Integer, ByVal unitNo As Integer, ByVal unitCount As Integer, ByVal mode As LoadUnitDataMode, ByVal fileName As String) As Integer
    Public Declare Unicode Function SaveBackupData Lib "FZ-VBSupport.dll" (ByVal fileName As String) As Integer
    Public Declare Unicode Function LoadBackupData Lib "FZ-VBSupport.dll" (ByVal fileName As String) As Integer

    ' システム内データの管理
    Public Declare Unicode Function SaveData Lib "FZ-VBSupport.dll" () As Integer
    Public Declare Unicode Function ClearSettingData Lib "FZ-VBSupport.dll" () As Integer
    Public Declare Unicode Function SyncData Lib "FZ-VBSupport.dll" (ByVal srcCoreRANo As Integer, ByVal destCoreRANo As Integer) As Integer
    Public Declare Unicode Function NonstopSync Lib "FZ-VBSupport.dll" () As Integer

    ' 画像ファイル管理
    Public Declare Unicode Function CopyImageFile Lib "FZ-VBSupport.dll" (ByVal srcFileName As String, ByVal destFileName As String) As Integer
    Public Declare Unicode Function SaveImage Lib "FZ-VBSupport.dll" (ByVal preImageNo As Integer, ByVal fileName As String) As Integer

    ' その他システム関連
    Private Declare Unicode Function GetApplicationVersion Lib "FZ-VBSupport.dll" _
        (ByVal kind As Integer, ByVal versionInfo As StringBuilder) As Integer
    Public Declare Unicode Function SetLcdBacklight Lib "FZ-VBSupport.dll" (ByVal state As Integer) As Integer
    Public Declare Unicode Function ExitFzProcess Lib "FZ-VBSupport.dll" () As Integer
    Public Declare Unicode Function SystemReset Lib "FZ-VBSupport.dll" () As Integer

    ' コアRA関連
    Public Declare Unicode Function GetCoreRACount Lib "FZ-VBSupport.dll" Alias "GetCoreRACount2" () As Integer
    Public Declare Unicode Function GetCoreRANo Lib "FZ-VBSupport.dll" Alias "GetCoreRANo2" () As Integer
    Public Declare Unicode Function SetCurrentCoreRA Lib "FZ-SharedData.dll" (ByVal coreRANo As Integer) As Integer
    Public Declare Unicode Function IsRemoteOperation Lib "FZ-VBSupport.dll" () As Integer
    Public Enum RemoteOperationInfoKind
        Destination
    End Enum
    ''' <summary>
    ''' Kept private because the Shared overload of the same name supplies a 256-character buffer
    ''' and returns the text.
    ''' </summary>
    Private Declare Unicode Function GetRemoteOperationInfo Lib "FZ-VBSupport.dll" _
    (ByVal kind As RemoteOperationInfoKind, ByVal info As StringBuilder) As Integer

    ' テキストウィンドウ関連
    Public Declare Unicode Function RefreshTextWindow Lib "FZ-VBSupport.dll" () As Integer
    Public Declare Unicode Function RefreshJudgeWindow Lib "FZ-VBSupport.dll" () As Integer
    Public Declare Unicode Function RefreshTimeWindow Lib "FZ-VBSupport.dll" () As Integer

    ' デバッグ用の出力関数(Win32 API)
    Private Declare Sub OutputDebugString Lib "kernel32.dll" (ByVal lpOutputString As String)

    ''' <summary>
    ''' InitializeComponent runs after the base constructor, so the designer's controls exist before
    ''' OnLoad uses the form.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '　この呼び出しはVisual Basic.NET Windows フォームのデザイナで必要です。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The base OnLoad runs first, so handlers attached to Load fire before the returns and calls
    ''' that follow.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        ' AndAlso keeps a null Site from being dereferenced. Inside a designer, the method returns
        ' before any handler's OnFormLoad runs.
        If Not Me.Site Is Nothing AndAlso Me.Site.DesignMode Then Return

        ' The nine OnFormLoad calls run in this fixed sequence, so any dependency between these
        ' handlers rests on the order written here.
        MeasureInit.OnFormLoad()
        MeasureProc.OnFormLoad()
        MeasureOut.OnFormLoad()
        MeasureDisp.OnFormLoad()
        SceneChange.OnFormLoad()
        ErrorProc.OnFormLoad()
        SerialCommand.OnFormLoad()
        ParallelCommand.OnFormLoad()
        OptionEvent.OnFormLoad()
    End Sub

    ''' <summary>
    ''' The native status is discarded, so a failed call cannot be told apart from an empty title.
    ''' Titles longer than the 1024-character buffer depend on the native side honouring its size.
    ''' </summary>
    Public Shared Function GetSceneGroupTitle(ByVal sceneGroupNo As Integer) As String
        Dim sceneGroupTitle As New StringBuilder(1024)
        GetSceneGroupTitle(sceneGroupNo, sceneGroupTitle)
        Return sceneGroupTitle.ToString
    End Function
    ''' <summary>
    ''' BeginUpdate and EndUpdate bracket the refill, so the control repaints once after every title
    ''' is added. The previous items are cleared first.
    ''' </summary>
    Public Shared Function GetSceneGroupTitle(ByRef comboBox As ComboBox) As Integer
        comboBox.BeginUpdate()
        comboBox.Items.Clear()

        ' すべてのシーングループタイトルを取得
        Dim data As IntPtr
        Dim totalSceneGroupCount, sceneGroupCount As Integer
        Dim sceneGroupNo As Integer = 0
        ' The first call fills the total count, the first block's count and the data pointer. The
        ' While loop then walks one block per pass.
        GetSceneGroupTitleAll0(sceneGroupNo, totalSceneGroupCount, sceneGroupCount, data)
        While True
            Dim titlePtr As IntPtr = data
            For i As Integer = 0 To sceneGroupCount - 1
                Dim sceneGroupTitle As String = PtrToStringUni(titlePtr)
                comboBox.Items.Add(sceneGroupTitle)
                ' Each title is followed by a null character, and each UTF-16 unit is two bytes. A
                ' 7-character title therefore moves the pointer 16 bytes to the start of the next
                ' title. ToInt64 keeps the arithmetic valid for 64-bit addresses.
                titlePtr = New IntPtr(titlePtr.ToInt64 + (sceneGroupTitle.Length + 1) * 2)
            Next
            ' sceneGroupNo becomes the first group of the next block. For example, with a total of
            ' 40 and blocks of 32 and 8, the first pass leaves total 8 at group 32. All1 then
            ' returns 8, and total reaches 0 and ends the loop.
            sceneGroupNo += sceneGroupCount
            totalSceneGroupCount -= sceneGroupCount
            If totalSceneGroupCount <= 0 Then Exit While
            GetSceneGroupTitleAll1(sceneGroupNo, sceneGroupCount, data)
            ' A block count of 0 stops the loop even when the total is not yet exhausted, because
            ' an empty block would otherwise repeat forever.
            If sceneGroupCount = 0 Then Exit While
        End While
        ' All2 runs once after the loop with the last data pointer, whether one block or several
        ' were read.
        GetSceneGroupTitleAll2(data)

        ' Group titles are never skipped, so the current group number serves directly as the item
        ' index. It is clamped to the last item, then raised to at least 0. For example, group 5
        ' with 3 items selects index 2.
        Dim selectedIndex As Integer = GetSceneGroupNo()
        If selectedIndex >= comboBox.Items.Count Then
            selectedIndex = comboBox.Items.Count - 1
        End If
        If selectedIndex < 0 Then selectedIndex = 0

        comboBox.SelectedIndex = selectedIndex
        comboBox.EndUpdate()
    End Function
    ''' <summary>
    ''' Same block walk and clamping as the ComboBox overload. Taking the ListBox ByVal instead of
    ''' ByRef changes nothing here, because only its members are used.
    ''' </summary>
    Public Shared Function GetSceneGroupTitle(ByVal listBox As ListBox) As Integer
        listBox.BeginUpdate()
        listBox.Items.Clear()

        ' すべてのシーングループタイトルを取得
        Dim data As IntPtr
        Dim totalSceneGroupCount, sceneGroupCount As Integer
        Dim sceneGroupNo As Integer = 0
        GetSceneGroupTitleAll0(sceneGroupNo, totalSceneGroupCount, sceneGroupCount, data)
        While True
            Dim titlePtr As IntPtr = data
            For i As Integer = 0 To sceneGroupCount - 1
                Dim sceneGroupTitle As String = PtrToStringUni(titlePtr)
                listBox.Items.Add(sceneGroupTitle)
                titlePtr = New IntPtr(titlePtr.ToInt64 + (sceneGroupTitle.Length + 1) * 2)
            Next
            sceneGroupNo += sceneGroupCount
            totalSceneGroupCount -= sceneGroupCount
            If totalSceneGroupCount <= 0 Then Exit While
            GetSceneGroupTitleAll1(sceneGroupNo, sceneGroupCount, data)
            If sceneGroupCount = 0 Then Exit While
        End While
        GetSceneGroupTitleAll2(data)

        Dim selectedIndex As Integer = GetSceneGroupNo()
        If selectedIndex >= listBox.Items.Count Then
            selectedIndex = listBox.Items.Count - 1
        End If
        If selectedIndex < 0 Then selectedIndex = 0

        listBox.SelectedIndex = selectedIndex
        listBox.EndUpdate()
    End Function

    ''' <summary>
    ''' Same 1024-character buffer wrapper as GetSceneGroupTitle. The native status is discarded.
    ''' </summary>
    Public Shared Function GetSceneTitle(ByVal sceneNo As Integer) As String
        Dim sceneTitle As New StringBuilder(1024)
        GetSceneTitle(sceneNo, sceneTitle)
        Return sceneTitle.ToString
    End Function

    ''' <summary>
    ''' Scenes with empty titles are left out, so list positions and scene numbers can differ. Here
    ''' selectedIndex holds the current scene number, and selectedSceneNo receives the matching list
    ''' position.
    ''' </summary>
    Public Shared Function GetSceneTitle(ByRef comboBox As ComboBox) As Integer
        comboBox.BeginUpdate()
        comboBox.Items.Clear()
        Dim selectedSceneNo As Integer = -1
        Dim selectedIndex As Integer = GetSceneNo()

        ' すべてのシーンタイトルを取得
        Dim data As IntPtr
        Dim totalSceneCount, sceneCount As Integer
        Dim sceneNo As Integer = 0
        GetSceneTitleAll0(sceneNo, totalSceneCount, sceneCount, data)
        While True
            Dim titlePtr As IntPtr = data
            For i As Integer = 0 To sceneCount - 1
                Dim sceneTitle As String = PtrToStringUni(titlePtr)
                ' sceneNo + i is the absolute scene number. For example, with scenes 0 to 3, scene
                ' 1 untitled and scene 2 current, the items are scenes 0, 2 and 3, and list
                ' position 1 is recorded.
                If sceneTitle.Length > 0 Then
                    comboBox.Items.Add(sceneTitle)
                    If (sceneNo + i) = selectedIndex Then selectedSceneNo = comboBox.Items.Count - 1
                End If
                ' The pointer still advances past an empty title, two bytes for its null
                ' character, so the next title is read from the right place.
                titlePtr = New IntPtr(titlePtr.ToInt64 + (sceneTitle.Length + 1) * 2)
            Next
            sceneNo += sceneCount
            totalSceneCount -= sceneCount
            If totalSceneCount <= 0 Then Exit While
            GetSceneTitleAll1(sceneNo, sceneCount, data)
            If sceneCount = 0 Then Exit While
        End While
        GetSceneTitleAll2(data)

        ' If the current scene was not listed, because its title is empty or it lies outside the
        ' returned range, the first item is selected. With no items, nothing is selected.
        If selectedSceneNo < 0 Then
            If comboBox.Items.Count > 0 Then comboBox.SelectedIndex = 0
        Else
            comboBox.SelectedIndex = selectedSceneNo
        End If
        comboBox.EndUpdate()
    End Function

    ''' <summary>
    ''' ListBox counterpart of the ComboBox overload, with the same skipping of empty titles and the
    ''' same mapping from scene number to list position.
    ''' </summary>
    Public Shared Function GetSceneTitle(ByVal listBox As ListBox) As Integer
        listBox.BeginUpdate()
        listBox.Items.Clear()
        Dim selectedSceneNo As Integer = -1
        Dim selectedIndex As Integer = GetSceneNo()

        ' すべてのシーンタイトルを取得
        Dim data As IntPtr
        Dim totalSceneCount, sceneCount As Integer
        Dim sceneNo As Integer = 0
        GetSceneTitleAll0(sceneNo, totalSceneCount, sceneCount, data)
        While True
            Dim titlePtr As IntPtr = data
            For i As Integer = 0 To sceneCount - 1
                Dim sceneTitle As String = PtrToStringUni(titlePtr)
                If sceneTitle.Length > 0 Then
                    listBox.Items.Add(sceneTitle)
                    If (sceneNo + i) = selectedIndex Then selectedSceneNo = listBox.Items.Count - 1
                End If
                titlePtr = New IntPtr(titlePtr.ToInt64 + (sceneTitle.Length + 1) * 2)
            Next
            sceneNo += sceneCount
            totalSceneCount -= sceneCount
            If totalSceneCount <= 0 Then Exit While
            GetSceneTitleAll1(sceneNo, sceneCount, data)
            If sceneCount = 0 Then Exit While
        End While
        GetSceneTitleAll2(data)

        If selectedSceneNo < 0 Then
            If listBox.Items.Count > 0 Then listBox.SelectedIndex = 0
        Else
            listBox.SelectedIndex = selectedSceneNo
        End If
        listBox.EndUpdate()
    End Function

    ''' <summary>
    ''' The mode argument goes to the Ex functions unchanged. A caller may name the scene to select,
    ''' and any negative value, including the default -1, falls back to GetSceneNo. Here
    ''' selectedSceneNo is a scene number and selectedIndex a list position, as the names say.
    ''' </summary>
    Public Shared Function GetSceneTitle(ByVal mode As Integer, ByRef comboBox As ComboBox, Optional ByVal selectedSceneNo As Integer = -1) As Integer
        comboBox.BeginUpdate()
        comboBox.Items.Clear()
        Dim selectedIndex As Integer = -1
        If selectedSceneNo < 0 Then selectedSceneNo = GetSceneNo()

        ' すべてのシーンタイトルを取得
        Dim data As IntPtr
        Dim totalSceneCount, sceneCount As Integer
        Dim sceneNo As Integer = 0
        GetSceneTitleAllEx0(mode, sceneNo, totalSceneCount, sceneCount, data)
        While True
            Dim titlePtr As IntPtr = data
            For i As Integer = 0 To sceneCount - 1
                Dim sceneTitle As String = PtrToStringUni(titlePtr)
                If sceneTitle.Length > 0 Then
                    comboBox.Items.Add(sceneTitle)
                    If (sceneNo + i) = selectedSceneNo Then selectedIndex = comboBox.Items.Count - 1
                End If
                titlePtr = New IntPtr(titlePtr.ToInt64 + (sceneTitle.Length + 1) * 2)
            Next
            sceneNo += sceneCount
            totalSceneCount -= sceneCount
            If totalSceneCount <= 0 Then Exit While
            GetSceneTitleAllEx1(mode, sceneNo, sceneCount, data)
            If sceneCount = 0 Then Exit While
        End While
        GetSceneTitleAllEx2(data)

        If selectedIndex < 0 Then
            If comboBox.Items.Count > 0 Then comboBox.SelectedIndex = 0
        Else
            comboBox.SelectedIndex = selectedIndex
        End If

        ' An empty list leaves nothing selected and disables the control. Any non-empty refresh
        ' sets Enabled back to True, so a control disabled by an earlier empty refresh becomes
        ' usable again.
        If comboBox.Items.Count = 0 Then
            comboBox.SelectedIndex = -1
            comboBox.Enabled = False
        Else
            comboBox.Enabled = True
        End If

        comboBox.EndUpdate()
    End Function

    ''' <summary>
    ''' ListBox counterpart of the mode-based ComboBox overload, including the disabling of an empty
    ''' list.
    ''' </summary>
    Public Shared Function GetSceneTitle(ByVal mode As Integer, ByRef listBox As ListBox, Optional ByVal selectedSceneNo As Integer = -1) As Integer
        listBox.BeginUpdate()
        listBox.Items.Clear()
        Dim selectedIndex As Integer = -1
        If selectedSceneNo < 0 Then selectedSceneNo = GetSceneNo()

        ' すべてのシーンタイトルを取得
        Dim data As IntPtr
        Dim totalSceneCount, sceneCount As Integer
        Dim sceneNo As Integer = 0
        GetSceneTitleAllEx0(mode, sceneNo, totalSceneCount, sceneCount, data)
        While True
            Dim titlePtr As IntPtr = data
            For i As Integer = 0 To sceneCount - 1
                Dim sceneTitle As String = PtrToStringUni(titlePtr)
                If sceneTitle.Length > 0 Then
                    listBox.Items.Add(sceneTitle)
                    If (sceneNo + i) = selectedSceneNo Then selectedIndex = listBox.Items.Count - 1
                End If
                titlePtr = New IntPtr(titlePtr.ToInt64 + (sceneTitle.Length + 1) * 2)
            Next
            sceneNo += sceneCount
            totalSceneCount -= sceneCount
            If totalSceneCount <= 0 Then Exit While
            GetSceneTitleAllEx1(mode, sceneNo, sceneCount, data)
            If sceneCount = 0 Then Exit While
        End While
        GetSceneTitleAllEx2(data)

        If selectedIndex < 0 Then
            If listBox.Items.Count > 0 Then listBox.SelectedIndex = 0
        Else
            listBox.SelectedIndex = selectedIndex
        End If

        If listBox.Items.Count = 0 Then
            listBox.SelectedIndex = -1
            listBox.Enabled = False
        Else
            listBox.Enabled = True
        End If

        listBox.EndUpdate()
    End Function

    ''' <summary>
    ''' The array is sized from the total count of the first call and indexed by scene number. Empty
    ''' titles are stored as "" rather than skipped, so positions never shift. A total of 0 gives
    ''' ReDim sceneTitle(-1), a zero-length array. The method returns 0 whatever the native status.
    ''' </summary>
    Public Shared Function GetSceneTitle(ByVal mode As Integer, ByRef sceneTitle As String()) As Integer
        ' すべてのシーンタイトルを取得
        Dim data As IntPtr
        Dim totalSceneCount, sceneCount As Integer
        Dim sceneNo As Integer = 0
        GetSceneTitleAllEx0(mode, sceneNo, totalSceneCount, sceneCount, data)
        ReDim sceneTitle(totalSceneCount - 1)
        While True
            Dim titlePtr As IntPtr = data
            For i As Integer = 0 To sceneCount - 1
                Dim tempSceneTitle As String = PtrToStringUni(titlePtr)
                If tempSceneTitle.Length > 0 Then
                    ' Element sceneNo + i is the absolute scene. For example, i = 3 in a block
                    ' that starts at scene 32 writes element 35.
                    sceneTitle(sceneNo + i) = tempSceneTitle
                Else
                    sceneTitle(sceneNo + i) = ""
                End If
                titlePtr = New IntPtr(titlePtr.ToInt64 + (tempSceneTitle.Length + 1) * 2)
            Next
            sceneNo += sceneCount
            totalSceneCount -= sceneCount
            If totalSceneCount <= 0 Then Exit While
            GetSceneTitleAllEx1(mode, sceneNo, sceneCount, data)
            If sceneCount = 0 Then Exit While
        End While
        GetSceneTitleAllEx2(data)
        Return 0
    End Function


    ''' <summary>
    ''' Parses the text before the first "." of the selected item, so "12.Inspect" gives 12. No
    ''' items, no selection (indexing with SelectedIndex -1 throws) or a non-numeric prefix all end
    ''' in the Catch and give -1. Scene titles must therefore start with their number and a dot.
    ''' </summary>
    Public Shared Function GetSelectedSceneNo(ByVal comboBox As ComboBox) As Integer
        Dim sceneNo As Integer = -1
        Try
            If comboBox.Items.Count <= 0 Then Throw New System.Exception
            Dim buf As String = comboBox.Items(comboBox.SelectedIndex)
            Dim strings As String() = buf.Split("."c)
            If strings.Length <= 0 Then Throw New System.Exception
            sceneNo = CType(strings(0), Integer)
        Catch
            sceneNo = -1
        End Try
        Return sceneNo
    End Function

    ''' <summary>
    ''' Same parsing rule and the same -1 result on failure as the ComboBox overload, read from a
    ''' ListBox.
    ''' </summary>
    Public Shared Function GetSelectedSceneNo(ByVal listBox As ListBox) As Integer
        Dim sceneNo As Integer = -1
        Try
            If listBox.Items.Count <= 0 Then Throw New System.Exception
            Dim buf As String = listBox.Items(listBox.SelectedIndex)
            Dim strings As String() = buf.Split("."c)
            If strings.Length <= 0 Then Throw New System.Exception
            sceneNo = CType(strings(0), Integer)
        Catch
            sceneNo = -1
        End Try
        Return sceneNo
    End Function

    ''' <summary>
    ''' Parses the same "number.title" form from a plain string. A Nothing title makes Split throw,
    ''' and the Catch turns that into -1.
    ''' </summary>
    Public Shared Function GetSelectedSceneNo(ByVal sceneTitle As String) As Integer
        Dim sceneNo As Integer = -1
        Try
            Dim strings As String() = sceneTitle.Split("."c)
            If strings.Length <= 0 Then Throw New System.Exception
            sceneNo = CType(strings(0), Integer)
        Catch
            sceneNo = -1
        End Try
        Return sceneNo
    End Function


    ''' <summary>
    ''' Same 1024-character buffer wrappers for the scene maker and the scene description. The
    ''' native status is discarded.
    ''' </summary>
    Public Shared Function GetSceneMaker(ByVal sceneNo As Integer) As String
        Dim sceneMaker As New StringBuilder(1024)
        GetSceneMaker(sceneNo, sceneMaker)
        Return sceneMaker.ToString
    End Function
    Public Shared Function GetSceneDescription(ByVal sceneNo As Integer) As String
        Dim sceneDescription As New StringBuilder(1024)
        GetSceneDescription(sceneNo, sceneDescription)
        Return sceneDescription.ToString
    End Function

    ''' <summary>
    ''' Returns the unit's "uiIdent" data when GetUnitData returns 0. Any nonzero status falls back
    ''' to the unit's item ident, so a unit without its own UI ident uses the item ident.
    ''' </summary>
    Shared Private Function GetUnitUiIdent(ByVal unitNo As Integer) As String
        Dim uiIdent As String = ""
        If FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "uiIdent", uiIdent) <> 0 Then
            uiIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        End If
        Return uiIdent
    End Function

    ''' <summary>
    ''' Returns 0 without launching anything for a hidden unit or when no suitable UI program is
    ''' found. It returns -1 for a missing ident and Execute's status if that is nonzero. Otherwise
    ''' it returns GetSetupUnitStatus from shared data.
    ''' </summary>
    Public Function SetupUnit(ByVal unitNo As Integer, ByVal operateMode As Integer) As Integer
        ' 空(Hide)の場合、UIは呼び出さない
        Dim hideMode As Double
        ' hideMode is read as a Double and truncated with CLng, and the bit with value 2 is
        ' tested. The skip happens only when the read itself returned 0.
        If FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "hideMode", hideMode) = 0 AndAlso (CLng(hideMode) And 2) <> 0 Then
            Return 0
        End If

        ' coreType holds the UI ident from GetUnitUiIdent. The exe name is built from coreType, and
        ' the custom block folder from itemIdent.
        Dim itemIdent As String = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        Dim coreType As String = GetUnitUiIdent(unitNo)
        ' Or evaluates both lengths. Either ident being empty returns -1 before any file is
        ' checked.
        If itemIdent.Length = 0 Or coreType.Length = 0 Then Return -1

        ' UIプログラムのパスを取得（コアRA下を優先）
        Dim programPath As String

        ' コアRAパス直下
        programPath = FZ_FormBase.FZ_FormBase.GetCoreRAPath & coreType & "_UI.exe"
        ' GetCoreRAPath is concatenated with no separator, so it must end in one. A dedicated
        ' coreType_UI.exe in the core RA folder wins over every other candidate.
        If System.IO.File.Exists(programPath) Then
            ' 専用UI
            GoTo SETUP_START
        End If
        ' カスタムブロックディレクトリ下
        programPath = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CustomBlock) & "CustomBlock\" & itemIdent & "\"
        programPath &= coreType & "_UI.exe"
        If System.IO.File.Exists(programPath) Then
            ' 専用UI
            GoTo SETUP_START
        End If
        ' The generic ProcItem_UI.exe is used only if it exists and the core RA folder also holds
        ' coreType_UI.dll or coreType_UnitData.xml. Otherwise the method returns 0 with nothing
        ' launched.
        programPath = FZ_FormBase.FZ_FormBase.GetCoreRAPath & "ProcItem_UI.exe"
        If Not System.IO.File.Exists(programPath) Then
            ' 汎用UI
            Return 0
        End If
        ' The non-short-circuit And makes the condition true only when both files are missing.
        ' Either file existing lets the generic program run.
        If Not System.IO.File.Exists(FZ_FormBase.FZ_FormBase.GetCoreRAPath & coreType & "_UI.dll") _
            And Not System.IO.File.Exists(FZ_FormBase.FZ_FormBase.GetCoreRAPath & coreType & "_UnitData.xml") Then
            ' 汎用UI
            Return 0
        End If

' Reached from either dedicated-UI check by GoTo, or by falling through the generic checks.
' programPath then holds the program chosen.
SETUP_START:
        ' The argument is the unit number, with " Nonstop" appended in nonstop mode. For example,
        ' unit 7 gives "7 Nonstop".
        Dim param As String = unitNo.ToString
        If operateMode = operateNonstop Then param &= " Nonstop"

        ' UIプログラムの起動
        Dim status As Integer = Execute(programPath, param)
        ' Execute comes from the base class, and a nonzero status is returned as is. Only when it
        ' returns 0 is the UI program's status read from shared data.
        If status <> 0 Then Return status

        ' 起動したUIプログラムのステータスを取得
        Return GetSetupUnitStatus()

    End Function

    ''' <summary>
    ''' Uses the same lookup order as SetupUnit but launches through _SetupUnit2 and never reads
    ''' GetSetupUnitStatus. Every early exit, and every launch that returns nonzero, raises option
    ''' event &amp;H80000004 with the unit number. Only a launch returning 0 raises nothing.
    ''' </summary>
    Public Function SetupUnit2(ByVal unitNo As Integer, ByVal operateMode As Integer) As Integer
        ' 空(Hide)の場合、UIは呼び出さない
        Dim hideMode As Double
        If FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "hideMode", hideMode) = 0 AndAlso (CLng(hideMode) And 2) <> 0 Then
            FZ_FormBase.FZ_FormBase.RaiseOptionEvent(&H80000004, unitNo)
            Return 0
        End If

        Dim itemIdent As String = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        Dim coreType As String = GetUnitUiIdent(unitNo)
        If itemIdent.Length = 0 Or coreType.Length = 0 Then
            FZ_FormBase.FZ_FormBase.RaiseOptionEvent(&H80000004, unitNo)
            Return -1
        End If

        ' UIプログラムのパスを取得（コアRA下を優先）
        Dim programPath As String

        ' コアRAパス直下
        programPath = FZ_FormBase.FZ_FormBase.GetCoreRAPath & coreType & "_UI.exe"
        If System.IO.File.Exists(programPath) Then
            ' 専用UI
            GoTo SETUP_START
        End If
        ' カスタムブロックディレクトリ下
        programPath = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.CustomBlock) & "CustomBlock\" & itemIdent & "\"
        programPath &= coreType & "_UI.exe"
        If System.IO.File.Exists(programPath) Then
            ' 専用UI
            GoTo SETUP_START
        End If
        programPath = FZ_FormBase.FZ_FormBase.GetCoreRAPath & "ProcItem_UI.exe"
        If Not System.IO.File.Exists(programPath) Then
            ' 汎用UI
            FZ_FormBase.FZ_FormBase.RaiseOptionEvent(&H80000004, unitNo)
            Return 0
        End If
        If Not System.IO.File.Exists(FZ_FormBase.FZ_FormBase.GetCoreRAPath & coreType & "_UI.dll") _
            And Not System.IO.File.Exists(FZ_FormBase.FZ_FormBase.GetCoreRAPath & coreType & "_UnitData.xml") Then
            ' 汎用UI
            FZ_FormBase.FZ_FormBase.RaiseOptionEvent(&H80000004, unitNo)
            Return 0
        End If

SETUP_START:
        Dim param As String = unitNo.ToString
        If operateMode = operateNonstop Then param &= " Nonstop"

        ' UIプログラムの起動
        Dim status As Integer = _SetupUnit2(unitNo, programPath, param)
        ' The launch status is returned in every case. The event is raised only when that status
        ' is nonzero.
        If status <> 0 Then FZ_FormBase.FZ_FormBase.RaiseOptionEvent(&H80000004, unitNo)
        Return status

    End Function

    ''' <summary>
    ''' procTimeInfo is reassigned only when the status is 0 and count is positive. Otherwise the
    ''' caller's array is left as it was.
    ''' </summary>
    Shared Private Function TestMeasure _
        (ByVal mode As Integer, ByVal preImageNo As Integer, ByVal fileName As String, _
         ByVal parallelExecute As Integer, ByRef procTimeInfo As Integer()) As Integer
        Dim commData As IntPtr
        Dim count As Integer
        Dim status As Integer = TestMeasure0(mode, preImageNo, fileName, parallelExecute, commData, count)
        If status = 0 AndAlso count > 0 Then
            ' The buffer holds one leading Integer plus four per counted entry. For example, count
            ' 3 makes 13 Integers to copy from commData.
            count = 1 + count * 4
            ReDim procTimeInfo(count - 1)
            Marshal.Copy(New IntPtr(commData.ToInt64), procTimeInfo, 0, count)
        End If
        ' TestMeasure1 receives commData on every path, including a failed TestMeasure0 and a
        ' count of 0.
        TestMeasure1(commData)
        Return status
    End Function

    ''' <summary>
    ''' The public overloads choose mode 0 with no image argument, mode 1 with preImageNo or mode 2
    ''' with a file name. Arguments that are not used are passed as 0 and "".
    ''' </summary>
    Public Shared Function TestMeasure(ByVal parallelExecute As Integer, ByRef procTimeInfo As Integer()) As Integer
        Return TestMeasure(0, 0, "", parallelExecute, procTimeInfo)
    End Function
    Public Shared Function TestMeasure _
        (ByVal preImageNo As Integer, ByVal parallelExecute As Integer, ByRef procTimeInfo As Integer()) As Integer
        Return TestMeasure(1, preImageNo, "", parallelExecute, procTimeInfo)
    End Function
    Public Shared Function TestMeasure _
        (ByVal fileName As String, ByVal parallelExecute As Integer, ByRef procTimeInfo As Integer()) As Integer
        Return TestMeasure(2, 0, fileName, parallelExecute, procTimeInfo)
    End Function

    ''' <summary>
    ''' Forwards unitNo -1 to the native ClearMeasureData.
    ''' </summary>
    Public Shared Function ClearMeasureData() As Integer
        ClearMeasureData(-1)
    End Function

    ''' <summary>
    ''' Passes 0 for both subNo and update, leaving only the unit number and visibility to the
    ''' caller.
    ''' </summary>
    Public Shared Function SetTextWindow _
        (ByVal unitNo As Integer, ByVal visible As Integer) As Integer
        Return SetTextWindow(unitNo, 0, 0, visible)
    End Function
    ''' <summary>
    ''' Reads all four values from the native call but hands back only unitNo and visible. subNo and
    ''' update are discarded.
    ''' </summary>
    Public Shared Function GetTextWindow _
        (ByRef unitNo As Integer, ByRef visible As Integer) As Integer
        Dim subNo As Integer
        Dim update As Integer
        Return GetTextWindow(unitNo, subNo, update, visible)
    End Function


    ''' <summary>
    ''' Uses a 256-character buffer. The native status is discarded, and kind is passed through
    ''' uninterpreted.
    ''' </summary>
    Public Shared Function GetApplicationVersion(ByVal kind As Integer) As String
        Dim versionInfo As New StringBuilder(256)
        GetApplicationVersion(kind, versionInfo)
        Return versionInfo.ToString
    End Function

    ''' <summary>
    ''' Uses the same 256-character buffer pattern as GetApplicationVersion. Destination is the only
    ''' kind this enum defines.
    ''' </summary>
    Public Shared Function GetRemoteOperationInfo(ByVal kind As RemoteOperationInfoKind) As String
        Dim operationInfo As New StringBuilder(256)
        GetRemoteOperationInfo(kind, operationInfo)
        Return operationInfo.ToString
    End Function

End Class
