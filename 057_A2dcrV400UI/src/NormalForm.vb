' Partial form class deriving from ProcItemForm.ProcItemForm that declares the designer-managed
' controls for a reference-position screen, plus the constants and fields that the rest of the
' class uses. Four unit combo boxes lettered A to D share one group panel. Output labels give X
' and Y values for points B, C and D, alongside a list view and an image tool strip. Two matched
' sets of panel heights and Y offsets, marked NEW and OLD, describe alternative layouts, and four
' default corner coordinates describe a starting quadrilateral.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナで必要です。

    'フォームの設定を変更するためには Windows フォーム デザイナを使用してください。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents vscVerRefPosX As FZ_CustomControl.ValueSetControl
    ''' <summary>
    ''' Each lettered unit combo box, A to D, pairs with the unit label of the same letter declared
    ''' below.
    ''' </summary>
    Friend WithEvents grpVerRefUnit As FZ_CustomControl.GroupPanel
    Friend WithEvents ucbVerRefUnitA As FZ_CustomControl.UnitComboBox
    Friend WithEvents lblSXB As FZ_CustomControl.LabelEx
    Friend WithEvents lblSYD As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' Each lblOutPutValue control pairs with the lbl control that has the same suffix, SX for X
    ''' and SY for Y.
    ''' </summary>
    Friend WithEvents lblOutPutValueSYD As FZ_CustomControl.LabelEx
    Friend WithEvents lblSXD As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueSXD As FZ_CustomControl.LabelEx
    Friend WithEvents lblSYC As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueSYC As FZ_CustomControl.LabelEx
    Friend WithEvents lblSXC As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueSXC As FZ_CustomControl.LabelEx
    Friend WithEvents lblSYB As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueSYB As FZ_CustomControl.LabelEx
    Friend WithEvents lvVerReferencePos As System.Windows.Forms.ListView
    Friend WithEvents ucbVerRefUnitD As FZ_CustomControl.UnitComboBox
    Friend WithEvents ucbVerRefUnitC As FZ_CustomControl.UnitComboBox
    Friend WithEvents ucbVerRefUnitB As FZ_CustomControl.UnitComboBox
    Friend WithEvents lblVerRefUnitD As FZ_CustomControl.LabelEx
    Friend WithEvents lblVerRefUnitC As FZ_CustomControl.LabelEx
    Friend WithEvents lblVerRefUnitB As FZ_CustomControl.LabelEx
    Friend WithEvents lblVerRefUnitA As FZ_CustomControl.LabelEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

    '■定数
    Private Const indexMax As Integer = 36    'シンボル数
    '■コントロール
    ''' <summary>
    ''' There is one index per code type, kept apart from indexNo. As Integer fields they all start
    ''' at 0 until assigned.
    ''' </summary>
    Private indexAuto As Integer        '自動シンボルインデックス
    Private indexDM As Integer          'データマトリクスシンボルインデックス
    Private indexQR As Integer          'QRコードシンボルインデックス
    Private indexMicroQR As Integer          'microQRコードシンボルインデックス
    Private indexPDF417 As Integer      'PDF417シンボルインデックス
    Private indexMicroPDF As Integer      'microPDFシンボルインデックス

    ''' <summary>
    ''' Every NEW constant has an OLD counterpart for the same panel, and the NEW value is always
    ''' the larger one; for example, the details panel is 510 tall against 395, a difference of 115.
    ''' </summary>
    Private Const HEIGHT_GRPMEASUREPARAMSETTIG_NEW As Integer = 108 '計測パラメータ設定
    Private Const HEIGHT_GRPJUDGECONDITION_NEW As Integer = 222
    Private Const HEIGHT_GRPDETAILSSETTING_NEW As Integer = 510
    Private Const HEIGHT_GRPCOMMON_NEW As Integer = 164

    Private Const LOCATIONY_GRPDISPSETTING_NEW As Integer = 183
    Private Const LOCATIONY_GRPMEASUREEXCUTE_NEW As Integer = 379
    ''' <summary>
    ''' The judge-condition panel starts 29 units below the measure-execute panel in the NEW layout
    ''' (408 minus 379) and 30 units below it in the OLD one (305 minus 275).
    ''' </summary>
    Private Const LOCATIONY_GRPJUDGECONDITION_NEW As Integer = 408
    Private Const LOCATIONY_GRPDATAMATRIX_NEW As Integer = 190
    Private Const LOCATIONY_GRPQRCODE_NEW As Integer = 276
    Private Const LOCATIONY_BTNDETAILEDSETTINGBACK_NEW As Integer = 474

    Private Const HEIGHT_GRPMEASUREPARAMSETTIG_OLD As Integer = 83 '計測パラメータ設定
    Private Const HEIGHT_GRPJUDGECONDITION_OLD As Integer = 170
    Private Const HEIGHT_GRPDETAILSSETTING_OLD As Integer = 395
    Private Const HEIGHT_GRPCOMMON_OLD As Integer = 134

    Private Const LOCATIONY_GRPDISPSETTING_OLD As Integer = 157
    Private Const LOCATIONY_GRPMEASUREEXCUTE_OLD As Integer = 275
    Private Const LOCATIONY_GRPJUDGECONDITION_OLD As Integer = 305
    Private Const LOCATIONY_GRPDATAMATRIX_OLD As Integer = 160
    Private Const LOCATIONY_GRPQRCODE_OLD As Integer = 246
    Private Const LOCATIONY_BTNDETAILEDSETTINGBACK_OLD As Integer = 358

    ''' <summary>
    ''' The other sub numbers are offsets from SUBNO_COMMON, lying 16, 32 and 512 above 10000.
    ''' </summary>
    Private Const SUBNO_COMMON As Integer = 10000
    Private Const SUBNO_POINT As Integer = 10016
    Private Const SUBNO_MEASUREPARAM As Integer = 10032
    Private Const SUBNO_POINTREGION As Integer = 10512
    ''' <summary>
    ''' Four matches the four lettered unit controls and the four default corners below.
    ''' </summary>
    Private Const MAX_POINT_NUM As Integer = 4


    ''' <summary>
    ''' Together the defaults span a 200 by 200 square, with X and Y each running from 100 to 300.
    ''' </summary>
    Private Const DEF_AREA_X1 As Double = 100         '座標ポジション 左上
    Private Const DEF_AREA_Y1 As Double = 100
    Private Const DEF_AREA_X2 As Double = 100         '座標ポジション 左下
    Private Const DEF_AREA_Y2 As Double = 300
    Private Const DEF_AREA_X3 As Double = 300         '座標ポジション 右下
    Private Const DEF_AREA_Y3 As Double = 300
    Private Const DEF_AREA_X4 As Double = 300         '座標ポジション 右上
    Private Const DEF_AREA_Y4 As Double = 100
    ''' <summary>
    ''' As a Point structure, this starts at (0, 0) until it is assigned.
    ''' </summary>
    Private oldPoint As Point

End Class
