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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NonstopForm))
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.tsbNonstop = New FZ_CustomControl.TabSwitchButtons
        Me.tcNonstop = New System.Windows.Forms.TabControl
        Me.tabJudgeCond = New System.Windows.Forms.TabPage
        Me.grpJudgeCond = New FZ_CustomControl.GroupPanel
        Me.lblIntegratedQualityScore = New FZ_CustomControl.LabelEx
        Me.vscJudgeGrade0NS = New FZ_CustomControl.ValueSetControl
        Me.lblIntegratedQuality = New FZ_CustomControl.LabelEx
        Me.chkJudgeConpWildcard = New FZ_CustomControl.CheckBoxEx
        Me.lbCompStrOut = New FZ_CustomControl.LabelEx
        Me.lblDecodeCharNum = New FZ_CustomControl.LabelEx
        Me.limCharNum = New FZ_CustomControl.LimitBox
        Me.sftKeyJudgeCompString = New FZ_CustomControl.SoftKeyboard
        Me.LabelEx4 = New FZ_CustomControl.LabelEx
        Me.LabelEx7 = New FZ_CustomControl.LabelEx
        Me.tcNonstop.SuspendLayout()
        Me.tabJudgeCond.SuspendLayout()
        Me.grpJudgeCond.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.UpDown
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.IDENT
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
        Me.btnOK.Text = "*OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = True
        Me.btnOK.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.UpDown
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.IDENT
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
        Me.btnCancel.Text = "*Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = True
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
        Me.tcNonstop.Controls.Add(Me.tabJudgeCond)
        Me.tcNonstop.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNonstop.Location = New System.Drawing.Point(0, 16)
        Me.tcNonstop.Name = "tcNonstop"
        Me.tcNonstop.SelectedIndex = 0
        Me.tcNonstop.Size = New System.Drawing.Size(400, 560)
        Me.tcNonstop.TabIndex = 3
        '
        'tabJudgeCond
        '
        Me.tabJudgeCond.Controls.Add(Me.grpJudgeCond)
        Me.tabJudgeCond.Controls.Add(Me.btnOK)
        Me.tabJudgeCond.Controls.Add(Me.btnCancel)
        Me.tabJudgeCond.Location = New System.Drawing.Point(4, 23)
        Me.tabJudgeCond.Name = "tabJudgeCond"
        Me.tabJudgeCond.Size = New System.Drawing.Size(392, 533)
        Me.tabJudgeCond.Text = "*判定条件"
        '
        'grpJudgeCond
        '
        Me.grpJudgeCond.Controls.Add(Me.lblIntegratedQualityScore)
        Me.grpJudgeCond.Controls.Add(Me.vscJudgeGrade0NS)
        Me.grpJudgeCond.Controls.Add(Me.lblIntegratedQuality)
        Me.grpJudgeCond.Controls.Add(Me.chkJudgeConpWildcard)
        Me.grpJudgeCond.Controls.Add(Me.lbCompStrOut)
        Me.grpJudgeCond.Controls.Add(Me.lblDecodeCharNum)
        Me.grpJudgeCond.Controls.Add(Me.limCharNum)
        Me.grpJudgeCond.Controls.Add(Me.sftKeyJudgeCompString)
        Me.grpJudgeCond.Controls.Add(Me.LabelEx4)
        Me.grpJudgeCond.Controls.Add(Me.LabelEx7)
        Me.grpJudgeCond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCond.FrameWidth = 2
        Me.grpJudgeCond.Location = New System.Drawing.Point(3, 8)
        Me.grpJudgeCond.Name = "grpJudgeCond"
        Me.grpJudgeCond.Size = New System.Drawing.Size(386, 234)
        Me.grpJudgeCond.TextIdent = ""
        Me.grpJudgeCond.TitleColor = System.Drawing.Color.Black
        Me.grpJudgeCond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeCond.TitleText = ""
        Me.grpJudgeCond.TransparentBackground = True
        '
        'lblIntegratedQualityScore
        '
        Me.lblIntegratedQualityScore.DataIdent = ""
        Me.lblIntegratedQualityScore.DataType = FZ_CustomControl.DATATYPE.IDENT
        Me.lblIntegratedQualityScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblIntegratedQualityScore.Location = New System.Drawing.Point(200, 171)
        Me.lblIntegratedQualityScore.Name = "lblIntegratedQualityScore"
        Me.lblIntegratedQualityScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblIntegratedQualityScore.RefreshWindow = Nothing
        Me.lblIntegratedQualityScore.Size = New System.Drawing.Size(50, 16)
        Me.lblIntegratedQualityScore.StopChangeEvent = True
        Me.lblIntegratedQualityScore.TabIndex = 55
        Me.lblIntegratedQualityScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblIntegratedQualityScore.TextIdent = ""
        Me.lblIntegratedQualityScore.TransparentBackground = True
        Me.lblIntegratedQualityScore.UnitNo = -1
        '
        'vscJudgeGrade0NS
        '
        Me.vscJudgeGrade0NS.AdjustMode = FZ_CustomControl.ARRAYSTYLE.SERIAL_ADR
        Me.vscJudgeGrade0NS.DataIdent = "lowerOverallGrade"
        Me.vscJudgeGrade0NS.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.vscJudgeGrade0NS.DecimalDigits = 1
        Me.vscJudgeGrade0NS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.vscJudgeGrade0NS.Interval = 100
        Me.vscJudgeGrade0NS.Location = New System.Drawing.Point(199, 195)
        Me.vscJudgeGrade0NS.MaxValue = 4
        Me.vscJudgeGrade0NS.MinValue = 0
        Me.vscJudgeGrade0NS.Name = "vscJudgeGrade0NS"
        Me.vscJudgeGrade0NS.PushChange = 0.1R
        Me.vscJudgeGrade0NS.PushMargin = 500
        Me.vscJudgeGrade0NS.RefreshWindow = Nothing
        Me.vscJudgeGrade0NS.Size = New System.Drawing.Size(150, 25)
        Me.vscJudgeGrade0NS.StopChangeEvent = True
        Me.vscJudgeGrade0NS.TabIndex = 54
        Me.vscJudgeGrade0NS.TextIdent = ""
        Me.vscJudgeGrade0NS.TransparentBackground = True
        Me.vscJudgeGrade0NS.UnitNo = -1
        Me.vscJudgeGrade0NS.Value = 0.0R
        '
        'lblIntegratedQuality
        '
        Me.lblIntegratedQuality.DataIdent = ""
        Me.lblIntegratedQuality.DataType = FZ_CustomControl.DATATYPE.IDENT
        Me.lblIntegratedQuality.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblIntegratedQuality.Location = New System.Drawing.Point(12, 171)
        Me.lblIntegratedQuality.Name = "lblIntegratedQuality"
        Me.lblIntegratedQuality.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblIntegratedQuality.RefreshWindow = Nothing
        Me.lblIntegratedQuality.Size = New System.Drawing.Size(180, 16)
        Me.lblIntegratedQuality.StopChangeEvent = True
        Me.lblIntegratedQuality.TabIndex = 53
        Me.lblIntegratedQuality.Text = "Integrated quality :"
        Me.lblIntegratedQuality.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblIntegratedQuality.TextIdent = "lblIntegratedQuality"
        Me.lblIntegratedQuality.TransparentBackground = True
        Me.lblIntegratedQuality.UnitNo = -1
        '
        'chkJudgeConpWildcard
        '
        Me.chkJudgeConpWildcard.DataIdent = "judgeCompWildcard"
        Me.chkJudgeConpWildcard.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.chkJudgeConpWildcard.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkJudgeConpWildcard.Location = New System.Drawing.Point(20, 134)
        Me.chkJudgeConpWildcard.Name = "chkJudgeConpWildcard"
        Me.chkJudgeConpWildcard.RefreshWindow = Nothing
        Me.chkJudgeConpWildcard.Size = New System.Drawing.Size(351, 21)
        Me.chkJudgeConpWildcard.TabIndex = 49
        Me.chkJudgeConpWildcard.Text = "*'*','?'を文字情報として使用する"
        Me.chkJudgeConpWildcard.TextIdent = "chkJudgeConpWildcard"
        Me.chkJudgeConpWildcard.UnitNo = -1
        Me.chkJudgeConpWildcard.ValueOff = 0
        Me.chkJudgeConpWildcard.ValueOn = 1
        '
        'lbCompStrOut
        '
        Me.lbCompStrOut.DataIdent = ""
        Me.lbCompStrOut.DataType = FZ_CustomControl.DATATYPE.IDENT
        Me.lbCompStrOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbCompStrOut.Location = New System.Drawing.Point(20, 85)
        Me.lbCompStrOut.Name = "lbCompStrOut"
        Me.lbCompStrOut.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbCompStrOut.RefreshWindow = Nothing
        Me.lbCompStrOut.Size = New System.Drawing.Size(351, 13)
        Me.lbCompStrOut.StopChangeEvent = True
        Me.lbCompStrOut.TabIndex = 8
        Me.lbCompStrOut.Text = "-"
        Me.lbCompStrOut.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbCompStrOut.TextIdent = ""
        Me.lbCompStrOut.TransparentBackground = True
        Me.lbCompStrOut.UnitNo = -1
        '
        'lblDecodeCharNum
        '
        Me.lblDecodeCharNum.DataIdent = ""
        Me.lblDecodeCharNum.DataType = FZ_CustomControl.DATATYPE.IDENT
        Me.lblDecodeCharNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDecodeCharNum.Location = New System.Drawing.Point(199, 13)
        Me.lblDecodeCharNum.Name = "lblDecodeCharNum"
        Me.lblDecodeCharNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDecodeCharNum.RefreshWindow = Nothing
        Me.lblDecodeCharNum.Size = New System.Drawing.Size(50, 14)
        Me.lblDecodeCharNum.StopChangeEvent = True
        Me.lblDecodeCharNum.TabIndex = 6
        Me.lblDecodeCharNum.Text = "0"
        Me.lblDecodeCharNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDecodeCharNum.TextIdent = ""
        Me.lblDecodeCharNum.TransparentBackground = True
        Me.lblDecodeCharNum.UnitNo = -1
        '
        'limCharNum
        '
        Me.limCharNum.ArrayMode = FZ_CustomControl.ARRAYSTYLE.SERIAL_ADR
        Me.limCharNum.DataIdent = ""
        Me.limCharNum.DataIdentLow = "lowerCharNum"
        Me.limCharNum.DataIdentUpp = "upperCharNum"
        Me.limCharNum.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.limCharNum.DecimalDigits = 0
        Me.limCharNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limCharNum.Location = New System.Drawing.Point(199, 33)
        Me.limCharNum.LowValue = 0
        Me.limCharNum.MaxValue = 1024
        Me.limCharNum.MinValue = 0
        Me.limCharNum.Name = "limCharNum"
        Me.limCharNum.RefreshWindow = Nothing
        Me.limCharNum.Size = New System.Drawing.Size(172, 20)
        Me.limCharNum.StopChangeEvent = True
        Me.limCharNum.TabIndex = 3
        Me.limCharNum.Text = "LimitBox1"
        Me.limCharNum.TextIdent = ""
        Me.limCharNum.TransparentBackground = True
        Me.limCharNum.UnitNo = -1
        Me.limCharNum.UppValue = 1024
        '
        'sftKeyJudgeCompString
        '
        Me.sftKeyJudgeCompString.Caption = " "
        Me.sftKeyJudgeCompString.DataIdent = "judgeCompString"
        Me.sftKeyJudgeCompString.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sftKeyJudgeCompString.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sftKeyJudgeCompString.ForFileName = False
        Me.sftKeyJudgeCompString.JapaneseEnabled = False
        Me.sftKeyJudgeCompString.Location = New System.Drawing.Point(20, 108)
        Me.sftKeyJudgeCompString.MaxLength = 1024
        Me.sftKeyJudgeCompString.MinLength = 0
        Me.sftKeyJudgeCompString.MultiLine = False
        Me.sftKeyJudgeCompString.Name = "sftKeyJudgeCompString"
        Me.sftKeyJudgeCompString.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.sftKeyJudgeCompString.ReadOnly = False
        Me.sftKeyJudgeCompString.RefreshWindow = Nothing
        Me.sftKeyJudgeCompString.Size = New System.Drawing.Size(351, 20)
        Me.sftKeyJudgeCompString.StopChangeEvent = True
        Me.sftKeyJudgeCompString.TabIndex = 2
        Me.sftKeyJudgeCompString.TextIdent = ""
        Me.sftKeyJudgeCompString.TextIdentCaption = "CompStrDialog"
        Me.sftKeyJudgeCompString.TextString = ""
        Me.sftKeyJudgeCompString.TransparentBackground = True
        Me.sftKeyJudgeCompString.UnitNo = -1
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.IDENT
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx4.Location = New System.Drawing.Point(12, 65)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(181, 14)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 1
        Me.LabelEx4.Text = "*比較文字列 :"
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = "CompStr"
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'LabelEx7
        '
        Me.LabelEx7.DataIdent = ""
        Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.IDENT
        Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx7.Location = New System.Drawing.Point(12, 13)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx7.RefreshWindow = Nothing
        Me.LabelEx7.Size = New System.Drawing.Size(120, 16)
        Me.LabelEx7.StopChangeEvent = True
        Me.LabelEx7.TabIndex = 1
        Me.LabelEx7.Text = "*読取文字数 :"
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx7.TextIdent = "ReadCharNum"
        Me.LabelEx7.TransparentBackground = True
        Me.LabelEx7.UnitNo = -1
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
        Me.tabJudgeCond.ResumeLayout(False)
        Me.grpJudgeCond.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents tsbNonstop As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNonstop As System.Windows.Forms.TabControl
    Friend WithEvents grpJudgeCond As FZ_CustomControl.GroupPanel
    Friend WithEvents chkJudgeConpWildcard As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lbCompStrOut As FZ_CustomControl.LabelEx
    Friend WithEvents lblDecodeCharNum As FZ_CustomControl.LabelEx
    Friend WithEvents limCharNum As FZ_CustomControl.LimitBox
    Friend WithEvents sftKeyJudgeCompString As FZ_CustomControl.SoftKeyboard
    Friend WithEvents LabelEx4 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx7 As FZ_CustomControl.LabelEx
    Friend WithEvents tabJudgeCond As System.Windows.Forms.TabPage
    Friend WithEvents vscJudgeGrade0NS As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblIntegratedQuality As FZ_CustomControl.LabelEx
    Friend WithEvents lblIntegratedQualityScore As FZ_CustomControl.LabelEx
End Class
