' Holds the form's index, model and display state, and releases its resources: the index and model
' counts size a flag array, and Dispose frees the designer components, then the base form, then
' the two fonts the form creates itself.
Imports System.Windows.Forms
Imports FZ_CustomControlXP


Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "定義"

    '***** インデックス番号 ***** 2010/10/5
    Dim NumIndex As Integer = 200               ' インデックス(M+1)
    Dim NumModel As Integer = 5                 ' モデル数(n+1)

    '***** Global変数（例：宣言 Global Visualizer As Integer） *****
    Dim indexNo As Integer = 0        ' インデックス番号
    Dim modelNo As Integer = 0        ' モデル番号

    Dim bInit As Boolean = False
    Dim bRegist As Boolean = False
    ''' <summary>
    ''' Sized to the product of the two counts above, 200 × 5 = 1000 flags (0 to 999); it depends on
    ''' NumIndex and NumModel being declared and initialized before it.
    ''' </summary>
    Dim bRegistCheck(NumIndex * NumModel - 1) As Boolean

    Dim pageChangeFlg As Boolean = False
    Dim indexNoPageChangeFlg As Boolean = False
    Dim bColorVGA As Boolean = False
    Dim listFlg As Boolean = False

    Private fontRegular As Font = New Font("ＭＳ ゴシック", 10, FontStyle.Regular)
    Private fontBold As Font = New Font("ＭＳ ゴシック", 10, FontStyle.Bold)

    Dim prevSaveModelFlag As Boolean = False
    Dim modelDetailView As Boolean = False
    Dim detectPointFlag As Boolean = False
    Dim refPointFlag As Boolean = False

    Private _jumpIdent As String = ""

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
        ' The fonts are freed only on an explicit Dispose call, not during finalization.
        If disposing Then
            fontRegular.Dispose()
            fontBold.Dispose()
        End If
    End Sub

End Class
