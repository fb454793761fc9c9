Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '注意:以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して修正できます。  
    'コード エディタを使って修正しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
        Me.grpTotalJudge.TextIdent = "Reflect"
        Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'RadioButtonEx3
        '
        Me.RadioButtonEx3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButtonEx3.Checked = True
        Me.RadioButtonEx3.DataIdent = "overallJudge"
        Me.RadioButtonEx3.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.RadioButtonEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonEx3.Location = New System.Drawing.Point(199, 34)
        Me.RadioButtonEx3.Name = "RadioButtonEx3"
        Me.RadioButtonEx3.RefreshWindow = Nothing
        Me.RadioButtonEx3.Size = New System.Drawing.Size(70, 20)
        Me.RadioButtonEx3.TabIndex = 6
        Me.RadioButtonEx3.TabStop = False
        Me.RadioButtonEx3.Text = "しない"
        Me.RadioButtonEx3.TextIdent = "DoNot"
        Me.RadioButtonEx3.TransparentBackground = True
        Me.RadioButtonEx3.UnitNo = -1
        Me.RadioButtonEx3.Value = 1
        '
        'RadioButtonEx4
        '
        Me.RadioButtonEx4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButtonEx4.Checked = True
        Me.RadioButtonEx4.DataIdent = "overallJudge"
        Me.RadioButtonEx4.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.RadioButtonEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButtonEx4.Location = New System.Drawing.Point(15, 34)
        Me.RadioButtonEx4.Name = "RadioButtonEx4"
        Me.RadioButtonEx4.RefreshWindow = Nothing
        Me.RadioButtonEx4.Size = New System.Drawing.Size(52, 20)
        Me.RadioButtonEx4.TabIndex = 5
        Me.RadioButtonEx4.TabStop = False
        Me.RadioButtonEx4.Text = "する"
        Me.RadioButtonEx4.TextIdent = "Do"
        Me.RadioButtonEx4.TransparentBackground = True
        Me.RadioButtonEx4.UnitNo = -1
        Me.RadioButtonEx4.Value = 0
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 120
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'rdoUndo
        '
        Me.rdoUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(70, 18)
        Me.rdoUndo.TabIndex = 6
        Me.rdoUndo.TabStop = False
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = "DoNot"
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 18)
        Me.rdoDo.TabIndex = 5
        Me.rdoDo.TabStop = False
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = "Do"
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
        '
        'LimitBox4
        '
        Me.LimitBox4.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox4.DataIdent = ""
        Me.LimitBox4.DataIdentLow = "lowerMoveTheta"
        Me.LimitBox4.DataIdentUpp = "upperMoveTheta"
        Me.LimitBox4.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.LimitBox4.DecimalDigits = 4
        Me.LimitBox4.Location = New System.Drawing.Point(106, LOCATION_LMTT)
        Me.LimitBox4.LowValue = -99999.9999
        Me.LimitBox4.MaxValue = 99999.9999
        Me.LimitBox4.MinValue = -99999.9999
        Me.LimitBox4.Name = "LimitBox4"
        Me.LimitBox4.RefreshWindow = Nothing
        Me.LimitBox4.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox4.StopChangeEvent = True
        Me.LimitBox4.TabIndex = 73
        Me.LimitBox4.Text = "LimitBox1"
        Me.LimitBox4.TextIdent = ""
        Me.LimitBox4.TransparentBackground = True
        Me.LimitBox4.UnitNo = -1
        Me.LimitBox4.UppValue = 99999.9999
        '
        'LimitBox5
        '
        Me.LimitBox5.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox5.DataIdent = ""
        Me.LimitBox5.DataIdentLow = "lowerMoveY"
        Me.LimitBox5.DataIdentUpp = "upperMoveY"
        Me.LimitBox5.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.LimitBox5.DecimalDigits = 4
        Me.LimitBox5.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.LimitBox5.LowValue = -99999.9999
        Me.LimitBox5.MaxValue = 99999.9999
        Me.LimitBox5.MinValue = -99999.9999
        Me.LimitBox5.Name = "LimitBox5"
        Me.LimitBox5.RefreshWindow = Nothing
        Me.LimitBox5.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox5.StopChangeEvent = True
        Me.LimitBox5.TabIndex = 72
        Me.LimitBox5.Text = "LimitBox5"
        Me.LimitBox5.TextIdent = ""
        Me.LimitBox5.TransparentBackground = True
        Me.LimitBox5.UnitNo = -1
        Me.LimitBox5.UppValue = 99999.9999
        '
        'LimitBox8
        '
        Me.LimitBox8.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox8.DataIdent = ""
        Me.LimitBox8.DataIdentLow = "lowerMoveX"
        Me.LimitBox8.DataIdentUpp = "upperMoveX"
        Me.LimitBox8.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.LimitBox8.DecimalDigits = 4
        Me.LimitBox8.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.LimitBox8.LowValue = -99999.9999
        Me.LimitBox8.MaxValue = 99999.9999
        Me.LimitBox8.MinValue = -99999.9999
        Me.LimitBox8.Name = "LimitBox8"
        Me.LimitBox8.RefreshWindow = Nothing
        Me.LimitBox8.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox8.StopChangeEvent = True
        Me.LimitBox8.TabIndex = 71
        Me.LimitBox8.Text = "LimitBox1"
        Me.LimitBox8.TextIdent = ""
        Me.LimitBox8.TransparentBackground = True
        Me.LimitBox8.UnitNo = -1
        Me.LimitBox8.UppValue = 99999.9999
        '
        'LabelEx43
        '
        Me.LabelEx43.DataIdent = ""
        Me.LabelEx43.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx43.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx43.Location = New System.Drawing.Point(13, LOCATION_T)
        Me.LabelEx43.Name = "LabelEx43"
        Me.LabelEx43.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx43.RefreshWindow = Nothing
        Me.LabelEx43.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx43.StopChangeEvent = True
        Me.LabelEx43.TabIndex = 27
        Me.LabelEx43.Text = "θ軸移動量 ："
        Me.LabelEx43.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx43.TextIdent = "MovedT"
        Me.LabelEx43.TransparentBackground = True
        Me.LabelEx43.UnitNo = -1
        '
        'LabelEx44
        '
        Me.LabelEx44.DataIdent = ""
        Me.LabelEx44.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx44.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx44.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx44.Name = "LabelEx44"
        Me.LabelEx44.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx44.RefreshWindow = Nothing
        Me.LabelEx44.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx44.StopChangeEvent = True
        Me.LabelEx44.TabIndex = 26
        Me.LabelEx44.Text = "Y軸移動量 ："
        Me.LabelEx44.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx44.TextIdent = "MovedY"
        Me.LabelEx44.TransparentBackground = True
        Me.LabelEx44.UnitNo = -1
        '
        'LabelEx45
        '
        Me.LabelEx45.DataIdent = ""
        Me.LabelEx45.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx45.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx45.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx45.Name = "LabelEx45"
        Me.LabelEx45.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx45.RefreshWindow = Nothing
        Me.LabelEx45.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx45.StopChangeEvent = True
        Me.LabelEx45.TabIndex = 25
        Me.LabelEx45.Text = "X軸移動量 ："
        Me.LabelEx45.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx45.TextIdent = "MovedX"
        Me.LabelEx45.TransparentBackground = True
        Me.LabelEx45.UnitNo = -1
        '
        'LimitBox13
        '
        Me.LimitBox13.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox13.DataIdent = ""
        Me.LimitBox13.DataIdentLow = "lowerMoveAngle"
        Me.LimitBox13.DataIdentUpp = "upperMoveAngle"
        Me.LimitBox13.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.LimitBox13.DecimalDigits = 4
        Me.LimitBox13.Location = New System.Drawing.Point(106, LOCATION_LMTT)
        Me.LimitBox13.LowValue = -180.0R
        Me.LimitBox13.MaxValue = 180.0R
        Me.LimitBox13.MinValue = -180.0R
        Me.LimitBox13.Name = "LimitBox13"
        Me.LimitBox13.RefreshWindow = Nothing
        Me.LimitBox13.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox13.StopChangeEvent = True
        Me.LimitBox13.TabIndex = 73
        Me.LimitBox13.Text = "LimitBox1"
        Me.LimitBox13.TextIdent = ""
        Me.LimitBox13.TransparentBackground = True
        Me.LimitBox13.UnitNo = -1
        Me.LimitBox13.UppValue = 180.0R
        '
        'LimitBox14
        '
        Me.LimitBox14.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox14.DataIdent = ""
        Me.LimitBox14.DataIdentLow = "lowerMoveY"
        Me.LimitBox14.DataIdentUpp = "upperMoveY"
        Me.LimitBox14.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.LimitBox14.DecimalDigits = 4
        Me.LimitBox14.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.LimitBox14.LowValue = -99999.9999
        Me.LimitBox14.MaxValue = 99999.9999
        Me.LimitBox14.MinValue = -99999.9999
        Me.LimitBox14.Name = "LimitBox14"
        Me.LimitBox14.RefreshWindow = Nothing
        Me.LimitBox14.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox14.StopChangeEvent = True
        Me.LimitBox14.TabIndex = 72
        Me.LimitBox14.Text = "LimitBox14"
        Me.LimitBox14.TextIdent = ""
        Me.LimitBox14.TransparentBackground = True
        Me.LimitBox14.UnitNo = -1
        Me.LimitBox14.UppValue = 99999.9999
        '
        'LimitBox15
        '
        Me.LimitBox15.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox15.DataIdent = ""
        Me.LimitBox15.DataIdentLow = "lowerMoveX"
        Me.LimitBox15.DataIdentUpp = "upperMoveX"
        Me.LimitBox15.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.LimitBox15.DecimalDigits = 4
        Me.LimitBox15.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.LimitBox15.LowValue = -99999.9999
        Me.LimitBox15.MaxValue = 99999.9999
        Me.LimitBox15.MinValue = -99999.9999
        Me.LimitBox15.Name = "LimitBox15"
        Me.LimitBox15.RefreshWindow = Nothing
        Me.LimitBox15.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox15.StopChangeEvent = True
        Me.LimitBox15.TabIndex = 71
        Me.LimitBox15.Text = "LimitBox1"
        Me.LimitBox15.TextIdent = ""
        Me.LimitBox15.TransparentBackground = True
        Me.LimitBox15.UnitNo = -1
        Me.LimitBox15.UppValue = 99999.9999
        '
        'LabelEx36
        '
        Me.LabelEx36.DataIdent = ""
        Me.LabelEx36.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx36.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx36.Location = New System.Drawing.Point(13, LOCATION_T)
        Me.LabelEx36.Name = "LabelEx36"
        Me.LabelEx36.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx36.RefreshWindow = Nothing
        Me.LabelEx36.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx36.StopChangeEvent = True
        Me.LabelEx36.TabIndex = 27
        Me.LabelEx36.Text = "θ軸角度移動量 ："
        Me.LabelEx36.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx36.TextIdent = "MovedAngle"
        Me.LabelEx36.TransparentBackground = True
        Me.LabelEx36.UnitNo = -1
        '
        'LabelEx37
        '
        Me.LabelEx37.DataIdent = ""
        Me.LabelEx37.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx37.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx37.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx37.Name = "LabelEx37"
        Me.LabelEx37.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx37.RefreshWindow = Nothing
        Me.LabelEx37.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx37.StopChangeEvent = True
        Me.LabelEx37.TabIndex = 26
        Me.LabelEx37.Text = "Y軸移動量 ："
        Me.LabelEx37.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx37.TextIdent = "MovedY"
        Me.LabelEx37.TransparentBackground = True
        Me.LabelEx37.UnitNo = -1
        '
        'LabelEx38
        '
        Me.LabelEx38.DataIdent = ""
        Me.LabelEx38.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx38.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx38.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx38.Name = "LabelEx38"
        Me.LabelEx38.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx38.RefreshWindow = Nothing
        Me.LabelEx38.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx38.StopChangeEvent = True
        Me.LabelEx38.TabIndex = 25
        Me.LabelEx38.Text = "X軸移動量 ："
        Me.LabelEx38.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx38.TextIdent = "MovedX"
        Me.LabelEx38.TransparentBackground = True
        Me.LabelEx38.UnitNo = -1
        '
        'LimitBox9
        '
        Me.LimitBox9.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox9.DataIdent = ""
        Me.LimitBox9.DataIdentLow = "lowerMoveW"
        Me.LimitBox9.DataIdentUpp = "upperMoveW"
        Me.LimitBox9.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.LimitBox9.DecimalDigits = 4
        Me.LimitBox9.Location = New System.Drawing.Point(106, LOCATION_LMTT)
        Me.LimitBox9.LowValue = -99999.9999
        Me.LimitBox9.MaxValue = 99999.9999
        Me.LimitBox9.MinValue = -99999.9999
        Me.LimitBox9.Name = "LimitBox9"
        Me.LimitBox9.RefreshWindow = Nothing
        Me.LimitBox9.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox9.StopChangeEvent = True
        Me.LimitBox9.TabIndex = 73
        Me.LimitBox9.Text = "LimitBox1"
        Me.LimitBox9.TextIdent = ""
        Me.LimitBox9.TransparentBackground = True
        Me.LimitBox9.UnitNo = -1
        Me.LimitBox9.UppValue = 99999.9999
        '
        'LimitBox10
        '
        Me.LimitBox10.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox10.DataIdent = ""
        Me.LimitBox10.DataIdentLow = "lowerMoveV"
        Me.LimitBox10.DataIdentUpp = "upperMoveV"
        Me.LimitBox10.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.LimitBox10.DecimalDigits = 4
        Me.LimitBox10.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.LimitBox10.LowValue = -99999.9999
        Me.LimitBox10.MaxValue = 99999.9999
        Me.LimitBox10.MinValue = -99999.9999
        Me.LimitBox10.Name = "LimitBox10"
        Me.LimitBox10.RefreshWindow = Nothing
        Me.LimitBox10.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox10.StopChangeEvent = True
        Me.LimitBox10.TabIndex = 72
        Me.LimitBox10.Text = "LimitBox10"
        Me.LimitBox10.TextIdent = ""
        Me.LimitBox10.TransparentBackground = True
        Me.LimitBox10.UnitNo = -1
        Me.LimitBox10.UppValue = 99999.9999
        '
        'LimitBox11
        '
        Me.LimitBox11.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox11.DataIdent = ""
        Me.LimitBox11.DataIdentLow = "lowerMoveU"
        Me.LimitBox11.DataIdentUpp = "upperMoveU"
        Me.LimitBox11.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.LimitBox11.DecimalDigits = 4
        Me.LimitBox11.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.LimitBox11.LowValue = -99999.9999
        Me.LimitBox11.MaxValue = 99999.9999
        Me.LimitBox11.MinValue = -99999.9999
        Me.LimitBox11.Name = "LimitBox11"
        Me.LimitBox11.RefreshWindow = Nothing
        Me.LimitBox11.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox11.StopChangeEvent = True
        Me.LimitBox11.TabIndex = 71
        Me.LimitBox11.Text = "LimitBox1"
        Me.LimitBox11.TextIdent = ""
        Me.LimitBox11.TransparentBackground = True
        Me.LimitBox11.UnitNo = -1
        Me.LimitBox11.UppValue = 99999.9999
        '
        'LabelEx28
        '
        Me.LabelEx28.DataIdent = ""
        Me.LabelEx28.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx28.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx28.Location = New System.Drawing.Point(13, LOCATION_T)
        Me.LabelEx28.Name = "LabelEx28"
        Me.LabelEx28.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx28.RefreshWindow = Nothing
        Me.LabelEx28.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx28.StopChangeEvent = True
        Me.LabelEx28.TabIndex = 27
        Me.LabelEx28.Text = "W軸移動量 ："
        Me.LabelEx28.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx28.TextIdent = "MovedW"
        Me.LabelEx28.TransparentBackground = True
        Me.LabelEx28.UnitNo = -1
        '
        'LabelEx29
        '
        Me.LabelEx29.DataIdent = ""
        Me.LabelEx29.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx29.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx29.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx29.Name = "LabelEx29"
        Me.LabelEx29.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx29.RefreshWindow = Nothing
        Me.LabelEx29.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx29.StopChangeEvent = True
        Me.LabelEx29.TabIndex = 26
        Me.LabelEx29.Text = "V軸移動量 ："
        Me.LabelEx29.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx29.TextIdent = "MovedV"
        Me.LabelEx29.TransparentBackground = True
        Me.LabelEx29.UnitNo = -1
        '
        'LabelEx30
        '
        Me.LabelEx30.DataIdent = ""
        Me.LabelEx30.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx30.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx30.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx30.Name = "LabelEx30"
        Me.LabelEx30.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx30.RefreshWindow = Nothing
        Me.LabelEx30.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx30.StopChangeEvent = True
        Me.LabelEx30.TabIndex = 25
        Me.LabelEx30.Text = "U軸移動量 ："
        Me.LabelEx30.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx30.TextIdent = "MovedU"
        Me.LabelEx30.TransparentBackground = True
        Me.LabelEx30.UnitNo = -1
        '
        'LimitBox6
        '
        Me.LimitBox6.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox6.DataIdent = ""
        Me.LimitBox6.DataIdentLow = "lowerMoveY"
        Me.LimitBox6.DataIdentUpp = "upperMoveY"
        Me.LimitBox6.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.LimitBox6.DecimalDigits = 4
        Me.LimitBox6.Location = New System.Drawing.Point(106, 81)
        Me.LimitBox6.LowValue = -99999.9999
        Me.LimitBox6.MaxValue = 99999.9999
        Me.LimitBox6.MinValue = -99999.9999
        Me.LimitBox6.Name = "LimitBox6"
        Me.LimitBox6.RefreshWindow = Nothing
        Me.LimitBox6.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox6.StopChangeEvent = True
        Me.LimitBox6.TabIndex = 72
        Me.LimitBox6.Text = "LimitBox6"
        Me.LimitBox6.TextIdent = ""
        Me.LimitBox6.TransparentBackground = True
        Me.LimitBox6.UnitNo = -1
        Me.LimitBox6.UppValue = 99999.9999
        '
        'LimitBox7
        '
        Me.LimitBox7.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox7.DataIdent = ""
        Me.LimitBox7.DataIdentLow = "lowerMoveX"
        Me.LimitBox7.DataIdentUpp = "upperMoveX"
        Me.LimitBox7.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.LimitBox7.DecimalDigits = 4
        Me.LimitBox7.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.LimitBox7.LowValue = -99999.9999
        Me.LimitBox7.MaxValue = 99999.9999
        Me.LimitBox7.MinValue = -99999.9999
        Me.LimitBox7.Name = "LimitBox7"
        Me.LimitBox7.RefreshWindow = Nothing
        Me.LimitBox7.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox7.StopChangeEvent = True
        Me.LimitBox7.TabIndex = 71
        Me.LimitBox7.Text = "LimitBox1"
        Me.LimitBox7.TextIdent = ""
        Me.LimitBox7.TransparentBackground = True
        Me.LimitBox7.UnitNo = -1
        Me.LimitBox7.UppValue = 99999.9999
        '
        'LabelEx21
        '
        Me.LabelEx21.DataIdent = ""
        Me.LabelEx21.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx21.Location = New System.Drawing.Point(13, 66)
        Me.LabelEx21.Name = "LabelEx21"
        Me.LabelEx21.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx21.RefreshWindow = Nothing
        Me.LabelEx21.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx21.StopChangeEvent = True
        Me.LabelEx21.TabIndex = 26
        Me.LabelEx21.Text = "Y軸移動量 ："
        Me.LabelEx21.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx21.TextIdent = "MovedY"
        Me.LabelEx21.TransparentBackground = True
        Me.LabelEx21.UnitNo = -1
        '
        'LabelEx22
        '
        Me.LabelEx22.DataIdent = ""
        Me.LabelEx22.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx22.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx22.RefreshWindow = Nothing
        Me.LabelEx22.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx22.StopChangeEvent = True
        Me.LabelEx22.TabIndex = 25
        Me.LabelEx22.Text = "X軸移動量 ："
        Me.LabelEx22.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx22.TextIdent = "MovedX"
        Me.LabelEx22.TransparentBackground = True
        Me.LabelEx22.UnitNo = -1
        '
        'LimitBox3
        '
        Me.LimitBox3.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox3.DataIdent = ""
        Me.LimitBox3.DataIdentLow = "lowerMoveR"
        Me.LimitBox3.DataIdentUpp = "upperMoveR"
        Me.LimitBox3.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.LimitBox3.DecimalDigits = 4
        Me.LimitBox3.Location = New System.Drawing.Point(106, 176)
        Me.LimitBox3.LowValue = -99999.9999
        Me.LimitBox3.MaxValue = 99999.9999
        Me.LimitBox3.MinValue = -99999.9999
        Me.LimitBox3.Name = "LimitBox3"
        Me.LimitBox3.RefreshWindow = Nothing
        Me.LimitBox3.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox3.StopChangeEvent = True
        Me.LimitBox3.TabIndex = 74
        Me.LimitBox3.Text = "LimitBox1"
        Me.LimitBox3.TextIdent = ""
        Me.LimitBox3.TransparentBackground = True
        Me.LimitBox3.UnitNo = -1
        Me.LimitBox3.UppValue = 99999.9999
        '
        'LimitBox2
        '
        Me.LimitBox2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox2.DataIdent = ""
        Me.LimitBox2.DataIdentLow = "lowerMoveW"
        Me.LimitBox2.DataIdentUpp = "upperMoveW"
        Me.LimitBox2.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.LimitBox2.DecimalDigits = 4
        Me.LimitBox2.Location = New System.Drawing.Point(106, LOCATION_LMTT)
        Me.LimitBox2.LowValue = -99999.9999
        Me.LimitBox2.MaxValue = 99999.9999
        Me.LimitBox2.MinValue = -99999.9999
        Me.LimitBox2.Name = "LimitBox2"
        Me.LimitBox2.RefreshWindow = Nothing
        Me.LimitBox2.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox2.StopChangeEvent = True
        Me.LimitBox2.TabIndex = 73
        Me.LimitBox2.Text = "LimitBox1"
        Me.LimitBox2.TextIdent = ""
        Me.LimitBox2.TransparentBackground = True
        Me.LimitBox2.UnitNo = -1
        Me.LimitBox2.UppValue = 99999.9999
        '
        'LimitBox1
        '
        Me.LimitBox1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox1.DataIdent = ""
        Me.LimitBox1.DataIdentLow = "lowerMoveV"
        Me.LimitBox1.DataIdentUpp = "upperMoveV"
        Me.LimitBox1.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.LimitBox1.DecimalDigits = 4
        Me.LimitBox1.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.LimitBox1.LowValue = -99999.9999
        Me.LimitBox1.MaxValue = 99999.9999
        Me.LimitBox1.MinValue = -99999.9999
        Me.LimitBox1.Name = "LimitBox1"
        Me.LimitBox1.RefreshWindow = Nothing
        Me.LimitBox1.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox1.StopChangeEvent = True
        Me.LimitBox1.TabIndex = 72
        Me.LimitBox1.Text = "LimitBox1"
        Me.LimitBox1.TextIdent = ""
        Me.LimitBox1.TransparentBackground = True
        Me.LimitBox1.UnitNo = -1
        Me.LimitBox1.UppValue = 99999.9999
        '
        'limJudgePositionX
        '
        Me.limJudgePositionX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limJudgePositionX.DataIdent = ""
        Me.limJudgePositionX.DataIdentLow = "lowerMoveU"
        Me.limJudgePositionX.DataIdentUpp = "upperMoveU"
        Me.limJudgePositionX.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.limJudgePositionX.DecimalDigits = 4
        Me.limJudgePositionX.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.limJudgePositionX.LowValue = -99999.9999
        Me.limJudgePositionX.MaxValue = 99999.9999
        Me.limJudgePositionX.MinValue = -99999.9999
        Me.limJudgePositionX.Name = "limJudgePositionX"
        Me.limJudgePositionX.RefreshWindow = Nothing
        Me.limJudgePositionX.Size = New System.Drawing.Size(223, 20)
        Me.limJudgePositionX.StopChangeEvent = True
        Me.limJudgePositionX.TabIndex = 71
        Me.limJudgePositionX.Text = "LimitBox1"
        Me.limJudgePositionX.TextIdent = ""
        Me.limJudgePositionX.TransparentBackground = True
        Me.limJudgePositionX.UnitNo = -1
        Me.limJudgePositionX.UppValue = 99999.9999
        '
        'LabelEx7
        '
        Me.LabelEx7.DataIdent = ""
        Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx7.Location = New System.Drawing.Point(13, 159)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx7.RefreshWindow = Nothing
        Me.LabelEx7.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx7.StopChangeEvent = True
        Me.LabelEx7.TabIndex = 29
        Me.LabelEx7.Text = "R軸移動量 ："
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx7.TextIdent = "MovedR"
        Me.LabelEx7.TransparentBackground = True
        Me.LabelEx7.UnitNo = -1
        '
        'LabelEx8
        '
        Me.LabelEx8.DataIdent = ""
        Me.LabelEx8.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx8.Location = New System.Drawing.Point(13, LOCATION_T)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx8.RefreshWindow = Nothing
        Me.LabelEx8.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx8.StopChangeEvent = True
        Me.LabelEx8.TabIndex = 27
        Me.LabelEx8.Text = "W軸移動量 ："
        Me.LabelEx8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx8.TextIdent = "MovedW"
        Me.LabelEx8.TransparentBackground = True
        Me.LabelEx8.UnitNo = -1
        '
        'LabelEx9
        '
        Me.LabelEx9.DataIdent = ""
        Me.LabelEx9.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx9.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx9.RefreshWindow = Nothing
        Me.LabelEx9.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx9.StopChangeEvent = True
        Me.LabelEx9.TabIndex = 26
        Me.LabelEx9.Text = "V軸移動量 ："
        Me.LabelEx9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx9.TextIdent = "MovedV"
        Me.LabelEx9.TransparentBackground = True
        Me.LabelEx9.UnitNo = -1
        '
        'LabelEx10
        '
        Me.LabelEx10.DataIdent = ""
        Me.LabelEx10.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx10.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx10.RefreshWindow = Nothing
        Me.LabelEx10.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx10.StopChangeEvent = True
        Me.LabelEx10.TabIndex = 25
        Me.LabelEx10.Text = "U軸移動量 ："
        Me.LabelEx10.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx10.TextIdent = "MovedU"
        Me.LabelEx10.TransparentBackground = True
        Me.LabelEx10.UnitNo = -1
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
        Me.grpDataXYZWPR.ResumeLayout(False)
        Me.grpParamXYZWPR.ResumeLayout(False)
        Me.grpDataXYZR.ResumeLayout(False)
        Me.grpPickPlaceParamXYZR.ResumeLayout(False)
        Me.grpGripCorrectParamXYZR.ResumeLayout(False)
        Me.grpDataXL.ResumeLayout(False)
        Me.grpParam7.ResumeLayout(False)
        Me.grpDataXorY.ResumeLayout(False)
        Me.grpDataXT.ResumeLayout(False)
        Me.grpDataXYL.ResumeLayout(False)
        Me.grpParam1.ResumeLayout(False)
        Me.grpDataXYT.ResumeLayout(False)
        Me.grpDataUVWR.ResumeLayout(False)
        Me.grpAxisKind2.ResumeLayout(False)
        Me.grpAxisSetting2.ResumeLayout(False)
        Me.grpCoordSetting2.ResumeLayout(False)
        Me.grpMachineSetting.ResumeLayout(False)
        Me.grpDataXYZ.ResumeLayout(False)
        Me.grpDataXY.ResumeLayout(False)
        Me.grpDataUVW.ResumeLayout(False)
        Me.grpAxisKind1.ResumeLayout(False)
        Me.grpAxisSetting1.ResumeLayout(False)
        Me.grpCoordSetting1.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.grpCurrentSettingXorY.ResumeLayout(False)
        Me.grpCurrentSettingXT.ResumeLayout(False)
        Me.grpPosSet.ResumeLayout(False)
        Me.grpNoiseIgnoreSetting.ResumeLayout(False)
        Me.grpMatchingMethod.ResumeLayout(False)
        Me.grpPosSetM.ResumeLayout(False)
        Me.grpAngleSet.ResumeLayout(False)
        Me.grpAngleMeth.ResumeLayout(False)
        Me.grpMeasType.ResumeLayout(False)
        Me.grpCurrentSettingXY.ResumeLayout(False)
        Me.grpCurrentSettingXYT.ResumeLayout(False)
        Me.grpCurrentSettingUVW.ResumeLayout(False)
        Me.grpCurrentSettingUVWR.ResumeLayout(False)
        Me.tabJudge.ResumeLayout(False)
        Me.grpJudgeXY.ResumeLayout(False)
        Me.grpJudgeXYT.ResumeLayout(False)
        Me.grpJudgeUVW.ResumeLayout(False)
        Me.grpJudgeUVWR.ResumeLayout(False)
        Me.grpJudgeXYL.ResumeLayout(False)
        Me.tabMenu3.ResumeLayout(False)
        Me.grpOutPara.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
