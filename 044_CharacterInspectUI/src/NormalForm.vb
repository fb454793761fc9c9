Imports System.Drawing.Imaging
Imports System.Xml.Serialization
Imports ProcItemForm
Imports FZ_CustomControl
''' <summary>
''' 詳細設定画面
''' </summary>
''' <remarks>
''' </remarks>
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'PanelDa接続SUBNo
    Private Const SUBNO_COMMON As Integer = 10000

    '更新状態指定子 0:通常 1:更新中
    Private updateFlag As Integer = 0

    '起動状態指定子 0:未起動 1:初期起動
    Private activateFlag As Integer = 0

    ''' <summary>
    ''' Creates the designer-declared controls, so any code that touches them must run after
    ''' InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
