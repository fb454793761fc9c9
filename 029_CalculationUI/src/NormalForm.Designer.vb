<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabMenu1 = New System.Windows.Forms.TabPage()
        Me.grpCalculateSet = New FZ_CustomControl.GroupPanel()
        Me.lblCulcResult = New FZ_CustomControl.LabelEx()
        Me.lblTitleCulcResult = New FZ_CustomControl.LabelEx()
        Me.valDataNum = New FZ_CustomControl.ValueSetControl()
        Me.lblDataNum = New FZ_CustomControl.LabelEx()
        Me.chkViewCmt = New FZ_CustomControl.CheckBoxEx()
        Me.calclistSet = New FZ_CustomControl.CalculationList()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.tabMenu2 = New System.Windows.Forms.TabPage()
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel()
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx()
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx()
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpCalculateSet.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 120
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Controls.Add(Me.tabMenu2)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.grpCalculateSet)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.Text = "設定"
        '
        'grpCalculateSet
        '
        Me.grpCalculateSet.Controls.Add(Me.lblCulcResult)
        Me.grpCalculateSet.Controls.Add(Me.lblTitleCulcResult)
        Me.grpCalculateSet.Controls.Add(Me.valDataNum)
        Me.grpCalculateSet.Controls.Add(Me.lblDataNum)
        Me.grpCalculateSet.Controls.Add(Me.chkViewCmt)
        Me.grpCalculateSet.Controls.Add(Me.calclistSet)
        Me.grpCalculateSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalculateSet.FrameWidth = 2
        Me.grpCalculateSet.Location = New System.Drawing.Point(13, 15)
        Me.grpCalculateSet.Name = "grpCalculateSet"
        Me.grpCalculateSet.Size = New System.Drawing.Size(984, 500)
        Me.grpCalculateSet.TextIdent = ""
        Me.grpCalculateSet.TitleColor = System.Drawing.Color.Black
        Me.grpCalculateSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCalculateSet.TitleText = "演算式設定"
        Me.grpCalculateSet.TransparentBackground = False
        '
        'lblCulcResult
        '
        Me.lblCulcResult.DataIdent = ""
        Me.lblCulcResult.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblCulcResult.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCulcResult.Location = New System.Drawing.Point(652, 395)
        Me.lblCulcResult.Name = "lblCulcResult"
        Me.lblCulcResult.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCulcResult.RefreshWindow = Nothing
        Me.lblCulcResult.Size = New System.Drawing.Size(200, 16)
        Me.lblCulcResult.StopChangeEvent = True
        Me.lblCulcResult.TabIndex = 28
        Me.lblCulcResult.Text = "0.0000"
        Me.lblCulcResult.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCulcResult.TextIdent = ""
        Me.lblCulcResult.TransparentBackground = True
        Me.lblCulcResult.UnitNo = -1
        '
        'lblTitleCulcResult
        '
        Me.lblTitleCulcResult.DataIdent = ""
        Me.lblTitleCulcResult.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblTitleCulcResult.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitleCulcResult.Location = New System.Drawing.Point(537, 395)
        Me.lblTitleCulcResult.Name = "lblTitleCulcResult"
        Me.lblTitleCulcResult.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleCulcResult.RefreshWindow = Nothing
        Me.lblTitleCulcResult.Size = New System.Drawing.Size(121, 21)
        Me.lblTitleCulcResult.StopChangeEvent = True
        Me.lblTitleCulcResult.TabIndex = 14
        Me.lblTitleCulcResult.Text = "現在の演算結果："
        Me.lblTitleCulcResult.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleCulcResult.TextIdent = "lblTitleCulcResult"
        Me.lblTitleCulcResult.TransparentBackground = True
        Me.lblTitleCulcResult.UnitNo = -1
        '
        'valDataNum
        '
        Me.valDataNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.AT_ONEARRAY
        Me.valDataNum.DataIdent = "dataNum"
        Me.valDataNum.DataType = FZ_CustomControl.DATATYPE.DT_ANALOG
        Me.valDataNum.DecimalDigits = 0
        Me.valDataNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valDataNum.Interval = 100
        Me.valDataNum.Location = New System.Drawing.Point(216, 25)
        Me.valDataNum.MaxValue = 32.0R
        Me.valDataNum.MinValue = 8.0R
        Me.valDataNum.Name = "valDataNum"
        Me.valDataNum.PushChange = 1.0R
        Me.valDataNum.PushMargin = 500
        Me.valDataNum.RefreshWindow = Nothing
        Me.valDataNum.Size = New System.Drawing.Size(140, 25)
        Me.valDataNum.StopChangeEvent = True
        Me.valDataNum.TabIndex = 26
        Me.valDataNum.Text = "ValueSetControl1"
        Me.valDataNum.TextIdent = ""
        Me.valDataNum.TransparentBackground = True
        Me.valDataNum.UnitNo = -1
        Me.valDataNum.Value = 8.0R
        '
        'lblDataNum
        '
        Me.lblDataNum.DataIdent = ""
        Me.lblDataNum.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblDataNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDataNum.Location = New System.Drawing.Point(18, 30)
        Me.lblDataNum.Name = "lblDataNum"
        Me.lblDataNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataNum.RefreshWindow = Nothing
        Me.lblDataNum.Size = New System.Drawing.Size(120, 25)
        Me.lblDataNum.StopChangeEvent = True
        Me.lblDataNum.TabIndex = 13
        Me.lblDataNum.Text = "演算式の数:"
        Me.lblDataNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataNum.TextIdent = ""
        Me.lblDataNum.TransparentBackground = True
        Me.lblDataNum.UnitNo = -1
        '
        'chkViewCmt
        '
        Me.chkViewCmt.DataIdent = "commentView0"
        Me.chkViewCmt.DataType = FZ_CustomControl.DATATYPE.DT_DISCRETE
        Me.chkViewCmt.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkViewCmt.Location = New System.Drawing.Point(107, 274)
        Me.chkViewCmt.Name = "chkViewCmt"
        Me.chkViewCmt.RefreshWindow = Nothing
        Me.chkViewCmt.Size = New System.Drawing.Size(181, 20)
        Me.chkViewCmt.TabIndex = 12
        Me.chkViewCmt.Text = "コメントを表示する"
        Me.chkViewCmt.TextIdent = "CommentView"
        Me.chkViewCmt.UnitNo = -1
        Me.chkViewCmt.ValueOff = 0
        Me.chkViewCmt.ValueOn = 1
        '
        'calclistSet
        '
        Me.calclistSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.calclistSet.CalculateCount = 8
        Me.calclistSet.CommentEnabled = False
        Me.calclistSet.DataIdent = ""
        Me.calclistSet.DataIdentHeader_Calc = "setupData"
        Me.calclistSet.DataIdentHeader_Comment = "comment"
        Me.calclistSet.DataIdentHeader_JdgLow = "lowerCalc"
        Me.calclistSet.DataIdentHeader_JdgUpp = "upperCalc"
        Me.calclistSet.DataIdentHeader_Result = "resultData"
        Me.calclistSet.DataType = FZ_CustomControl.DATATYPE.DT_ANALOG
        Me.calclistSet.DecimalDigits = 4
        Me.calclistSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calclistSet.JudgeEnabled = False
        Me.calclistSet.Location = New System.Drawing.Point(18, 66)
        Me.calclistSet.MaxLengthCalculate = 255
        Me.calclistSet.MaxLengthComment = 1000
        Me.calclistSet.Name = "calclistSet"
        Me.calclistSet.RefreshWindow = Nothing
        Me.calclistSet.SelectedIndex = 0
        Me.calclistSet.Size = New System.Drawing.Size(944, 402)
        Me.calclistSet.StopChangeEvent = True
        Me.calclistSet.TabIndex = 11
        Me.calclistSet.TextIdent = ""
        Me.calclistSet.TransparentBackground = True
        Me.calclistSet.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.BT_ENABLE_ONLY
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.BT_ENABLE_ONLY
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.grpTotalJudge)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.Text = "出力パラメータ"
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.rdoUndo)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 15)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
        Me.grpTotalJudge.TextIdent = ""
        Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'rdoUndo
        '
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.DT_ANALOG
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(66, 22)
        Me.rdoUndo.TabIndex = 2
        Me.rdoUndo.TabStop = False
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = ""
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.DT_ANALOG
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 22)
        Me.rdoDo.TabIndex = 1
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = ""
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Name = "NormalForm"
        Me.tcNormal.ResumeLayout(False)
        Me.tabMenu1.ResumeLayout(False)
        Me.grpCalculateSet.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents grpCalculateSet As FZ_CustomControl.GroupPanel
    Friend WithEvents calclistSet As FZ_CustomControl.CalculationList
    Friend WithEvents tabMenu2 As System.Windows.Forms.TabPage
    Friend WithEvents grpTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents chkViewCmt As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblDataNum As FZ_CustomControl.LabelEx
    Friend WithEvents valDataNum As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblCulcResult As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitleCulcResult As FZ_CustomControl.LabelEx
End Class
