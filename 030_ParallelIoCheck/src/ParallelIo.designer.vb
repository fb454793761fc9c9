Partial Class ParallelIo
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ParallelIo))
        Me.pnlOutput = New FZ_CustomControl.GroupPanel
        Me.btnAck = New FZ_CustomControl.ImageButton
        Me.btnReady = New FZ_CustomControl.ImageButton
        Me.btnBusy = New FZ_CustomControl.ImageButton
        Me.btnErr = New FZ_CustomControl.ImageButton
        Me.btnGate = New FZ_CustomControl.ImageButton
        Me.btnOr = New FZ_CustomControl.ImageButton
        Me.LabelEx25 = New FZ_CustomControl.LabelEx
        Me.btnRun = New FZ_CustomControl.ImageButton
        Me.LabelEx7 = New FZ_CustomControl.LabelEx
        Me.LabelEx6 = New FZ_CustomControl.LabelEx
        Me.LabelEx5 = New FZ_CustomControl.LabelEx
        Me.LabelEx4 = New FZ_CustomControl.LabelEx
        Me.LabelEx3 = New FZ_CustomControl.LabelEx
        Me.LabelEx2 = New FZ_CustomControl.LabelEx
        Me.pnlDO = New FZ_CustomControl.GroupPanel
        Me.btnDo7 = New FZ_CustomControl.ImageButton
        Me.btnDo6 = New FZ_CustomControl.ImageButton
        Me.btnDo5 = New FZ_CustomControl.ImageButton
        Me.btnDo4 = New FZ_CustomControl.ImageButton
        Me.btnDo3 = New FZ_CustomControl.ImageButton
        Me.btnDo2 = New FZ_CustomControl.ImageButton
        Me.btnDo1 = New FZ_CustomControl.ImageButton
        Me.btnDo15 = New FZ_CustomControl.ImageButton
        Me.btnDo14 = New FZ_CustomControl.ImageButton
        Me.btnDo13 = New FZ_CustomControl.ImageButton
        Me.btnDo12 = New FZ_CustomControl.ImageButton
        Me.btnDo11 = New FZ_CustomControl.ImageButton
        Me.btnDo10 = New FZ_CustomControl.ImageButton
        Me.btnDo9 = New FZ_CustomControl.ImageButton
        Me.btnDo8 = New FZ_CustomControl.ImageButton
        Me.btnDo0 = New FZ_CustomControl.ImageButton
        Me.LabelEx23 = New FZ_CustomControl.LabelEx
        Me.LabelEx22 = New FZ_CustomControl.LabelEx
        Me.LabelEx21 = New FZ_CustomControl.LabelEx
        Me.LabelEx20 = New FZ_CustomControl.LabelEx
        Me.LabelEx19 = New FZ_CustomControl.LabelEx
        Me.LabelEx18 = New FZ_CustomControl.LabelEx
        Me.LabelEx17 = New FZ_CustomControl.LabelEx
        Me.LabelEx16 = New FZ_CustomControl.LabelEx
        Me.LabelEx15 = New FZ_CustomControl.LabelEx
        Me.LabelEx14 = New FZ_CustomControl.LabelEx
        Me.LabelEx13 = New FZ_CustomControl.LabelEx
        Me.LabelEx12 = New FZ_CustomControl.LabelEx
        Me.LabelEx11 = New FZ_CustomControl.LabelEx
        Me.LabelEx10 = New FZ_CustomControl.LabelEx
        Me.LabelEx9 = New FZ_CustomControl.LabelEx
        Me.LabelEx8 = New FZ_CustomControl.LabelEx
        Me.pnlInput = New FZ_CustomControl.GroupPanel
        Me.ipnlDsa7 = New FZ_CustomControl.ImagePanel
        Me.lblDsa7 = New FZ_CustomControl.LabelEx
        Me.ipnlDsa6 = New FZ_CustomControl.ImagePanel
        Me.lblDsa6 = New FZ_CustomControl.LabelEx
        Me.ipnlDsa5 = New FZ_CustomControl.ImagePanel
        Me.lblDsa5 = New FZ_CustomControl.LabelEx
        Me.ipnlDsa4 = New FZ_CustomControl.ImagePanel
        Me.lblDsa4 = New FZ_CustomControl.LabelEx
        Me.ipnlDsa3 = New FZ_CustomControl.ImagePanel
        Me.lblDsa3 = New FZ_CustomControl.LabelEx
        Me.ipnlDsa2 = New FZ_CustomControl.ImagePanel
        Me.lblDsa2 = New FZ_CustomControl.LabelEx
        Me.ipnlStep7 = New FZ_CustomControl.ImagePanel
        Me.lblStep7 = New FZ_CustomControl.LabelEx
        Me.ipnlStep3 = New FZ_CustomControl.ImagePanel
        Me.lblStep3 = New FZ_CustomControl.LabelEx
        Me.ipnlStep6 = New FZ_CustomControl.ImagePanel
        Me.lblStep6 = New FZ_CustomControl.LabelEx
        Me.ipnlDsa1 = New FZ_CustomControl.ImagePanel
        Me.lblDsa1 = New FZ_CustomControl.LabelEx
        Me.ipnlStep5 = New FZ_CustomControl.ImagePanel
        Me.lblStep5 = New FZ_CustomControl.LabelEx
        Me.ipnlStep2 = New FZ_CustomControl.ImagePanel
        Me.lblStep2 = New FZ_CustomControl.LabelEx
        Me.ipnlStep4 = New FZ_CustomControl.ImagePanel
        Me.lblStep4 = New FZ_CustomControl.LabelEx
        Me.ipnlStep1 = New FZ_CustomControl.ImagePanel
        Me.lblStep1 = New FZ_CustomControl.LabelEx
        Me.ipnlDI7 = New FZ_CustomControl.ImagePanel
        Me.lblDI7 = New FZ_CustomControl.LabelEx
        Me.ipnlDILine1 = New FZ_CustomControl.ImagePanel
        Me.lblDILine1 = New FZ_CustomControl.LabelEx
        Me.ipnlDI1 = New FZ_CustomControl.ImagePanel
        Me.lblDI1 = New FZ_CustomControl.LabelEx
        Me.ipnlDI6 = New FZ_CustomControl.ImagePanel
        Me.lblDI6 = New FZ_CustomControl.LabelEx
        Me.ipnlDI3 = New FZ_CustomControl.ImagePanel
        Me.lblDI3 = New FZ_CustomControl.LabelEx
        Me.ipnlDI5 = New FZ_CustomControl.ImagePanel
        Me.lblDI5 = New FZ_CustomControl.LabelEx
        Me.ipnlDILine2 = New FZ_CustomControl.ImagePanel
        Me.lblDILine2 = New FZ_CustomControl.LabelEx
        Me.ipnlDI2 = New FZ_CustomControl.ImagePanel
        Me.lblDI2 = New FZ_CustomControl.LabelEx
        Me.ipnlDI4 = New FZ_CustomControl.ImagePanel
        Me.lblDI4 = New FZ_CustomControl.LabelEx
        Me.ipnlDILine0 = New FZ_CustomControl.ImagePanel
        Me.lblDILine0 = New FZ_CustomControl.LabelEx
        Me.ipnlDI0 = New FZ_CustomControl.ImagePanel
        Me.lblDI0 = New FZ_CustomControl.LabelEx
        Me.ipnlDsa = New FZ_CustomControl.ImagePanel
        Me.lblDsa = New FZ_CustomControl.LabelEx
        Me.ipnlStep = New FZ_CustomControl.ImagePanel
        Me.lblStep = New FZ_CustomControl.LabelEx
        Me.LabelEx24 = New FZ_CustomControl.LabelEx
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnClose = New FZ_CustomControl.ImageButton
        Me.pnlOutput.SuspendLayout()
        Me.pnlDO.SuspendLayout()
        Me.pnlInput.SuspendLayout()
        Me.ipnlDsa7.SuspendLayout()
        Me.ipnlDsa6.SuspendLayout()
        Me.ipnlDsa5.SuspendLayout()
        Me.ipnlDsa4.SuspendLayout()
        Me.ipnlDsa3.SuspendLayout()
        Me.ipnlDsa2.SuspendLayout()
        Me.ipnlStep7.SuspendLayout()
        Me.ipnlStep3.SuspendLayout()
        Me.ipnlStep6.SuspendLayout()
        Me.ipnlDsa1.SuspendLayout()
        Me.ipnlStep5.SuspendLayout()
        Me.ipnlStep2.SuspendLayout()
        Me.ipnlStep4.SuspendLayout()
        Me.ipnlStep1.SuspendLayout()
        Me.ipnlDI7.SuspendLayout()
        Me.ipnlDILine1.SuspendLayout()
        Me.ipnlDI1.SuspendLayout()
        Me.ipnlDI6.SuspendLayout()
        Me.ipnlDI3.SuspendLayout()
        Me.ipnlDI5.SuspendLayout()
        Me.ipnlDILine2.SuspendLayout()
        Me.ipnlDI2.SuspendLayout()
        Me.ipnlDI4.SuspendLayout()
        Me.ipnlDILine0.SuspendLayout()
        Me.ipnlDI0.SuspendLayout()
        Me.ipnlDsa.SuspendLayout()
        Me.ipnlStep.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOutput
        '
        Me.pnlOutput.BackColor = System.Drawing.SystemColors.Control
        Me.pnlOutput.Controls.Add(Me.btnAck)
        Me.pnlOutput.Controls.Add(Me.btnReady)
        Me.pnlOutput.Controls.Add(Me.btnBusy)
        Me.pnlOutput.Controls.Add(Me.btnErr)
        Me.pnlOutput.Controls.Add(Me.btnGate)
        Me.pnlOutput.Controls.Add(Me.btnOr)
        Me.pnlOutput.Controls.Add(Me.LabelEx25)
        Me.pnlOutput.Controls.Add(Me.btnRun)
        Me.pnlOutput.Controls.Add(Me.LabelEx7)
        Me.pnlOutput.Controls.Add(Me.LabelEx6)
        Me.pnlOutput.Controls.Add(Me.LabelEx5)
        Me.pnlOutput.Controls.Add(Me.LabelEx4)
        Me.pnlOutput.Controls.Add(Me.LabelEx3)
        Me.pnlOutput.Controls.Add(Me.LabelEx2)
        Me.pnlOutput.Controls.Add(Me.pnlDO)
        Me.pnlOutput.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlOutput.FrameWidth = 2
        Me.pnlOutput.Location = New System.Drawing.Point(12, 162)
        Me.pnlOutput.Name = "pnlOutput"
        Me.pnlOutput.Size = New System.Drawing.Size(412, 310)
        Me.pnlOutput.TabIndex = 0
        Me.pnlOutput.TextIdent = ""
        Me.pnlOutput.TitleColor = System.Drawing.Color.Black
        Me.pnlOutput.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlOutput.TitleText = "OutputStatus"
        Me.pnlOutput.TransparentBackground = False
        '
        'btnAck
        '
        Me.btnAck.BorderColor = System.Drawing.Color.Empty
        Me.btnAck.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnAck.DataIdent = ""
        Me.btnAck.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnAck.DropDownMenu = Nothing
        Me.btnAck.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAck.Icon = Nothing
        Me.btnAck.IconDisabled = Nothing
        Me.btnAck.ImageDisabled = CType(resources.GetObject("btnAck.ImageDisabled"), System.Drawing.Image)
        Me.btnAck.ImageEnabledOFF = CType(resources.GetObject("btnAck.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnAck.ImageEnabledON = CType(resources.GetObject("btnAck.ImageEnabledON"), System.Drawing.Image)
        Me.btnAck.Location = New System.Drawing.Point(86, 117)
        Me.btnAck.Name = "btnAck"
        Me.btnAck.RefreshWindow = Nothing
        Me.btnAck.Size = New System.Drawing.Size(40, 30)
        Me.btnAck.StopChangeEvent = True
        Me.btnAck.TabIndex = 16
        Me.btnAck.Text = "OFF"
        Me.btnAck.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAck.TextIdent = ""
        Me.btnAck.TransparentBackground = False
        Me.btnAck.UnitNo = -1
        '
        'btnReady
        '
        Me.btnReady.BorderColor = System.Drawing.Color.Empty
        Me.btnReady.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnReady.DataIdent = ""
        Me.btnReady.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnReady.DropDownMenu = Nothing
        Me.btnReady.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnReady.Icon = Nothing
        Me.btnReady.IconDisabled = Nothing
        Me.btnReady.ImageDisabled = CType(resources.GetObject("btnReady.ImageDisabled"), System.Drawing.Image)
        Me.btnReady.ImageEnabledOFF = CType(resources.GetObject("btnReady.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnReady.ImageEnabledON = CType(resources.GetObject("btnReady.ImageEnabledON"), System.Drawing.Image)
        Me.btnReady.Location = New System.Drawing.Point(319, 75)
        Me.btnReady.Name = "btnReady"
        Me.btnReady.RefreshWindow = Nothing
        Me.btnReady.Size = New System.Drawing.Size(40, 30)
        Me.btnReady.StopChangeEvent = True
        Me.btnReady.TabIndex = 16
        Me.btnReady.Text = "OFF"
        Me.btnReady.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReady.TextIdent = ""
        Me.btnReady.TransparentBackground = False
        Me.btnReady.UnitNo = -1
        '
        'btnBusy
        '
        Me.btnBusy.BorderColor = System.Drawing.Color.Empty
        Me.btnBusy.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnBusy.DataIdent = ""
        Me.btnBusy.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnBusy.DropDownMenu = Nothing
        Me.btnBusy.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnBusy.Icon = Nothing
        Me.btnBusy.IconDisabled = Nothing
        Me.btnBusy.ImageDisabled = CType(resources.GetObject("btnBusy.ImageDisabled"), System.Drawing.Image)
        Me.btnBusy.ImageEnabledOFF = CType(resources.GetObject("btnBusy.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnBusy.ImageEnabledON = CType(resources.GetObject("btnBusy.ImageEnabledON"), System.Drawing.Image)
        Me.btnBusy.Location = New System.Drawing.Point(319, 33)
        Me.btnBusy.Name = "btnBusy"
        Me.btnBusy.RefreshWindow = Nothing
        Me.btnBusy.Size = New System.Drawing.Size(40, 30)
        Me.btnBusy.StopChangeEvent = True
        Me.btnBusy.TabIndex = 13
        Me.btnBusy.Text = "OFF"
        Me.btnBusy.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBusy.TextIdent = ""
        Me.btnBusy.TransparentBackground = False
        Me.btnBusy.UnitNo = -1
        '
        'btnErr
        '
        Me.btnErr.BorderColor = System.Drawing.Color.Empty
        Me.btnErr.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnErr.DataIdent = ""
        Me.btnErr.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnErr.DropDownMenu = Nothing
        Me.btnErr.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnErr.Icon = Nothing
        Me.btnErr.IconDisabled = Nothing
        Me.btnErr.ImageDisabled = CType(resources.GetObject("btnErr.ImageDisabled"), System.Drawing.Image)
        Me.btnErr.ImageEnabledOFF = CType(resources.GetObject("btnErr.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnErr.ImageEnabledON = CType(resources.GetObject("btnErr.ImageEnabledON"), System.Drawing.Image)
        Me.btnErr.Location = New System.Drawing.Point(199, 33)
        Me.btnErr.Name = "btnErr"
        Me.btnErr.RefreshWindow = Nothing
        Me.btnErr.Size = New System.Drawing.Size(40, 30)
        Me.btnErr.StopChangeEvent = True
        Me.btnErr.TabIndex = 15
        Me.btnErr.Text = "OFF"
        Me.btnErr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnErr.TextIdent = ""
        Me.btnErr.TransparentBackground = False
        Me.btnErr.UnitNo = -1
        '
        'btnGate
        '
        Me.btnGate.BorderColor = System.Drawing.Color.Empty
        Me.btnGate.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnGate.DataIdent = ""
        Me.btnGate.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnGate.DropDownMenu = Nothing
        Me.btnGate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnGate.Icon = Nothing
        Me.btnGate.IconDisabled = Nothing
        Me.btnGate.ImageDisabled = CType(resources.GetObject("btnGate.ImageDisabled"), System.Drawing.Image)
        Me.btnGate.ImageEnabledOFF = CType(resources.GetObject("btnGate.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnGate.ImageEnabledON = CType(resources.GetObject("btnGate.ImageEnabledON"), System.Drawing.Image)
        Me.btnGate.Location = New System.Drawing.Point(199, 75)
        Me.btnGate.Name = "btnGate"
        Me.btnGate.RefreshWindow = Nothing
        Me.btnGate.Size = New System.Drawing.Size(40, 30)
        Me.btnGate.StopChangeEvent = True
        Me.btnGate.TabIndex = 12
        Me.btnGate.Text = "OFF"
        Me.btnGate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGate.TextIdent = ""
        Me.btnGate.TransparentBackground = False
        Me.btnGate.UnitNo = -1
        '
        'btnOr
        '
        Me.btnOr.BorderColor = System.Drawing.Color.Empty
        Me.btnOr.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnOr.DataIdent = ""
        Me.btnOr.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnOr.DropDownMenu = Nothing
        Me.btnOr.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOr.Icon = Nothing
        Me.btnOr.IconDisabled = Nothing
        Me.btnOr.ImageDisabled = CType(resources.GetObject("btnOr.ImageDisabled"), System.Drawing.Image)
        Me.btnOr.ImageEnabledOFF = CType(resources.GetObject("btnOr.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOr.ImageEnabledON = CType(resources.GetObject("btnOr.ImageEnabledON"), System.Drawing.Image)
        Me.btnOr.Location = New System.Drawing.Point(86, 75)
        Me.btnOr.Name = "btnOr"
        Me.btnOr.RefreshWindow = Nothing
        Me.btnOr.Size = New System.Drawing.Size(40, 30)
        Me.btnOr.StopChangeEvent = True
        Me.btnOr.TabIndex = 14
        Me.btnOr.Text = "OFF"
        Me.btnOr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOr.TextIdent = ""
        Me.btnOr.TransparentBackground = False
        Me.btnOr.UnitNo = -1
        '
        'LabelEx25
        '
        Me.LabelEx25.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx25.DataIdent = ""
        Me.LabelEx25.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx25.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx25.Location = New System.Drawing.Point(29, 125)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx25.RefreshWindow = Nothing
        Me.LabelEx25.Size = New System.Drawing.Size(56, 20)
        Me.LabelEx25.StopChangeEvent = True
        Me.LabelEx25.TabIndex = 6
        Me.LabelEx25.TabStop = False
        Me.LabelEx25.Text = "ACK"
        Me.LabelEx25.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx25.TextIdent = ""
        Me.LabelEx25.TransparentBackground = True
        Me.LabelEx25.UnitNo = -1
        '
        'btnRun
        '
        Me.btnRun.BorderColor = System.Drawing.Color.Empty
        Me.btnRun.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnRun.DataIdent = ""
        Me.btnRun.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnRun.DropDownMenu = Nothing
        Me.btnRun.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnRun.Icon = Nothing
        Me.btnRun.IconDisabled = Nothing
        Me.btnRun.ImageDisabled = Nothing
        Me.btnRun.ImageEnabledOFF = Nothing
        Me.btnRun.ImageEnabledON = Nothing
        Me.btnRun.Location = New System.Drawing.Point(86, 33)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.RefreshWindow = Nothing
        Me.btnRun.Size = New System.Drawing.Size(40, 30)
        Me.btnRun.StopChangeEvent = True
        Me.btnRun.TabIndex = 11
        Me.btnRun.Text = "OFF"
        Me.btnRun.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRun.TextIdent = ""
        Me.btnRun.TransparentBackground = False
        Me.btnRun.UnitNo = -1
        '
        'LabelEx7
        '
        Me.LabelEx7.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx7.DataIdent = ""
        Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx7.Location = New System.Drawing.Point(258, 83)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx7.RefreshWindow = Nothing
        Me.LabelEx7.Size = New System.Drawing.Size(56, 20)
        Me.LabelEx7.StopChangeEvent = True
        Me.LabelEx7.TabIndex = 6
        Me.LabelEx7.TabStop = False
        Me.LabelEx7.Text = "READY"
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx7.TextIdent = ""
        Me.LabelEx7.TransparentBackground = True
        Me.LabelEx7.UnitNo = -1
        '
        'LabelEx6
        '
        Me.LabelEx6.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx6.Location = New System.Drawing.Point(258, 42)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
        Me.LabelEx6.Size = New System.Drawing.Size(50, 20)
        Me.LabelEx6.StopChangeEvent = True
        Me.LabelEx6.TabIndex = 5
        Me.LabelEx6.TabStop = False
        Me.LabelEx6.Text = "BUSY"
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = ""
        Me.LabelEx6.TransparentBackground = True
        Me.LabelEx6.UnitNo = -1
        '
        'LabelEx5
        '
        Me.LabelEx5.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx5.Location = New System.Drawing.Point(143, 83)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(50, 20)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 4
        Me.LabelEx5.TabStop = False
        Me.LabelEx5.Text = "GATE"
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = ""
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        '
        'LabelEx4
        '
        Me.LabelEx4.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx4.Location = New System.Drawing.Point(143, 42)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(50, 20)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 3
        Me.LabelEx4.TabStop = False
        Me.LabelEx4.Text = "ERR"
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = ""
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx3.Location = New System.Drawing.Point(29, 83)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(50, 20)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 2
        Me.LabelEx3.TabStop = False
        Me.LabelEx3.Text = "OR"
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = ""
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'LabelEx2
        '
        Me.LabelEx2.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx2.Location = New System.Drawing.Point(29, 42)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(50, 20)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 1
        Me.LabelEx2.TabStop = False
        Me.LabelEx2.Text = "RUN"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = ""
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'pnlDO
        '
        Me.pnlDO.BackColor = System.Drawing.SystemColors.Control
        Me.pnlDO.Controls.Add(Me.btnDo7)
        Me.pnlDO.Controls.Add(Me.btnDo6)
        Me.pnlDO.Controls.Add(Me.btnDo5)
        Me.pnlDO.Controls.Add(Me.btnDo4)
        Me.pnlDO.Controls.Add(Me.btnDo3)
        Me.pnlDO.Controls.Add(Me.btnDo2)
        Me.pnlDO.Controls.Add(Me.btnDo1)
        Me.pnlDO.Controls.Add(Me.btnDo15)
        Me.pnlDO.Controls.Add(Me.btnDo14)
        Me.pnlDO.Controls.Add(Me.btnDo13)
        Me.pnlDO.Controls.Add(Me.btnDo12)
        Me.pnlDO.Controls.Add(Me.btnDo11)
        Me.pnlDO.Controls.Add(Me.btnDo10)
        Me.pnlDO.Controls.Add(Me.btnDo9)
        Me.pnlDO.Controls.Add(Me.btnDo8)
        Me.pnlDO.Controls.Add(Me.btnDo0)
        Me.pnlDO.Controls.Add(Me.LabelEx23)
        Me.pnlDO.Controls.Add(Me.LabelEx22)
        Me.pnlDO.Controls.Add(Me.LabelEx21)
        Me.pnlDO.Controls.Add(Me.LabelEx20)
        Me.pnlDO.Controls.Add(Me.LabelEx19)
        Me.pnlDO.Controls.Add(Me.LabelEx18)
        Me.pnlDO.Controls.Add(Me.LabelEx17)
        Me.pnlDO.Controls.Add(Me.LabelEx16)
        Me.pnlDO.Controls.Add(Me.LabelEx15)
        Me.pnlDO.Controls.Add(Me.LabelEx14)
        Me.pnlDO.Controls.Add(Me.LabelEx13)
        Me.pnlDO.Controls.Add(Me.LabelEx12)
        Me.pnlDO.Controls.Add(Me.LabelEx11)
        Me.pnlDO.Controls.Add(Me.LabelEx10)
        Me.pnlDO.Controls.Add(Me.LabelEx9)
        Me.pnlDO.Controls.Add(Me.LabelEx8)
        Me.pnlDO.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlDO.FrameWidth = 2
        Me.pnlDO.Location = New System.Drawing.Point(24, 154)
        Me.pnlDO.Name = "pnlDO"
        Me.pnlDO.Size = New System.Drawing.Size(359, 144)
        Me.pnlDO.TabIndex = 24
        Me.pnlDO.TextIdent = ""
        Me.pnlDO.TitleColor = System.Drawing.Color.Black
        Me.pnlDO.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlDO.TitleText = "DO"
        Me.pnlDO.TransparentBackground = False
        '
        'btnDo7
        '
        Me.btnDo7.BorderColor = System.Drawing.Color.Empty
        Me.btnDo7.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo7.DataIdent = ""
        Me.btnDo7.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo7.DropDownMenu = Nothing
        Me.btnDo7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo7.Icon = Nothing
        Me.btnDo7.IconDisabled = Nothing
        Me.btnDo7.ImageDisabled = CType(resources.GetObject("btnDo7.ImageDisabled"), System.Drawing.Image)
        Me.btnDo7.ImageEnabledOFF = CType(resources.GetObject("btnDo7.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo7.ImageEnabledON = CType(resources.GetObject("btnDo7.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo7.Location = New System.Drawing.Point(300, 38)
        Me.btnDo7.Name = "btnDo7"
        Me.btnDo7.RefreshWindow = Nothing
        Me.btnDo7.Size = New System.Drawing.Size(40, 30)
        Me.btnDo7.StopChangeEvent = True
        Me.btnDo7.TabIndex = 24
        Me.btnDo7.Text = "OFF"
        Me.btnDo7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo7.TextIdent = ""
        Me.btnDo7.TransparentBackground = False
        Me.btnDo7.UnitNo = -1
        '
        'btnDo6
        '
        Me.btnDo6.BorderColor = System.Drawing.Color.Empty
        Me.btnDo6.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo6.DataIdent = ""
        Me.btnDo6.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo6.DropDownMenu = Nothing
        Me.btnDo6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo6.Icon = Nothing
        Me.btnDo6.IconDisabled = Nothing
        Me.btnDo6.ImageDisabled = CType(resources.GetObject("btnDo6.ImageDisabled"), System.Drawing.Image)
        Me.btnDo6.ImageEnabledOFF = CType(resources.GetObject("btnDo6.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo6.ImageEnabledON = CType(resources.GetObject("btnDo6.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo6.Location = New System.Drawing.Point(259, 38)
        Me.btnDo6.Name = "btnDo6"
        Me.btnDo6.RefreshWindow = Nothing
        Me.btnDo6.Size = New System.Drawing.Size(40, 30)
        Me.btnDo6.StopChangeEvent = True
        Me.btnDo6.TabIndex = 23
        Me.btnDo6.Text = "OFF"
        Me.btnDo6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo6.TextIdent = ""
        Me.btnDo6.TransparentBackground = False
        Me.btnDo6.UnitNo = -1
        '
        'btnDo5
        '
        Me.btnDo5.BorderColor = System.Drawing.Color.Empty
        Me.btnDo5.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo5.DataIdent = ""
        Me.btnDo5.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo5.DropDownMenu = Nothing
        Me.btnDo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo5.Icon = Nothing
        Me.btnDo5.IconDisabled = Nothing
        Me.btnDo5.ImageDisabled = CType(resources.GetObject("btnDo5.ImageDisabled"), System.Drawing.Image)
        Me.btnDo5.ImageEnabledOFF = CType(resources.GetObject("btnDo5.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo5.ImageEnabledON = CType(resources.GetObject("btnDo5.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo5.Location = New System.Drawing.Point(218, 38)
        Me.btnDo5.Name = "btnDo5"
        Me.btnDo5.RefreshWindow = Nothing
        Me.btnDo5.Size = New System.Drawing.Size(40, 30)
        Me.btnDo5.StopChangeEvent = True
        Me.btnDo5.TabIndex = 22
        Me.btnDo5.Text = "OFF"
        Me.btnDo5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo5.TextIdent = ""
        Me.btnDo5.TransparentBackground = False
        Me.btnDo5.UnitNo = -1
        '
        'btnDo4
        '
        Me.btnDo4.BorderColor = System.Drawing.Color.Empty
        Me.btnDo4.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo4.DataIdent = ""
        Me.btnDo4.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo4.DropDownMenu = Nothing
        Me.btnDo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo4.Icon = Nothing
        Me.btnDo4.IconDisabled = Nothing
        Me.btnDo4.ImageDisabled = CType(resources.GetObject("btnDo4.ImageDisabled"), System.Drawing.Image)
        Me.btnDo4.ImageEnabledOFF = CType(resources.GetObject("btnDo4.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo4.ImageEnabledON = CType(resources.GetObject("btnDo4.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo4.Location = New System.Drawing.Point(177, 38)
        Me.btnDo4.Name = "btnDo4"
        Me.btnDo4.RefreshWindow = Nothing
        Me.btnDo4.Size = New System.Drawing.Size(40, 30)
        Me.btnDo4.StopChangeEvent = True
        Me.btnDo4.TabIndex = 21
        Me.btnDo4.Text = "OFF"
        Me.btnDo4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo4.TextIdent = ""
        Me.btnDo4.TransparentBackground = False
        Me.btnDo4.UnitNo = -1
        '
        'btnDo3
        '
        Me.btnDo3.BorderColor = System.Drawing.Color.Empty
        Me.btnDo3.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo3.DataIdent = ""
        Me.btnDo3.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo3.DropDownMenu = Nothing
        Me.btnDo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo3.Icon = Nothing
        Me.btnDo3.IconDisabled = Nothing
        Me.btnDo3.ImageDisabled = CType(resources.GetObject("btnDo3.ImageDisabled"), System.Drawing.Image)
        Me.btnDo3.ImageEnabledOFF = CType(resources.GetObject("btnDo3.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo3.ImageEnabledON = CType(resources.GetObject("btnDo3.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo3.Location = New System.Drawing.Point(136, 38)
        Me.btnDo3.Name = "btnDo3"
        Me.btnDo3.RefreshWindow = Nothing
        Me.btnDo3.Size = New System.Drawing.Size(40, 30)
        Me.btnDo3.StopChangeEvent = True
        Me.btnDo3.TabIndex = 20
        Me.btnDo3.Text = "OFF"
        Me.btnDo3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo3.TextIdent = ""
        Me.btnDo3.TransparentBackground = False
        Me.btnDo3.UnitNo = -1
        '
        'btnDo2
        '
        Me.btnDo2.BorderColor = System.Drawing.Color.Empty
        Me.btnDo2.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo2.DataIdent = ""
        Me.btnDo2.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo2.DropDownMenu = Nothing
        Me.btnDo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo2.Icon = Nothing
        Me.btnDo2.IconDisabled = Nothing
        Me.btnDo2.ImageDisabled = CType(resources.GetObject("btnDo2.ImageDisabled"), System.Drawing.Image)
        Me.btnDo2.ImageEnabledOFF = CType(resources.GetObject("btnDo2.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo2.ImageEnabledON = CType(resources.GetObject("btnDo2.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo2.Location = New System.Drawing.Point(95, 38)
        Me.btnDo2.Name = "btnDo2"
        Me.btnDo2.RefreshWindow = Nothing
        Me.btnDo2.Size = New System.Drawing.Size(40, 30)
        Me.btnDo2.StopChangeEvent = True
        Me.btnDo2.TabIndex = 19
        Me.btnDo2.Text = "OFF"
        Me.btnDo2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo2.TextIdent = ""
        Me.btnDo2.TransparentBackground = False
        Me.btnDo2.UnitNo = -1
        '
        'btnDo1
        '
        Me.btnDo1.BorderColor = System.Drawing.Color.Empty
        Me.btnDo1.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo1.DataIdent = ""
        Me.btnDo1.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo1.DropDownMenu = Nothing
        Me.btnDo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo1.Icon = Nothing
        Me.btnDo1.IconDisabled = Nothing
        Me.btnDo1.ImageDisabled = CType(resources.GetObject("btnDo1.ImageDisabled"), System.Drawing.Image)
        Me.btnDo1.ImageEnabledOFF = CType(resources.GetObject("btnDo1.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo1.ImageEnabledON = CType(resources.GetObject("btnDo1.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo1.Location = New System.Drawing.Point(54, 38)
        Me.btnDo1.Name = "btnDo1"
        Me.btnDo1.RefreshWindow = Nothing
        Me.btnDo1.Size = New System.Drawing.Size(40, 30)
        Me.btnDo1.StopChangeEvent = True
        Me.btnDo1.TabIndex = 18
        Me.btnDo1.Text = "OFF"
        Me.btnDo1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo1.TextIdent = ""
        Me.btnDo1.TransparentBackground = False
        Me.btnDo1.UnitNo = -1
        '
        'btnDo15
        '
        Me.btnDo15.BorderColor = System.Drawing.Color.Empty
        Me.btnDo15.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo15.DataIdent = ""
        Me.btnDo15.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo15.DropDownMenu = Nothing
        Me.btnDo15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo15.Icon = Nothing
        Me.btnDo15.IconDisabled = Nothing
        Me.btnDo15.ImageDisabled = CType(resources.GetObject("btnDo15.ImageDisabled"), System.Drawing.Image)
        Me.btnDo15.ImageEnabledOFF = CType(resources.GetObject("btnDo15.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo15.ImageEnabledON = CType(resources.GetObject("btnDo15.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo15.Location = New System.Drawing.Point(300, 84)
        Me.btnDo15.Name = "btnDo15"
        Me.btnDo15.RefreshWindow = Nothing
        Me.btnDo15.Size = New System.Drawing.Size(40, 30)
        Me.btnDo15.StopChangeEvent = True
        Me.btnDo15.TabIndex = 32
        Me.btnDo15.Text = "OFF"
        Me.btnDo15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo15.TextIdent = ""
        Me.btnDo15.TransparentBackground = False
        Me.btnDo15.UnitNo = -1
        '
        'btnDo14
        '
        Me.btnDo14.BorderColor = System.Drawing.Color.Empty
        Me.btnDo14.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo14.DataIdent = ""
        Me.btnDo14.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo14.DropDownMenu = Nothing
        Me.btnDo14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo14.Icon = Nothing
        Me.btnDo14.IconDisabled = Nothing
        Me.btnDo14.ImageDisabled = CType(resources.GetObject("btnDo14.ImageDisabled"), System.Drawing.Image)
        Me.btnDo14.ImageEnabledOFF = CType(resources.GetObject("btnDo14.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo14.ImageEnabledON = CType(resources.GetObject("btnDo14.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo14.Location = New System.Drawing.Point(259, 84)
        Me.btnDo14.Name = "btnDo14"
        Me.btnDo14.RefreshWindow = Nothing
        Me.btnDo14.Size = New System.Drawing.Size(40, 30)
        Me.btnDo14.StopChangeEvent = True
        Me.btnDo14.TabIndex = 31
        Me.btnDo14.Text = "OFF"
        Me.btnDo14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo14.TextIdent = ""
        Me.btnDo14.TransparentBackground = False
        Me.btnDo14.UnitNo = -1
        '
        'btnDo13
        '
        Me.btnDo13.BorderColor = System.Drawing.Color.Empty
        Me.btnDo13.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo13.DataIdent = ""
        Me.btnDo13.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo13.DropDownMenu = Nothing
        Me.btnDo13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo13.Icon = Nothing
        Me.btnDo13.IconDisabled = Nothing
        Me.btnDo13.ImageDisabled = CType(resources.GetObject("btnDo13.ImageDisabled"), System.Drawing.Image)
        Me.btnDo13.ImageEnabledOFF = CType(resources.GetObject("btnDo13.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo13.ImageEnabledON = CType(resources.GetObject("btnDo13.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo13.Location = New System.Drawing.Point(218, 84)
        Me.btnDo13.Name = "btnDo13"
        Me.btnDo13.RefreshWindow = Nothing
        Me.btnDo13.Size = New System.Drawing.Size(40, 30)
        Me.btnDo13.StopChangeEvent = True
        Me.btnDo13.TabIndex = 30
        Me.btnDo13.Text = "OFF"
        Me.btnDo13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo13.TextIdent = ""
        Me.btnDo13.TransparentBackground = False
        Me.btnDo13.UnitNo = -1
        '
        'btnDo12
        '
        Me.btnDo12.BorderColor = System.Drawing.Color.Empty
        Me.btnDo12.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo12.DataIdent = ""
        Me.btnDo12.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo12.DropDownMenu = Nothing
        Me.btnDo12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo12.Icon = Nothing
        Me.btnDo12.IconDisabled = Nothing
        Me.btnDo12.ImageDisabled = CType(resources.GetObject("btnDo12.ImageDisabled"), System.Drawing.Image)
        Me.btnDo12.ImageEnabledOFF = CType(resources.GetObject("btnDo12.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo12.ImageEnabledON = CType(resources.GetObject("btnDo12.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo12.Location = New System.Drawing.Point(177, 84)
        Me.btnDo12.Name = "btnDo12"
        Me.btnDo12.RefreshWindow = Nothing
        Me.btnDo12.Size = New System.Drawing.Size(40, 30)
        Me.btnDo12.StopChangeEvent = True
        Me.btnDo12.TabIndex = 29
        Me.btnDo12.Text = "OFF"
        Me.btnDo12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo12.TextIdent = ""
        Me.btnDo12.TransparentBackground = False
        Me.btnDo12.UnitNo = -1
        '
        'btnDo11
        '
        Me.btnDo11.BorderColor = System.Drawing.Color.Empty
        Me.btnDo11.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo11.DataIdent = ""
        Me.btnDo11.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo11.DropDownMenu = Nothing
        Me.btnDo11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo11.Icon = Nothing
        Me.btnDo11.IconDisabled = Nothing
        Me.btnDo11.ImageDisabled = CType(resources.GetObject("btnDo11.ImageDisabled"), System.Drawing.Image)
        Me.btnDo11.ImageEnabledOFF = CType(resources.GetObject("btnDo11.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo11.ImageEnabledON = CType(resources.GetObject("btnDo11.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo11.Location = New System.Drawing.Point(136, 84)
        Me.btnDo11.Name = "btnDo11"
        Me.btnDo11.RefreshWindow = Nothing
        Me.btnDo11.Size = New System.Drawing.Size(40, 30)
        Me.btnDo11.StopChangeEvent = True
        Me.btnDo11.TabIndex = 28
        Me.btnDo11.Text = "OFF"
        Me.btnDo11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo11.TextIdent = ""
        Me.btnDo11.TransparentBackground = False
        Me.btnDo11.UnitNo = -1
        '
        'btnDo10
        '
        Me.btnDo10.BorderColor = System.Drawing.Color.Empty
        Me.btnDo10.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo10.DataIdent = ""
        Me.btnDo10.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo10.DropDownMenu = Nothing
        Me.btnDo10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo10.Icon = Nothing
        Me.btnDo10.IconDisabled = Nothing
        Me.btnDo10.ImageDisabled = CType(resources.GetObject("btnDo10.ImageDisabled"), System.Drawing.Image)
        Me.btnDo10.ImageEnabledOFF = CType(resources.GetObject("btnDo10.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo10.ImageEnabledON = CType(resources.GetObject("btnDo10.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo10.Location = New System.Drawing.Point(95, 84)
        Me.btnDo10.Name = "btnDo10"
        Me.btnDo10.RefreshWindow = Nothing
        Me.btnDo10.Size = New System.Drawing.Size(40, 30)
        Me.btnDo10.StopChangeEvent = True
        Me.btnDo10.TabIndex = 27
        Me.btnDo10.Text = "OFF"
        Me.btnDo10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo10.TextIdent = ""
        Me.btnDo10.TransparentBackground = False
        Me.btnDo10.UnitNo = -1
        '
        'btnDo9
        '
        Me.btnDo9.BorderColor = System.Drawing.Color.Empty
        Me.btnDo9.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo9.DataIdent = ""
        Me.btnDo9.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo9.DropDownMenu = Nothing
        Me.btnDo9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo9.Icon = Nothing
        Me.btnDo9.IconDisabled = Nothing
        Me.btnDo9.ImageDisabled = CType(resources.GetObject("btnDo9.ImageDisabled"), System.Drawing.Image)
        Me.btnDo9.ImageEnabledOFF = CType(resources.GetObject("btnDo9.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo9.ImageEnabledON = CType(resources.GetObject("btnDo9.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo9.Location = New System.Drawing.Point(54, 84)
        Me.btnDo9.Name = "btnDo9"
        Me.btnDo9.RefreshWindow = Nothing
        Me.btnDo9.Size = New System.Drawing.Size(40, 30)
        Me.btnDo9.StopChangeEvent = True
        Me.btnDo9.TabIndex = 26
        Me.btnDo9.Text = "OFF"
        Me.btnDo9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo9.TextIdent = ""
        Me.btnDo9.TransparentBackground = False
        Me.btnDo9.UnitNo = -1
        '
        'btnDo8
        '
        Me.btnDo8.BorderColor = System.Drawing.Color.Empty
        Me.btnDo8.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo8.DataIdent = ""
        Me.btnDo8.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo8.DropDownMenu = Nothing
        Me.btnDo8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo8.Icon = Nothing
        Me.btnDo8.IconDisabled = Nothing
        Me.btnDo8.ImageDisabled = CType(resources.GetObject("btnDo8.ImageDisabled"), System.Drawing.Image)
        Me.btnDo8.ImageEnabledOFF = CType(resources.GetObject("btnDo8.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo8.ImageEnabledON = CType(resources.GetObject("btnDo8.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo8.Location = New System.Drawing.Point(13, 84)
        Me.btnDo8.Name = "btnDo8"
        Me.btnDo8.RefreshWindow = Nothing
        Me.btnDo8.Size = New System.Drawing.Size(40, 30)
        Me.btnDo8.StopChangeEvent = True
        Me.btnDo8.TabIndex = 25
        Me.btnDo8.Text = "OFF"
        Me.btnDo8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo8.TextIdent = ""
        Me.btnDo8.TransparentBackground = False
        Me.btnDo8.UnitNo = -1
        '
        'btnDo0
        '
        Me.btnDo0.BorderColor = System.Drawing.Color.Empty
        Me.btnDo0.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDo0.DataIdent = ""
        Me.btnDo0.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnDo0.DropDownMenu = Nothing
        Me.btnDo0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDo0.Icon = Nothing
        Me.btnDo0.IconDisabled = Nothing
        Me.btnDo0.ImageDisabled = CType(resources.GetObject("btnDo0.ImageDisabled"), System.Drawing.Image)
        Me.btnDo0.ImageEnabledOFF = CType(resources.GetObject("btnDo0.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDo0.ImageEnabledON = CType(resources.GetObject("btnDo0.ImageEnabledON"), System.Drawing.Image)
        Me.btnDo0.Location = New System.Drawing.Point(13, 38)
        Me.btnDo0.Name = "btnDo0"
        Me.btnDo0.RefreshWindow = Nothing
        Me.btnDo0.Size = New System.Drawing.Size(40, 30)
        Me.btnDo0.StopChangeEvent = True
        Me.btnDo0.TabIndex = 17
        Me.btnDo0.Text = "OFF"
        Me.btnDo0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDo0.TextIdent = ""
        Me.btnDo0.TransparentBackground = False
        Me.btnDo0.UnitNo = -1
        '
        'LabelEx23
        '
        Me.LabelEx23.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx23.DataIdent = ""
        Me.LabelEx23.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx23.Location = New System.Drawing.Point(308, 120)
        Me.LabelEx23.Name = "LabelEx23"
        Me.LabelEx23.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx23.RefreshWindow = Nothing
        Me.LabelEx23.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx23.StopChangeEvent = True
        Me.LabelEx23.TabIndex = 15
        Me.LabelEx23.TabStop = False
        Me.LabelEx23.Text = "15"
        Me.LabelEx23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx23.TextIdent = ""
        Me.LabelEx23.TransparentBackground = True
        Me.LabelEx23.UnitNo = -1
        '
        'LabelEx22
        '
        Me.LabelEx22.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx22.DataIdent = ""
        Me.LabelEx22.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx22.Location = New System.Drawing.Point(268, 120)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx22.RefreshWindow = Nothing
        Me.LabelEx22.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx22.StopChangeEvent = True
        Me.LabelEx22.TabIndex = 14
        Me.LabelEx22.TabStop = False
        Me.LabelEx22.Text = "14"
        Me.LabelEx22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx22.TextIdent = ""
        Me.LabelEx22.TransparentBackground = True
        Me.LabelEx22.UnitNo = -1
        '
        'LabelEx21
        '
        Me.LabelEx21.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx21.DataIdent = ""
        Me.LabelEx21.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx21.Location = New System.Drawing.Point(227, 120)
        Me.LabelEx21.Name = "LabelEx21"
        Me.LabelEx21.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx21.RefreshWindow = Nothing
        Me.LabelEx21.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx21.StopChangeEvent = True
        Me.LabelEx21.TabIndex = 13
        Me.LabelEx21.TabStop = False
        Me.LabelEx21.Text = "13"
        Me.LabelEx21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx21.TextIdent = ""
        Me.LabelEx21.TransparentBackground = True
        Me.LabelEx21.UnitNo = -1
        '
        'LabelEx20
        '
        Me.LabelEx20.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx20.DataIdent = ""
        Me.LabelEx20.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx20.Location = New System.Drawing.Point(186, 120)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx20.RefreshWindow = Nothing
        Me.LabelEx20.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx20.StopChangeEvent = True
        Me.LabelEx20.TabIndex = 12
        Me.LabelEx20.TabStop = False
        Me.LabelEx20.Text = "12"
        Me.LabelEx20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx20.TextIdent = ""
        Me.LabelEx20.TransparentBackground = True
        Me.LabelEx20.UnitNo = -1
        '
        'LabelEx19
        '
        Me.LabelEx19.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx19.DataIdent = ""
        Me.LabelEx19.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx19.Location = New System.Drawing.Point(145, 120)
        Me.LabelEx19.Name = "LabelEx19"
        Me.LabelEx19.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx19.RefreshWindow = Nothing
        Me.LabelEx19.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx19.StopChangeEvent = True
        Me.LabelEx19.TabIndex = 11
        Me.LabelEx19.TabStop = False
        Me.LabelEx19.Text = "11"
        Me.LabelEx19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx19.TextIdent = ""
        Me.LabelEx19.TransparentBackground = True
        Me.LabelEx19.UnitNo = -1
        '
        'LabelEx18
        '
        Me.LabelEx18.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx18.DataIdent = ""
        Me.LabelEx18.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx18.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx18.Location = New System.Drawing.Point(104, 120)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx18.RefreshWindow = Nothing
        Me.LabelEx18.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx18.StopChangeEvent = True
        Me.LabelEx18.TabIndex = 10
        Me.LabelEx18.TabStop = False
        Me.LabelEx18.Text = "10"
        Me.LabelEx18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx18.TextIdent = ""
        Me.LabelEx18.TransparentBackground = True
        Me.LabelEx18.UnitNo = -1
        '
        'LabelEx17
        '
        Me.LabelEx17.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx17.DataIdent = ""
        Me.LabelEx17.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx17.Location = New System.Drawing.Point(62, 120)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx17.RefreshWindow = Nothing
        Me.LabelEx17.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx17.StopChangeEvent = True
        Me.LabelEx17.TabIndex = 9
        Me.LabelEx17.TabStop = False
        Me.LabelEx17.Text = "9"
        Me.LabelEx17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx17.TextIdent = ""
        Me.LabelEx17.TransparentBackground = True
        Me.LabelEx17.UnitNo = -1
        '
        'LabelEx16
        '
        Me.LabelEx16.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx16.DataIdent = ""
        Me.LabelEx16.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx16.Location = New System.Drawing.Point(22, 120)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx16.RefreshWindow = Nothing
        Me.LabelEx16.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx16.StopChangeEvent = True
        Me.LabelEx16.TabIndex = 8
        Me.LabelEx16.TabStop = False
        Me.LabelEx16.Text = "8"
        Me.LabelEx16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx16.TextIdent = ""
        Me.LabelEx16.TransparentBackground = True
        Me.LabelEx16.UnitNo = -1
        '
        'LabelEx15
        '
        Me.LabelEx15.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx15.DataIdent = ""
        Me.LabelEx15.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx15.Location = New System.Drawing.Point(308, 18)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx15.RefreshWindow = Nothing
        Me.LabelEx15.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx15.StopChangeEvent = True
        Me.LabelEx15.TabIndex = 7
        Me.LabelEx15.TabStop = False
        Me.LabelEx15.Text = "7"
        Me.LabelEx15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx15.TextIdent = ""
        Me.LabelEx15.TransparentBackground = True
        Me.LabelEx15.UnitNo = -1
        '
        'LabelEx14
        '
        Me.LabelEx14.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx14.DataIdent = ""
        Me.LabelEx14.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx14.Location = New System.Drawing.Point(268, 18)
        Me.LabelEx14.Name = "LabelEx14"
        Me.LabelEx14.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx14.RefreshWindow = Nothing
        Me.LabelEx14.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx14.StopChangeEvent = True
        Me.LabelEx14.TabIndex = 6
        Me.LabelEx14.TabStop = False
        Me.LabelEx14.Text = "6"
        Me.LabelEx14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx14.TextIdent = ""
        Me.LabelEx14.TransparentBackground = True
        Me.LabelEx14.UnitNo = -1
        '
        'LabelEx13
        '
        Me.LabelEx13.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx13.DataIdent = ""
        Me.LabelEx13.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx13.Location = New System.Drawing.Point(227, 18)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx13.RefreshWindow = Nothing
        Me.LabelEx13.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx13.StopChangeEvent = True
        Me.LabelEx13.TabIndex = 5
        Me.LabelEx13.TabStop = False
        Me.LabelEx13.Text = "5"
        Me.LabelEx13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx13.TextIdent = ""
        Me.LabelEx13.TransparentBackground = True
        Me.LabelEx13.UnitNo = -1
        '
        'LabelEx12
        '
        Me.LabelEx12.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx12.DataIdent = ""
        Me.LabelEx12.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx12.Location = New System.Drawing.Point(186, 18)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx12.RefreshWindow = Nothing
        Me.LabelEx12.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx12.StopChangeEvent = True
        Me.LabelEx12.TabIndex = 4
        Me.LabelEx12.TabStop = False
        Me.LabelEx12.Text = "4"
        Me.LabelEx12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx12.TextIdent = ""
        Me.LabelEx12.TransparentBackground = True
        Me.LabelEx12.UnitNo = -1
        '
        'LabelEx11
        '
        Me.LabelEx11.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx11.DataIdent = ""
        Me.LabelEx11.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx11.Location = New System.Drawing.Point(145, 18)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx11.RefreshWindow = Nothing
        Me.LabelEx11.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx11.StopChangeEvent = True
        Me.LabelEx11.TabIndex = 3
        Me.LabelEx11.TabStop = False
        Me.LabelEx11.Text = "3"
        Me.LabelEx11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx11.TextIdent = ""
        Me.LabelEx11.TransparentBackground = True
        Me.LabelEx11.UnitNo = -1
        '
        'LabelEx10
        '
        Me.LabelEx10.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx10.DataIdent = ""
        Me.LabelEx10.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx10.Location = New System.Drawing.Point(104, 18)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx10.RefreshWindow = Nothing
        Me.LabelEx10.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx10.StopChangeEvent = True
        Me.LabelEx10.TabIndex = 2
        Me.LabelEx10.TabStop = False
        Me.LabelEx10.Text = "2"
        Me.LabelEx10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx10.TextIdent = ""
        Me.LabelEx10.TransparentBackground = True
        Me.LabelEx10.UnitNo = -1
        '
        'LabelEx9
        '
        Me.LabelEx9.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx9.DataIdent = ""
        Me.LabelEx9.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx9.Location = New System.Drawing.Point(62, 18)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx9.RefreshWindow = Nothing
        Me.LabelEx9.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx9.StopChangeEvent = True
        Me.LabelEx9.TabIndex = 1
        Me.LabelEx9.TabStop = False
        Me.LabelEx9.Text = "1"
        Me.LabelEx9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx9.TextIdent = ""
        Me.LabelEx9.TransparentBackground = True
        Me.LabelEx9.UnitNo = -1
        '
        'LabelEx8
        '
        Me.LabelEx8.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx8.DataIdent = ""
        Me.LabelEx8.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx8.Location = New System.Drawing.Point(22, 18)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx8.RefreshWindow = Nothing
        Me.LabelEx8.Size = New System.Drawing.Size(22, 18)
        Me.LabelEx8.StopChangeEvent = True
        Me.LabelEx8.TabIndex = 0
        Me.LabelEx8.TabStop = False
        Me.LabelEx8.Text = "0"
        Me.LabelEx8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelEx8.TextIdent = ""
        Me.LabelEx8.TransparentBackground = True
        Me.LabelEx8.UnitNo = -1
        '
        'pnlInput
        '
        Me.pnlInput.BackColor = System.Drawing.SystemColors.Control
        Me.pnlInput.Controls.Add(Me.ipnlDsa7)
        Me.pnlInput.Controls.Add(Me.ipnlDsa6)
        Me.pnlInput.Controls.Add(Me.ipnlDsa5)
        Me.pnlInput.Controls.Add(Me.ipnlDsa4)
        Me.pnlInput.Controls.Add(Me.ipnlDsa3)
        Me.pnlInput.Controls.Add(Me.ipnlDsa2)
        Me.pnlInput.Controls.Add(Me.ipnlStep7)
        Me.pnlInput.Controls.Add(Me.ipnlStep3)
        Me.pnlInput.Controls.Add(Me.ipnlStep6)
        Me.pnlInput.Controls.Add(Me.ipnlDsa1)
        Me.pnlInput.Controls.Add(Me.ipnlStep5)
        Me.pnlInput.Controls.Add(Me.ipnlStep2)
        Me.pnlInput.Controls.Add(Me.ipnlStep4)
        Me.pnlInput.Controls.Add(Me.ipnlStep1)
        Me.pnlInput.Controls.Add(Me.ipnlDI7)
        Me.pnlInput.Controls.Add(Me.ipnlDILine1)
        Me.pnlInput.Controls.Add(Me.ipnlDI1)
        Me.pnlInput.Controls.Add(Me.ipnlDI6)
        Me.pnlInput.Controls.Add(Me.ipnlDI3)
        Me.pnlInput.Controls.Add(Me.ipnlDI5)
        Me.pnlInput.Controls.Add(Me.ipnlDILine2)
        Me.pnlInput.Controls.Add(Me.ipnlDI2)
        Me.pnlInput.Controls.Add(Me.ipnlDI4)
        Me.pnlInput.Controls.Add(Me.ipnlDILine0)
        Me.pnlInput.Controls.Add(Me.ipnlDI0)
        Me.pnlInput.Controls.Add(Me.ipnlDsa)
        Me.pnlInput.Controls.Add(Me.ipnlStep)
        Me.pnlInput.Controls.Add(Me.LabelEx24)
        Me.pnlInput.Controls.Add(Me.LabelEx1)
        Me.pnlInput.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlInput.FrameWidth = 2
        Me.pnlInput.Location = New System.Drawing.Point(12, 12)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(526, 131)
        Me.pnlInput.TabIndex = 1
        Me.pnlInput.TextIdent = ""
        Me.pnlInput.TitleColor = System.Drawing.Color.Black
        Me.pnlInput.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlInput.TitleText = "InputStatus"
        Me.pnlInput.TransparentBackground = False
        '
        'ipnlDsa7
        '
        Me.ipnlDsa7.BackColor = System.Drawing.Color.White
        Me.ipnlDsa7.BorderColor = System.Drawing.Color.Black
        Me.ipnlDsa7.Controls.Add(Me.lblDsa7)
        Me.ipnlDsa7.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDsa7.Location = New System.Drawing.Point(451, 62)
        Me.ipnlDsa7.Name = "ipnlDsa7"
        Me.ipnlDsa7.PanelImage = Nothing
        Me.ipnlDsa7.Size = New System.Drawing.Size(55, 23)
        Me.ipnlDsa7.TabIndex = 13
        Me.ipnlDsa7.TransparentBackground = False
        '
        'lblDsa7
        '
        Me.lblDsa7.BackColor = System.Drawing.Color.White
        Me.lblDsa7.DataIdent = ""
        Me.lblDsa7.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDsa7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDsa7.Location = New System.Drawing.Point(4, 3)
        Me.lblDsa7.Name = "lblDsa7"
        Me.lblDsa7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDsa7.RefreshWindow = Nothing
        Me.lblDsa7.Size = New System.Drawing.Size(50, 18)
        Me.lblDsa7.StopChangeEvent = True
        Me.lblDsa7.TabIndex = 12
        Me.lblDsa7.Text = "DSA7"
        Me.lblDsa7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDsa7.TextIdent = ""
        Me.lblDsa7.TransparentBackground = True
        Me.lblDsa7.UnitNo = -1
        '
        'ipnlDsa6
        '
        Me.ipnlDsa6.BackColor = System.Drawing.Color.White
        Me.ipnlDsa6.BorderColor = System.Drawing.Color.Black
        Me.ipnlDsa6.Controls.Add(Me.lblDsa6)
        Me.ipnlDsa6.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDsa6.Location = New System.Drawing.Point(390, 62)
        Me.ipnlDsa6.Name = "ipnlDsa6"
        Me.ipnlDsa6.PanelImage = Nothing
        Me.ipnlDsa6.Size = New System.Drawing.Size(55, 23)
        Me.ipnlDsa6.TabIndex = 13
        Me.ipnlDsa6.TransparentBackground = False
        '
        'lblDsa6
        '
        Me.lblDsa6.BackColor = System.Drawing.Color.White
        Me.lblDsa6.DataIdent = ""
        Me.lblDsa6.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDsa6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDsa6.Location = New System.Drawing.Point(4, 3)
        Me.lblDsa6.Name = "lblDsa6"
        Me.lblDsa6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDsa6.RefreshWindow = Nothing
        Me.lblDsa6.Size = New System.Drawing.Size(50, 18)
        Me.lblDsa6.StopChangeEvent = True
        Me.lblDsa6.TabIndex = 12
        Me.lblDsa6.Text = "DSA6"
        Me.lblDsa6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDsa6.TextIdent = ""
        Me.lblDsa6.TransparentBackground = True
        Me.lblDsa6.UnitNo = -1
        '
        'ipnlDsa5
        '
        Me.ipnlDsa5.BackColor = System.Drawing.Color.White
        Me.ipnlDsa5.BorderColor = System.Drawing.Color.Black
        Me.ipnlDsa5.Controls.Add(Me.lblDsa5)
        Me.ipnlDsa5.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDsa5.Location = New System.Drawing.Point(329, 62)
        Me.ipnlDsa5.Name = "ipnlDsa5"
        Me.ipnlDsa5.PanelImage = Nothing
        Me.ipnlDsa5.Size = New System.Drawing.Size(55, 23)
        Me.ipnlDsa5.TabIndex = 19
        Me.ipnlDsa5.TransparentBackground = False
        '
        'lblDsa5
        '
        Me.lblDsa5.BackColor = System.Drawing.Color.White
        Me.lblDsa5.DataIdent = ""
        Me.lblDsa5.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDsa5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDsa5.Location = New System.Drawing.Point(4, 3)
        Me.lblDsa5.Name = "lblDsa5"
        Me.lblDsa5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDsa5.RefreshWindow = Nothing
        Me.lblDsa5.Size = New System.Drawing.Size(50, 18)
        Me.lblDsa5.StopChangeEvent = True
        Me.lblDsa5.TabIndex = 12
        Me.lblDsa5.Text = "DSA5"
        Me.lblDsa5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDsa5.TextIdent = ""
        Me.lblDsa5.TransparentBackground = True
        Me.lblDsa5.UnitNo = -1
        '
        'ipnlDsa4
        '
        Me.ipnlDsa4.BackColor = System.Drawing.Color.White
        Me.ipnlDsa4.BorderColor = System.Drawing.Color.Black
        Me.ipnlDsa4.Controls.Add(Me.lblDsa4)
        Me.ipnlDsa4.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDsa4.Location = New System.Drawing.Point(268, 62)
        Me.ipnlDsa4.Name = "ipnlDsa4"
        Me.ipnlDsa4.PanelImage = Nothing
        Me.ipnlDsa4.Size = New System.Drawing.Size(55, 23)
        Me.ipnlDsa4.TabIndex = 18
        Me.ipnlDsa4.TransparentBackground = False
        '
        'lblDsa4
        '
        Me.lblDsa4.BackColor = System.Drawing.Color.White
        Me.lblDsa4.DataIdent = ""
        Me.lblDsa4.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDsa4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDsa4.Location = New System.Drawing.Point(4, 3)
        Me.lblDsa4.Name = "lblDsa4"
        Me.lblDsa4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDsa4.RefreshWindow = Nothing
        Me.lblDsa4.Size = New System.Drawing.Size(50, 18)
        Me.lblDsa4.StopChangeEvent = True
        Me.lblDsa4.TabIndex = 12
        Me.lblDsa4.Text = "DSA4"
        Me.lblDsa4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDsa4.TextIdent = ""
        Me.lblDsa4.TransparentBackground = True
        Me.lblDsa4.UnitNo = -1
        '
        'ipnlDsa3
        '
        Me.ipnlDsa3.BackColor = System.Drawing.Color.White
        Me.ipnlDsa3.BorderColor = System.Drawing.Color.Black
        Me.ipnlDsa3.Controls.Add(Me.lblDsa3)
        Me.ipnlDsa3.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDsa3.Location = New System.Drawing.Point(207, 62)
        Me.ipnlDsa3.Name = "ipnlDsa3"
        Me.ipnlDsa3.PanelImage = Nothing
        Me.ipnlDsa3.Size = New System.Drawing.Size(55, 23)
        Me.ipnlDsa3.TabIndex = 13
        Me.ipnlDsa3.TransparentBackground = False
        '
        'lblDsa3
        '
        Me.lblDsa3.BackColor = System.Drawing.Color.White
        Me.lblDsa3.DataIdent = ""
        Me.lblDsa3.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDsa3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDsa3.Location = New System.Drawing.Point(4, 3)
        Me.lblDsa3.Name = "lblDsa3"
        Me.lblDsa3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDsa3.RefreshWindow = Nothing
        Me.lblDsa3.Size = New System.Drawing.Size(50, 18)
        Me.lblDsa3.StopChangeEvent = True
        Me.lblDsa3.TabIndex = 12
        Me.lblDsa3.Text = "DSA3"
        Me.lblDsa3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDsa3.TextIdent = ""
        Me.lblDsa3.TransparentBackground = True
        Me.lblDsa3.UnitNo = -1
        '
        'ipnlDsa2
        '
        Me.ipnlDsa2.BackColor = System.Drawing.Color.White
        Me.ipnlDsa2.BorderColor = System.Drawing.Color.Black
        Me.ipnlDsa2.Controls.Add(Me.lblDsa2)
        Me.ipnlDsa2.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDsa2.Location = New System.Drawing.Point(146, 62)
        Me.ipnlDsa2.Name = "ipnlDsa2"
        Me.ipnlDsa2.PanelImage = Nothing
        Me.ipnlDsa2.Size = New System.Drawing.Size(55, 23)
        Me.ipnlDsa2.TabIndex = 13
        Me.ipnlDsa2.TransparentBackground = False
        '
        'lblDsa2
        '
        Me.lblDsa2.BackColor = System.Drawing.Color.White
        Me.lblDsa2.DataIdent = ""
        Me.lblDsa2.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDsa2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDsa2.Location = New System.Drawing.Point(4, 3)
        Me.lblDsa2.Name = "lblDsa2"
        Me.lblDsa2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDsa2.RefreshWindow = Nothing
        Me.lblDsa2.Size = New System.Drawing.Size(50, 18)
        Me.lblDsa2.StopChangeEvent = True
        Me.lblDsa2.TabIndex = 12
        Me.lblDsa2.Text = "DSA2"
        Me.lblDsa2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDsa2.TextIdent = ""
        Me.lblDsa2.TransparentBackground = True
        Me.lblDsa2.UnitNo = -1
        '
        'ipnlStep7
        '
        Me.ipnlStep7.BackColor = System.Drawing.Color.White
        Me.ipnlStep7.BorderColor = System.Drawing.Color.Black
        Me.ipnlStep7.Controls.Add(Me.lblStep7)
        Me.ipnlStep7.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlStep7.Location = New System.Drawing.Point(451, 31)
        Me.ipnlStep7.Name = "ipnlStep7"
        Me.ipnlStep7.PanelImage = Nothing
        Me.ipnlStep7.Size = New System.Drawing.Size(55, 23)
        Me.ipnlStep7.TabIndex = 16
        Me.ipnlStep7.TransparentBackground = False
        '
        'lblStep7
        '
        Me.lblStep7.BackColor = System.Drawing.Color.White
        Me.lblStep7.DataIdent = ""
        Me.lblStep7.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblStep7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStep7.Location = New System.Drawing.Point(4, 3)
        Me.lblStep7.Name = "lblStep7"
        Me.lblStep7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStep7.RefreshWindow = Nothing
        Me.lblStep7.Size = New System.Drawing.Size(50, 18)
        Me.lblStep7.StopChangeEvent = True
        Me.lblStep7.TabIndex = 0
        Me.lblStep7.Text = "STEP7"
        Me.lblStep7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStep7.TextIdent = ""
        Me.lblStep7.TransparentBackground = True
        Me.lblStep7.UnitNo = -1
        '
        'ipnlStep3
        '
        Me.ipnlStep3.BackColor = System.Drawing.Color.White
        Me.ipnlStep3.BorderColor = System.Drawing.Color.Black
        Me.ipnlStep3.Controls.Add(Me.lblStep3)
        Me.ipnlStep3.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlStep3.Location = New System.Drawing.Point(207, 31)
        Me.ipnlStep3.Name = "ipnlStep3"
        Me.ipnlStep3.PanelImage = Nothing
        Me.ipnlStep3.Size = New System.Drawing.Size(55, 23)
        Me.ipnlStep3.TabIndex = 12
        Me.ipnlStep3.TransparentBackground = False
        '
        'lblStep3
        '
        Me.lblStep3.BackColor = System.Drawing.Color.White
        Me.lblStep3.DataIdent = ""
        Me.lblStep3.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblStep3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStep3.Location = New System.Drawing.Point(4, 3)
        Me.lblStep3.Name = "lblStep3"
        Me.lblStep3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStep3.RefreshWindow = Nothing
        Me.lblStep3.Size = New System.Drawing.Size(50, 18)
        Me.lblStep3.StopChangeEvent = True
        Me.lblStep3.TabIndex = 0
        Me.lblStep3.Text = "STEP3"
        Me.lblStep3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStep3.TextIdent = ""
        Me.lblStep3.TransparentBackground = True
        Me.lblStep3.UnitNo = -1
        '
        'ipnlStep6
        '
        Me.ipnlStep6.BackColor = System.Drawing.Color.White
        Me.ipnlStep6.BorderColor = System.Drawing.Color.Black
        Me.ipnlStep6.Controls.Add(Me.lblStep6)
        Me.ipnlStep6.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlStep6.Location = New System.Drawing.Point(390, 31)
        Me.ipnlStep6.Name = "ipnlStep6"
        Me.ipnlStep6.PanelImage = Nothing
        Me.ipnlStep6.Size = New System.Drawing.Size(55, 23)
        Me.ipnlStep6.TabIndex = 17
        Me.ipnlStep6.TransparentBackground = False
        '
        'lblStep6
        '
        Me.lblStep6.BackColor = System.Drawing.Color.White
        Me.lblStep6.DataIdent = ""
        Me.lblStep6.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblStep6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStep6.Location = New System.Drawing.Point(4, 3)
        Me.lblStep6.Name = "lblStep6"
        Me.lblStep6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStep6.RefreshWindow = Nothing
        Me.lblStep6.Size = New System.Drawing.Size(50, 18)
        Me.lblStep6.StopChangeEvent = True
        Me.lblStep6.TabIndex = 0
        Me.lblStep6.Text = "STEP6"
        Me.lblStep6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStep6.TextIdent = ""
        Me.lblStep6.TransparentBackground = True
        Me.lblStep6.UnitNo = -1
        '
        'ipnlDsa1
        '
        Me.ipnlDsa1.BackColor = System.Drawing.Color.White
        Me.ipnlDsa1.BorderColor = System.Drawing.Color.Black
        Me.ipnlDsa1.Controls.Add(Me.lblDsa1)
        Me.ipnlDsa1.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDsa1.Location = New System.Drawing.Point(85, 62)
        Me.ipnlDsa1.Name = "ipnlDsa1"
        Me.ipnlDsa1.PanelImage = Nothing
        Me.ipnlDsa1.Size = New System.Drawing.Size(55, 23)
        Me.ipnlDsa1.TabIndex = 0
        Me.ipnlDsa1.TransparentBackground = False
        '
        'lblDsa1
        '
        Me.lblDsa1.BackColor = System.Drawing.Color.White
        Me.lblDsa1.DataIdent = ""
        Me.lblDsa1.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDsa1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDsa1.Location = New System.Drawing.Point(4, 3)
        Me.lblDsa1.Name = "lblDsa1"
        Me.lblDsa1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDsa1.RefreshWindow = Nothing
        Me.lblDsa1.Size = New System.Drawing.Size(50, 18)
        Me.lblDsa1.StopChangeEvent = True
        Me.lblDsa1.TabIndex = 12
        Me.lblDsa1.Text = "DSA1"
        Me.lblDsa1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDsa1.TextIdent = ""
        Me.lblDsa1.TransparentBackground = True
        Me.lblDsa1.UnitNo = -1
        '
        'ipnlStep5
        '
        Me.ipnlStep5.BackColor = System.Drawing.Color.White
        Me.ipnlStep5.BorderColor = System.Drawing.Color.Black
        Me.ipnlStep5.Controls.Add(Me.lblStep5)
        Me.ipnlStep5.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlStep5.Location = New System.Drawing.Point(329, 31)
        Me.ipnlStep5.Name = "ipnlStep5"
        Me.ipnlStep5.PanelImage = Nothing
        Me.ipnlStep5.Size = New System.Drawing.Size(55, 23)
        Me.ipnlStep5.TabIndex = 14
        Me.ipnlStep5.TransparentBackground = False
        '
        'lblStep5
        '
        Me.lblStep5.BackColor = System.Drawing.Color.White
        Me.lblStep5.DataIdent = ""
        Me.lblStep5.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblStep5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStep5.Location = New System.Drawing.Point(4, 3)
        Me.lblStep5.Name = "lblStep5"
        Me.lblStep5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStep5.RefreshWindow = Nothing
        Me.lblStep5.Size = New System.Drawing.Size(50, 18)
        Me.lblStep5.StopChangeEvent = True
        Me.lblStep5.TabIndex = 0
        Me.lblStep5.Text = "STEP5"
        Me.lblStep5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStep5.TextIdent = ""
        Me.lblStep5.TransparentBackground = True
        Me.lblStep5.UnitNo = -1
        '
        'ipnlStep2
        '
        Me.ipnlStep2.BackColor = System.Drawing.Color.White
        Me.ipnlStep2.BorderColor = System.Drawing.Color.Black
        Me.ipnlStep2.Controls.Add(Me.lblStep2)
        Me.ipnlStep2.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlStep2.Location = New System.Drawing.Point(146, 31)
        Me.ipnlStep2.Name = "ipnlStep2"
        Me.ipnlStep2.PanelImage = Nothing
        Me.ipnlStep2.Size = New System.Drawing.Size(55, 23)
        Me.ipnlStep2.TabIndex = 13
        Me.ipnlStep2.TransparentBackground = False
        '
        'lblStep2
        '
        Me.lblStep2.BackColor = System.Drawing.Color.White
        Me.lblStep2.DataIdent = ""
        Me.lblStep2.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblStep2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStep2.Location = New System.Drawing.Point(4, 3)
        Me.lblStep2.Name = "lblStep2"
        Me.lblStep2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStep2.RefreshWindow = Nothing
        Me.lblStep2.Size = New System.Drawing.Size(50, 18)
        Me.lblStep2.StopChangeEvent = True
        Me.lblStep2.TabIndex = 0
        Me.lblStep2.Text = "STEP2"
        Me.lblStep2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStep2.TextIdent = ""
        Me.lblStep2.TransparentBackground = True
        Me.lblStep2.UnitNo = -1
        '
        'ipnlStep4
        '
        Me.ipnlStep4.BackColor = System.Drawing.Color.White
        Me.ipnlStep4.BorderColor = System.Drawing.Color.Black
        Me.ipnlStep4.Controls.Add(Me.lblStep4)
        Me.ipnlStep4.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlStep4.Location = New System.Drawing.Point(268, 31)
        Me.ipnlStep4.Name = "ipnlStep4"
        Me.ipnlStep4.PanelImage = Nothing
        Me.ipnlStep4.Size = New System.Drawing.Size(55, 23)
        Me.ipnlStep4.TabIndex = 15
        Me.ipnlStep4.TransparentBackground = False
        '
        'lblStep4
        '
        Me.lblStep4.BackColor = System.Drawing.Color.White
        Me.lblStep4.DataIdent = ""
        Me.lblStep4.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblStep4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStep4.Location = New System.Drawing.Point(4, 3)
        Me.lblStep4.Name = "lblStep4"
        Me.lblStep4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStep4.RefreshWindow = Nothing
        Me.lblStep4.Size = New System.Drawing.Size(50, 18)
        Me.lblStep4.StopChangeEvent = True
        Me.lblStep4.TabIndex = 0
        Me.lblStep4.Text = "STEP4"
        Me.lblStep4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStep4.TextIdent = ""
        Me.lblStep4.TransparentBackground = True
        Me.lblStep4.UnitNo = -1
        '
        'ipnlStep1
        '
        Me.ipnlStep1.BackColor = System.Drawing.Color.White
        Me.ipnlStep1.BorderColor = System.Drawing.Color.Black
        Me.ipnlStep1.Controls.Add(Me.lblStep1)
        Me.ipnlStep1.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlStep1.Location = New System.Drawing.Point(85, 31)
        Me.ipnlStep1.Name = "ipnlStep1"
        Me.ipnlStep1.PanelImage = Nothing
        Me.ipnlStep1.Size = New System.Drawing.Size(55, 23)
        Me.ipnlStep1.TabIndex = 1
        Me.ipnlStep1.TransparentBackground = False
        '
        'lblStep1
        '
        Me.lblStep1.BackColor = System.Drawing.Color.White
        Me.lblStep1.DataIdent = ""
        Me.lblStep1.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblStep1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStep1.Location = New System.Drawing.Point(4, 3)
        Me.lblStep1.Name = "lblStep1"
        Me.lblStep1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStep1.RefreshWindow = Nothing
        Me.lblStep1.Size = New System.Drawing.Size(50, 18)
        Me.lblStep1.StopChangeEvent = True
        Me.lblStep1.TabIndex = 0
        Me.lblStep1.Text = "STEP1"
        Me.lblStep1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStep1.TextIdent = ""
        Me.lblStep1.TransparentBackground = True
        Me.lblStep1.UnitNo = -1
        '
        'ipnlDI7
        '
        Me.ipnlDI7.BackColor = System.Drawing.Color.White
        Me.ipnlDI7.BorderColor = System.Drawing.Color.Black
        Me.ipnlDI7.Controls.Add(Me.lblDI7)
        Me.ipnlDI7.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDI7.Location = New System.Drawing.Point(181, 98)
        Me.ipnlDI7.Name = "ipnlDI7"
        Me.ipnlDI7.PanelImage = Nothing
        Me.ipnlDI7.Size = New System.Drawing.Size(17, 23)
        Me.ipnlDI7.TabIndex = 2
        Me.ipnlDI7.TransparentBackground = False
        '
        'lblDI7
        '
        Me.lblDI7.BackColor = System.Drawing.Color.White
        Me.lblDI7.DataIdent = ""
        Me.lblDI7.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDI7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDI7.Location = New System.Drawing.Point(1, 3)
        Me.lblDI7.Name = "lblDI7"
        Me.lblDI7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDI7.RefreshWindow = Nothing
        Me.lblDI7.Size = New System.Drawing.Size(15, 18)
        Me.lblDI7.StopChangeEvent = True
        Me.lblDI7.TabIndex = 23
        Me.lblDI7.Text = "7"
        Me.lblDI7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDI7.TextIdent = ""
        Me.lblDI7.TransparentBackground = True
        Me.lblDI7.UnitNo = -1
        '
        'ipnlDILine1
        '
        Me.ipnlDILine1.BackColor = System.Drawing.Color.White
        Me.ipnlDILine1.BorderColor = System.Drawing.Color.Black
        Me.ipnlDILine1.Controls.Add(Me.lblDILine1)
        Me.ipnlDILine1.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDILine1.Location = New System.Drawing.Point(349, 98)
        Me.ipnlDILine1.Name = "ipnlDILine1"
        Me.ipnlDILine1.PanelImage = Nothing
        Me.ipnlDILine1.Size = New System.Drawing.Size(17, 23)
        Me.ipnlDILine1.TabIndex = 3
        Me.ipnlDILine1.TransparentBackground = False
        '
        'lblDILine1
        '
        Me.lblDILine1.BackColor = System.Drawing.Color.White
        Me.lblDILine1.DataIdent = ""
        Me.lblDILine1.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDILine1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDILine1.Location = New System.Drawing.Point(1, 3)
        Me.lblDILine1.Name = "lblDILine1"
        Me.lblDILine1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDILine1.RefreshWindow = Nothing
        Me.lblDILine1.Size = New System.Drawing.Size(15, 18)
        Me.lblDILine1.StopChangeEvent = True
        Me.lblDILine1.TabIndex = 18
        Me.lblDILine1.Text = "1"
        Me.lblDILine1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDILine1.TextIdent = ""
        Me.lblDILine1.TransparentBackground = True
        Me.lblDILine1.UnitNo = -1
        '
        'ipnlDI1
        '
        Me.ipnlDI1.BackColor = System.Drawing.Color.White
        Me.ipnlDI1.BorderColor = System.Drawing.Color.Black
        Me.ipnlDI1.Controls.Add(Me.lblDI1)
        Me.ipnlDI1.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDI1.Location = New System.Drawing.Point(73, 98)
        Me.ipnlDI1.Name = "ipnlDI1"
        Me.ipnlDI1.PanelImage = Nothing
        Me.ipnlDI1.Size = New System.Drawing.Size(17, 23)
        Me.ipnlDI1.TabIndex = 3
        Me.ipnlDI1.TransparentBackground = False
        '
        'lblDI1
        '
        Me.lblDI1.BackColor = System.Drawing.Color.White
        Me.lblDI1.DataIdent = ""
        Me.lblDI1.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDI1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDI1.Location = New System.Drawing.Point(1, 3)
        Me.lblDI1.Name = "lblDI1"
        Me.lblDI1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDI1.RefreshWindow = Nothing
        Me.lblDI1.Size = New System.Drawing.Size(15, 18)
        Me.lblDI1.StopChangeEvent = True
        Me.lblDI1.TabIndex = 18
        Me.lblDI1.Text = "1"
        Me.lblDI1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDI1.TextIdent = ""
        Me.lblDI1.TransparentBackground = True
        Me.lblDI1.UnitNo = -1
        '
        'ipnlDI6
        '
        Me.ipnlDI6.BackColor = System.Drawing.Color.White
        Me.ipnlDI6.BorderColor = System.Drawing.Color.Black
        Me.ipnlDI6.Controls.Add(Me.lblDI6)
        Me.ipnlDI6.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDI6.Location = New System.Drawing.Point(164, 98)
        Me.ipnlDI6.Name = "ipnlDI6"
        Me.ipnlDI6.PanelImage = Nothing
        Me.ipnlDI6.Size = New System.Drawing.Size(17, 23)
        Me.ipnlDI6.TabIndex = 4
        Me.ipnlDI6.TransparentBackground = False
        '
        'lblDI6
        '
        Me.lblDI6.BackColor = System.Drawing.Color.White
        Me.lblDI6.DataIdent = ""
        Me.lblDI6.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDI6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDI6.Location = New System.Drawing.Point(1, 3)
        Me.lblDI6.Name = "lblDI6"
        Me.lblDI6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDI6.RefreshWindow = Nothing
        Me.lblDI6.Size = New System.Drawing.Size(15, 18)
        Me.lblDI6.StopChangeEvent = True
        Me.lblDI6.TabIndex = 22
        Me.lblDI6.Text = "6"
        Me.lblDI6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDI6.TextIdent = ""
        Me.lblDI6.TransparentBackground = True
        Me.lblDI6.UnitNo = -1
        '
        'ipnlDI3
        '
        Me.ipnlDI3.BackColor = System.Drawing.Color.White
        Me.ipnlDI3.BorderColor = System.Drawing.Color.Black
        Me.ipnlDI3.Controls.Add(Me.lblDI3)
        Me.ipnlDI3.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDI3.Location = New System.Drawing.Point(107, 98)
        Me.ipnlDI3.Name = "ipnlDI3"
        Me.ipnlDI3.PanelImage = Nothing
        Me.ipnlDI3.Size = New System.Drawing.Size(17, 23)
        Me.ipnlDI3.TabIndex = 5
        Me.ipnlDI3.TransparentBackground = False
        '
        'lblDI3
        '
        Me.lblDI3.BackColor = System.Drawing.Color.White
        Me.lblDI3.DataIdent = ""
        Me.lblDI3.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDI3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDI3.Location = New System.Drawing.Point(1, 3)
        Me.lblDI3.Name = "lblDI3"
        Me.lblDI3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDI3.RefreshWindow = Nothing
        Me.lblDI3.Size = New System.Drawing.Size(15, 18)
        Me.lblDI3.StopChangeEvent = True
        Me.lblDI3.TabIndex = 19
        Me.lblDI3.Text = "3"
        Me.lblDI3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDI3.TextIdent = ""
        Me.lblDI3.TransparentBackground = True
        Me.lblDI3.UnitNo = -1
        '
        'ipnlDI5
        '
        Me.ipnlDI5.BackColor = System.Drawing.Color.White
        Me.ipnlDI5.BorderColor = System.Drawing.Color.Black
        Me.ipnlDI5.Controls.Add(Me.lblDI5)
        Me.ipnlDI5.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDI5.Location = New System.Drawing.Point(147, 98)
        Me.ipnlDI5.Name = "ipnlDI5"
        Me.ipnlDI5.PanelImage = Nothing
        Me.ipnlDI5.Size = New System.Drawing.Size(17, 23)
        Me.ipnlDI5.TabIndex = 6
        Me.ipnlDI5.TransparentBackground = False
        '
        'lblDI5
        '
        Me.lblDI5.BackColor = System.Drawing.Color.White
        Me.lblDI5.DataIdent = ""
        Me.lblDI5.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDI5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDI5.Location = New System.Drawing.Point(1, 3)
        Me.lblDI5.Name = "lblDI5"
        Me.lblDI5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDI5.RefreshWindow = Nothing
        Me.lblDI5.Size = New System.Drawing.Size(15, 18)
        Me.lblDI5.StopChangeEvent = True
        Me.lblDI5.TabIndex = 21
        Me.lblDI5.Text = "5"
        Me.lblDI5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDI5.TextIdent = ""
        Me.lblDI5.TransparentBackground = True
        Me.lblDI5.UnitNo = -1
        '
        'ipnlDILine2
        '
        Me.ipnlDILine2.BackColor = System.Drawing.Color.White
        Me.ipnlDILine2.BorderColor = System.Drawing.Color.Black
        Me.ipnlDILine2.Controls.Add(Me.lblDILine2)
        Me.ipnlDILine2.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDILine2.Location = New System.Drawing.Point(366, 98)
        Me.ipnlDILine2.Name = "ipnlDILine2"
        Me.ipnlDILine2.PanelImage = Nothing
        Me.ipnlDILine2.Size = New System.Drawing.Size(17, 23)
        Me.ipnlDILine2.TabIndex = 7
        Me.ipnlDILine2.TransparentBackground = False
        '
        'lblDILine2
        '
        Me.lblDILine2.BackColor = System.Drawing.Color.White
        Me.lblDILine2.DataIdent = ""
        Me.lblDILine2.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDILine2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDILine2.Location = New System.Drawing.Point(1, 3)
        Me.lblDILine2.Name = "lblDILine2"
        Me.lblDILine2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDILine2.RefreshWindow = Nothing
        Me.lblDILine2.Size = New System.Drawing.Size(15, 18)
        Me.lblDILine2.StopChangeEvent = True
        Me.lblDILine2.TabIndex = 18
        Me.lblDILine2.Text = "2"
        Me.lblDILine2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDILine2.TextIdent = ""
        Me.lblDILine2.TransparentBackground = True
        Me.lblDILine2.UnitNo = -1
        '
        'ipnlDI2
        '
        Me.ipnlDI2.BackColor = System.Drawing.Color.White
        Me.ipnlDI2.BorderColor = System.Drawing.Color.Black
        Me.ipnlDI2.Controls.Add(Me.lblDI2)
        Me.ipnlDI2.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDI2.Location = New System.Drawing.Point(90, 98)
        Me.ipnlDI2.Name = "ipnlDI2"
        Me.ipnlDI2.PanelImage = Nothing
        Me.ipnlDI2.Size = New System.Drawing.Size(17, 23)
        Me.ipnlDI2.TabIndex = 7
        Me.ipnlDI2.TransparentBackground = False
        '
        'lblDI2
        '
        Me.lblDI2.BackColor = System.Drawing.Color.White
        Me.lblDI2.DataIdent = ""
        Me.lblDI2.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDI2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDI2.Location = New System.Drawing.Point(1, 3)
        Me.lblDI2.Name = "lblDI2"
        Me.lblDI2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDI2.RefreshWindow = Nothing
        Me.lblDI2.Size = New System.Drawing.Size(15, 18)
        Me.lblDI2.StopChangeEvent = True
        Me.lblDI2.TabIndex = 18
        Me.lblDI2.Text = "2"
        Me.lblDI2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDI2.TextIdent = ""
        Me.lblDI2.TransparentBackground = True
        Me.lblDI2.UnitNo = -1
        '
        'ipnlDI4
        '
        Me.ipnlDI4.BackColor = System.Drawing.Color.White
        Me.ipnlDI4.BorderColor = System.Drawing.Color.Black
        Me.ipnlDI4.Controls.Add(Me.lblDI4)
        Me.ipnlDI4.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDI4.Location = New System.Drawing.Point(130, 98)
        Me.ipnlDI4.Name = "ipnlDI4"
        Me.ipnlDI4.PanelImage = Nothing
        Me.ipnlDI4.Size = New System.Drawing.Size(17, 23)
        Me.ipnlDI4.TabIndex = 8
        Me.ipnlDI4.TransparentBackground = False
        '
        'lblDI4
        '
        Me.lblDI4.BackColor = System.Drawing.Color.White
        Me.lblDI4.DataIdent = ""
        Me.lblDI4.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDI4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDI4.Location = New System.Drawing.Point(1, 3)
        Me.lblDI4.Name = "lblDI4"
        Me.lblDI4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDI4.RefreshWindow = Nothing
        Me.lblDI4.Size = New System.Drawing.Size(15, 18)
        Me.lblDI4.StopChangeEvent = True
        Me.lblDI4.TabIndex = 20
        Me.lblDI4.Text = "4"
        Me.lblDI4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDI4.TextIdent = ""
        Me.lblDI4.TransparentBackground = True
        Me.lblDI4.UnitNo = -1
        '
        'ipnlDILine0
        '
        Me.ipnlDILine0.BackColor = System.Drawing.Color.White
        Me.ipnlDILine0.BorderColor = System.Drawing.Color.Black
        Me.ipnlDILine0.Controls.Add(Me.lblDILine0)
        Me.ipnlDILine0.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDILine0.Location = New System.Drawing.Point(332, 98)
        Me.ipnlDILine0.Name = "ipnlDILine0"
        Me.ipnlDILine0.PanelImage = Nothing
        Me.ipnlDILine0.Size = New System.Drawing.Size(17, 23)
        Me.ipnlDILine0.TabIndex = 9
        Me.ipnlDILine0.TransparentBackground = False
        '
        'lblDILine0
        '
        Me.lblDILine0.BackColor = System.Drawing.Color.White
        Me.lblDILine0.DataIdent = ""
        Me.lblDILine0.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDILine0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDILine0.Location = New System.Drawing.Point(1, 3)
        Me.lblDILine0.Name = "lblDILine0"
        Me.lblDILine0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDILine0.RefreshWindow = Nothing
        Me.lblDILine0.Size = New System.Drawing.Size(15, 18)
        Me.lblDILine0.StopChangeEvent = True
        Me.lblDILine0.TabIndex = 18
        Me.lblDILine0.Text = "0"
        Me.lblDILine0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDILine0.TextIdent = ""
        Me.lblDILine0.TransparentBackground = True
        Me.lblDILine0.UnitNo = -1
        '
        'ipnlDI0
        '
        Me.ipnlDI0.BackColor = System.Drawing.Color.White
        Me.ipnlDI0.BorderColor = System.Drawing.Color.Black
        Me.ipnlDI0.Controls.Add(Me.lblDI0)
        Me.ipnlDI0.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDI0.Location = New System.Drawing.Point(56, 98)
        Me.ipnlDI0.Name = "ipnlDI0"
        Me.ipnlDI0.PanelImage = Nothing
        Me.ipnlDI0.Size = New System.Drawing.Size(17, 23)
        Me.ipnlDI0.TabIndex = 9
        Me.ipnlDI0.TransparentBackground = False
        '
        'lblDI0
        '
        Me.lblDI0.BackColor = System.Drawing.Color.White
        Me.lblDI0.DataIdent = ""
        Me.lblDI0.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDI0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDI0.Location = New System.Drawing.Point(1, 3)
        Me.lblDI0.Name = "lblDI0"
        Me.lblDI0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDI0.RefreshWindow = Nothing
        Me.lblDI0.Size = New System.Drawing.Size(15, 18)
        Me.lblDI0.StopChangeEvent = True
        Me.lblDI0.TabIndex = 18
        Me.lblDI0.Text = "0"
        Me.lblDI0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDI0.TextIdent = ""
        Me.lblDI0.TransparentBackground = True
        Me.lblDI0.UnitNo = -1
        '
        'ipnlDsa
        '
        Me.ipnlDsa.BackColor = System.Drawing.Color.White
        Me.ipnlDsa.BorderColor = System.Drawing.Color.Black
        Me.ipnlDsa.Controls.Add(Me.lblDsa)
        Me.ipnlDsa.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlDsa.Location = New System.Drawing.Point(24, 62)
        Me.ipnlDsa.Name = "ipnlDsa"
        Me.ipnlDsa.PanelImage = Nothing
        Me.ipnlDsa.Size = New System.Drawing.Size(55, 23)
        Me.ipnlDsa.TabIndex = 10
        Me.ipnlDsa.TransparentBackground = False
        '
        'lblDsa
        '
        Me.lblDsa.BackColor = System.Drawing.Color.White
        Me.lblDsa.DataIdent = ""
        Me.lblDsa.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblDsa.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDsa.Location = New System.Drawing.Point(4, 3)
        Me.lblDsa.Name = "lblDsa"
        Me.lblDsa.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDsa.RefreshWindow = Nothing
        Me.lblDsa.Size = New System.Drawing.Size(50, 18)
        Me.lblDsa.StopChangeEvent = True
        Me.lblDsa.TabIndex = 12
        Me.lblDsa.Text = "DSA0"
        Me.lblDsa.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDsa.TextIdent = ""
        Me.lblDsa.TransparentBackground = True
        Me.lblDsa.UnitNo = -1
        '
        'ipnlStep
        '
        Me.ipnlStep.BackColor = System.Drawing.Color.White
        Me.ipnlStep.BorderColor = System.Drawing.Color.Black
        Me.ipnlStep.Controls.Add(Me.lblStep)
        Me.ipnlStep.ImageDrawMode = FZ_CustomControl.DrawMode.CenterImage
        Me.ipnlStep.Location = New System.Drawing.Point(24, 31)
        Me.ipnlStep.Name = "ipnlStep"
        Me.ipnlStep.PanelImage = Nothing
        Me.ipnlStep.Size = New System.Drawing.Size(55, 23)
        Me.ipnlStep.TabIndex = 11
        Me.ipnlStep.TransparentBackground = False
        '
        'lblStep
        '
        Me.lblStep.BackColor = System.Drawing.Color.White
        Me.lblStep.DataIdent = ""
        Me.lblStep.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblStep.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStep.Location = New System.Drawing.Point(4, 3)
        Me.lblStep.Name = "lblStep"
        Me.lblStep.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStep.RefreshWindow = Nothing
        Me.lblStep.Size = New System.Drawing.Size(50, 18)
        Me.lblStep.StopChangeEvent = True
        Me.lblStep.TabIndex = 0
        Me.lblStep.Text = "STEP0"
        Me.lblStep.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStep.TextIdent = ""
        Me.lblStep.TransparentBackground = True
        Me.lblStep.UnitNo = -1
        '
        'LabelEx24
        '
        Me.LabelEx24.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx24.DataIdent = ""
        Me.LabelEx24.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx24.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx24.Location = New System.Drawing.Point(272, 100)
        Me.LabelEx24.Name = "LabelEx24"
        Me.LabelEx24.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx24.RefreshWindow = Nothing
        Me.LabelEx24.Size = New System.Drawing.Size(55, 19)
        Me.LabelEx24.StopChangeEvent = True
        Me.LabelEx24.TabIndex = 0
        Me.LabelEx24.TabStop = False
        Me.LabelEx24.Text = "DI LINE"
        Me.LabelEx24.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx24.TextIdent = ""
        Me.LabelEx24.TransparentBackground = True
        Me.LabelEx24.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(24, 100)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(19, 19)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 0
        Me.LabelEx1.TabStop = False
        Me.LabelEx1.Text = "DI"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'btnClose
        '
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = Nothing
        Me.btnClose.ImageEnabledOFF = Nothing
        Me.btnClose.ImageEnabledON = Nothing
        Me.btnClose.Location = New System.Drawing.Point(453, 474)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RefreshWindow = Nothing
        Me.btnClose.Size = New System.Drawing.Size(102, 40)
        Me.btnClose.StopChangeEvent = True
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "閉じる"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.TextIdent = ""
        Me.btnClose.TransparentBackground = True
        Me.btnClose.UnitNo = -1
        '
        'ParallelIo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(567, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.pnlOutput)
        Me.Controls.Add(Me.pnlInput)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ParallelIo"
        Me.Text = "Parallel"
        Me.pnlOutput.ResumeLayout(False)
        Me.pnlDO.ResumeLayout(False)
        Me.pnlInput.ResumeLayout(False)
        Me.ipnlDsa7.ResumeLayout(False)
        Me.ipnlDsa6.ResumeLayout(False)
        Me.ipnlDsa5.ResumeLayout(False)
        Me.ipnlDsa4.ResumeLayout(False)
        Me.ipnlDsa3.ResumeLayout(False)
        Me.ipnlDsa2.ResumeLayout(False)
        Me.ipnlStep7.ResumeLayout(False)
        Me.ipnlStep3.ResumeLayout(False)
        Me.ipnlStep6.ResumeLayout(False)
        Me.ipnlDsa1.ResumeLayout(False)
        Me.ipnlStep5.ResumeLayout(False)
        Me.ipnlStep2.ResumeLayout(False)
        Me.ipnlStep4.ResumeLayout(False)
        Me.ipnlStep1.ResumeLayout(False)
        Me.ipnlDI7.ResumeLayout(False)
        Me.ipnlDILine1.ResumeLayout(False)
        Me.ipnlDI1.ResumeLayout(False)
        Me.ipnlDI6.ResumeLayout(False)
        Me.ipnlDI3.ResumeLayout(False)
        Me.ipnlDI5.ResumeLayout(False)
        Me.ipnlDILine2.ResumeLayout(False)
        Me.ipnlDI2.ResumeLayout(False)
        Me.ipnlDI4.ResumeLayout(False)
        Me.ipnlDILine0.ResumeLayout(False)
        Me.ipnlDI0.ResumeLayout(False)
        Me.ipnlDsa.ResumeLayout(False)
        Me.ipnlStep.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
