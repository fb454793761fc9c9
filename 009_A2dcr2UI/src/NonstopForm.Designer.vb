<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NonstopForm
    Inherits ProcItemForm.ProcItemForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NonstopForm))
    Me.btnOK = New FZ_CustomControl.ImageButton
    Me.btnCancel = New FZ_CustomControl.ImageButton
    Me.tsbNonstop = New FZ_CustomControl.TabSwitchButtons
    Me.tcNonstop = New System.Windows.Forms.TabControl
    Me.tabMenu1 = New System.Windows.Forms.TabPage
    Me.grpJudgeConditionNS = New FZ_CustomControl.GroupPanel
    Me.lblIntegratedQualityScoreNS = New FZ_CustomControl.LabelEx
    Me.vscJudgeGrade0NS = New FZ_CustomControl.ValueSetControl
    Me.lblIntegratedQualityNS = New FZ_CustomControl.LabelEx
    Me.chkJudgeConpWildcardNS = New FZ_CustomControl.CheckBoxEx
    Me.lblCompStrOutNS = New FZ_CustomControl.LabelEx
    Me.skbJudgeCompStrNS = New FZ_CustomControl.SoftKeyboard
    Me.lblReadStrNumOutNS = New FZ_CustomControl.LabelEx
    Me.limReadStrNumNS = New FZ_CustomControl.LimitBox
    Me.lblCompStrNumNS = New FZ_CustomControl.LabelEx
    Me.lblReadStrNumNS = New FZ_CustomControl.LabelEx
    Me.grpJudgeCondPDF = New FZ_CustomControl.GroupPanel
    Me.lbxJudgeGrade13 = New FZ_CustomControl.LimitBox
    Me.lbxJudgeGrade12 = New FZ_CustomControl.LimitBox
    Me.lbxJudgeGrade11 = New FZ_CustomControl.LimitBox
    Me.lbxJudgeGrade10 = New FZ_CustomControl.LimitBox
    Me.lbxJudgeGrade9 = New FZ_CustomControl.LimitBox
    Me.lbxJudgeGrade8 = New FZ_CustomControl.LimitBox
    Me.lblDefectScore = New FZ_CustomControl.LabelEx
    Me.lblDefect = New FZ_CustomControl.LabelEx
    Me.lblDecodePScore = New FZ_CustomControl.LabelEx
    Me.lblDecodeP = New FZ_CustomControl.LabelEx
    Me.lblModulationPScore = New FZ_CustomControl.LabelEx
    Me.lblModulationP = New FZ_CustomControl.LabelEx
    Me.lblUnusedErrorCorrectionPScore = New FZ_CustomControl.LabelEx
    Me.lblUnusedErrorCorrectionP = New FZ_CustomControl.LabelEx
    Me.lblEffectiveCodeScore = New FZ_CustomControl.LabelEx
    Me.lblEffectiveCode = New FZ_CustomControl.LabelEx
    Me.lblStartStopPatternScore = New FZ_CustomControl.LabelEx
    Me.lblStartStopPattern = New FZ_CustomControl.LabelEx
    Me.btnReturnDetailJudgeCond = New FZ_CustomControl.ImageButton
    Me.gpJudgeTotalQuallity = New FZ_CustomControl.GroupPanel
    Me.lbxJudgeGrade0 = New FZ_CustomControl.LimitBox
    Me.lblIntegratedQuality = New FZ_CustomControl.LabelEx
    Me.lblIntegratedQualityScore = New FZ_CustomControl.LabelEx
    Me.grpJudgeCondDQ = New FZ_CustomControl.GroupPanel
    Me.lbxJudgeGrade7 = New FZ_CustomControl.LimitBox
    Me.lbxJudgeGrade6 = New FZ_CustomControl.LimitBox
    Me.lbxJudgeGrade5 = New FZ_CustomControl.LimitBox
    Me.lbxJudgeGrade4 = New FZ_CustomControl.LimitBox
    Me.lbxJudgeGrade3 = New FZ_CustomControl.LimitBox
    Me.lbxJudgeGrade2 = New FZ_CustomControl.LimitBox
    Me.lbxJudgeGrade1 = New FZ_CustomControl.LimitBox
    Me.lblUnusedErrorCorrectionScore = New FZ_CustomControl.LabelEx
    Me.lblGridScore = New FZ_CustomControl.LabelEx
    Me.lblUnusedErrorCorrection = New FZ_CustomControl.LabelEx
    Me.lblGrid = New FZ_CustomControl.LabelEx
    Me.lblAxisScore = New FZ_CustomControl.LabelEx
    Me.lblAxis = New FZ_CustomControl.LabelEx
    Me.lblDecodeScore = New FZ_CustomControl.LabelEx
    Me.lblDecode = New FZ_CustomControl.LabelEx
    Me.lblFixedPatternDamageScore = New FZ_CustomControl.LabelEx
    Me.lblFixedPatternDamage = New FZ_CustomControl.LabelEx
    Me.lblModulationScore = New FZ_CustomControl.LabelEx
    Me.lblModulation = New FZ_CustomControl.LabelEx
    Me.lblContrastScore = New FZ_CustomControl.LabelEx
    Me.lblContrast = New FZ_CustomControl.LabelEx
    Me.tcNonstop.SuspendLayout()
    Me.tabMenu1.SuspendLayout()
    Me.grpJudgeConditionNS.SuspendLayout()
    Me.grpJudgeCondPDF.SuspendLayout()
    Me.gpJudgeTotalQuallity.SuspendLayout()
    Me.grpJudgeCondDQ.SuspendLayout()
    Me.SuspendLayout()
    '
    'btnOK
    '
    Me.btnOK.BorderColor = System.Drawing.Color.Empty
    Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.STANDARD
    Me.btnOK.DataIdent = ""
    Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.btnOK.DropDownMenu = Nothing
    Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.btnOK.Icon = Nothing
    Me.btnOK.IconDisabled = Nothing
    Me.btnOK.ImageDisabled = Nothing
    Me.btnOK.ImageEnabledOFF = Nothing
    Me.btnOK.ImageEnabledON = Nothing
    Me.btnOK.Location = New System.Drawing.Point(223, 491)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.RefreshWindow = Nothing
    Me.btnOK.Size = New System.Drawing.Size(80, 40)
    Me.btnOK.StopChangeEvent = True
    Me.btnOK.TabIndex = 0
    Me.btnOK.Text = "OK"
    Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
    Me.btnOK.TextIdent = "OK"
    Me.btnOK.TransparentBackground = False
    Me.btnOK.UnitNo = -1
    '
    'btnCancel
    '
    Me.btnCancel.BorderColor = System.Drawing.Color.Empty
    Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.STANDARD
    Me.btnCancel.DataIdent = ""
    Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.btnCancel.DropDownMenu = Nothing
    Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.btnCancel.Icon = Nothing
    Me.btnCancel.IconDisabled = Nothing
    Me.btnCancel.ImageDisabled = Nothing
    Me.btnCancel.ImageEnabledOFF = Nothing
    Me.btnCancel.ImageEnabledON = Nothing
    Me.btnCancel.Location = New System.Drawing.Point(309, 491)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.RefreshWindow = Nothing
    Me.btnCancel.Size = New System.Drawing.Size(80, 40)
    Me.btnCancel.StopChangeEvent = True
    Me.btnCancel.TabIndex = 1
    Me.btnCancel.Text = "Cancel"
    Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
    Me.btnCancel.TextIdent = "btnCancel"
    Me.btnCancel.TransparentBackground = False
    Me.btnCancel.UnitNo = -1
    '
    'tsbNonstop
    '
    Me.tsbNonstop.ButtonImageDisabled = CType(resources.GetObject("tsbNonstop.ButtonImageDisabled"), System.Drawing.Image)
    Me.tsbNonstop.ButtonImageOFF = CType(resources.GetObject("tsbNonstop.ButtonImageOFF"), System.Drawing.Image)
    Me.tsbNonstop.ButtonImageON = CType(resources.GetObject("tsbNonstop.ButtonImageON"), System.Drawing.Image)
    Me.tsbNonstop.ButtonWidth = 120
    Me.tsbNonstop.Location = New System.Drawing.Point(0, 0)
    Me.tsbNonstop.Name = "tsbNonstop"
    Me.tsbNonstop.Size = New System.Drawing.Size(400, 40)
    Me.tsbNonstop.TabControl = Nothing
    Me.tsbNonstop.TabIndex = 2
    '
    'tcNonstop
    '
    Me.tcNonstop.Controls.Add(Me.tabMenu1)
    Me.tcNonstop.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.tcNonstop.Location = New System.Drawing.Point(0, 16)
    Me.tcNonstop.Name = "tcNonstop"
    Me.tcNonstop.SelectedIndex = 0
    Me.tcNonstop.Size = New System.Drawing.Size(400, 560)
    Me.tcNonstop.TabIndex = 3
    '
    'tabMenu1
    '
    Me.tabMenu1.Controls.Add(Me.grpJudgeConditionNS)
    Me.tabMenu1.Controls.Add(Me.btnOK)
    Me.tabMenu1.Controls.Add(Me.btnCancel)
    Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
    Me.tabMenu1.Name = "tabMenu1"
    Me.tabMenu1.Size = New System.Drawing.Size(392, 533)
    Me.tabMenu1.Text = "Menu1"
    '
    'grpJudgeConditionNS
    '
    Me.grpJudgeConditionNS.Controls.Add(Me.lblIntegratedQualityScoreNS)
    Me.grpJudgeConditionNS.Controls.Add(Me.vscJudgeGrade0NS)
    Me.grpJudgeConditionNS.Controls.Add(Me.lblIntegratedQualityNS)
    Me.grpJudgeConditionNS.Controls.Add(Me.chkJudgeConpWildcardNS)
    Me.grpJudgeConditionNS.Controls.Add(Me.lblCompStrOutNS)
    Me.grpJudgeConditionNS.Controls.Add(Me.skbJudgeCompStrNS)
    Me.grpJudgeConditionNS.Controls.Add(Me.lblReadStrNumOutNS)
    Me.grpJudgeConditionNS.Controls.Add(Me.limReadStrNumNS)
    Me.grpJudgeConditionNS.Controls.Add(Me.lblCompStrNumNS)
    Me.grpJudgeConditionNS.Controls.Add(Me.lblReadStrNumNS)
    Me.grpJudgeConditionNS.FrameColor = System.Drawing.Color.RoyalBlue
    Me.grpJudgeConditionNS.FrameWidth = 2
    Me.grpJudgeConditionNS.Location = New System.Drawing.Point(3, 8)
    Me.grpJudgeConditionNS.Name = "grpJudgeConditionNS"
    Me.grpJudgeConditionNS.Size = New System.Drawing.Size(386, 234)
    Me.grpJudgeConditionNS.TextIdent = ""
    Me.grpJudgeConditionNS.TitleColor = System.Drawing.Color.Black
    Me.grpJudgeConditionNS.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.grpJudgeConditionNS.TitleText = ""
    Me.grpJudgeConditionNS.TransparentBackground = False
    '
    'lblIntegratedQualityScoreNS
    '
    Me.lblIntegratedQualityScoreNS.DataIdent = ""
    Me.lblIntegratedQualityScoreNS.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblIntegratedQualityScoreNS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblIntegratedQualityScoreNS.Location = New System.Drawing.Point(200, 171)
    Me.lblIntegratedQualityScoreNS.Name = "lblIntegratedQualityScoreNS"
    Me.lblIntegratedQualityScoreNS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblIntegratedQualityScoreNS.RefreshWindow = Nothing
    Me.lblIntegratedQualityScoreNS.Size = New System.Drawing.Size(50, 16)
    Me.lblIntegratedQualityScoreNS.StopChangeEvent = True
    Me.lblIntegratedQualityScoreNS.TabIndex = 54
    Me.lblIntegratedQualityScoreNS.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblIntegratedQualityScoreNS.TextIdent = ""
    Me.lblIntegratedQualityScoreNS.TransparentBackground = True
    Me.lblIntegratedQualityScoreNS.UnitNo = -1
    '
    'vscJudgeGrade0NS
    '
    Me.vscJudgeGrade0NS.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.vscJudgeGrade0NS.DataIdent = "lowerOverallGrade"
    Me.vscJudgeGrade0NS.DataType = FZ_CustomControl.DATATYPE.PARAM_NUMBER
    Me.vscJudgeGrade0NS.DecimalDigits = 1
    Me.vscJudgeGrade0NS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.vscJudgeGrade0NS.Interval = 100
    Me.vscJudgeGrade0NS.Location = New System.Drawing.Point(199, 195)
    Me.vscJudgeGrade0NS.MaxValue = 4.0R
    Me.vscJudgeGrade0NS.MinValue = 0.0R
    Me.vscJudgeGrade0NS.Name = "vscJudgeGrade0NS"
    Me.vscJudgeGrade0NS.PushChange = 0.1R
    Me.vscJudgeGrade0NS.PushMargin = 500
    Me.vscJudgeGrade0NS.RefreshWindow = Nothing
    Me.vscJudgeGrade0NS.Size = New System.Drawing.Size(172, 25)
    Me.vscJudgeGrade0NS.StopChangeEvent = True
    Me.vscJudgeGrade0NS.TabIndex = 53
    Me.vscJudgeGrade0NS.Text = "ValueSetControl1"
    Me.vscJudgeGrade0NS.TextIdent = ""
    Me.vscJudgeGrade0NS.TransparentBackground = True
    Me.vscJudgeGrade0NS.UnitNo = -1
    Me.vscJudgeGrade0NS.Value = 0.0R
    '
    'lblIntegratedQualityNS
    '
    Me.lblIntegratedQualityNS.DataIdent = ""
    Me.lblIntegratedQualityNS.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblIntegratedQualityNS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblIntegratedQualityNS.Location = New System.Drawing.Point(12, 171)
    Me.lblIntegratedQualityNS.Name = "lblIntegratedQualityNS"
    Me.lblIntegratedQualityNS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblIntegratedQualityNS.RefreshWindow = Nothing
    Me.lblIntegratedQualityNS.Size = New System.Drawing.Size(181, 18)
    Me.lblIntegratedQualityNS.StopChangeEvent = True
    Me.lblIntegratedQualityNS.TabIndex = 52
    Me.lblIntegratedQualityNS.Text = "Integrated quality :"
    Me.lblIntegratedQualityNS.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblIntegratedQualityNS.TextIdent = "lblIntegratedQualityNS"
    Me.lblIntegratedQualityNS.TransparentBackground = True
    Me.lblIntegratedQualityNS.UnitNo = -1
    '
    'chkJudgeConpWildcardNS
    '
    Me.chkJudgeConpWildcardNS.DataIdent = "judgeCompWildcard"
    Me.chkJudgeConpWildcardNS.DataType = FZ_CustomControl.DATATYPE.PARAM_NUMBER
    Me.chkJudgeConpWildcardNS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.chkJudgeConpWildcardNS.Location = New System.Drawing.Point(20, 134)
    Me.chkJudgeConpWildcardNS.Name = "chkJudgeConpWildcardNS"
    Me.chkJudgeConpWildcardNS.RefreshWindow = Nothing
    Me.chkJudgeConpWildcardNS.Size = New System.Drawing.Size(351, 23)
    Me.chkJudgeConpWildcardNS.TabIndex = 6
    Me.chkJudgeConpWildcardNS.Text = "'*','?' is used as text data."
    Me.chkJudgeConpWildcardNS.TextIdent = "chkJudgeConpWildcardNS"
    Me.chkJudgeConpWildcardNS.UnitNo = -1
    Me.chkJudgeConpWildcardNS.ValueOff = 0
    Me.chkJudgeConpWildcardNS.ValueOn = 1
    '
    'lblCompStrOutNS
    '
    Me.lblCompStrOutNS.DataIdent = ""
    Me.lblCompStrOutNS.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lblCompStrOutNS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblCompStrOutNS.Location = New System.Drawing.Point(20, 85)
    Me.lblCompStrOutNS.Name = "lblCompStrOutNS"
    Me.lblCompStrOutNS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblCompStrOutNS.RefreshWindow = Nothing
    Me.lblCompStrOutNS.Size = New System.Drawing.Size(351, 13)
    Me.lblCompStrOutNS.StopChangeEvent = True
    Me.lblCompStrOutNS.TabIndex = 4
    Me.lblCompStrOutNS.Text = "-"
    Me.lblCompStrOutNS.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblCompStrOutNS.TextIdent = ""
    Me.lblCompStrOutNS.TransparentBackground = True
    Me.lblCompStrOutNS.UnitNo = -1
    '
    'skbJudgeCompStrNS
    '
    Me.skbJudgeCompStrNS.Caption = " "
    Me.skbJudgeCompStrNS.DataIdent = "judgeCompString"
    Me.skbJudgeCompStrNS.DataType = FZ_CustomControl.DATATYPE.PARAM_NUMBER
    Me.skbJudgeCompStrNS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.skbJudgeCompStrNS.ForFileName = False
    Me.skbJudgeCompStrNS.JapaneseEnabled = False
    Me.skbJudgeCompStrNS.Location = New System.Drawing.Point(20, 108)
    Me.skbJudgeCompStrNS.MaxLength = &HC80
    Me.skbJudgeCompStrNS.MinLength = 0
    Me.skbJudgeCompStrNS.MultiLine = False
    Me.skbJudgeCompStrNS.Name = "skbJudgeCompStrNS"
    Me.skbJudgeCompStrNS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.skbJudgeCompStrNS.ReadOnly = False
    Me.skbJudgeCompStrNS.RefreshWindow = Nothing
    Me.skbJudgeCompStrNS.Size = New System.Drawing.Size(351, 20)
    Me.skbJudgeCompStrNS.StopChangeEvent = True
    Me.skbJudgeCompStrNS.TabIndex = 5
    Me.skbJudgeCompStrNS.Text = "-"
    Me.skbJudgeCompStrNS.TextIdent = ""
    Me.skbJudgeCompStrNS.TextIdentCaption = "skbJudgeCompStrNS"
    Me.skbJudgeCompStrNS.TextString = ""
    Me.skbJudgeCompStrNS.TransparentBackground = True
    Me.skbJudgeCompStrNS.UnitNo = -1
    '
    'lblReadStrNumOutNS
    '
    Me.lblReadStrNumOutNS.DataIdent = ""
    Me.lblReadStrNumOutNS.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblReadStrNumOutNS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblReadStrNumOutNS.Location = New System.Drawing.Point(199, 13)
    Me.lblReadStrNumOutNS.Name = "lblReadStrNumOutNS"
    Me.lblReadStrNumOutNS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblReadStrNumOutNS.RefreshWindow = Nothing
    Me.lblReadStrNumOutNS.Size = New System.Drawing.Size(113, 14)
    Me.lblReadStrNumOutNS.StopChangeEvent = True
    Me.lblReadStrNumOutNS.TabIndex = 1
    Me.lblReadStrNumOutNS.Text = "0"
    Me.lblReadStrNumOutNS.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblReadStrNumOutNS.TextIdent = ""
    Me.lblReadStrNumOutNS.TransparentBackground = True
    Me.lblReadStrNumOutNS.UnitNo = -1
    '
    'limReadStrNumNS
    '
    Me.limReadStrNumNS.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.limReadStrNumNS.BackColor = System.Drawing.SystemColors.Window
    Me.limReadStrNumNS.DataIdent = ""
    Me.limReadStrNumNS.DataIdentLow = "lowerCharNum"
    Me.limReadStrNumNS.DataIdentUpp = "upperCharNum"
    Me.limReadStrNumNS.DataType = FZ_CustomControl.DATATYPE.PARAM_NUMBER
    Me.limReadStrNumNS.DecimalDigits = 0
    Me.limReadStrNumNS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.limReadStrNumNS.Location = New System.Drawing.Point(199, 33)
    Me.limReadStrNumNS.LowValue = 1.0R
    Me.limReadStrNumNS.MaxValue = 3200.0R
    Me.limReadStrNumNS.MinValue = 0.0R
    Me.limReadStrNumNS.Name = "limReadStrNumNS"
    Me.limReadStrNumNS.RefreshWindow = Nothing
    Me.limReadStrNumNS.Size = New System.Drawing.Size(172, 20)
    Me.limReadStrNumNS.StopChangeEvent = True
    Me.limReadStrNumNS.TabIndex = 2
    Me.limReadStrNumNS.Text = "LimitBox2"
    Me.limReadStrNumNS.TextIdent = ""
    Me.limReadStrNumNS.TransparentBackground = True
    Me.limReadStrNumNS.UnitNo = -1
    Me.limReadStrNumNS.UppValue = 652.0R
    '
    'lblCompStrNumNS
    '
    Me.lblCompStrNumNS.DataIdent = ""
    Me.lblCompStrNumNS.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblCompStrNumNS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblCompStrNumNS.Location = New System.Drawing.Point(12, 65)
    Me.lblCompStrNumNS.Name = "lblCompStrNumNS"
    Me.lblCompStrNumNS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblCompStrNumNS.RefreshWindow = Nothing
    Me.lblCompStrNumNS.Size = New System.Drawing.Size(181, 14)
    Me.lblCompStrNumNS.StopChangeEvent = True
    Me.lblCompStrNumNS.TabIndex = 3
    Me.lblCompStrNumNS.Text = "Comp Char :"
    Me.lblCompStrNumNS.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblCompStrNumNS.TextIdent = "lblCompStrNumNS"
    Me.lblCompStrNumNS.TransparentBackground = True
    Me.lblCompStrNumNS.UnitNo = -1
    '
    'lblReadStrNumNS
    '
    Me.lblReadStrNumNS.DataIdent = ""
    Me.lblReadStrNumNS.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblReadStrNumNS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblReadStrNumNS.Location = New System.Drawing.Point(12, 13)
    Me.lblReadStrNumNS.Name = "lblReadStrNumNS"
    Me.lblReadStrNumNS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblReadStrNumNS.RefreshWindow = Nothing
    Me.lblReadStrNumNS.Size = New System.Drawing.Size(181, 17)
    Me.lblReadStrNumNS.StopChangeEvent = True
    Me.lblReadStrNumNS.TabIndex = 0
    Me.lblReadStrNumNS.Text = "Num of Char"
    Me.lblReadStrNumNS.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblReadStrNumNS.TextIdent = "lblReadStrNumNS"
    Me.lblReadStrNumNS.TransparentBackground = True
    Me.lblReadStrNumNS.UnitNo = -1
    '
    'grpJudgeCondPDF
    '
    Me.grpJudgeCondPDF.Controls.Add(Me.lbxJudgeGrade13)
    Me.grpJudgeCondPDF.Controls.Add(Me.lbxJudgeGrade12)
    Me.grpJudgeCondPDF.Controls.Add(Me.lbxJudgeGrade11)
    Me.grpJudgeCondPDF.Controls.Add(Me.lbxJudgeGrade10)
    Me.grpJudgeCondPDF.Controls.Add(Me.lbxJudgeGrade9)
    Me.grpJudgeCondPDF.Controls.Add(Me.lbxJudgeGrade8)
    Me.grpJudgeCondPDF.Controls.Add(Me.lblDefectScore)
    Me.grpJudgeCondPDF.Controls.Add(Me.lblDefect)
    Me.grpJudgeCondPDF.Controls.Add(Me.lblDecodePScore)
    Me.grpJudgeCondPDF.Controls.Add(Me.lblDecodeP)
    Me.grpJudgeCondPDF.Controls.Add(Me.lblModulationPScore)
    Me.grpJudgeCondPDF.Controls.Add(Me.lblModulationP)
    Me.grpJudgeCondPDF.Controls.Add(Me.lblUnusedErrorCorrectionPScore)
    Me.grpJudgeCondPDF.Controls.Add(Me.lblUnusedErrorCorrectionP)
    Me.grpJudgeCondPDF.Controls.Add(Me.lblEffectiveCodeScore)
    Me.grpJudgeCondPDF.Controls.Add(Me.lblEffectiveCode)
    Me.grpJudgeCondPDF.Controls.Add(Me.lblStartStopPatternScore)
    Me.grpJudgeCondPDF.Controls.Add(Me.lblStartStopPattern)
    Me.grpJudgeCondPDF.FrameColor = System.Drawing.Color.RoyalBlue
    Me.grpJudgeCondPDF.FrameWidth = 0
    Me.grpJudgeCondPDF.Location = New System.Drawing.Point(5, 74)
    Me.grpJudgeCondPDF.Name = "grpJudgeCondPDF"
    Me.grpJudgeCondPDF.Size = New System.Drawing.Size(330, 324)
    Me.grpJudgeCondPDF.TextIdent = ""
    Me.grpJudgeCondPDF.TitleColor = System.Drawing.Color.Black
    Me.grpJudgeCondPDF.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.grpJudgeCondPDF.TitleText = ""
    Me.grpJudgeCondPDF.TransparentBackground = False
    '
    'lbxJudgeGrade13
    '
    Me.lbxJudgeGrade13.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.lbxJudgeGrade13.BackColor = System.Drawing.SystemColors.Window
    Me.lbxJudgeGrade13.DataIdent = ""
    Me.lbxJudgeGrade13.DataIdentLow = "gradeLower13"
    Me.lbxJudgeGrade13.DataIdentUpp = "gradeUpper13"
    Me.lbxJudgeGrade13.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lbxJudgeGrade13.DecimalDigits = 0
    Me.lbxJudgeGrade13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbxJudgeGrade13.Location = New System.Drawing.Point(175, 249)
    Me.lbxJudgeGrade13.LowValue = 0.0R
    Me.lbxJudgeGrade13.MaxValue = 4.0R
    Me.lbxJudgeGrade13.MinValue = 0.0R
    Me.lbxJudgeGrade13.Name = "lbxJudgeGrade13"
    Me.lbxJudgeGrade13.RefreshWindow = Nothing
    Me.lbxJudgeGrade13.Size = New System.Drawing.Size(150, 20)
    Me.lbxJudgeGrade13.StopChangeEvent = True
    Me.lbxJudgeGrade13.TabIndex = 44
    Me.lbxJudgeGrade13.TextIdent = ""
    Me.lbxJudgeGrade13.TransparentBackground = False
    Me.lbxJudgeGrade13.UnitNo = -1
    Me.lbxJudgeGrade13.UppValue = 4.0R
    '
    'lbxJudgeGrade12
    '
    Me.lbxJudgeGrade12.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.lbxJudgeGrade12.BackColor = System.Drawing.SystemColors.Window
    Me.lbxJudgeGrade12.DataIdent = ""
    Me.lbxJudgeGrade12.DataIdentLow = "gradeLower12"
    Me.lbxJudgeGrade12.DataIdentUpp = "gradeUpper12"
    Me.lbxJudgeGrade12.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lbxJudgeGrade12.DecimalDigits = 0
    Me.lbxJudgeGrade12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbxJudgeGrade12.Location = New System.Drawing.Point(175, 204)
    Me.lbxJudgeGrade12.LowValue = 0.0R
    Me.lbxJudgeGrade12.MaxValue = 4.0R
    Me.lbxJudgeGrade12.MinValue = 0.0R
    Me.lbxJudgeGrade12.Name = "lbxJudgeGrade12"
    Me.lbxJudgeGrade12.RefreshWindow = Nothing
    Me.lbxJudgeGrade12.Size = New System.Drawing.Size(150, 20)
    Me.lbxJudgeGrade12.StopChangeEvent = True
    Me.lbxJudgeGrade12.TabIndex = 44
    Me.lbxJudgeGrade12.TextIdent = ""
    Me.lbxJudgeGrade12.TransparentBackground = False
    Me.lbxJudgeGrade12.UnitNo = -1
    Me.lbxJudgeGrade12.UppValue = 4.0R
    '
    'lbxJudgeGrade11
    '
    Me.lbxJudgeGrade11.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.lbxJudgeGrade11.BackColor = System.Drawing.SystemColors.Window
    Me.lbxJudgeGrade11.DataIdent = ""
    Me.lbxJudgeGrade11.DataIdentLow = "gradeLower11"
    Me.lbxJudgeGrade11.DataIdentUpp = "gradeUpper11"
    Me.lbxJudgeGrade11.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lbxJudgeGrade11.DecimalDigits = 0
    Me.lbxJudgeGrade11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbxJudgeGrade11.Location = New System.Drawing.Point(175, 159)
    Me.lbxJudgeGrade11.LowValue = 0.0R
    Me.lbxJudgeGrade11.MaxValue = 4.0R
    Me.lbxJudgeGrade11.MinValue = 0.0R
    Me.lbxJudgeGrade11.Name = "lbxJudgeGrade11"
    Me.lbxJudgeGrade11.RefreshWindow = Nothing
    Me.lbxJudgeGrade11.Size = New System.Drawing.Size(150, 20)
    Me.lbxJudgeGrade11.StopChangeEvent = True
    Me.lbxJudgeGrade11.TabIndex = 44
    Me.lbxJudgeGrade11.TextIdent = ""
    Me.lbxJudgeGrade11.TransparentBackground = False
    Me.lbxJudgeGrade11.UnitNo = -1
    Me.lbxJudgeGrade11.UppValue = 4.0R
    '
    'lbxJudgeGrade10
    '
    Me.lbxJudgeGrade10.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.lbxJudgeGrade10.BackColor = System.Drawing.SystemColors.Window
    Me.lbxJudgeGrade10.DataIdent = ""
    Me.lbxJudgeGrade10.DataIdentLow = "gradeLower10"
    Me.lbxJudgeGrade10.DataIdentUpp = "gradeUpper10"
    Me.lbxJudgeGrade10.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lbxJudgeGrade10.DecimalDigits = 0
    Me.lbxJudgeGrade10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbxJudgeGrade10.Location = New System.Drawing.Point(175, 114)
    Me.lbxJudgeGrade10.LowValue = 0.0R
    Me.lbxJudgeGrade10.MaxValue = 4.0R
    Me.lbxJudgeGrade10.MinValue = 0.0R
    Me.lbxJudgeGrade10.Name = "lbxJudgeGrade10"
    Me.lbxJudgeGrade10.RefreshWindow = Nothing
    Me.lbxJudgeGrade10.Size = New System.Drawing.Size(150, 20)
    Me.lbxJudgeGrade10.StopChangeEvent = True
    Me.lbxJudgeGrade10.TabIndex = 44
    Me.lbxJudgeGrade10.TextIdent = ""
    Me.lbxJudgeGrade10.TransparentBackground = False
    Me.lbxJudgeGrade10.UnitNo = -1
    Me.lbxJudgeGrade10.UppValue = 4.0R
    '
    'lbxJudgeGrade9
    '
    Me.lbxJudgeGrade9.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.lbxJudgeGrade9.BackColor = System.Drawing.SystemColors.Window
    Me.lbxJudgeGrade9.DataIdent = ""
    Me.lbxJudgeGrade9.DataIdentLow = "gradeLower9"
    Me.lbxJudgeGrade9.DataIdentUpp = "gradeUpper9"
    Me.lbxJudgeGrade9.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lbxJudgeGrade9.DecimalDigits = 0
    Me.lbxJudgeGrade9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbxJudgeGrade9.Location = New System.Drawing.Point(175, 69)
    Me.lbxJudgeGrade9.LowValue = 0.0R
    Me.lbxJudgeGrade9.MaxValue = 4.0R
    Me.lbxJudgeGrade9.MinValue = 0.0R
    Me.lbxJudgeGrade9.Name = "lbxJudgeGrade9"
    Me.lbxJudgeGrade9.RefreshWindow = Nothing
    Me.lbxJudgeGrade9.Size = New System.Drawing.Size(150, 20)
    Me.lbxJudgeGrade9.StopChangeEvent = True
    Me.lbxJudgeGrade9.TabIndex = 44
    Me.lbxJudgeGrade9.TextIdent = ""
    Me.lbxJudgeGrade9.TransparentBackground = False
    Me.lbxJudgeGrade9.UnitNo = -1
    Me.lbxJudgeGrade9.UppValue = 4.0R
    '
    'lbxJudgeGrade8
    '
    Me.lbxJudgeGrade8.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.lbxJudgeGrade8.BackColor = System.Drawing.SystemColors.Window
    Me.lbxJudgeGrade8.DataIdent = ""
    Me.lbxJudgeGrade8.DataIdentLow = "gradeLower8"
    Me.lbxJudgeGrade8.DataIdentUpp = "gradeUpper8"
    Me.lbxJudgeGrade8.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lbxJudgeGrade8.DecimalDigits = 0
    Me.lbxJudgeGrade8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbxJudgeGrade8.Location = New System.Drawing.Point(175, 24)
    Me.lbxJudgeGrade8.LowValue = 0.0R
    Me.lbxJudgeGrade8.MaxValue = 4.0R
    Me.lbxJudgeGrade8.MinValue = 0.0R
    Me.lbxJudgeGrade8.Name = "lbxJudgeGrade8"
    Me.lbxJudgeGrade8.RefreshWindow = Nothing
    Me.lbxJudgeGrade8.Size = New System.Drawing.Size(150, 20)
    Me.lbxJudgeGrade8.StopChangeEvent = True
    Me.lbxJudgeGrade8.TabIndex = 44
    Me.lbxJudgeGrade8.TextIdent = ""
    Me.lbxJudgeGrade8.TransparentBackground = False
    Me.lbxJudgeGrade8.UnitNo = -1
    Me.lbxJudgeGrade8.UppValue = 4.0R
    '
    'lblDefectScore
    '
    Me.lblDefectScore.DataIdent = ""
    Me.lblDefectScore.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblDefectScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblDefectScore.Location = New System.Drawing.Point(207, 229)
    Me.lblDefectScore.Name = "lblDefectScore"
    Me.lblDefectScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblDefectScore.RefreshWindow = Nothing
    Me.lblDefectScore.Size = New System.Drawing.Size(50, 16)
    Me.lblDefectScore.StopChangeEvent = True
    Me.lblDefectScore.TabIndex = 64
    Me.lblDefectScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblDefectScore.TextIdent = ""
    Me.lblDefectScore.TransparentBackground = True
    Me.lblDefectScore.UnitNo = -1
    '
    'lblDefect
    '
    Me.lblDefect.DataIdent = ""
    Me.lblDefect.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblDefect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblDefect.Location = New System.Drawing.Point(4, 229)
    Me.lblDefect.Name = "lblDefect"
    Me.lblDefect.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblDefect.RefreshWindow = Nothing
    Me.lblDefect.Size = New System.Drawing.Size(200, 16)
    Me.lblDefect.StopChangeEvent = True
    Me.lblDefect.TabIndex = 63
    Me.lblDefect.Text = "Loss :"
    Me.lblDefect.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblDefect.TextIdent = "lblDefect"
    Me.lblDefect.TransparentBackground = True
    Me.lblDefect.UnitNo = -1
    '
    'lblDecodePScore
    '
    Me.lblDecodePScore.DataIdent = ""
    Me.lblDecodePScore.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblDecodePScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblDecodePScore.Location = New System.Drawing.Point(207, 184)
    Me.lblDecodePScore.Name = "lblDecodePScore"
    Me.lblDecodePScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblDecodePScore.RefreshWindow = Nothing
    Me.lblDecodePScore.Size = New System.Drawing.Size(50, 16)
    Me.lblDecodePScore.StopChangeEvent = True
    Me.lblDecodePScore.TabIndex = 61
    Me.lblDecodePScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblDecodePScore.TextIdent = ""
    Me.lblDecodePScore.TransparentBackground = True
    Me.lblDecodePScore.UnitNo = -1
    '
    'lblDecodeP
    '
    Me.lblDecodeP.DataIdent = ""
    Me.lblDecodeP.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblDecodeP.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblDecodeP.Location = New System.Drawing.Point(4, 184)
    Me.lblDecodeP.Name = "lblDecodeP"
    Me.lblDecodeP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblDecodeP.RefreshWindow = Nothing
    Me.lblDecodeP.Size = New System.Drawing.Size(200, 16)
    Me.lblDecodeP.StopChangeEvent = True
    Me.lblDecodeP.TabIndex = 60
    Me.lblDecodeP.Text = "Decode score :"
    Me.lblDecodeP.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblDecodeP.TextIdent = "lblDecodeP"
    Me.lblDecodeP.TransparentBackground = True
    Me.lblDecodeP.UnitNo = -1
    '
    'lblModulationPScore
    '
    Me.lblModulationPScore.DataIdent = ""
    Me.lblModulationPScore.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblModulationPScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblModulationPScore.Location = New System.Drawing.Point(207, 139)
    Me.lblModulationPScore.Name = "lblModulationPScore"
    Me.lblModulationPScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblModulationPScore.RefreshWindow = Nothing
    Me.lblModulationPScore.Size = New System.Drawing.Size(50, 16)
    Me.lblModulationPScore.StopChangeEvent = True
    Me.lblModulationPScore.TabIndex = 58
    Me.lblModulationPScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblModulationPScore.TextIdent = ""
    Me.lblModulationPScore.TransparentBackground = True
    Me.lblModulationPScore.UnitNo = -1
    '
    'lblModulationP
    '
    Me.lblModulationP.DataIdent = ""
    Me.lblModulationP.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblModulationP.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblModulationP.Location = New System.Drawing.Point(4, 139)
    Me.lblModulationP.Name = "lblModulationP"
    Me.lblModulationP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblModulationP.RefreshWindow = Nothing
    Me.lblModulationP.Size = New System.Drawing.Size(200, 16)
    Me.lblModulationP.StopChangeEvent = True
    Me.lblModulationP.TabIndex = 57
    Me.lblModulationP.Text = "Modulation :"
    Me.lblModulationP.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblModulationP.TextIdent = "lblModulationP"
    Me.lblModulationP.TransparentBackground = True
    Me.lblModulationP.UnitNo = -1
    '
    'lblUnusedErrorCorrectionPScore
    '
    Me.lblUnusedErrorCorrectionPScore.DataIdent = ""
    Me.lblUnusedErrorCorrectionPScore.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblUnusedErrorCorrectionPScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblUnusedErrorCorrectionPScore.Location = New System.Drawing.Point(207, 94)
    Me.lblUnusedErrorCorrectionPScore.Name = "lblUnusedErrorCorrectionPScore"
    Me.lblUnusedErrorCorrectionPScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblUnusedErrorCorrectionPScore.RefreshWindow = Nothing
    Me.lblUnusedErrorCorrectionPScore.Size = New System.Drawing.Size(50, 16)
    Me.lblUnusedErrorCorrectionPScore.StopChangeEvent = True
    Me.lblUnusedErrorCorrectionPScore.TabIndex = 55
    Me.lblUnusedErrorCorrectionPScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblUnusedErrorCorrectionPScore.TextIdent = ""
    Me.lblUnusedErrorCorrectionPScore.TransparentBackground = True
    Me.lblUnusedErrorCorrectionPScore.UnitNo = -1
    '
    'lblUnusedErrorCorrectionP
    '
    Me.lblUnusedErrorCorrectionP.DataIdent = ""
    Me.lblUnusedErrorCorrectionP.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblUnusedErrorCorrectionP.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblUnusedErrorCorrectionP.Location = New System.Drawing.Point(4, 94)
    Me.lblUnusedErrorCorrectionP.Name = "lblUnusedErrorCorrectionP"
    Me.lblUnusedErrorCorrectionP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblUnusedErrorCorrectionP.RefreshWindow = Nothing
    Me.lblUnusedErrorCorrectionP.Size = New System.Drawing.Size(200, 16)
    Me.lblUnusedErrorCorrectionP.StopChangeEvent = True
    Me.lblUnusedErrorCorrectionP.TabIndex = 54
    Me.lblUnusedErrorCorrectionP.Text = "Unused error correction :"
    Me.lblUnusedErrorCorrectionP.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblUnusedErrorCorrectionP.TextIdent = "lblUnusedErrorCorrectionP"
    Me.lblUnusedErrorCorrectionP.TransparentBackground = True
    Me.lblUnusedErrorCorrectionP.UnitNo = -1
    '
    'lblEffectiveCodeScore
    '
    Me.lblEffectiveCodeScore.DataIdent = ""
    Me.lblEffectiveCodeScore.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblEffectiveCodeScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblEffectiveCodeScore.Location = New System.Drawing.Point(207, 49)
    Me.lblEffectiveCodeScore.Name = "lblEffectiveCodeScore"
    Me.lblEffectiveCodeScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblEffectiveCodeScore.RefreshWindow = Nothing
    Me.lblEffectiveCodeScore.Size = New System.Drawing.Size(50, 16)
    Me.lblEffectiveCodeScore.StopChangeEvent = True
    Me.lblEffectiveCodeScore.TabIndex = 52
    Me.lblEffectiveCodeScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblEffectiveCodeScore.TextIdent = ""
    Me.lblEffectiveCodeScore.TransparentBackground = True
    Me.lblEffectiveCodeScore.UnitNo = -1
    '
    'lblEffectiveCode
    '
    Me.lblEffectiveCode.DataIdent = ""
    Me.lblEffectiveCode.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblEffectiveCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblEffectiveCode.Location = New System.Drawing.Point(4, 49)
    Me.lblEffectiveCode.Name = "lblEffectiveCode"
    Me.lblEffectiveCode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblEffectiveCode.RefreshWindow = Nothing
    Me.lblEffectiveCode.Size = New System.Drawing.Size(200, 16)
    Me.lblEffectiveCode.StopChangeEvent = True
    Me.lblEffectiveCode.TabIndex = 51
    Me.lblEffectiveCode.Text = "Effective codeword :"
    Me.lblEffectiveCode.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblEffectiveCode.TextIdent = "lblEffectiveCode"
    Me.lblEffectiveCode.TransparentBackground = True
    Me.lblEffectiveCode.UnitNo = -1
    '
    'lblStartStopPatternScore
    '
    Me.lblStartStopPatternScore.DataIdent = ""
    Me.lblStartStopPatternScore.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblStartStopPatternScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblStartStopPatternScore.Location = New System.Drawing.Point(207, 4)
    Me.lblStartStopPatternScore.Name = "lblStartStopPatternScore"
    Me.lblStartStopPatternScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblStartStopPatternScore.RefreshWindow = Nothing
    Me.lblStartStopPatternScore.Size = New System.Drawing.Size(50, 16)
    Me.lblStartStopPatternScore.StopChangeEvent = True
    Me.lblStartStopPatternScore.TabIndex = 49
    Me.lblStartStopPatternScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblStartStopPatternScore.TextIdent = ""
    Me.lblStartStopPatternScore.TransparentBackground = True
    Me.lblStartStopPatternScore.UnitNo = -1
    '
    'lblStartStopPattern
    '
    Me.lblStartStopPattern.DataIdent = ""
    Me.lblStartStopPattern.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblStartStopPattern.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblStartStopPattern.Location = New System.Drawing.Point(4, 4)
    Me.lblStartStopPattern.Name = "lblStartStopPattern"
    Me.lblStartStopPattern.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblStartStopPattern.RefreshWindow = Nothing
    Me.lblStartStopPattern.Size = New System.Drawing.Size(200, 16)
    Me.lblStartStopPattern.StopChangeEvent = True
    Me.lblStartStopPattern.TabIndex = 48
    Me.lblStartStopPattern.Text = "Start/Stop pattern :"
    Me.lblStartStopPattern.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblStartStopPattern.TextIdent = "lblStartStopPattern"
    Me.lblStartStopPattern.TransparentBackground = True
    Me.lblStartStopPattern.UnitNo = -1
    '
    'btnReturnDetailJudgeCond
    '
    Me.btnReturnDetailJudgeCond.BorderColor = System.Drawing.Color.Empty
    Me.btnReturnDetailJudgeCond.ButtonStyle = FZ_CustomControl.ButtonStyle.STANDARD
    Me.btnReturnDetailJudgeCond.DataIdent = ""
    Me.btnReturnDetailJudgeCond.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.btnReturnDetailJudgeCond.DropDownMenu = Nothing
    Me.btnReturnDetailJudgeCond.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.btnReturnDetailJudgeCond.Icon = Nothing
    Me.btnReturnDetailJudgeCond.IconDisabled = Nothing
    Me.btnReturnDetailJudgeCond.ImageDisabled = Nothing
    Me.btnReturnDetailJudgeCond.ImageEnabledOFF = Nothing
    Me.btnReturnDetailJudgeCond.ImageEnabledON = Nothing
    Me.btnReturnDetailJudgeCond.Location = New System.Drawing.Point(236, 401)
    Me.btnReturnDetailJudgeCond.Name = "btnReturnDetailJudgeCond"
    Me.btnReturnDetailJudgeCond.RefreshWindow = Nothing
    Me.btnReturnDetailJudgeCond.Size = New System.Drawing.Size(94, 24)
    Me.btnReturnDetailJudgeCond.StopChangeEvent = True
    Me.btnReturnDetailJudgeCond.TabIndex = 15
    Me.btnReturnDetailJudgeCond.Text = "<<"
    Me.btnReturnDetailJudgeCond.TextAlign = System.Drawing.ContentAlignment.TopCenter
    Me.btnReturnDetailJudgeCond.TextIdent = ""
    Me.btnReturnDetailJudgeCond.TransparentBackground = False
    Me.btnReturnDetailJudgeCond.UnitNo = -1
    '
    'gpJudgeTotalQuallity
    '
    Me.gpJudgeTotalQuallity.Controls.Add(Me.lbxJudgeGrade0)
    Me.gpJudgeTotalQuallity.Controls.Add(Me.lblIntegratedQuality)
    Me.gpJudgeTotalQuallity.Controls.Add(Me.lblIntegratedQualityScore)
    Me.gpJudgeTotalQuallity.FrameColor = System.Drawing.Color.RoyalBlue
    Me.gpJudgeTotalQuallity.FrameWidth = 0
    Me.gpJudgeTotalQuallity.Location = New System.Drawing.Point(5, 28)
    Me.gpJudgeTotalQuallity.Name = "gpJudgeTotalQuallity"
    Me.gpJudgeTotalQuallity.Size = New System.Drawing.Size(330, 45)
    Me.gpJudgeTotalQuallity.TextIdent = ""
    Me.gpJudgeTotalQuallity.TitleColor = System.Drawing.Color.Black
    Me.gpJudgeTotalQuallity.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.gpJudgeTotalQuallity.TitleText = ""
    Me.gpJudgeTotalQuallity.TransparentBackground = False
    '
    'lbxJudgeGrade0
    '
    Me.lbxJudgeGrade0.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.lbxJudgeGrade0.BackColor = System.Drawing.SystemColors.Window
    Me.lbxJudgeGrade0.DataIdent = ""
    Me.lbxJudgeGrade0.DataIdentLow = "gradeLower0"
    Me.lbxJudgeGrade0.DataIdentUpp = "gradeUpper0"
    Me.lbxJudgeGrade0.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lbxJudgeGrade0.DecimalDigits = 0
    Me.lbxJudgeGrade0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbxJudgeGrade0.Location = New System.Drawing.Point(175, 23)
    Me.lbxJudgeGrade0.LowValue = 0.0R
    Me.lbxJudgeGrade0.MaxValue = 4.0R
    Me.lbxJudgeGrade0.MinValue = 0.0R
    Me.lbxJudgeGrade0.Name = "lbxJudgeGrade0"
    Me.lbxJudgeGrade0.RefreshWindow = Nothing
    Me.lbxJudgeGrade0.Size = New System.Drawing.Size(150, 20)
    Me.lbxJudgeGrade0.StopChangeEvent = True
    Me.lbxJudgeGrade0.TabIndex = 44
    Me.lbxJudgeGrade0.Text = "LimitBox4"
    Me.lbxJudgeGrade0.TextIdent = ""
    Me.lbxJudgeGrade0.TransparentBackground = False
    Me.lbxJudgeGrade0.UnitNo = -1
    Me.lbxJudgeGrade0.UppValue = 4.0R
    '
    'lblIntegratedQuality
    '
    Me.lblIntegratedQuality.DataIdent = ""
    Me.lblIntegratedQuality.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblIntegratedQuality.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblIntegratedQuality.Location = New System.Drawing.Point(4, 3)
    Me.lblIntegratedQuality.Name = "lblIntegratedQuality"
    Me.lblIntegratedQuality.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblIntegratedQuality.RefreshWindow = Nothing
    Me.lblIntegratedQuality.Size = New System.Drawing.Size(200, 16)
    Me.lblIntegratedQuality.StopChangeEvent = True
    Me.lblIntegratedQuality.TabIndex = 45
    Me.lblIntegratedQuality.Text = "Integrated quality :"
    Me.lblIntegratedQuality.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblIntegratedQuality.TextIdent = "lblIntegratedQuality"
    Me.lblIntegratedQuality.TransparentBackground = True
    Me.lblIntegratedQuality.UnitNo = -1
    '
    'lblIntegratedQualityScore
    '
    Me.lblIntegratedQualityScore.DataIdent = ""
    Me.lblIntegratedQualityScore.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblIntegratedQualityScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblIntegratedQualityScore.Location = New System.Drawing.Point(207, 3)
    Me.lblIntegratedQualityScore.Name = "lblIntegratedQualityScore"
    Me.lblIntegratedQualityScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblIntegratedQualityScore.RefreshWindow = Nothing
    Me.lblIntegratedQualityScore.Size = New System.Drawing.Size(50, 16)
    Me.lblIntegratedQualityScore.StopChangeEvent = True
    Me.lblIntegratedQualityScore.TabIndex = 46
    Me.lblIntegratedQualityScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblIntegratedQualityScore.TextIdent = ""
    Me.lblIntegratedQualityScore.TransparentBackground = True
    Me.lblIntegratedQualityScore.UnitNo = -1
    '
    'grpJudgeCondDQ
    '
    Me.grpJudgeCondDQ.Controls.Add(Me.lbxJudgeGrade7)
    Me.grpJudgeCondDQ.Controls.Add(Me.lbxJudgeGrade6)
    Me.grpJudgeCondDQ.Controls.Add(Me.lbxJudgeGrade5)
    Me.grpJudgeCondDQ.Controls.Add(Me.lbxJudgeGrade4)
    Me.grpJudgeCondDQ.Controls.Add(Me.lbxJudgeGrade3)
    Me.grpJudgeCondDQ.Controls.Add(Me.lbxJudgeGrade2)
    Me.grpJudgeCondDQ.Controls.Add(Me.lbxJudgeGrade1)
    Me.grpJudgeCondDQ.Controls.Add(Me.lblUnusedErrorCorrectionScore)
    Me.grpJudgeCondDQ.Controls.Add(Me.lblGridScore)
    Me.grpJudgeCondDQ.Controls.Add(Me.lblUnusedErrorCorrection)
    Me.grpJudgeCondDQ.Controls.Add(Me.lblGrid)
    Me.grpJudgeCondDQ.Controls.Add(Me.lblAxisScore)
    Me.grpJudgeCondDQ.Controls.Add(Me.lblAxis)
    Me.grpJudgeCondDQ.Controls.Add(Me.lblDecodeScore)
    Me.grpJudgeCondDQ.Controls.Add(Me.lblDecode)
    Me.grpJudgeCondDQ.Controls.Add(Me.lblFixedPatternDamageScore)
    Me.grpJudgeCondDQ.Controls.Add(Me.lblFixedPatternDamage)
    Me.grpJudgeCondDQ.Controls.Add(Me.lblModulationScore)
    Me.grpJudgeCondDQ.Controls.Add(Me.lblModulation)
    Me.grpJudgeCondDQ.Controls.Add(Me.lblContrastScore)
    Me.grpJudgeCondDQ.Controls.Add(Me.lblContrast)
    Me.grpJudgeCondDQ.FrameColor = System.Drawing.Color.RoyalBlue
    Me.grpJudgeCondDQ.FrameWidth = 0
    Me.grpJudgeCondDQ.Location = New System.Drawing.Point(5, 74)
    Me.grpJudgeCondDQ.Name = "grpJudgeCondDQ"
    Me.grpJudgeCondDQ.Size = New System.Drawing.Size(330, 324)
    Me.grpJudgeCondDQ.TextIdent = ""
    Me.grpJudgeCondDQ.TitleColor = System.Drawing.Color.Black
    Me.grpJudgeCondDQ.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.grpJudgeCondDQ.TitleText = ""
    Me.grpJudgeCondDQ.TransparentBackground = False
    '
    'lbxJudgeGrade7
    '
    Me.lbxJudgeGrade7.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.lbxJudgeGrade7.BackColor = System.Drawing.SystemColors.Window
    Me.lbxJudgeGrade7.DataIdent = ""
    Me.lbxJudgeGrade7.DataIdentLow = "gradeLower7"
    Me.lbxJudgeGrade7.DataIdentUpp = "gradeUpper7"
    Me.lbxJudgeGrade7.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lbxJudgeGrade7.DecimalDigits = 0
    Me.lbxJudgeGrade7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbxJudgeGrade7.Location = New System.Drawing.Point(175, 294)
    Me.lbxJudgeGrade7.LowValue = 0.0R
    Me.lbxJudgeGrade7.MaxValue = 4.0R
    Me.lbxJudgeGrade7.MinValue = 0.0R
    Me.lbxJudgeGrade7.Name = "lbxJudgeGrade7"
    Me.lbxJudgeGrade7.RefreshWindow = Nothing
    Me.lbxJudgeGrade7.Size = New System.Drawing.Size(150, 20)
    Me.lbxJudgeGrade7.StopChangeEvent = True
    Me.lbxJudgeGrade7.TabIndex = 44
    Me.lbxJudgeGrade7.TextIdent = ""
    Me.lbxJudgeGrade7.TransparentBackground = False
    Me.lbxJudgeGrade7.UnitNo = -1
    Me.lbxJudgeGrade7.UppValue = 4.0R
    '
    'lbxJudgeGrade6
    '
    Me.lbxJudgeGrade6.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.lbxJudgeGrade6.BackColor = System.Drawing.SystemColors.Window
    Me.lbxJudgeGrade6.DataIdent = ""
    Me.lbxJudgeGrade6.DataIdentLow = "gradeLower6"
    Me.lbxJudgeGrade6.DataIdentUpp = "gradeUpper6"
    Me.lbxJudgeGrade6.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lbxJudgeGrade6.DecimalDigits = 0
    Me.lbxJudgeGrade6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbxJudgeGrade6.Location = New System.Drawing.Point(175, 249)
    Me.lbxJudgeGrade6.LowValue = 0.0R
    Me.lbxJudgeGrade6.MaxValue = 4.0R
    Me.lbxJudgeGrade6.MinValue = 0.0R
    Me.lbxJudgeGrade6.Name = "lbxJudgeGrade6"
    Me.lbxJudgeGrade6.RefreshWindow = Nothing
    Me.lbxJudgeGrade6.Size = New System.Drawing.Size(150, 20)
    Me.lbxJudgeGrade6.StopChangeEvent = True
    Me.lbxJudgeGrade6.TabIndex = 44
    Me.lbxJudgeGrade6.TextIdent = ""
    Me.lbxJudgeGrade6.TransparentBackground = False
    Me.lbxJudgeGrade6.UnitNo = -1
    Me.lbxJudgeGrade6.UppValue = 4.0R
    '
    'lbxJudgeGrade5
    '
    Me.lbxJudgeGrade5.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.lbxJudgeGrade5.BackColor = System.Drawing.SystemColors.Window
    Me.lbxJudgeGrade5.DataIdent = ""
    Me.lbxJudgeGrade5.DataIdentLow = "gradeLower5"
    Me.lbxJudgeGrade5.DataIdentUpp = "gradeUpper5"
    Me.lbxJudgeGrade5.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lbxJudgeGrade5.DecimalDigits = 0
    Me.lbxJudgeGrade5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbxJudgeGrade5.Location = New System.Drawing.Point(175, 204)
    Me.lbxJudgeGrade5.LowValue = 0.0R
    Me.lbxJudgeGrade5.MaxValue = 4.0R
    Me.lbxJudgeGrade5.MinValue = 0.0R
    Me.lbxJudgeGrade5.Name = "lbxJudgeGrade5"
    Me.lbxJudgeGrade5.RefreshWindow = Nothing
    Me.lbxJudgeGrade5.Size = New System.Drawing.Size(150, 20)
    Me.lbxJudgeGrade5.StopChangeEvent = True
    Me.lbxJudgeGrade5.TabIndex = 44
    Me.lbxJudgeGrade5.TextIdent = ""
    Me.lbxJudgeGrade5.TransparentBackground = False
    Me.lbxJudgeGrade5.UnitNo = -1
    Me.lbxJudgeGrade5.UppValue = 4.0R
    '
    'lbxJudgeGrade4
    '
    Me.lbxJudgeGrade4.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.lbxJudgeGrade4.BackColor = System.Drawing.SystemColors.Window
    Me.lbxJudgeGrade4.DataIdent = ""
    Me.lbxJudgeGrade4.DataIdentLow = "gradeLower4"
    Me.lbxJudgeGrade4.DataIdentUpp = "gradeUpper4"
    Me.lbxJudgeGrade4.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lbxJudgeGrade4.DecimalDigits = 0
    Me.lbxJudgeGrade4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbxJudgeGrade4.Location = New System.Drawing.Point(175, 159)
    Me.lbxJudgeGrade4.LowValue = 0.0R
    Me.lbxJudgeGrade4.MaxValue = 4.0R
    Me.lbxJudgeGrade4.MinValue = 0.0R
    Me.lbxJudgeGrade4.Name = "lbxJudgeGrade4"
    Me.lbxJudgeGrade4.RefreshWindow = Nothing
    Me.lbxJudgeGrade4.Size = New System.Drawing.Size(150, 20)
    Me.lbxJudgeGrade4.StopChangeEvent = True
    Me.lbxJudgeGrade4.TabIndex = 44
    Me.lbxJudgeGrade4.TextIdent = ""
    Me.lbxJudgeGrade4.TransparentBackground = False
    Me.lbxJudgeGrade4.UnitNo = -1
    Me.lbxJudgeGrade4.UppValue = 4.0R
    '
    'lbxJudgeGrade3
    '
    Me.lbxJudgeGrade3.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.lbxJudgeGrade3.BackColor = System.Drawing.SystemColors.Window
    Me.lbxJudgeGrade3.DataIdent = ""
    Me.lbxJudgeGrade3.DataIdentLow = "gradeLower3"
    Me.lbxJudgeGrade3.DataIdentUpp = "gradeUpper3"
    Me.lbxJudgeGrade3.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lbxJudgeGrade3.DecimalDigits = 0
    Me.lbxJudgeGrade3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbxJudgeGrade3.Location = New System.Drawing.Point(175, 114)
    Me.lbxJudgeGrade3.LowValue = 0.0R
    Me.lbxJudgeGrade3.MaxValue = 4.0R
    Me.lbxJudgeGrade3.MinValue = 0.0R
    Me.lbxJudgeGrade3.Name = "lbxJudgeGrade3"
    Me.lbxJudgeGrade3.RefreshWindow = Nothing
    Me.lbxJudgeGrade3.Size = New System.Drawing.Size(150, 20)
    Me.lbxJudgeGrade3.StopChangeEvent = True
    Me.lbxJudgeGrade3.TabIndex = 44
    Me.lbxJudgeGrade3.TextIdent = ""
    Me.lbxJudgeGrade3.TransparentBackground = False
    Me.lbxJudgeGrade3.UnitNo = -1
    Me.lbxJudgeGrade3.UppValue = 4.0R
    '
    'lbxJudgeGrade2
    '
    Me.lbxJudgeGrade2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.lbxJudgeGrade2.BackColor = System.Drawing.SystemColors.Window
    Me.lbxJudgeGrade2.DataIdent = ""
    Me.lbxJudgeGrade2.DataIdentLow = "gradeLower2"
    Me.lbxJudgeGrade2.DataIdentUpp = "gradeUpper2"
    Me.lbxJudgeGrade2.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lbxJudgeGrade2.DecimalDigits = 0
    Me.lbxJudgeGrade2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbxJudgeGrade2.Location = New System.Drawing.Point(175, 69)
    Me.lbxJudgeGrade2.LowValue = 0.0R
    Me.lbxJudgeGrade2.MaxValue = 4.0R
    Me.lbxJudgeGrade2.MinValue = 0.0R
    Me.lbxJudgeGrade2.Name = "lbxJudgeGrade2"
    Me.lbxJudgeGrade2.RefreshWindow = Nothing
    Me.lbxJudgeGrade2.Size = New System.Drawing.Size(150, 20)
    Me.lbxJudgeGrade2.StopChangeEvent = True
    Me.lbxJudgeGrade2.TabIndex = 44
    Me.lbxJudgeGrade2.TextIdent = ""
    Me.lbxJudgeGrade2.TransparentBackground = False
    Me.lbxJudgeGrade2.UnitNo = -1
    Me.lbxJudgeGrade2.UppValue = 4.0R
    '
    'lbxJudgeGrade1
    '
    Me.lbxJudgeGrade1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
    Me.lbxJudgeGrade1.BackColor = System.Drawing.SystemColors.Window
    Me.lbxJudgeGrade1.DataIdent = ""
    Me.lbxJudgeGrade1.DataIdentLow = "gradeLower1"
    Me.lbxJudgeGrade1.DataIdentUpp = "gradeUpper1"
    Me.lbxJudgeGrade1.DataType = FZ_CustomControl.DATATYPE.PARAM_STRING
    Me.lbxJudgeGrade1.DecimalDigits = 0
    Me.lbxJudgeGrade1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lbxJudgeGrade1.Location = New System.Drawing.Point(175, 24)
    Me.lbxJudgeGrade1.LowValue = 0.0R
    Me.lbxJudgeGrade1.MaxValue = 4.0R
    Me.lbxJudgeGrade1.MinValue = 0.0R
    Me.lbxJudgeGrade1.Name = "lbxJudgeGrade1"
    Me.lbxJudgeGrade1.RefreshWindow = Nothing
    Me.lbxJudgeGrade1.Size = New System.Drawing.Size(150, 20)
    Me.lbxJudgeGrade1.StopChangeEvent = True
    Me.lbxJudgeGrade1.TabIndex = 44
    Me.lbxJudgeGrade1.TextIdent = ""
    Me.lbxJudgeGrade1.TransparentBackground = False
    Me.lbxJudgeGrade1.UnitNo = -1
    Me.lbxJudgeGrade1.UppValue = 4.0R
    '
    'lblUnusedErrorCorrectionScore
    '
    Me.lblUnusedErrorCorrectionScore.DataIdent = ""
    Me.lblUnusedErrorCorrectionScore.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblUnusedErrorCorrectionScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblUnusedErrorCorrectionScore.Location = New System.Drawing.Point(207, 274)
    Me.lblUnusedErrorCorrectionScore.Name = "lblUnusedErrorCorrectionScore"
    Me.lblUnusedErrorCorrectionScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblUnusedErrorCorrectionScore.RefreshWindow = Nothing
    Me.lblUnusedErrorCorrectionScore.Size = New System.Drawing.Size(50, 16)
    Me.lblUnusedErrorCorrectionScore.StopChangeEvent = True
    Me.lblUnusedErrorCorrectionScore.TabIndex = 64
    Me.lblUnusedErrorCorrectionScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblUnusedErrorCorrectionScore.TextIdent = ""
    Me.lblUnusedErrorCorrectionScore.TransparentBackground = True
    Me.lblUnusedErrorCorrectionScore.UnitNo = -1
    '
    'lblGridScore
    '
    Me.lblGridScore.DataIdent = ""
    Me.lblGridScore.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblGridScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblGridScore.Location = New System.Drawing.Point(207, 229)
    Me.lblGridScore.Name = "lblGridScore"
    Me.lblGridScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblGridScore.RefreshWindow = Nothing
    Me.lblGridScore.Size = New System.Drawing.Size(50, 16)
    Me.lblGridScore.StopChangeEvent = True
    Me.lblGridScore.TabIndex = 64
    Me.lblGridScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblGridScore.TextIdent = ""
    Me.lblGridScore.TransparentBackground = True
    Me.lblGridScore.UnitNo = -1
    '
    'lblUnusedErrorCorrection
    '
    Me.lblUnusedErrorCorrection.DataIdent = ""
    Me.lblUnusedErrorCorrection.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblUnusedErrorCorrection.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblUnusedErrorCorrection.Location = New System.Drawing.Point(4, 274)
    Me.lblUnusedErrorCorrection.Name = "lblUnusedErrorCorrection"
    Me.lblUnusedErrorCorrection.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblUnusedErrorCorrection.RefreshWindow = Nothing
    Me.lblUnusedErrorCorrection.Size = New System.Drawing.Size(200, 16)
    Me.lblUnusedErrorCorrection.StopChangeEvent = True
    Me.lblUnusedErrorCorrection.TabIndex = 63
    Me.lblUnusedErrorCorrection.Text = "Unused error correction :"
    Me.lblUnusedErrorCorrection.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblUnusedErrorCorrection.TextIdent = "lblUnusedErrorCorrection"
    Me.lblUnusedErrorCorrection.TransparentBackground = True
    Me.lblUnusedErrorCorrection.UnitNo = -1
    '
    'lblGrid
    '
    Me.lblGrid.DataIdent = ""
    Me.lblGrid.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblGrid.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblGrid.Location = New System.Drawing.Point(4, 229)
    Me.lblGrid.Name = "lblGrid"
    Me.lblGrid.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblGrid.RefreshWindow = Nothing
    Me.lblGrid.Size = New System.Drawing.Size(200, 16)
    Me.lblGrid.StopChangeEvent = True
    Me.lblGrid.TabIndex = 63
    Me.lblGrid.Text = "Non-Uniformity of Grid :"
    Me.lblGrid.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblGrid.TextIdent = "lblGrid"
    Me.lblGrid.TransparentBackground = True
    Me.lblGrid.UnitNo = -1
    '
    'lblAxisScore
    '
    Me.lblAxisScore.DataIdent = ""
    Me.lblAxisScore.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblAxisScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblAxisScore.Location = New System.Drawing.Point(207, 184)
    Me.lblAxisScore.Name = "lblAxisScore"
    Me.lblAxisScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblAxisScore.RefreshWindow = Nothing
    Me.lblAxisScore.Size = New System.Drawing.Size(50, 16)
    Me.lblAxisScore.StopChangeEvent = True
    Me.lblAxisScore.TabIndex = 61
    Me.lblAxisScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblAxisScore.TextIdent = ""
    Me.lblAxisScore.TransparentBackground = True
    Me.lblAxisScore.UnitNo = -1
    '
    'lblAxis
    '
    Me.lblAxis.DataIdent = ""
    Me.lblAxis.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblAxis.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblAxis.Location = New System.Drawing.Point(4, 184)
    Me.lblAxis.Name = "lblAxis"
    Me.lblAxis.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblAxis.RefreshWindow = Nothing
    Me.lblAxis.Size = New System.Drawing.Size(200, 16)
    Me.lblAxis.StopChangeEvent = True
    Me.lblAxis.TabIndex = 60
    Me.lblAxis.Text = "Non-Uniformity of Axis :"
    Me.lblAxis.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblAxis.TextIdent = "lblAxis"
    Me.lblAxis.TransparentBackground = True
    Me.lblAxis.UnitNo = -1
    '
    'lblDecodeScore
    '
    Me.lblDecodeScore.DataIdent = ""
    Me.lblDecodeScore.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblDecodeScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblDecodeScore.Location = New System.Drawing.Point(207, 139)
    Me.lblDecodeScore.Name = "lblDecodeScore"
    Me.lblDecodeScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblDecodeScore.RefreshWindow = Nothing
    Me.lblDecodeScore.Size = New System.Drawing.Size(50, 16)
    Me.lblDecodeScore.StopChangeEvent = True
    Me.lblDecodeScore.TabIndex = 58
    Me.lblDecodeScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblDecodeScore.TextIdent = ""
    Me.lblDecodeScore.TransparentBackground = True
    Me.lblDecodeScore.UnitNo = -1
    '
    'lblDecode
    '
    Me.lblDecode.DataIdent = ""
    Me.lblDecode.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblDecode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblDecode.Location = New System.Drawing.Point(4, 139)
    Me.lblDecode.Name = "lblDecode"
    Me.lblDecode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblDecode.RefreshWindow = Nothing
    Me.lblDecode.Size = New System.Drawing.Size(200, 16)
    Me.lblDecode.StopChangeEvent = True
    Me.lblDecode.TabIndex = 57
    Me.lblDecode.Text = "Decode :"
    Me.lblDecode.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblDecode.TextIdent = "lblDecode"
    Me.lblDecode.TransparentBackground = True
    Me.lblDecode.UnitNo = -1
    '
    'lblFixedPatternDamageScore
    '
    Me.lblFixedPatternDamageScore.DataIdent = ""
    Me.lblFixedPatternDamageScore.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblFixedPatternDamageScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblFixedPatternDamageScore.Location = New System.Drawing.Point(207, 94)
    Me.lblFixedPatternDamageScore.Name = "lblFixedPatternDamageScore"
    Me.lblFixedPatternDamageScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblFixedPatternDamageScore.RefreshWindow = Nothing
    Me.lblFixedPatternDamageScore.Size = New System.Drawing.Size(50, 16)
    Me.lblFixedPatternDamageScore.StopChangeEvent = True
    Me.lblFixedPatternDamageScore.TabIndex = 55
    Me.lblFixedPatternDamageScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblFixedPatternDamageScore.TextIdent = ""
    Me.lblFixedPatternDamageScore.TransparentBackground = True
    Me.lblFixedPatternDamageScore.UnitNo = -1
    '
    'lblFixedPatternDamage
    '
    Me.lblFixedPatternDamage.DataIdent = ""
    Me.lblFixedPatternDamage.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblFixedPatternDamage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblFixedPatternDamage.Location = New System.Drawing.Point(4, 94)
    Me.lblFixedPatternDamage.Name = "lblFixedPatternDamage"
    Me.lblFixedPatternDamage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblFixedPatternDamage.RefreshWindow = Nothing
    Me.lblFixedPatternDamage.Size = New System.Drawing.Size(200, 16)
    Me.lblFixedPatternDamage.StopChangeEvent = True
    Me.lblFixedPatternDamage.TabIndex = 54
    Me.lblFixedPatternDamage.Text = "Fixed pattern damage :"
    Me.lblFixedPatternDamage.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblFixedPatternDamage.TextIdent = "lblFixedPatternDamage"
    Me.lblFixedPatternDamage.TransparentBackground = True
    Me.lblFixedPatternDamage.UnitNo = -1
    '
    'lblModulationScore
    '
    Me.lblModulationScore.DataIdent = ""
    Me.lblModulationScore.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblModulationScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblModulationScore.Location = New System.Drawing.Point(207, 49)
    Me.lblModulationScore.Name = "lblModulationScore"
    Me.lblModulationScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblModulationScore.RefreshWindow = Nothing
    Me.lblModulationScore.Size = New System.Drawing.Size(50, 16)
    Me.lblModulationScore.StopChangeEvent = True
    Me.lblModulationScore.TabIndex = 52
    Me.lblModulationScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblModulationScore.TextIdent = ""
    Me.lblModulationScore.TransparentBackground = True
    Me.lblModulationScore.UnitNo = -1
    '
    'lblModulation
    '
    Me.lblModulation.DataIdent = ""
    Me.lblModulation.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblModulation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblModulation.Location = New System.Drawing.Point(4, 49)
    Me.lblModulation.Name = "lblModulation"
    Me.lblModulation.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblModulation.RefreshWindow = Nothing
    Me.lblModulation.Size = New System.Drawing.Size(200, 16)
    Me.lblModulation.StopChangeEvent = True
    Me.lblModulation.TabIndex = 51
    Me.lblModulation.Text = "Modulation :"
    Me.lblModulation.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblModulation.TextIdent = "lblModulation"
    Me.lblModulation.TransparentBackground = True
    Me.lblModulation.UnitNo = -1
    '
    'lblContrastScore
    '
    Me.lblContrastScore.DataIdent = ""
    Me.lblContrastScore.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblContrastScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblContrastScore.Location = New System.Drawing.Point(207, 4)
    Me.lblContrastScore.Name = "lblContrastScore"
    Me.lblContrastScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblContrastScore.RefreshWindow = Nothing
    Me.lblContrastScore.Size = New System.Drawing.Size(50, 16)
    Me.lblContrastScore.StopChangeEvent = True
    Me.lblContrastScore.TabIndex = 49
    Me.lblContrastScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblContrastScore.TextIdent = ""
    Me.lblContrastScore.TransparentBackground = True
    Me.lblContrastScore.UnitNo = -1
    '
    'lblContrast
    '
    Me.lblContrast.DataIdent = ""
    Me.lblContrast.DataType = FZ_CustomControl.DATATYPE.DATA_LOCAL
    Me.lblContrast.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    Me.lblContrast.Location = New System.Drawing.Point(4, 4)
    Me.lblContrast.Name = "lblContrast"
    Me.lblContrast.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblContrast.RefreshWindow = Nothing
    Me.lblContrast.Size = New System.Drawing.Size(200, 16)
    Me.lblContrast.StopChangeEvent = True
    Me.lblContrast.TabIndex = 48
    Me.lblContrast.Text = "Contrast :"
    Me.lblContrast.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblContrast.TextIdent = "lblContrast"
    Me.lblContrast.TransparentBackground = True
    Me.lblContrast.UnitNo = -1
    '
    'NonstopForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.ClientSize = New System.Drawing.Size(398, 575)
    Me.ControlBox = False
    Me.Controls.Add(Me.tcNonstop)
    Me.Controls.Add(Me.tsbNonstop)
    Me.Name = "NonstopForm"
    Me.tcNonstop.ResumeLayout(False)
    Me.tabMenu1.ResumeLayout(False)
    Me.grpJudgeConditionNS.ResumeLayout(False)
    Me.grpJudgeCondPDF.ResumeLayout(False)
    Me.gpJudgeTotalQuallity.ResumeLayout(False)
    Me.grpJudgeCondDQ.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents btnOK As FZ_CustomControl.ImageButton
  Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
  Friend WithEvents tsbNonstop As FZ_CustomControl.TabSwitchButtons
  Friend WithEvents tcNonstop As System.Windows.Forms.TabControl
  Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
  Friend WithEvents grpJudgeConditionNS As FZ_CustomControl.GroupPanel
  Friend WithEvents lblCompStrOutNS As FZ_CustomControl.LabelEx
  Friend WithEvents skbJudgeCompStrNS As FZ_CustomControl.SoftKeyboard
  Friend WithEvents lblReadStrNumOutNS As FZ_CustomControl.LabelEx
  Friend WithEvents limReadStrNumNS As FZ_CustomControl.LimitBox
  Private WithEvents lblCompStrNumNS As FZ_CustomControl.LabelEx
  Friend WithEvents lblReadStrNumNS As FZ_CustomControl.LabelEx
  Friend WithEvents grpJudgeCondPDF As FZ_CustomControl.GroupPanel
  Friend WithEvents lbxJudgeGrade13 As FZ_CustomControl.LimitBox
  Friend WithEvents lbxJudgeGrade12 As FZ_CustomControl.LimitBox
  Friend WithEvents lbxJudgeGrade11 As FZ_CustomControl.LimitBox
  Friend WithEvents lbxJudgeGrade10 As FZ_CustomControl.LimitBox
  Friend WithEvents lbxJudgeGrade9 As FZ_CustomControl.LimitBox
  Friend WithEvents lbxJudgeGrade8 As FZ_CustomControl.LimitBox
  Friend WithEvents lblDefectScore As FZ_CustomControl.LabelEx
  Friend WithEvents lblDefect As FZ_CustomControl.LabelEx
  Friend WithEvents lblDecodePScore As FZ_CustomControl.LabelEx
  Friend WithEvents lblDecodeP As FZ_CustomControl.LabelEx
  Friend WithEvents lblModulationPScore As FZ_CustomControl.LabelEx
  Friend WithEvents lblModulationP As FZ_CustomControl.LabelEx
  Friend WithEvents lblUnusedErrorCorrectionPScore As FZ_CustomControl.LabelEx
  Friend WithEvents lblUnusedErrorCorrectionP As FZ_CustomControl.LabelEx
  Friend WithEvents lblEffectiveCodeScore As FZ_CustomControl.LabelEx
  Friend WithEvents lblEffectiveCode As FZ_CustomControl.LabelEx
  Friend WithEvents lblStartStopPatternScore As FZ_CustomControl.LabelEx
  Friend WithEvents lblStartStopPattern As FZ_CustomControl.LabelEx
  Friend WithEvents btnReturnDetailJudgeCond As FZ_CustomControl.ImageButton
  Friend WithEvents gpJudgeTotalQuallity As FZ_CustomControl.GroupPanel
  Friend WithEvents lbxJudgeGrade0 As FZ_CustomControl.LimitBox
  Friend WithEvents lblIntegratedQuality As FZ_CustomControl.LabelEx
  Friend WithEvents lblIntegratedQualityScore As FZ_CustomControl.LabelEx
  Friend WithEvents grpJudgeCondDQ As FZ_CustomControl.GroupPanel
  Friend WithEvents lbxJudgeGrade7 As FZ_CustomControl.LimitBox
  Friend WithEvents lbxJudgeGrade6 As FZ_CustomControl.LimitBox
  Friend WithEvents lbxJudgeGrade5 As FZ_CustomControl.LimitBox
  Friend WithEvents lbxJudgeGrade4 As FZ_CustomControl.LimitBox
  Friend WithEvents lbxJudgeGrade3 As FZ_CustomControl.LimitBox
  Friend WithEvents lbxJudgeGrade2 As FZ_CustomControl.LimitBox
  Friend WithEvents lbxJudgeGrade1 As FZ_CustomControl.LimitBox
  Friend WithEvents lblUnusedErrorCorrectionScore As FZ_CustomControl.LabelEx
  Friend WithEvents lblGridScore As FZ_CustomControl.LabelEx
  Friend WithEvents lblUnusedErrorCorrection As FZ_CustomControl.LabelEx
  Friend WithEvents lblGrid As FZ_CustomControl.LabelEx
  Friend WithEvents lblAxisScore As FZ_CustomControl.LabelEx
  Friend WithEvents lblAxis As FZ_CustomControl.LabelEx
  Friend WithEvents lblDecodeScore As FZ_CustomControl.LabelEx
  Friend WithEvents lblDecode As FZ_CustomControl.LabelEx
  Friend WithEvents lblFixedPatternDamageScore As FZ_CustomControl.LabelEx
  Friend WithEvents lblFixedPatternDamage As FZ_CustomControl.LabelEx
  Friend WithEvents lblModulationScore As FZ_CustomControl.LabelEx
  Friend WithEvents lblModulation As FZ_CustomControl.LabelEx
  Friend WithEvents lblContrastScore As FZ_CustomControl.LabelEx
  Friend WithEvents lblContrast As FZ_CustomControl.LabelEx
  Friend WithEvents chkJudgeConpWildcardNS As FZ_CustomControl.CheckBoxEx
  Friend WithEvents vscJudgeGrade0NS As FZ_CustomControl.ValueSetControl
  Friend WithEvents lblIntegratedQualityNS As FZ_CustomControl.LabelEx
  Friend WithEvents lblIntegratedQualityScoreNS As FZ_CustomControl.LabelEx
End Class
