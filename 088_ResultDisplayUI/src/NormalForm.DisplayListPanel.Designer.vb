Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'clbF5
        '
        Me.clbF5.TabIndex = 22
        Me.clbF5.TextIdent = ""
        Me.clbF5.TransparentBackground = True
        Me.clbF5.UnitNo = -1
        '
        'btnPanelFTitle
        '
        Me.btnPanelFTitle.BorderColor = System.Drawing.Color.Empty
        Me.btnPanelFTitle.ButtonStyle = FZ_CustomControl.ButtonStyle.CustomImage
        Me.btnPanelFTitle.DataIdent = "title_00"
        Me.btnPanelFTitle.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.btnPanelFTitle.DropDownMenu = Nothing
        Me.btnPanelFTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPanelFTitle.Icon = Nothing
        Me.btnPanelFTitle.IconDisabled = Nothing
        Me.btnPanelFTitle.ImageDisabled = Nothing
        Me.btnPanelFTitle.ImageEnabledOFF = Nothing
        Me.btnPanelFTitle.ImageEnabledON = Nothing
        Me.btnPanelFTitle.Location = New System.Drawing.Point(9, 541)
        Me.btnPanelFTitle.Name = "btnPanelFTitle"
        Me.btnPanelFTitle.RefreshWindow = Nothing
        Me.btnPanelFTitle.Size = New System.Drawing.Size(120, 40)
        Me.btnPanelFTitle.StopChangeEvent = True
        Me.btnPanelFTitle.TabIndex = 21
        Me.btnPanelFTitle.Text = "タイトル変更"
        Me.btnPanelFTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPanelFTitle.TextIdent = ""
        Me.btnPanelFTitle.TransparentBackground = False
        Me.btnPanelFTitle.UnitNo = -1
        '
        'btnPanelFCancel
        '
        Me.btnPanelFCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnPanelFCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.CustomImage
        Me.btnPanelFCancel.DataIdent = ""
        Me.btnPanelFCancel.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.btnPanelFCancel.DropDownMenu = Nothing
        Me.btnPanelFCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPanelFCancel.Icon = Nothing
        Me.btnPanelFCancel.IconDisabled = Nothing
        Me.btnPanelFCancel.ImageDisabled = Nothing
        Me.btnPanelFCancel.ImageEnabledOFF = Nothing
        Me.btnPanelFCancel.ImageEnabledON = Nothing
        Me.btnPanelFCancel.Location = New System.Drawing.Point(276, 541)
        Me.btnPanelFCancel.Name = "btnPanelFCancel"
        Me.btnPanelFCancel.RefreshWindow = Nothing
        Me.btnPanelFCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnPanelFCancel.StopChangeEvent = True
        Me.btnPanelFCancel.TabIndex = 20
        Me.btnPanelFCancel.Text = "キャンセル"
        Me.btnPanelFCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPanelFCancel.TextIdent = ""
        Me.btnPanelFCancel.TransparentBackground = False
        Me.btnPanelFCancel.UnitNo = -1
        '
        'btnPanelFOK
        '
        Me.btnPanelFOK.BorderColor = System.Drawing.Color.Empty
        Me.btnPanelFOK.ButtonStyle = FZ_CustomControl.ButtonStyle.CustomImage
        Me.btnPanelFOK.DataIdent = ""
        Me.btnPanelFOK.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.btnPanelFOK.DropDownMenu = Nothing
        Me.btnPanelFOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPanelFOK.Icon = Nothing
        Me.btnPanelFOK.IconDisabled = Nothing
        Me.btnPanelFOK.ImageDisabled = Nothing
        Me.btnPanelFOK.ImageEnabledOFF = Nothing
        Me.btnPanelFOK.ImageEnabledON = Nothing
        Me.btnPanelFOK.Location = New System.Drawing.Point(190, 541)
        Me.btnPanelFOK.Name = "btnPanelFOK"
        Me.btnPanelFOK.RefreshWindow = Nothing
        Me.btnPanelFOK.Size = New System.Drawing.Size(80, 40)
        Me.btnPanelFOK.StopChangeEvent = True
        Me.btnPanelFOK.TabIndex = 19
        Me.btnPanelFOK.Text = "OK"
        Me.btnPanelFOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPanelFOK.TextIdent = ""
        Me.btnPanelFOK.TransparentBackground = False
        Me.btnPanelFOK.UnitNo = -1
        '
        'displaySetF
        '
        Me.displaySetF.ColorB = CType(255, Byte)
        Me.displaySetF.ColorG = CType(255, Byte)
        Me.displaySetF.ColorR = CType(255, Byte)
        Me.displaySetF.DataIdent = "style_00"
        Me.displaySetF.DataIdent_B = ""
        Me.displaySetF.DataIdent_CalcResult = ""
        Me.displaySetF.DataIdent_Color = ""
        Me.displaySetF.DataIdent_G = ""
        Me.displaySetF.DataIdent_Judge = ""
        Me.displaySetF.DataIdent_LineStyle = ""
        Me.displaySetF.DataIdent_LineWidth = ""
        Me.displaySetF.DataIdent_LowerLimit = ""
        Me.displaySetF.DataIdent_R = ""
        Me.displaySetF.DataIdent_UpperLimit = ""
        Me.displaySetF.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.displaySetF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.displaySetF.JudgementString = ""
        Me.displaySetF.LineColor = CType(-1, Long)
        Me.displaySetF.LineStyle = CType(-1, Long)
        Me.displaySetF.LineStyleEnabled = True
        Me.displaySetF.LineWidth = 1
        Me.displaySetF.LineWidthMax = 10
        Me.displaySetF.Location = New System.Drawing.Point(12, 23)
        Me.displaySetF.LowJudgement = -9999999.999R
        Me.displaySetF.Name = "displaySetF"
        Me.displaySetF.RefreshWindow = Nothing
        Me.displaySetF.Size = New System.Drawing.Size(340, 305)
        Me.displaySetF.StopChangeEvent = True
        Me.displaySetF.TabIndex = 18
        Me.displaySetF.TextIdent = ""
        Me.displaySetF.TransparentBackground = True
        Me.displaySetF.UnitNo = -1
        Me.displaySetF.UppJudgement = 9999999.999R
        Me.displaySetF.ZeroPaddingIgnored = False
        '
        'txtValF4
        '
        Me.txtValF4.DataIdent = ""
        Me.txtValF4.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.txtValF4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtValF4.Location = New System.Drawing.Point(91, 138)
        Me.txtValF4.Name = "txtValF4"
        Me.txtValF4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtValF4.RefreshWindow = Nothing
        Me.txtValF4.Size = New System.Drawing.Size(90, 16)
        Me.txtValF4.StopChangeEvent = True
        Me.txtValF4.TabIndex = 17
        Me.txtValF4.Text = "0.000"
        Me.txtValF4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.txtValF4.TextIdent = ""
        Me.txtValF4.TransparentBackground = True
        Me.txtValF4.UnitNo = -1
        '
        'lblF4
        '
        Me.lblF4.DataIdent = ""
        Me.lblF4.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.lblF4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblF4.Location = New System.Drawing.Point(12, 138)
        Me.lblF4.Name = "lblF4"
        Me.lblF4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF4.RefreshWindow = Nothing
        Me.lblF4.Size = New System.Drawing.Size(124, 16)
        Me.lblF4.StopChangeEvent = True
        Me.lblF4.TabIndex = 16
        Me.lblF4.Text = "右下座標Y : "
        Me.lblF4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblF4.TextIdent = ""
        Me.lblF4.TransparentBackground = True
        Me.lblF4.UnitNo = -1
        '
        'clbF4
        '
        Me.clbF4.CalculateStr = ""
        Me.clbF4.DataIdent = "calcstr3Box_00"
        Me.clbF4.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.clbF4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.clbF4.Location = New System.Drawing.Point(190, 136)
        Me.clbF4.MaxLength = 256
        Me.clbF4.Name = "clbF4"
        Me.clbF4.RefreshWindow = Nothing
        Me.clbF4.Size = New System.Drawing.Size(160, 20)
        Me.clbF4.StopChangeEvent = True
        Me.clbF4.TabIndex = 15
        Me.clbF4.TextIdent = ""
        Me.clbF4.TransparentBackground = True
        Me.clbF4.UnitNo = -1
        '
        'txtValF3
        '
        Me.txtValF3.DataIdent = ""
        Me.txtValF3.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.txtValF3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtValF3.Location = New System.Drawing.Point(91, 110)
        Me.txtValF3.Name = "txtValF3"
        Me.txtValF3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtValF3.RefreshWindow = Nothing
        Me.txtValF3.Size = New System.Drawing.Size(90, 16)
        Me.txtValF3.StopChangeEvent = True
        Me.txtValF3.TabIndex = 14
        Me.txtValF3.Text = "0.000"
        Me.txtValF3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.txtValF3.TextIdent = ""
        Me.txtValF3.TransparentBackground = True
        Me.txtValF3.UnitNo = -1
        '
        'lblF3
        '
        Me.lblF3.DataIdent = ""
        Me.lblF3.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.lblF3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblF3.Location = New System.Drawing.Point(12, 110)
        Me.lblF3.Name = "lblF3"
        Me.lblF3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF3.RefreshWindow = Nothing
        Me.lblF3.Size = New System.Drawing.Size(152, 16)
        Me.lblF3.StopChangeEvent = True
        Me.lblF3.TabIndex = 13
        Me.lblF3.Text = "右下座標X : "
        Me.lblF3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblF3.TextIdent = ""
        Me.lblF3.TransparentBackground = True
        Me.lblF3.UnitNo = -1
        '
        'clbF3
        '
        Me.clbF3.CalculateStr = ""
        Me.clbF3.DataIdent = "calcstr2Box_00"
        Me.clbF3.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.clbF3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.clbF3.Location = New System.Drawing.Point(190, 108)
        Me.clbF3.MaxLength = 256
        Me.clbF3.Name = "clbF3"
        Me.clbF3.RefreshWindow = Nothing
        Me.clbF3.Size = New System.Drawing.Size(160, 20)
        Me.clbF3.StopChangeEvent = True
        Me.clbF3.TabIndex = 12
        Me.clbF3.TextIdent = ""
        Me.clbF3.TransparentBackground = True
        Me.clbF3.UnitNo = -1
        '
        'txtValF2
        '
        Me.txtValF2.DataIdent = ""
        Me.txtValF2.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.txtValF2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtValF2.Location = New System.Drawing.Point(91, 82)
        Me.txtValF2.Name = "txtValF2"
        Me.txtValF2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtValF2.RefreshWindow = Nothing
        Me.txtValF2.Size = New System.Drawing.Size(90, 16)
        Me.txtValF2.StopChangeEvent = True
        Me.txtValF2.TabIndex = 11
        Me.txtValF2.Text = "0.000"
        Me.txtValF2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.txtValF2.TextIdent = ""
        Me.txtValF2.TransparentBackground = True
        Me.txtValF2.UnitNo = -1
        '
        'lblF2
        '
        Me.lblF2.DataIdent = ""
        Me.lblF2.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.lblF2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblF2.Location = New System.Drawing.Point(12, 82)
        Me.lblF2.Name = "lblF2"
        Me.lblF2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF2.RefreshWindow = Nothing
        Me.lblF2.Size = New System.Drawing.Size(108, 16)
        Me.lblF2.StopChangeEvent = True
        Me.lblF2.TabIndex = 10
        Me.lblF2.Text = "左上座標Y : "
        Me.lblF2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblF2.TextIdent = ""
        Me.lblF2.TransparentBackground = True
        Me.lblF2.UnitNo = -1
        '
        'clbF2
        '
        Me.clbF2.CalculateStr = ""
        Me.clbF2.DataIdent = "calcstr1Box_00"
        Me.clbF2.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.clbF2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.clbF2.Location = New System.Drawing.Point(190, 80)
        Me.clbF2.MaxLength = 256
        Me.clbF2.Name = "clbF2"
        Me.clbF2.RefreshWindow = Nothing
        Me.clbF2.Size = New System.Drawing.Size(160, 20)
        Me.clbF2.StopChangeEvent = True
        Me.clbF2.TabIndex = 9
        Me.clbF2.TextIdent = ""
        Me.clbF2.TransparentBackground = True
        Me.clbF2.UnitNo = -1
        '
        'txtValF1
        '
        Me.txtValF1.DataIdent = ""
        Me.txtValF1.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.txtValF1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtValF1.Location = New System.Drawing.Point(91, 54)
        Me.txtValF1.Name = "txtValF1"
        Me.txtValF1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtValF1.RefreshWindow = Nothing
        Me.txtValF1.Size = New System.Drawing.Size(90, 16)
        Me.txtValF1.StopChangeEvent = True
        Me.txtValF1.TabIndex = 8
        Me.txtValF1.Text = "0.000"
        Me.txtValF1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.txtValF1.TextIdent = ""
        Me.txtValF1.TransparentBackground = True
        Me.txtValF1.UnitNo = -1
        '
        'lblF1
        '
        Me.lblF1.DataIdent = ""
        Me.lblF1.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.lblF1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblF1.Location = New System.Drawing.Point(12, 54)
        Me.lblF1.Name = "lblF1"
        Me.lblF1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF1.RefreshWindow = Nothing
        Me.lblF1.Size = New System.Drawing.Size(106, 16)
        Me.lblF1.StopChangeEvent = True
        Me.lblF1.TabIndex = 7
        Me.lblF1.Text = "左上座標X : "
        Me.lblF1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblF1.TextIdent = ""
        Me.lblF1.TransparentBackground = True
        Me.lblF1.UnitNo = -1
        '
        'clbF1
        '
        Me.clbF1.CalculateStr = ""
        Me.clbF1.DataIdent = "calcstr0Box_00"
        Me.clbF1.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.clbF1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.clbF1.Location = New System.Drawing.Point(190, 52)
        Me.clbF1.MaxLength = 256
        Me.clbF1.Name = "clbF1"
        Me.clbF1.RefreshWindow = Nothing
        Me.clbF1.Size = New System.Drawing.Size(160, 20)
        Me.clbF1.StopChangeEvent = True
        Me.clbF1.TabIndex = 6
        Me.clbF1.TextIdent = ""
        Me.clbF1.TransparentBackground = True
        Me.clbF1.UnitNo = -1
        '
        'pnlView
        '
        Me.pnlView.Controls.Add(Me.btnCopy)
        Me.pnlView.Controls.Add(Me.btnPaste)
        Me.pnlView.Controls.Add(Me.btnClear)
        Me.pnlView.Controls.Add(Me.btnAdd)
        Me.pnlView.Controls.Add(Me.btnEdit)
        Me.pnlView.Controls.Add(Me.listDisplay)
        Me.pnlView.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlView.FrameWidth = 2
        Me.pnlView.Location = New System.Drawing.Point(3, 15)
        Me.pnlView.Name = "pnlView"
        Me.pnlView.Size = New System.Drawing.Size(364, 600)
        Me.pnlView.TabIndex = 12
        Me.pnlView.TextIdent = ""
        Me.pnlView.TitleColor = System.Drawing.Color.Black
        Me.pnlView.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlView.TitleText = "結果表示一覧"
        Me.pnlView.TransparentBackground = True
        Me.pnlView.Visible = False
        '
        'btnCopy
        '
        Me.btnCopy.BorderColor = System.Drawing.Color.Empty
        Me.btnCopy.ButtonStyle = FZ_CustomControl.ButtonStyle.CustomImage
        Me.btnCopy.DataIdent = "ResultSetting_00"
        Me.btnCopy.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.btnCopy.DropDownMenu = Nothing
        Me.btnCopy.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCopy.Icon = Nothing
        Me.btnCopy.IconDisabled = Nothing
        Me.btnCopy.ImageDisabled = Nothing
        Me.btnCopy.ImageEnabledOFF = Nothing
        Me.btnCopy.ImageEnabledON = Nothing
        Me.btnCopy.Location = New System.Drawing.Point(179, 553)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.RefreshWindow = Nothing
        Me.btnCopy.Size = New System.Drawing.Size(80, 40)
        Me.btnCopy.StopChangeEvent = True
        Me.btnCopy.TabIndex = 11
        Me.btnCopy.Text = "コピー"
        Me.btnCopy.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCopy.TextIdent = ""
        Me.btnCopy.TransparentBackground = False
        Me.btnCopy.UnitNo = -1
        '
        'btnPaste
        '
        Me.btnPaste.BorderColor = System.Drawing.Color.Empty
        Me.btnPaste.ButtonStyle = FZ_CustomControl.ButtonStyle.CustomImage
        Me.btnPaste.DataIdent = "ResultSetting_00"
        Me.btnPaste.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.btnPaste.DropDownMenu = Nothing
        Me.btnPaste.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPaste.Icon = Nothing
        Me.btnPaste.IconDisabled = Nothing
        Me.btnPaste.ImageDisabled = Nothing
        Me.btnPaste.ImageEnabledOFF = Nothing
        Me.btnPaste.ImageEnabledON = Nothing
        Me.btnPaste.Location = New System.Drawing.Point(265, 553)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.RefreshWindow = Nothing
        Me.btnPaste.Size = New System.Drawing.Size(80, 40)
        Me.btnPaste.StopChangeEvent = True
        Me.btnPaste.TabIndex = 10
        Me.btnPaste.Text = "ペースト"
        Me.btnPaste.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPaste.TextIdent = ""
        Me.btnPaste.TransparentBackground = False
        Me.btnPaste.UnitNo = -1
        '
        'btnClear
        '
        Me.btnClear.BorderColor = System.Drawing.Color.Empty
        Me.btnClear.ButtonStyle = FZ_CustomControl.ButtonStyle.CustomImage
        Me.btnClear.DataIdent = "ResultSetting_00"
        Me.btnClear.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.btnClear.DropDownMenu = Nothing
        Me.btnClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnClear.Icon = Nothing
        Me.btnClear.IconDisabled = Nothing
        Me.btnClear.ImageDisabled = Nothing
        Me.btnClear.ImageEnabledOFF = Nothing
        Me.btnClear.ImageEnabledON = Nothing
        Me.btnClear.Location = New System.Drawing.Point(265, 507)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.RefreshWindow = Nothing
        Me.btnClear.Size = New System.Drawing.Size(80, 40)
        Me.btnClear.StopChangeEvent = True
        Me.btnClear.TabIndex = 9
        Me.btnClear.Text = "削除"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClear.TextIdent = ""
        Me.btnClear.TransparentBackground = False
        Me.btnClear.UnitNo = -1
        '
        'btnAdd
        '
        Me.btnAdd.BorderColor = System.Drawing.Color.Empty
        Me.btnAdd.ButtonStyle = FZ_CustomControl.ButtonStyle.CustomImage
        Me.btnAdd.DataIdent = "ResultSetting_00"
        Me.btnAdd.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.btnAdd.DropDownMenu = Nothing
        Me.btnAdd.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAdd.Icon = Nothing
        Me.btnAdd.IconDisabled = Nothing
        Me.btnAdd.ImageDisabled = Nothing
        Me.btnAdd.ImageEnabledOFF = Nothing
        Me.btnAdd.ImageEnabledON = Nothing
        Me.btnAdd.Location = New System.Drawing.Point(13, 507)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.RefreshWindow = Nothing
        Me.btnAdd.Size = New System.Drawing.Size(120, 40)
        Me.btnAdd.StopChangeEvent = True
        Me.btnAdd.TabIndex = 7
        Me.btnAdd.Text = "追加"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdd.TextIdent = ""
        Me.btnAdd.TransparentBackground = False
        Me.btnAdd.UnitNo = -1
        '
        'btnEdit
        '
        Me.btnEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.CustomImage
        Me.btnEdit.DataIdent = "ResultSetting_00"
        Me.btnEdit.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.btnEdit.DropDownMenu = Nothing
        Me.btnEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEdit.Icon = Nothing
        Me.btnEdit.IconDisabled = Nothing
        Me.btnEdit.ImageDisabled = Nothing
        Me.btnEdit.ImageEnabledOFF = Nothing
        Me.btnEdit.ImageEnabledON = Nothing
        Me.btnEdit.Location = New System.Drawing.Point(139, 507)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.RefreshWindow = Nothing
        Me.btnEdit.Size = New System.Drawing.Size(120, 40)
        Me.btnEdit.StopChangeEvent = True
        Me.btnEdit.TabIndex = 5
        Me.btnEdit.Text = "編集"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdit.TextIdent = ""
        Me.btnEdit.TransparentBackground = False
        Me.btnEdit.UnitNo = -1
        '
        'listDisplay
        '
        Me.listDisplay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmItem, Me.clmTitle})
        Me.listDisplay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.listDisplay.FullRowSelect = True
        Me.listDisplay.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.listDisplay.Location = New System.Drawing.Point(13, 27)
        Me.listDisplay.Name = "listDisplay"
        Me.listDisplay.Size = New System.Drawing.Size(338, 474)
        Me.listDisplay.TabIndex = 0
        Me.listDisplay.UseCompatibleStateImageBehavior = False
        Me.listDisplay.View = System.Windows.Forms.View.Details
        '
        'clmItem
        '
        Me.clmItem.Text = "項目名"
        Me.clmItem.Width = 150
        '
        'clmTitle
        '
        Me.clmTitle.Text = "タイトル"
        Me.clmTitle.Width = 150
        '
        'grpCond
        '
        Me.grpCond.Controls.Add(Me.lblJudgeCond)
        Me.grpCond.Controls.Add(Me.rdoOKDisp)
        Me.grpCond.Controls.Add(Me.lblMeasVal)
        Me.grpCond.Controls.Add(Me.lblJudgEequation)
        Me.grpCond.Controls.Add(Me.limitJudge)
        Me.grpCond.Controls.Add(Me.lblMessure)
        Me.grpCond.Controls.Add(Me.rdoNGDisp)
        Me.grpCond.Controls.Add(Me.clbJudgeDisp)
        Me.grpCond.Controls.Add(Me.rdoAlwaysDisp)
        Me.grpCond.Controls.Add(Me.lblDispCond)
        Me.grpCond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCond.FrameWidth = 2
        Me.grpCond.Location = New System.Drawing.Point(9, 273)
        Me.grpCond.Name = "grpCond"
        Me.grpCond.Size = New System.Drawing.Size(343, 183)
        Me.grpCond.TabIndex = 13
        Me.grpCond.TextIdent = "grpCond"
        Me.grpCond.TitleColor = System.Drawing.Color.Black
        Me.grpCond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCond.TitleText = "表示条件"
        Me.grpCond.TransparentBackground = False
        '
        'lblJudgeCond
        '
        Me.lblJudgeCond.DataIdent = ""
        Me.lblJudgeCond.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.lblJudgeCond.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeCond.Location = New System.Drawing.Point(9, 128)
        Me.lblJudgeCond.Name = "lblJudgeCond"
        Me.lblJudgeCond.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeCond.RefreshWindow = Nothing
        Me.lblJudgeCond.Size = New System.Drawing.Size(72, 16)
        Me.lblJudgeCond.StopChangeEvent = True
        Me.lblJudgeCond.TabIndex = 34
        Me.lblJudgeCond.Text = "判定条件 :"
        Me.lblJudgeCond.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeCond.TextIdent = "JudgeCond"
        Me.lblJudgeCond.TransparentBackground = True
        Me.lblJudgeCond.UnitNo = -1
        '
        'rdoOKDisp
        '
        Me.rdoOKDisp.DataIdent = "dispType_00"
        Me.rdoOKDisp.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.rdoOKDisp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoOKDisp.Location = New System.Drawing.Point(181, 36)
        Me.rdoOKDisp.Name = "rdoOKDisp"
        Me.rdoOKDisp.RefreshWindow = Nothing
        Me.rdoOKDisp.Size = New System.Drawing.Size(154, 21)
        Me.rdoOKDisp.TabIndex = 36
        Me.rdoOKDisp.Text = "OK時のみ表示する"
        Me.rdoOKDisp.TextIdent = "rdoOKDisp"
        Me.rdoOKDisp.TransparentBackground = True
        Me.rdoOKDisp.UnitNo = -1
        Me.rdoOKDisp.Value = 1
        '
        'lblMeasVal
        '
        Me.lblMeasVal.DataIdent = ""
        Me.lblMeasVal.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.lblMeasVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasVal.Location = New System.Drawing.Point(188, 104)
        Me.lblMeasVal.Name = "lblMeasVal"
        Me.lblMeasVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasVal.RefreshWindow = Nothing
        Me.lblMeasVal.Size = New System.Drawing.Size(138, 16)
        Me.lblMeasVal.StopChangeEvent = True
        Me.lblMeasVal.TabIndex = 32
        Me.lblMeasVal.Text = "0"
        Me.lblMeasVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasVal.TextIdent = ""
        Me.lblMeasVal.TransparentBackground = True
        Me.lblMeasVal.UnitNo = -1
        '
        'lblJudgEequation
        '
        Me.lblJudgEequation.DataIdent = ""
        Me.lblJudgEequation.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.lblJudgEequation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgEequation.Location = New System.Drawing.Point(9, 80)
        Me.lblJudgEequation.Name = "lblJudgEequation"
        Me.lblJudgEequation.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgEequation.RefreshWindow = Nothing
        Me.lblJudgEequation.Size = New System.Drawing.Size(94, 16)
        Me.lblJudgEequation.StopChangeEvent = True
        Me.lblJudgEequation.TabIndex = 33
        Me.lblJudgEequation.Text = "判定式 :"
        Me.lblJudgEequation.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgEequation.TextIdent = "lblJudgExp"
        Me.lblJudgEequation.TransparentBackground = True
        Me.lblJudgEequation.UnitNo = -1
        '
        'limitJudge
        '
        Me.limitJudge.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NoArrayMode
        Me.limitJudge.DataIdent = ""
        Me.limitJudge.DataIdentLow = "judgeDispLow_00"
        Me.limitJudge.DataIdentUpp = "judgeDispUpp_00"
        Me.limitJudge.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.limitJudge.DecimalDigits = 4
        Me.limitJudge.Location = New System.Drawing.Point(37, 152)
        Me.limitJudge.LowValue = -9999999.999R
        Me.limitJudge.MaxValue = 999999999.9999R
        Me.limitJudge.MinValue = -999999999.9999R
        Me.limitJudge.Name = "limitJudge"
        Me.limitJudge.RefreshWindow = Nothing
        Me.limitJudge.Size = New System.Drawing.Size(293, 20)
        Me.limitJudge.StopChangeEvent = True
        Me.limitJudge.TabIndex = 0
        Me.limitJudge.Text = "LimitBox1"
        Me.limitJudge.TextIdent = ""
        Me.limitJudge.TransparentBackground = True
        Me.limitJudge.UnitNo = -1
        Me.limitJudge.UppValue = 999999999.9999R
        '
        'lblMessure
        '
        Me.lblMessure.DataIdent = ""
        Me.lblMessure.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.lblMessure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMessure.Location = New System.Drawing.Point(9, 104)
        Me.lblMessure.Name = "lblMessure"
        Me.lblMessure.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMessure.RefreshWindow = Nothing
        Me.lblMessure.Size = New System.Drawing.Size(122, 16)
        Me.lblMessure.StopChangeEvent = True
        Me.lblMessure.TabIndex = 31
        Me.lblMessure.Text = "計測値 :"
        Me.lblMessure.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMessure.TextIdent = "Messure"
        Me.lblMessure.TransparentBackground = True
        Me.lblMessure.UnitNo = -1
        '
        'rdoNGDisp
        '
        Me.rdoNGDisp.DataIdent = "dispType_00"
        Me.rdoNGDisp.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.rdoNGDisp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoNGDisp.Location = New System.Drawing.Point(181, 55)
        Me.rdoNGDisp.Name = "rdoNGDisp"
        Me.rdoNGDisp.RefreshWindow = Nothing
        Me.rdoNGDisp.Size = New System.Drawing.Size(142, 21)
        Me.rdoNGDisp.TabIndex = 35
        Me.rdoNGDisp.Text = "NG時のみ表示する"
        Me.rdoNGDisp.TextIdent = "rdoNGDisp"
        Me.rdoNGDisp.TransparentBackground = True
        Me.rdoNGDisp.UnitNo = -1
        Me.rdoNGDisp.Value = 2
        '
        'clbJudgeDisp
        '
        Me.clbJudgeDisp.CalculateStr = ""
        Me.clbJudgeDisp.DataIdent = "judgeDispStr_00"
        Me.clbJudgeDisp.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.clbJudgeDisp.Location = New System.Drawing.Point(109, 80)
        Me.clbJudgeDisp.MaxLength = 256
        Me.clbJudgeDisp.Name = "clbJudgeDisp"
        Me.clbJudgeDisp.RefreshWindow = Nothing
        Me.clbJudgeDisp.Size = New System.Drawing.Size(221, 20)
        Me.clbJudgeDisp.StopChangeEvent = True
        Me.clbJudgeDisp.TabIndex = 1
        Me.clbJudgeDisp.Text = "CalculationBox1"
        Me.clbJudgeDisp.TextIdent = ""
        Me.clbJudgeDisp.TransparentBackground = True
        Me.clbJudgeDisp.UnitNo = -1
        '
        'rdoAlwaysDisp
        '
        Me.rdoAlwaysDisp.DataIdent = "dispType_00"
        Me.rdoAlwaysDisp.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.rdoAlwaysDisp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoAlwaysDisp.Location = New System.Drawing.Point(181, 18)
        Me.rdoAlwaysDisp.Name = "rdoAlwaysDisp"
        Me.rdoAlwaysDisp.RefreshWindow = Nothing
        Me.rdoAlwaysDisp.Size = New System.Drawing.Size(108, 21)
        Me.rdoAlwaysDisp.TabIndex = 34
        Me.rdoAlwaysDisp.Text = "常に表示する"
        Me.rdoAlwaysDisp.TextIdent = "rdoAlwaysDisp"
        Me.rdoAlwaysDisp.TransparentBackground = True
        Me.rdoAlwaysDisp.UnitNo = -1
        Me.rdoAlwaysDisp.Value = 0
        '
        'lblDispCond
        '
        Me.lblDispCond.DataIdent = ""
        Me.lblDispCond.DataType = FZ_CustomControl.DATATYPE.System_Boolean
        Me.lblDispCond.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDispCond.Location = New System.Drawing.Point(9, 24)
        Me.lblDispCond.Name = "lblDispCond"
        Me.lblDispCond.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDispCond.RefreshWindow = Nothing
        Me.lblDispCond.Size = New System.Drawing.Size(139, 16)
        Me.lblDispCond.StopChangeEvent = True
        Me.lblDispCond.TabIndex = 30
        Me.lblDispCond.Text = "表示条件 : "
        Me.lblDispCond.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDispCond.TextIdent = "lblDispCond"
        Me.lblDispCond.TransparentBackground = True
        Me.lblDispCond.UnitNo = -1
        '
        'tabDispPosition
        '
        Me.tabDispPosition.BackColor = System.Drawing.SystemColors.Control
        Me.tabDispPosition.Controls.Add(Me.GroupPanel1)
        Me.tabDispPosition.Location = New System.Drawing.Point(4, 23)
        Me.tabDispPosition.Name = "tabDispPosition"
        Me.tabDispPosition.Size = New System.Drawing.Size(1016, 701)
        Me.tabDispPosition.TabIndex = 1
        Me.tabDispPosition.Text = "表示位置設定"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.grpDispNg)
        Me.GroupPanel1.Controls.Add(Me.grpDispOk)
        Me.GroupPanel1.Controls.Add(Me.GrpSetPosition)
        Me.GroupPanel1.Controls.Add(Me.LabelEx22)
        Me.GroupPanel1.Controls.Add(Me.LabelEx21)
        Me.GroupPanel1.Controls.Add(Me.LabelEx18)
        Me.GroupPanel1.Controls.Add(Me.LabelEx19)
        Me.GroupPanel1.Controls.Add(Me.LabelEx20)
        Me.GroupPanel1.Controls.Add(Me.LabelEx7)
        Me.GroupPanel1.Controls.Add(Me.limJudge)
        Me.GroupPanel1.Controls.Add(Me.calcCenterJudge)
        Me.GroupPanel1.Controls.Add(Me.LabelEx8)
        Me.GroupPanel1.Controls.Add(Me.LabelEx9)
        Me.GroupPanel1.Controls.Add(Me.calcOutDispMag)
        Me.GroupPanel1.Controls.Add(Me.calcDispMag)
        Me.GroupPanel1.Controls.Add(Me.calcDispY)
        Me.GroupPanel1.Controls.Add(Me.calcOutDispY)
        Me.GroupPanel1.Controls.Add(Me.calcDispX)
        Me.GroupPanel1.Controls.Add(Me.LabelEx10)
        Me.GroupPanel1.Controls.Add(Me.calcOutDispX)
        Me.GroupPanel1.Controls.Add(Me.LabelJudgeExpr)
        Me.GroupPanel1.Controls.Add(Me.LabelEx15)
        Me.GroupPanel1.Controls.Add(Me.LabelEx16)
        Me.GroupPanel1.Controls.Add(Me.LabelEx17)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(8, 7)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(343, 557)
        Me.GroupPanel1.TabIndex = 51
        Me.GroupPanel1.TextIdent = "grpCond"
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel1.TitleText = "表示条件"
        Me.GroupPanel1.TransparentBackground = False
        '
        'grpDispNg
        '
        Me.grpDispNg.Controls.Add(Me.RadDispNgBlack)
        Me.grpDispNg.Controls.Add(Me.RadDispNgCenter)
        Me.grpDispNg.Controls.Add(Me.RadDispNgFit)
        Me.grpDispNg.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispNg.FrameWidth = 0
        Me.grpDispNg.Location = New System.Drawing.Point(134, 393)
        Me.grpDispNg.Name = "grpDispNg"
        Me.grpDispNg.Size = New System.Drawing.Size(192, 71)
        Me.grpDispNg.TabIndex = 52
        Me.grpDispNg.TextIdent = ""
        Me.grpDispNg.TitleColor = System.Drawing.Color.Black
        Me.grpDispNg.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispNg.TitleText = ""
        Me.grpDispNg.TransparentBackground = False
        '
        'RadDispNgBlack
        '
        Me.RadDispNgBlack.AutoSize = True
        Me.RadDispNgBlack.DataIdent = "dispModeNg"
        Me.RadDispNgBlack.DataType = FZ_CustomControl.DATATYPE.[Short]
        Me.RadDispNgBlack.Location = New System.Drawing.Point(3, 3)
        Me.RadDispNgBlack.Name = "RadDispNgBlack"
        Me.RadDispNgBlack.RefreshWindow = Nothing
        Me.RadDispNgBlack.Size = New System.Drawing.Size(95, 18)
        Me.RadDispNgBlack.TabIndex = 49
        Me.RadDispNgBlack.TabStop = True
        Me.RadDispNgBlack.Text = "表示しない"
        Me.RadDispNgBlack.TextIdent = ""
        Me.RadDispNgBlack.TransparentBackground = True
        Me.RadDispNgBlack.UnitNo = -1
        Me.RadDispNgBlack.UseVisualStyleBackColor = True
        Me.RadDispNgBlack.Value = 0
        '
        'RadDispNgCenter
        '
        Me.RadDispNgCenter.AutoSize = True
        Me.RadDispNgCenter.DataIdent = "dispModeNg"
        Me.RadDispNgCenter.DataType = FZ_CustomControl.DATATYPE.[Short]
        Me.RadDispNgCenter.Location = New System.Drawing.Point(3, 43)
        Me.RadDispNgCenter.Name = "RadDispNgCenter"
        Me.RadDispNgCenter.RefreshWindow = Nothing
        Me.RadDispNgCenter.Size = New System.Drawing.Size(81, 18)
        Me.RadDispNgCenter.TabIndex = 41
        Me.RadDispNgCenter.TabStop = True
        Me.RadDispNgCenter.Text = "座標指定"
        Me.RadDispNgCenter.TextIdent = ""
        Me.RadDispNgCenter.TransparentBackground = True
        Me.RadDispNgCenter.UnitNo = -1
        Me.RadDispNgCenter.UseVisualStyleBackColor = True
        Me.RadDispNgCenter.Value = 2
        '
        'RadDispNgFit
        '
        Me.RadDispNgFit.AutoSize = True
        Me.RadDispNgFit.DataIdent = "dispModeNg"
        Me.RadDispNgFit.DataType = FZ_CustomControl.DATATYPE.[Short]
        Me.RadDispNgFit.Location = New System.Drawing.Point(3, 23)
        Me.RadDispNgFit.Name = "RadDispNgFit"
        Me.RadDispNgFit.RefreshWindow = Nothing
        Me.RadDispNgFit.Size = New System.Drawing.Size(95, 18)
        Me.RadDispNgFit.TabIndex = 50
        Me.RadDispNgFit.TabStop = True
        Me.RadDispNgFit.Text = "全画面表示"
        Me.RadDispNgFit.TextIdent = ""
        Me.RadDispNgFit.TransparentBackground = True
        Me.RadDispNgFit.UnitNo = -1
        Me.RadDispNgFit.UseVisualStyleBackColor = True
        Me.RadDispNgFit.Value = 1
        '
        'grpDispOk
        '
        Me.grpDispOk.Controls.Add(Me.RadDispOkBlack)
        Me.grpDispOk.Controls.Add(Me.RadDispOkCenter)
        Me.grpDispOk.Controls.Add(Me.RadDispOkFit)
        Me.grpDispOk.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispOk.FrameWidth = 0
        Me.grpDispOk.Location = New System.Drawing.Point(134, 219)
        Me.grpDispOk.Name = "grpDispOk"
    End Sub

End Class
