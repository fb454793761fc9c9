' Turns a window message carrying an error code into an ErrorProc event on every live component.
' All instances share one list, one receiver form, its handle and a load flag. Setting userForm
' hooks WM_ERRORPROC on that form. Its handle is passed to SharedData.AddEventWindow either by
' OnFormLoad or, once loading is done, by the setter itself. Each hooked message then reaches
' OnErrorProc, which raises the event on all listed instances.
Imports System.Runtime.InteropServices
Imports WndProcHooker.WndProcHooker

Public Class ErrorProc
    Inherits System.ComponentModel.Component

    ''' <summary>
    ''' The values are grouped by tens with gaps, and they are read straight from the message's
    ''' wParam; a number with no member still casts without error.
    ''' </summary>
    Public Enum ErrorKind               'Event-ID
        SystemError = 0                 'システムエラー
        FanError = 1                    'ファンエラー
        UsbOvercurrent = 2              'USB過電流
        BatteryError = 3                'バッテリーエラー
        UwfOverlayExhausted = 4         'オーバーレイ領域不足
        CameraError = 10                'カメラ通信エラー
        CameraChanged = 11              'カメラ種類変更
        CameraOvercurrent = 12          'カメラ過電流
        LightError = 13                 '照明エラー
        ImageLoggingError = 20          '画像ファイルログ記録失敗
        ParallelIoTimeout = 30          'PLC応答タイムアウト
        PlcLinkError = 31               'PLCリンクエラー
        ParallelIoOvercurrent = 32      '並列入出力過電流
        DataLoadError = 40              'データ読み込み失敗
        DataSyncError = 41              'データ同期失敗
        InvalidSceneGroupNo = 42        '無効なシーングループNo
        InvalidSceneNo = 43             '無効なシーンNo
        UnsetScene = 44                 '未設定シーン
        NoSetScene = 45                 'シーン設定がされていない
    End Enum

    Public Event ErrorProc(ByVal errorKind As ErrorKind)

    ''' <summary>コンポーネントインスタンス</summary>
    Private Shared instance As New ArrayList
    ''' <summary>ロード完了フラグ</summary>
    Private Shared loadFlag As Boolean = False
    ''' <summary>レシーバとなるフォーム</summary>
    Private Shared _userForm As Form = Nothing
    ''' <summary>レシーバとするフォームハンドル</summary>
    Private Shared _userFormHandle As IntPtr = IntPtr.Zero

    ''' <summary>
    ''' Construction order decides which instance OnFormLoad treats as instance(0).
    ''' </summary>
    Public Sub New()
        instance.Add(Me)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Removal happens only on an explicit Dispose, after which this instance stops raising
            ' events.
            instance.Remove(Me)
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' メインフォーム側のロードイベントで実行する
    Public Shared Sub OnFormLoad()
        ' With no component or no userForm yet, only loadFlag is set, and a later userForm
        ' assignment does the registration.
        If instance.Count > 0 AndAlso _userForm IsNot Nothing Then
            _userFormHandle = _userForm.Handle          'フォームの画面表示前にハンドル生成
            ' The fields are shared, so the first instance's DesignMode stands in for all of them.
            Dim inst As ErrorProc = instance(0)
            If inst.Site Is Nothing OrElse Not inst.Site.DesignMode Then
                SharedData.AddEventWindow(SharedData.EVENT_ERRORPROC, _userFormHandle)     'メッセージの受取ウィンドウを登録
            End If
        End If
        loadFlag = True
    End Sub

    ''' <summary>
    ''' レシーバとなるユーザフォーム
    ''' </summary>
    Public Property userForm() As Form
        Get
            Return _userForm
        End Get
        Set(ByVal Value As Form)
            _userForm = Value
            If Me.Site Is Nothing OrElse Not Me.Site.DesignMode Then
                HookWndProc(_userForm, AddressOf OnErrorProc, SharedData.WM_ERRORPROC)  'ウィンドウメッセージをフック
                ' Before loading, registration is left to OnFormLoad; afterwards it happens here
                ' so a late form is still registered.
                If loadFlag Then
                    _userFormHandle = _userForm.Handle          'フォームの画面表示前にハンドル生成
                    SharedData.AddEventWindow(SharedData.EVENT_ERRORPROC, _userFormHandle)     'メッセージの受取ウィンドウを登録
                End If
            End If
        End Set
    End Property


    ''' <summary>
    ''' Event発生コールバック
    ''' </summary>
    Private Function OnErrorProc(ByVal hWnd As IntPtr, ByVal msg As UInteger, ByVal wParam As UInteger, ByVal lParam As Integer,
                    ByRef handled As Boolean) As Integer
        Dim kindValue As Integer
        ' Every component not yet disposed raises the event, so one message reaches the listeners of
        ' all such instances.
        For Each inst As ErrorProc In instance.ToArray()
            ' Going through the bytes reinterprets the unsigned bits instead of range-checking
            ' them: 31 stays 31, while &HFFFFFFFF becomes -1.
            kindValue = BitConverter.ToInt32(BitConverter.GetBytes(wParam), 0)
            inst.EventFunc(CType(kindValue, ErrorProc.ErrorKind))
        Next
        ' The message is reported to the hook as processed, with a result of 0.
        handled = True
        Return 0
    End Function

    ''' <summary>
    ''' エラーEvent発生
    ''' </summary>
    Private Sub EventFunc(ByVal kind As ErrorKind)
        ' Handlers run synchronously on the thread handling the form's messages.
        RaiseEvent ErrorProc(kind)
    End Sub

End Class
