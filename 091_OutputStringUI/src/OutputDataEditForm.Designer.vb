<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputDataEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutputDataEditForm))
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.lblDataType = New FZ_CustomControl.LabelEx()
        Me.lblDataValue = New FZ_CustomControl.LabelEx()
        Me.lblTitle = New FZ_CustomControl.LabelEx()
        Me.lblIntegerDegit = New FZ_CustomControl.LabelEx()
        Me.lblDecimalDegit = New FZ_CustomControl.LabelEx()
        Me.lblZeroSuppress = New FZ_CustomControl.LabelEx()
        Me.lblMinusExpression = New FZ_CustomControl.LabelEx()
        Me.grpNumericConfig = New FZ_CustomControl.GroupPanel()
        Me.pnlMinusExpression = New System.Windows.Forms.Panel()
        Me.rdoMinusExpressionMinus = New FZ_CustomControl.RadioButtonEx()
        Me.rdoMinusExpressionEight = New FZ_CustomControl.RadioButtonEx()
        Me.numDecimalDegit = New FZ_CustomControl.NumericBox()
        Me.numIntegerDegit = New FZ_CustomControl.NumericBox()
        Me.pnlZeroSuppress = New System.Windows.Forms.Panel()
        Me.rdoZeroSuppressSpace = New FZ_CustomControl.RadioButtonEx()
        Me.rdoZeroSuppressZero = New FZ_CustomControl.RadioButtonEx()
        Me.grpStringConfig = New FZ_CustomControl.GroupPanel()
        Me.pnlLength = New System.Windows.Forms.Panel()
        Me.rdoLengthAuto = New FZ_CustomControl.RadioButtonEx()
        Me.rdoLengthFixed = New FZ_CustomControl.RadioButtonEx()
        Me.pnlLocation = New System.Windows.Forms.Panel()
        Me.rdoLocationLeft = New FZ_CustomControl.RadioButtonEx()
        Me.rdoLocationRight = New FZ_CustomControl.RadioButtonEx()
        Me.numSize = New FZ_CustomControl.NumericBox()
        Me.lblLength = New FZ_CustomControl.LabelEx()
        Me.lblSize = New FZ_CustomControl.LabelEx()
        Me.lblLocation = New FZ_CustomControl.LabelEx()
        Me.cmbDataType = New FZ_CustomControl.ComboBoxEx()
        Me.skbDataValue = New FZ_CustomControl.SoftKeyboard2()
        Me.skbTitle = New FZ_CustomControl.SoftKeyboard2()
        Me.btnSelectVariableName = New FZ_CustomControl.ImageButton()
        Me.grpNumericConfig.SuspendLayout()
        Me.pnlMinusExpression.SuspendLayout()
        Me.pnlZeroSuppress.SuspendLayout()
        Me.grpStringConfig.SuspendLayout()
        Me.pnlLength.SuspendLayout()
        Me.pnlLocation.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.General
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(700, 222)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.General
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(786, 222)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'lblDataType
        '
        Me.lblDataType.DataIdent = ""
        Me.lblDataType.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.lblDataType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataType.Location = New System.Drawing.Point(10, 10)
        Me.lblDataType.Name = "lblDataType"
        Me.lblDataType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataType.RefreshWindow = Nothing
        Me.lblDataType.Size = New System.Drawing.Size(200, 23)
        Me.lblDataType.StopChangeEvent = True
        Me.lblDataType.TabIndex = 0
        Me.lblDataType.Text = "DataType"
        Me.lblDataType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataType.TextIdent = ""
        Me.lblDataType.TransparentBackground = True
        Me.lblDataType.UnitNo = -1
        '
        'lblDataValue
        '
        Me.lblDataValue.DataIdent = ""
        Me.lblDataValue.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.lblDataValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataValue.Location = New System.Drawing.Point(216, 10)
        Me.lblDataValue.Name = "lblDataValue"
        Me.lblDataValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataValue.RefreshWindow = Nothing
        Me.lblDataValue.Size = New System.Drawing.Size(187, 23)
        Me.lblDataValue.StopChangeEvent = True
        Me.lblDataValue.TabIndex = 2
        Me.lblDataValue.Text = "DataValue"
        Me.lblDataValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataValue.TextIdent = ""
        Me.lblDataValue.TransparentBackground = True
        Me.lblDataValue.UnitNo = -1
        '
        'lblTitle
        '
        Me.lblTitle.DataIdent = ""
        Me.lblTitle.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.lblTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTitle.Location = New System.Drawing.Point(602, 10)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitle.RefreshWindow = Nothing
        Me.lblTitle.Size = New System.Drawing.Size(264, 23)
        Me.lblTitle.StopChangeEvent = True
        Me.lblTitle.TabIndex = 4
        Me.lblTitle.Text = "title"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitle.TextIdent = ""
        Me.lblTitle.TransparentBackground = True
        Me.lblTitle.UnitNo = -1
        '
        'lblIntegerDegit
        '
        Me.lblIntegerDegit.DataIdent = ""
        Me.lblIntegerDegit.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.lblIntegerDegit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblIntegerDegit.Location = New System.Drawing.Point(10, 27)
        Me.lblIntegerDegit.Name = "lblIntegerDegit"
        Me.lblIntegerDegit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblIntegerDegit.RefreshWindow = Nothing
        Me.lblIntegerDegit.Size = New System.Drawing.Size(160, 20)
        Me.lblIntegerDegit.StopChangeEvent = True
        Me.lblIntegerDegit.TabIndex = 0
        Me.lblIntegerDegit.Text = "IntegerDegit"
        Me.lblIntegerDegit.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblIntegerDegit.TextIdent = ""
        Me.lblIntegerDegit.TransparentBackground = True
        Me.lblIntegerDegit.UnitNo = -1
        '
        'lblDecimalDegit
        '
        Me.lblDecimalDegit.DataIdent = ""
        Me.lblDecimalDegit.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.lblDecimalDegit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDecimalDegit.Location = New System.Drawing.Point(10, 55)
        Me.lblDecimalDegit.Name = "lblDecimalDegit"
        Me.lblDecimalDegit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDecimalDegit.RefreshWindow = Nothing
        Me.lblDecimalDegit.Size = New System.Drawing.Size(160, 20)
        Me.lblDecimalDegit.StopChangeEvent = True
        Me.lblDecimalDegit.TabIndex = 2
        Me.lblDecimalDegit.Text = "DecimalDegit"
        Me.lblDecimalDegit.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDecimalDegit.TextIdent = ""
        Me.lblDecimalDegit.TransparentBackground = True
        Me.lblDecimalDegit.UnitNo = -1
        '
        'lblZeroSuppress
        '
        Me.lblZeroSuppress.DataIdent = ""
        Me.lblZeroSuppress.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.lblZeroSuppress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblZeroSuppress.Location = New System.Drawing.Point(10, 84)
        Me.lblZeroSuppress.Name = "lblZeroSuppress"
        Me.lblZeroSuppress.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblZeroSuppress.RefreshWindow = Nothing
        Me.lblZeroSuppress.Size = New System.Drawing.Size(160, 20)
        Me.lblZeroSuppress.StopChangeEvent = True
        Me.lblZeroSuppress.TabIndex = 4
        Me.lblZeroSuppress.Text = "ZeroSuppress"
        Me.lblZeroSuppress.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblZeroSuppress.TextIdent = ""
        Me.lblZeroSuppress.TransparentBackground = True
        Me.lblZeroSuppress.UnitNo = -1
        '
        'lblMinusExpression
        '
        Me.lblMinusExpression.DataIdent = ""
        Me.lblMinusExpression.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.lblMinusExpression.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMinusExpression.Location = New System.Drawing.Point(10, 114)
        Me.lblMinusExpression.Name = "lblMinusExpression"
        Me.lblMinusExpression.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinusExpression.RefreshWindow = Nothing
        Me.lblMinusExpression.Size = New System.Drawing.Size(160, 20)
        Me.lblMinusExpression.StopChangeEvent = True
        Me.lblMinusExpression.TabIndex = 5
        Me.lblMinusExpression.Text = "MinusExpression"
        Me.lblMinusExpression.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblMinusExpression.TextIdent = ""
        Me.lblMinusExpression.TransparentBackground = True
        Me.lblMinusExpression.UnitNo = -1
        '
        'grpNumericConfig
        '
        Me.grpNumericConfig.Controls.Add(Me.pnlMinusExpression)
        Me.grpNumericConfig.Controls.Add(Me.numDecimalDegit)
        Me.grpNumericConfig.Controls.Add(Me.numIntegerDegit)
        Me.grpNumericConfig.Controls.Add(Me.lblIntegerDegit)
        Me.grpNumericConfig.Controls.Add(Me.lblMinusExpression)
        Me.grpNumericConfig.Controls.Add(Me.lblDecimalDegit)
        Me.grpNumericConfig.Controls.Add(Me.lblZeroSuppress)
        Me.grpNumericConfig.Controls.Add(Me.pnlZeroSuppress)
        Me.grpNumericConfig.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpNumericConfig.FrameWidth = 2
        Me.grpNumericConfig.Location = New System.Drawing.Point(10, 66)
        Me.grpNumericConfig.Name = "grpNumericConfig"
        Me.grpNumericConfig.Size = New System.Drawing.Size(518, 150)
        Me.grpNumericConfig.TabIndex = 10
        Me.grpNumericConfig.TextIdent = ""
        Me.grpNumericConfig.TitleColor = System.Drawing.Color.Black
        Me.grpNumericConfig.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpNumericConfig.TitleText = "NumericConfig"
        Me.grpNumericConfig.TransparentBackground = False
        '
        'pnlMinusExpression
        '
        Me.pnlMinusExpression.Controls.Add(Me.rdoMinusExpressionMinus)
        Me.pnlMinusExpression.Controls.Add(Me.rdoMinusExpressionEight)
        Me.pnlMinusExpression.Location = New System.Drawing.Point(175, 108)
        Me.pnlMinusExpression.Name = "pnlMinusExpression"
        Me.pnlMinusExpression.Size = New System.Drawing.Size(335, 30)
        Me.pnlMinusExpression.TabIndex = 0
        '
        'rdoMinusExpressionMinus
        '
        Me.rdoMinusExpressionMinus.DataIdent = ""
        Me.rdoMinusExpressionMinus.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.rdoMinusExpressionMinus.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMinusExpressionMinus.Location = New System.Drawing.Point(0, 4)
        Me.rdoMinusExpressionMinus.Name = "rdoMinusExpressionMinus"
        Me.rdoMinusExpressionMinus.RefreshWindow = Nothing
        Me.rdoMinusExpressionMinus.Size = New System.Drawing.Size(200, 21)
        Me.rdoMinusExpressionMinus.TabIndex = 0
        Me.rdoMinusExpressionMinus.Text = "Minus"
        Me.rdoMinusExpressionMinus.TextIdent = ""
        Me.rdoMinusExpressionMinus.TransparentBackground = True
        Me.rdoMinusExpressionMinus.UnitNo = -1
        Me.rdoMinusExpressionMinus.Value = -9999
        '
        'rdoMinusExpressionEight
        '
        Me.rdoMinusExpressionEight.DataIdent = ""
        Me.rdoMinusExpressionEight.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.rdoMinusExpressionEight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMinusExpressionEight.Location = New System.Drawing.Point(205, 4)
        Me.rdoMinusExpressionEight.Name = "rdoMinusExpressionEight"
        Me.rdoMinusExpressionEight.RefreshWindow = Nothing
        Me.rdoMinusExpressionEight.Size = New System.Drawing.Size(125, 21)
        Me.rdoMinusExpressionEight.TabIndex = 1
        Me.rdoMinusExpressionEight.Text = "Eight"
        Me.rdoMinusExpressionEight.TextIdent = ""
        Me.rdoMinusExpressionEight.TransparentBackground = True
        Me.rdoMinusExpressionEight.UnitNo = -1
        Me.rdoMinusExpressionEight.Value = -9999
        '
        'numDecimalDegit
        '
        Me.numDecimalDegit.BackColor = System.Drawing.Color.White
        Me.numDecimalDegit.DataIdent = ""
        Me.numDecimalDegit.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.numDecimalDegit.DecimalDigits = 0
        Me.numDecimalDegit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numDecimalDegit.ForeColor = System.Drawing.Color.Black
        Me.numDecimalDegit.Location = New System.Drawing.Point(175, 53)
        Me.numDecimalDegit.MaxValue = 9999999.999R
        Me.numDecimalDegit.Measurement = 0.0R
        Me.numDecimalDegit.MinValue = 0.0R
        Me.numDecimalDegit.Name = "numDecimalDegit"
        Me.numDecimalDegit.RefreshWindow = Nothing
        Me.numDecimalDegit.Size = New System.Drawing.Size(100, 20)
        Me.numDecimalDegit.StopChangeEvent = True
        Me.numDecimalDegit.TabIndex = 3
        Me.numDecimalDegit.TextIdent = ""
        Me.numDecimalDegit.TransparentBackground = False
        Me.numDecimalDegit.UnitNo = -1
        Me.numDecimalDegit.Value = 0.0R
        '
        'numIntegerDegit
        '
        Me.numIntegerDegit.BackColor = System.Drawing.Color.White
        Me.numIntegerDegit.DataIdent = ""
        Me.numIntegerDegit.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.numIntegerDegit.DecimalDigits = 0
        Me.numIntegerDegit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numIntegerDegit.ForeColor = System.Drawing.Color.Black
        Me.numIntegerDegit.Location = New System.Drawing.Point(175, 25)
        Me.numIntegerDegit.MaxValue = 9999999.999R
        Me.numIntegerDegit.Measurement = 0.0R
        Me.numIntegerDegit.MinValue = 0.0R
        Me.numIntegerDegit.Name = "numIntegerDegit"
        Me.numIntegerDegit.RefreshWindow = Nothing
        Me.numIntegerDegit.Size = New System.Drawing.Size(100, 20)
        Me.numIntegerDegit.StopChangeEvent = True
        Me.numIntegerDegit.TabIndex = 1
        Me.numIntegerDegit.TextIdent = ""
        Me.numIntegerDegit.TransparentBackground = False
        Me.numIntegerDegit.UnitNo = -1
        Me.numIntegerDegit.Value = 0.0R
        '
        'pnlZeroSuppress
        '
        Me.pnlZeroSuppress.Controls.Add(Me.rdoZeroSuppressSpace)
        Me.pnlZeroSuppress.Controls.Add(Me.rdoZeroSuppressZero)
        Me.pnlZeroSuppress.Location = New System.Drawing.Point(175, 77)
        Me.pnlZeroSuppress.Name = "pnlZeroSuppress"
        Me.pnlZeroSuppress.Size = New System.Drawing.Size(335, 30)
        Me.pnlZeroSuppress.TabIndex = 6
        '
        'rdoZeroSuppressSpace
        '
        Me.rdoZeroSuppressSpace.DataIdent = ""
        Me.rdoZeroSuppressSpace.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.rdoZeroSuppressSpace.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoZeroSuppressSpace.Location = New System.Drawing.Point(0, 4)
        Me.rdoZeroSuppressSpace.Name = "rdoZeroSuppressSpace"
        Me.rdoZeroSuppressSpace.RefreshWindow = Nothing
        Me.rdoZeroSuppressSpace.Size = New System.Drawing.Size(200, 21)
        Me.rdoZeroSuppressSpace.TabIndex = 0
        Me.rdoZeroSuppressSpace.Text = "Space"
        Me.rdoZeroSuppressSpace.TextIdent = ""
        Me.rdoZeroSuppressSpace.TransparentBackground = True
        Me.rdoZeroSuppressSpace.UnitNo = -1
        Me.rdoZeroSuppressSpace.Value = -9999
        '
        'rdoZeroSuppressZero
        '
        Me.rdoZeroSuppressZero.DataIdent = ""
        Me.rdoZeroSuppressZero.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.rdoZeroSuppressZero.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoZeroSuppressZero.Location = New System.Drawing.Point(205, 4)
        Me.rdoZeroSuppressZero.Name = "rdoZeroSuppressZero"
        Me.rdoZeroSuppressZero.RefreshWindow = Nothing
        Me.rdoZeroSuppressZero.Size = New System.Drawing.Size(125, 21)
        Me.rdoZeroSuppressZero.TabIndex = 1
        Me.rdoZeroSuppressZero.Text = "Zero"
        Me.rdoZeroSuppressZero.TextIdent = ""
        Me.rdoZeroSuppressZero.TransparentBackground = True
        Me.rdoZeroSuppressZero.UnitNo = -1
        Me.rdoZeroSuppressZero.Value = -9999
        '
        'grpStringConfig
        '
        Me.grpStringConfig.Controls.Add(Me.pnlLength)
        Me.grpStringConfig.Controls.Add(Me.pnlLocation)
        Me.grpStringConfig.Controls.Add(Me.numSize)
        Me.grpStringConfig.Controls.Add(Me.lblLength)
        Me.grpStringConfig.Controls.Add(Me.lblSize)
        Me.grpStringConfig.Controls.Add(Me.lblLocation)
        Me.grpStringConfig.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStringConfig.FrameWidth = 2
        Me.grpStringConfig.Location = New System.Drawing.Point(534, 65)
        Me.grpStringConfig.Name = "grpStringConfig"
        Me.grpStringConfig.Size = New System.Drawing.Size(332, 150)
        Me.grpStringConfig.TabIndex = 9
        Me.grpStringConfig.TextIdent = ""
        Me.grpStringConfig.TitleColor = System.Drawing.Color.Black
        Me.grpStringConfig.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpStringConfig.TitleText = "StringConfig"
        Me.grpStringConfig.TransparentBackground = False
        '
        'pnlLength
        '
        Me.pnlLength.Controls.Add(Me.rdoLengthAuto)
        Me.pnlLength.Controls.Add(Me.rdoLengthFixed)
        Me.pnlLength.Location = New System.Drawing.Point(161, 20)
        Me.pnlLength.Name = "pnlLength"
        Me.pnlLength.Size = New System.Drawing.Size(165, 30)
        Me.pnlLength.TabIndex = 0
        '
        'rdoLengthAuto
        '
        Me.rdoLengthAuto.DataIdent = ""
        Me.rdoLengthAuto.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.rdoLengthAuto.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLengthAuto.Location = New System.Drawing.Point(0, 4)
        Me.rdoLengthAuto.Name = "rdoLengthAuto"
        Me.rdoLengthAuto.RefreshWindow = Nothing
        Me.rdoLengthAuto.Size = New System.Drawing.Size(75, 21)
        Me.rdoLengthAuto.TabIndex = 0
        Me.rdoLengthAuto.Text = "Auto"
        Me.rdoLengthAuto.TextIdent = ""
        Me.rdoLengthAuto.TransparentBackground = True
        Me.rdoLengthAuto.UnitNo = -1
        Me.rdoLengthAuto.Value = -9999
        '
        'rdoLengthFixed
        '
        Me.rdoLengthFixed.DataIdent = ""
        Me.rdoLengthFixed.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.rdoLengthFixed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLengthFixed.Location = New System.Drawing.Point(83, 4)
        Me.rdoLengthFixed.Name = "rdoLengthFixed"
        Me.rdoLengthFixed.RefreshWindow = Nothing
        Me.rdoLengthFixed.Size = New System.Drawing.Size(75, 21)
        Me.rdoLengthFixed.TabIndex = 1
        Me.rdoLengthFixed.Text = "Fixed"
        Me.rdoLengthFixed.TextIdent = ""
        Me.rdoLengthFixed.TransparentBackground = True
        Me.rdoLengthFixed.UnitNo = -1
        Me.rdoLengthFixed.Value = -9999
        '
        'pnlLocation
        '
        Me.pnlLocation.Controls.Add(Me.rdoLocationLeft)
        Me.pnlLocation.Controls.Add(Me.rdoLocationRight)
        Me.pnlLocation.Location = New System.Drawing.Point(161, 77)
        Me.pnlLocation.Name = "pnlLocation"
        Me.pnlLocation.Size = New System.Drawing.Size(165, 30)
        Me.pnlLocation.TabIndex = 1
        '
        'rdoLocationLeft
        '
        Me.rdoLocationLeft.DataIdent = ""
        Me.rdoLocationLeft.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.rdoLocationLeft.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLocationLeft.Location = New System.Drawing.Point(0, 4)
        Me.rdoLocationLeft.Name = "rdoLocationLeft"
        Me.rdoLocationLeft.RefreshWindow = Nothing
        Me.rdoLocationLeft.Size = New System.Drawing.Size(75, 21)
        Me.rdoLocationLeft.TabIndex = 0
        Me.rdoLocationLeft.Text = "Left"
        Me.rdoLocationLeft.TextIdent = ""
        Me.rdoLocationLeft.TransparentBackground = True
        Me.rdoLocationLeft.UnitNo = -1
        Me.rdoLocationLeft.Value = -9999
        '
        'rdoLocationRight
        '
        Me.rdoLocationRight.DataIdent = ""
        Me.rdoLocationRight.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.rdoLocationRight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLocationRight.Location = New System.Drawing.Point(83, 4)
        Me.rdoLocationRight.Name = "rdoLocationRight"
        Me.rdoLocationRight.RefreshWindow = Nothing
        Me.rdoLocationRight.Size = New System.Drawing.Size(75, 21)
        Me.rdoLocationRight.TabIndex = 1
        Me.rdoLocationRight.Text = "Right"
        Me.rdoLocationRight.TextIdent = ""
        Me.rdoLocationRight.TransparentBackground = True
        Me.rdoLocationRight.UnitNo = -1
        Me.rdoLocationRight.Value = -9999
        '
        'numSize
        '
        Me.numSize.BackColor = System.Drawing.Color.White
        Me.numSize.DataIdent = ""
        Me.numSize.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.numSize.DecimalDigits = 0
        Me.numSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numSize.ForeColor = System.Drawing.Color.Black
        Me.numSize.Location = New System.Drawing.Point(161, 53)
        Me.numSize.MaxValue = 9999999.999R
        Me.numSize.Measurement = 0.0R
        Me.numSize.MinValue = 0.0R
        Me.numSize.Name = "numSize"
        Me.numSize.RefreshWindow = Nothing
        Me.numSize.Size = New System.Drawing.Size(100, 20)
        Me.numSize.StopChangeEvent = True
        Me.numSize.TabIndex = 2
        Me.numSize.TextIdent = ""
        Me.numSize.TransparentBackground = False
        Me.numSize.UnitNo = -1
        Me.numSize.Value = 0.0R
        '
        'lblLength
        '
        Me.lblLength.DataIdent = ""
        Me.lblLength.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.lblLength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLength.Location = New System.Drawing.Point(10, 25)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLength.RefreshWindow = Nothing
        Me.lblLength.Size = New System.Drawing.Size(145, 20)
        Me.lblLength.StopChangeEvent = True
        Me.lblLength.TabIndex = 0
        Me.lblLength.Text = "Length"
        Me.lblLength.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblLength.TextIdent = ""
        Me.lblLength.TransparentBackground = True
        Me.lblLength.UnitNo = -1
        '
        'lblSize
        '
        Me.lblSize.DataIdent = ""
        Me.lblSize.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.lblSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSize.Location = New System.Drawing.Point(10, 55)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSize.RefreshWindow = Nothing
        Me.lblSize.Size = New System.Drawing.Size(145, 20)
        Me.lblSize.StopChangeEvent = True
        Me.lblSize.TabIndex = 1
        Me.lblSize.Text = "Size"
        Me.lblSize.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblSize.TextIdent = ""
        Me.lblSize.TransparentBackground = True
        Me.lblSize.UnitNo = -1
        '
        'lblLocation
        '
        Me.lblLocation.DataIdent = ""
        Me.lblLocation.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.lblLocation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLocation.Location = New System.Drawing.Point(10, 82)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLocation.RefreshWindow = Nothing
        Me.lblLocation.Size = New System.Drawing.Size(145, 20)
        Me.lblLocation.StopChangeEvent = True
        Me.lblLocation.TabIndex = 3
        Me.lblLocation.Text = "Location"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblLocation.TextIdent = ""
        Me.lblLocation.TransparentBackground = True
        Me.lblLocation.UnitNo = -1
        '
        'cmbDataType
        '
        Me.cmbDataType.BackColor = System.Drawing.Color.White
        Me.cmbDataType.DataIdent = ""
        Me.cmbDataType.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.cmbDataType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbDataType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbDataType.Location = New System.Drawing.Point(10, 33)
        Me.cmbDataType.Name = "cmbDataType"
        Me.cmbDataType.RefreshWindow = Nothing
        Me.cmbDataType.Size = New System.Drawing.Size(200, 21)
        Me.cmbDataType.TabIndex = 1
        Me.cmbDataType.UnitNo = -1
        '
        'skbDataValue
        '
        Me.skbDataValue.Caption = " "
        Me.skbDataValue.DataIdent = ""
        Me.skbDataValue.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.skbDataValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbDataValue.ForFileName = False
        Me.skbDataValue.JapaneseEnabled = True
        Me.skbDataValue.Location = New System.Drawing.Point(216, 33)
        Me.skbDataValue.MaxLength = 4095
        Me.skbDataValue.MinLength = 0
        Me.skbDataValue.MultiLine = False
        Me.skbDataValue.Name = "skbDataValue"
        Me.skbDataValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbDataValue.ReadOnly = False
        Me.skbDataValue.RefreshWindow = Nothing
        Me.skbDataValue.Size = New System.Drawing.Size(360, 20)
        Me.skbDataValue.StopChangeEvent = True
        Me.skbDataValue.TabIndex = 3
        Me.skbDataValue.TabStop = False
        Me.skbDataValue.Text = "SoftKeyboard21"
        Me.skbDataValue.TextIdent = ""
        Me.skbDataValue.TextIdentCaption = ""
        Me.skbDataValue.TextString = ""
        Me.skbDataValue.TransparentBackground = True
        Me.skbDataValue.UnitNo = -1
        Me.skbDataValue.WordWrap = True
        '
        'skbTitle
        '
        Me.skbTitle.Caption = " "
        Me.skbTitle.DataIdent = ""
        Me.skbTitle.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.skbTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbTitle.ForFileName = False
        Me.skbTitle.JapaneseEnabled = True
        Me.skbTitle.Location = New System.Drawing.Point(602, 33)
        Me.skbTitle.MaxLength = 1023
        Me.skbTitle.MinLength = 0
        Me.skbTitle.MultiLine = False
        Me.skbTitle.Name = "skbTitle"
        Me.skbTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbTitle.ReadOnly = False
        Me.skbTitle.RefreshWindow = Nothing
        Me.skbTitle.Size = New System.Drawing.Size(264, 20)
        Me.skbTitle.StopChangeEvent = True
        Me.skbTitle.TabIndex = 5
        Me.skbTitle.TabStop = False
        Me.skbTitle.Text = "SoftKeyboard23"
        Me.skbTitle.TextIdent = ""
        Me.skbTitle.TextIdentCaption = ""
        Me.skbTitle.TextString = ""
        Me.skbTitle.TransparentBackground = True
        Me.skbTitle.UnitNo = -1
        Me.skbTitle.WordWrap = True
        '
        'btnSelectVariableName
        '
        Me.btnSelectVariableName.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectVariableName.ButtonStyle = FZ_CustomControl.ButtonStyle.General
        Me.btnSelectVariableName.DataIdent = ""
        Me.btnSelectVariableName.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA
        Me.btnSelectVariableName.DropDownMenu = Nothing
        Me.btnSelectVariableName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSelectVariableName.Icon = Nothing
        Me.btnSelectVariableName.IconDisabled = Nothing
        Me.btnSelectVariableName.ImageDisabled = CType(resources.GetObject("btnSelectVariableName.ImageDisabled"), System.Drawing.Image)
        Me.btnSelectVariableName.ImageEnabledOFF = CType(resources.GetObject("btnSelectVariableName.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSelectVariableName.ImageEnabledON = CType(resources.GetObject("btnSelectVariableName.ImageEnabledON"), System.Drawing.Image)
        Me.btnSelectVariableName.Location = New System.Drawing.Point(576, 33)
        Me.btnSelectVariableName.Name = "btnSelectVariableName"
        Me.btnSelectVariableName.RefreshWindow = Nothing
        Me.btnSelectVariableName.Size = New System.Drawing.Size(20, 20)
        Me.btnSelectVariableName.StopChangeEvent = True
        Me.btnSelectVariableName.TabIndex = 8
        Me.btnSelectVariableName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectVariableName.TextIdent = ""
        Me.btnSelectVariableName.TransparentBackground = False
        Me.btnSelectVariableName.UnitNo = -1
        '
        'OutputDataEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(878, 270)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSelectVariableName)
        Me.Controls.Add(Me.skbDataValue)
        Me.Controls.Add(Me.cmbDataType)
        Me.Controls.Add(Me.grpStringConfig)
        Me.Controls.Add(Me.grpNumericConfig)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblDataValue)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblDataType)
        Me.Controls.Add(Me.skbTitle)
        Me.MinimizeBox = False
        Me.Name = "OutputDataEditForm"
        Me.Text = "TsetForm"
        Me.grpNumericConfig.ResumeLayout(False)
        Me.pnlMinusExpression.ResumeLayout(False)
        Me.pnlZeroSuppress.ResumeLayout(False)
        Me.grpStringConfig.ResumeLayout(False)
        Me.pnlLength.ResumeLayout(False)
        Me.pnlLocation.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#Region "フォームクラス共通コントロール"
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents lblDataType As FZ_CustomControl.LabelEx
    Friend WithEvents lblDataValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitle As FZ_CustomControl.LabelEx
#End Region

#Region "数値関連コントロール"
    Friend WithEvents lblIntegerDegit As FZ_CustomControl.LabelEx
    Friend WithEvents lblDecimalDegit As FZ_CustomControl.LabelEx
    Friend WithEvents lblZeroSuppress As FZ_CustomControl.LabelEx
    Friend WithEvents lblMinusExpression As FZ_CustomControl.LabelEx
    Friend WithEvents grpNumericConfig As FZ_CustomControl.GroupPanel
    Friend WithEvents numIntegerDegit As FZ_CustomControl.NumericBox
    Friend WithEvents numDecimalDegit As FZ_CustomControl.NumericBox
#End Region

#Region "文字列関連コントロール"
    Friend WithEvents grpStringConfig As FZ_CustomControl.GroupPanel
    Friend WithEvents numSize As FZ_CustomControl.NumericBox
    Friend WithEvents lblLength As FZ_CustomControl.LabelEx
    Friend WithEvents lblSize As FZ_CustomControl.LabelEx
    Friend WithEvents lblLocation As FZ_CustomControl.LabelEx
    Friend WithEvents rdoLengthAuto As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoLengthFixed As FZ_CustomControl.RadioButtonEx
#End Region

    Friend WithEvents cmbDataType As FZ_CustomControl.ComboBoxEx
    Friend WithEvents skbDataValue As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbTitle As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents rdoZeroSuppressSpace As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMinusExpressionEight As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMinusExpressionMinus As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoZeroSuppressZero As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoLocationRight As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoLocationLeft As FZ_CustomControl.RadioButtonEx
    Friend WithEvents pnlZeroSuppress As System.Windows.Forms.Panel
    Friend WithEvents pnlMinusExpression As System.Windows.Forms.Panel
    Friend WithEvents pnlLength As System.Windows.Forms.Panel
    Friend WithEvents pnlLocation As System.Windows.Forms.Panel
    Friend WithEvents btnSelectVariableName As FZ_CustomControl.ImageButton
End Class
