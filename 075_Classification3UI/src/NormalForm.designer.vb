<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents tabMenu2 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnReturn As FZ_CustomControl.ImageButton
    Friend WithEvents zoomMain As FZ_CustomControl.ZoomBrowser
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents tabMenu3 As System.Windows.Forms.TabPage
    Friend WithEvents sldValue As FZ_CustomControl.SliderSet
    Friend WithEvents tabMenu4 As System.Windows.Forms.TabPage
    Friend WithEvents coorsetPoint As FZ_CustomControl.CoordinateSetControl
    Friend WithEvents grpTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblMidLenX As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutWidX As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutLenX As FZ_CustomControl.LabelEx
    Friend WithEvents lblMidWidY As FZ_CustomControl.LabelEx
    Friend WithEvents lblMidWid As FZ_CustomControl.LabelEx
    Friend WithEvents lblMidLenY As FZ_CustomControl.LabelEx
    Friend WithEvents lblMidLen As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutWidY As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutWid As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutLenY As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutLen As FZ_CustomControl.LabelEx
    Friend WithEvents lblMidSide As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutSide As FZ_CustomControl.LabelEx
    Friend WithEvents btnPage2 As FZ_CustomControl.ImageButton
    Friend WithEvents chkSerch As FZ_CustomControl.CheckBoxEx
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents rdoSou As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoKei As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnPage1 As FZ_CustomControl.ImageButton
    Friend WithEvents lblSerchSpeed As FZ_CustomControl.LabelEx
    Friend WithEvents trbarSerchSpeed As FZ_CustomControl.SliderSet
    Friend WithEvents btnPage1_2 As FZ_CustomControl.ImageButton
    Friend WithEvents LabelEx5 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx6 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx7 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx8 As FZ_CustomControl.LabelEx
    Friend WithEvents btnMeassure As FZ_CustomControl.ImageButton
    Friend WithEvents lblMeassurement As FZ_CustomControl.LabelEx
    Friend WithEvents imgModel As FZ_CustomControl.SetupImageWindow
    Friend WithEvents grpPage As FZ_CustomControl.GroupPanel
    Friend WithEvents numPageNo As FZ_CustomControl.NumericBox
    Friend WithEvents lblMaxPageCount As FZ_CustomControl.LabelEx
    Friend WithEvents lblModelPage As FZ_CustomControl.LabelEx
    Friend WithEvents btnRR As FZ_CustomControl.ImageButton
    Friend WithEvents btnR As FZ_CustomControl.ImageButton
    Friend WithEvents btnL As FZ_CustomControl.ImageButton
    Friend WithEvents btnLL As FZ_CustomControl.ImageButton
    Friend WithEvents grpInputType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoInputImage As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoCreateImage As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpModelDetail As FZ_CustomControl.GroupPanel
    Friend WithEvents lblModelRegWarnMsg2 As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel4 As FZ_CustomControl.GroupPanel
    Friend WithEvents sldSubPixelLevel As FZ_CustomControl.SliderSet
    Friend WithEvents chkSubPixelAuto As FZ_CustomControl.CheckBoxEx
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel2 As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx3 As FZ_CustomControl.LabelEx
    Friend WithEvents sldEdgeLengthLevel As FZ_CustomControl.SliderSet
    Friend WithEvents cmbMaskSize As FZ_CustomControl.ComboBoxEx
    Friend WithEvents labelMaskSize As FZ_CustomControl.LabelEx
    Friend WithEvents chkModelEdgeAuto As FZ_CustomControl.CheckBoxEx
    Friend WithEvents sldEdgeLevelModel As FZ_CustomControl.SliderSet
    Friend WithEvents LabelEx4 As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel5 As FZ_CustomControl.GroupPanel
    Friend WithEvents chkHighSpeed As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkScale As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblScale As FZ_CustomControl.LabelEx
    Friend WithEvents limScale As FZ_CustomControl.LimitBox
    Friend WithEvents chkReverse As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpColorSet As FZ_CustomControl.GroupPanel
    Friend WithEvents lblColorSetNotice As FZ_CustomControl.LabelEx
    Friend WithEvents colorBack As FZ_CustomControl.GroupPanel
    Friend WithEvents colorFront As FZ_CustomControl.GroupPanel
    Friend WithEvents numFrontViewValue As FZ_CustomControl.NumericBox
    Friend WithEvents btnColorBack As FZ_CustomControl.ImageButton
    Friend WithEvents ColorSetCreateImage As FZ_CustomControl.ColorSetControl
    Friend WithEvents rdoBackViewSet As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoFrontViewSet As FZ_CustomControl.RadioButtonEx
    Friend WithEvents numBackViewValue As FZ_CustomControl.NumericBox
    Friend WithEvents grpFigsetModel As FZ_CustomControl.GroupPanel
    Friend WithEvents figsetModel As FZ_CustomControl.FigureSetControl
    Friend WithEvents btnModelStandard As FZ_CustomControl.ImageButton
    Friend WithEvents btnModelDeteil As FZ_CustomControl.ImageButton
    Friend WithEvents grpModelCreate As FZ_CustomControl.GroupPanel
    Friend WithEvents lblModelRegWarnMsg As FZ_CustomControl.LabelEx
    Friend WithEvents grpMidPositionSet As FZ_CustomControl.GroupPanel
    Friend WithEvents ValueSetControl1 As FZ_CustomControl.ValueSetControl
    Friend WithEvents lbTurnAngle As FZ_CustomControl.LabelEx
    Friend WithEvents stdsetMidPosition As FZ_CustomControl.StandardSet
    Friend WithEvents btnRegist As FZ_CustomControl.ImageButton
    Friend WithEvents btnImageDetail As FZ_CustomControl.ImageButton
    Friend WithEvents grpColour As FZ_CustomControl.GroupPanel
    Friend WithEvents numBackViewValue2 As FZ_CustomControl.NumericBox
    Friend WithEvents lblBackView As FZ_CustomControl.LabelEx
    Friend WithEvents numFrontViewValue2 As FZ_CustomControl.NumericBox
    Friend WithEvents lblFrontView As FZ_CustomControl.LabelEx
    Friend WithEvents btnColorSet As FZ_CustomControl.ImageButton
    Friend WithEvents grpGraphicType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoDiamond As FZ_CustomControl.RadioButtonEx
    Friend WithEvents valSmoothCount As FZ_CustomControl.ValueSetControl
    Friend WithEvents valOffset As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblSmoothCount As FZ_CustomControl.LabelEx
    Friend WithEvents lblOffset As FZ_CustomControl.LabelEx
    Friend WithEvents chkMidEmpty As FZ_CustomControl.CheckBoxEx
    Friend WithEvents rdoRectangle As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoCircle As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoCross As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpDiamond As FZ_CustomControl.GroupPanel
    Friend WithEvents valDiamondMidLenY As FZ_CustomControl.ValueSetControl
    Friend WithEvents valDiamondMidLenX As FZ_CustomControl.ValueSetControl
    Friend WithEvents valDiamondOutLenY As FZ_CustomControl.ValueSetControl
    Friend WithEvents valDiamondOutLenX As FZ_CustomControl.ValueSetControl
    Friend WithEvents chkDiamondEqualXY As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpRectangle As FZ_CustomControl.GroupPanel
    Friend WithEvents valRectangleMidLenY As FZ_CustomControl.ValueSetControl
    Friend WithEvents valRectangleMidLenX As FZ_CustomControl.ValueSetControl
    Friend WithEvents valRectangleOutLenY As FZ_CustomControl.ValueSetControl
    Friend WithEvents valRectangleOutLenX As FZ_CustomControl.ValueSetControl
    Friend WithEvents chkRectangleEqualXY As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpCircle As FZ_CustomControl.GroupPanel
    Friend WithEvents valCircleMidRadius As FZ_CustomControl.ValueSetControl
    Friend WithEvents valCircleOutRadius As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblCircleMidRadius As FZ_CustomControl.LabelEx
    Friend WithEvents lblCircleOutRadius As FZ_CustomControl.LabelEx
    Friend WithEvents grpCross As FZ_CustomControl.GroupPanel
    Friend WithEvents valCrossMidWidY As FZ_CustomControl.ValueSetControl
    Friend WithEvents valCrossMidLenY As FZ_CustomControl.ValueSetControl
    Friend WithEvents valCrossMidWidX As FZ_CustomControl.ValueSetControl
    Friend WithEvents valCrossMidLenX As FZ_CustomControl.ValueSetControl
    Friend WithEvents valCrossOutWidY As FZ_CustomControl.ValueSetControl
    Friend WithEvents valCrossOutLenY As FZ_CustomControl.ValueSetControl
    Friend WithEvents valCrossOutWidX As FZ_CustomControl.ValueSetControl
    Friend WithEvents valCrossOutLenX As FZ_CustomControl.ValueSetControl
    Friend WithEvents chkCrossEqualXY As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblMidWidX As FZ_CustomControl.LabelEx
    Friend WithEvents grpShowSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents chkImageKind2 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkImageKind As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkShowInputImage As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpDetailCondition As FZ_CustomControl.GroupPanel
    Friend WithEvents chkMeasEdgeAuto As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkComplexBackGround As FZ_CustomControl.CheckBoxEx
    Friend WithEvents btnMeasureBack As FZ_CustomControl.ImageButton
    Friend WithEvents LabelEx9 As FZ_CustomControl.LabelEx
    Friend WithEvents ComboBoxEx1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents LabelEx10 As FZ_CustomControl.LabelEx
    Friend WithEvents sldEdgeLevelMeas As FZ_CustomControl.SliderSet
    Friend WithEvents GroupPanel3 As FZ_CustomControl.GroupPanel
    Friend WithEvents btnMeasureDetail As FZ_CustomControl.ImageButton
    Friend WithEvents lblTurnRange1 As FZ_CustomControl.LabelEx
    Friend WithEvents limTurnRange As FZ_CustomControl.LimitBox
    Friend WithEvents chkRotate As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblCandidateLv As FZ_CustomControl.LabelEx
    Friend WithEvents valCandidateLv As FZ_CustomControl.ValueSetControl
    Friend WithEvents chkSubPic As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpJudgeCondition As FZ_CustomControl.GroupPanel
    Friend WithEvents limCorr As FZ_CustomControl.LimitBox
    Friend WithEvents lblSokanVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblCorrVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblSearchAngleVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblSearchYVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblSearchXVal As FZ_CustomControl.LabelEx
    Friend WithEvents limSearchAngle As FZ_CustomControl.LimitBox
    Friend WithEvents limSearchY As FZ_CustomControl.LimitBox
    Friend WithEvents limSearchX As FZ_CustomControl.LimitBox
    Friend WithEvents lblSerchAngle As FZ_CustomControl.LabelEx
    Friend WithEvents lblSerchY As FZ_CustomControl.LabelEx
    Friend WithEvents lblSerchX As FZ_CustomControl.LabelEx
    Friend WithEvents grpMeasShowSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblModelDispError As FZ_CustomControl.LabelEx
    Friend WithEvents lblEdgeDispError As FZ_CustomControl.LabelEx
    Friend WithEvents chkDispStability As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkEispDdgeImage As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grppnlIndex As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlModel As FZ_CustomControl.GroupPanel
    Friend WithEvents lblModel As FZ_CustomControl.LabelEx
    Friend WithEvents skbModel As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblIndex As FZ_CustomControl.LabelEx
    Friend WithEvents skbIndex As FZ_CustomControl.SoftKeyboard
    Friend WithEvents listIndex As System.Windows.Forms.ListView
    Friend WithEvents clmNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmNum As System.Windows.Forms.ColumnHeader
    Friend WithEvents listModel As System.Windows.Forms.ListView
    Friend WithEvents clmModel As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmCenter As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDelete As FZ_CustomControl.ImageButton
    Friend WithEvents txtModelNo As System.Windows.Forms.TextBox
    Friend WithEvents btnEdit As FZ_CustomControl.ImageButton
    Friend WithEvents btnEntry As FZ_CustomControl.ImageButton
    Friend WithEvents lblNo As FZ_CustomControl.LabelEx
    Friend WithEvents lblRegInfo As FZ_CustomControl.LabelEx
    Friend WithEvents lblMessage2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblMessage As FZ_CustomControl.LabelEx
    Friend WithEvents btnRefPoint As FZ_CustomControl.ImageButton
    Friend WithEvents btnDetectPoint As FZ_CustomControl.ImageButton
    Friend WithEvents grpDetectPoint As FZ_CustomControl.GroupPanel
    Friend WithEvents grpDetType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoDetUnitType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDetDirectType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpDetUnit As FZ_CustomControl.GroupPanel
    Friend WithEvents ucbDetUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents grpPos As FZ_CustomControl.GroupPanel
    Friend WithEvents stdsetPos As FZ_CustomControl.StandardSet
    Friend WithEvents grpRefPoint As FZ_CustomControl.GroupPanel
    Friend WithEvents grpRefType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoRefUnitType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoRefDirectType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpOutPutValue As FZ_CustomControl.GroupPanel
    Friend WithEvents chkOutPutCoordinate As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblOutPutValueTH As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueY As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueX As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH As FZ_CustomControl.LabelEx
    Friend WithEvents lblY As FZ_CustomControl.LabelEx
    Friend WithEvents lblX As FZ_CustomControl.LabelEx
    Friend WithEvents grpRefPos As FZ_CustomControl.GroupPanel
    Friend WithEvents vscAngle As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblPosition As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngle As FZ_CustomControl.LabelEx
    Friend WithEvents stdsetRefPos As FZ_CustomControl.StandardSet
    Friend WithEvents grpRefUnit As FZ_CustomControl.GroupPanel
    Friend WithEvents ucbRefUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents btnMeasureRef As FZ_CustomControl.ImageButton
    Friend WithEvents chkRefDataSetting As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblCandidateLvRough As FZ_CustomControl.LabelEx
    Friend WithEvents lblCandidateLvRoughAuto As FZ_CustomControl.CheckBoxEx
    Friend WithEvents valCandidateLvRough As FZ_CustomControl.ValueSetControl
    Friend WithEvents ContextParamName As System.Windows.Forms.ContextMenu
    Friend WithEvents paramName As System.Windows.Forms.MenuItem

#Region "定数"

    Private Const HELPFILE As String = "msr_class.html"

#End Region

#Region "プロパティ"
#End Region

#Region " 変数 "

#Region "判定条件のコンボボックス選択による表示"

    '判定条件名数

    '登録チェックフラグ

    'フォント

#End Region

#Region "タブ番号"

    '--------------------------
    '   タブ
    '--------------------------
    Private Const TAB_MODEL As Integer = 0      ' タブ番号：'ﾓﾃﾞﾙ'
    Private Const TAB_REGION As Integer = 1     ' タブ番号：'領域'
    Private Const TAB_MEAS As Integer = 2       ' タブ番号：'計測'
    Private Const TAB_OUTPUT As Integer = 3     ' タブ番号：'出力'

#End Region

#Region "サブ番号"

    '--------------------------
    '   サブ名
    '--------------------------
    Private Const SUBNO_NORMAL As Integer = 0                ' ノーマル
    Private Const SUBNO_MODEL As Integer = 1                ' モデル
    Private Const SUBNO_CREATEMODEL As Integer = 2                ' モデル作成中
    Private Const SUBNO_MEASRESULT As Integer = 16                ' 計測結果
    Private Const SUBNO_MEASRESULTEDGE As Integer = 32                ' 計測結果のエッジ表示
    Private Const SUBNO_MODELEDGE As Integer = 64                ' モデルのエッジ表示
    Private Const SUBNO_MODELREGISTORED0 As Integer = 256                ' モデル登録済み(JudgNo0)
    Private Const SUBNO_MODELREGISTORED1 As Integer = 512                ' モデル登録済み(JudgNo1)
    Private Const SUBNO_MODELREGISTORED2 As Integer = 1024               ' モデル登録済み(JudgNo2)
    Private Const SUBNO_DETPOINT As Integer = 6                          '検出位置
    Private Const SUBNO_REFPOINT As Integer = 7                          '基準位置
    Private Const SUBNO_OFFSET As Integer = 100000      ' 判定条件プレビューサブ番号を求めるオフセット値モデル検出範囲指定
    Private Const SUBNO_MODELIMAGE_MULT1 As Integer = 110000          ' モデル参照ﾎﾞﾀﾝよりモデル画像を表示する時に使用するサブ番号

#End Region

#Region "その他"

    '--------------------------
    '   その他
    '--------------------------
    Private Const SELECTMODEL_DIVISION As Integer = 100 ' 判定条件プレビューサブ番号を求める演算に使用

#End Region

#Region "モデル検出範囲指定の図形集合番号"

    '--------------------------
    '   モデル検出範囲指定の図形集合番号
    '--------------------------
    Private Const FIGNO_MODEL As Integer = 0      'モデル
    Private Const FIGNO_REGION As Integer = 1      '検出領域

#End Region

#Region "エラー番号"

    '--------------------------
    '   エラー番号
    '--------------------------
    Private Const ERROR_MEMORY As Integer = -7        ' エラー：メモリ不足
    Private Const ERROR_DEFAULT As Integer = -1         ' エラー：初期化データエラー
    Private Const ERROR_2000MODEL As Integer = -2000       'エラー:2000モデル以上は登録できない


#End Region


#End Region


End Class
