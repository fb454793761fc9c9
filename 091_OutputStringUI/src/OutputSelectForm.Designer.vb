<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputSelectForm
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
        Me.lblFileName = New FZ_CustomControl.LabelEx
        Me.chkLoggingSetting = New FZ_CustomControl.CheckBoxEx
        Me.lblCodePageComment = New FZ_CustomControl.LabelEx
        Me.chkAddHeader = New FZ_CustomControl.CheckBoxEx
        Me.numCodePage = New FZ_CustomControl.NumericBox
        Me.skbTerminator = New FZ_CustomControl.SoftKeyboard2
        Me.skbSeparator = New FZ_CustomControl.SoftKeyboard2
        Me.lblTerminator = New FZ_CustomControl.LabelEx
        Me.lblSeparator = New FZ_CustomControl.LabelEx
        Me.grpLoggingSetting = New FZ_CustomControl.GroupPanel
        Me.lgFileName = New FZ_CustomControl.TextBoxEx
        Me.btnLogFile = New FZ_CustomControl.ImageButton
        Me.cmbOutputTarget = New FZ_CustomControl.ComboBoxEx
        Me.lblCodePage = New FZ_CustomControl.LabelEx
        Me.lblOutputTarget = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.grpLoggingSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblFileName
        '
        Me.lblFileName.DataIdent = ""
        Me.lblFileName.DataType = FZ_CustomControl.DATATYPE.DT_DISPONLY
        Me.lblFileName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFileName.Location = New System.Drawing.Point(16, 26)
        Me.lblFileName.Margin = New System.Windows.Forms.Padding(2)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFileName.RefreshWindow = Nothing
        Me.lblFileName.Size = New System.Drawing.Size(120, 18)
        Me.lblFileName.StopChangeEvent = True
        Me.lblFileName.TabIndex = 0
        Me.lblFileName.Text = "FileName"
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFileName.TextIdent = ""
        Me.lblFileName.TransparentBackground = True
        Me.lblFileName.UnitNo = -1
        '
        'chkLoggingSetting
        '
        Me.chkLoggingSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLoggingSetting.DataIdent = ""
        Me.chkLoggingSetting.DataType = FZ_CustomControl.DATATYPE.DT_DISPONLY
        Me.chkLoggingSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkLoggingSetting.Location = New System.Drawing.Point(146, 40)
        Me.chkLoggingSetting.Margin = New System.Windows.Forms.Padding(2)
        Me.chkLoggingSetting.Name = "chkLoggingSetting"
        Me.chkLoggingSetting.RefreshWindow = Nothing
        Me.chkLoggingSetting.Size = New System.Drawing.Size(307, 22)
        Me.chkLoggingSetting.TabIndex = 13
        Me.chkLoggingSetting.Text = "LoggingSetting"
        Me.chkLoggingSetting.TextIdent = ""
        Me.chkLoggingSetting.UnitNo = -1
        Me.chkLoggingSetting.ValueOff = 0
        Me.chkLoggingSetting.ValueOn = 1
        '
        'lblCodePageComment
        '
        Me.lblCodePageComment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCodePageComment.DataIdent = ""
        Me.lblCodePageComment.DataType = FZ_CustomControl.DATATYPE.DT_DISPONLY
        Me.lblCodePageComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCodePageComment.Location = New System.Drawing.Point(246, 144)
        Me.lblCodePageComment.Margin = New System.Windows.Forms.Padding(2)
        Me.lblCodePageComment.Name = "lblCodePageComment"
        Me.lblCodePageComment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCodePageComment.RefreshWindow = Nothing
        Me.lblCodePageComment.Size = New System.Drawing.Size(579, 18)
        Me.lblCodePageComment.StopChangeEvent = True
        Me.lblCodePageComment.TabIndex = 16
        Me.lblCodePageComment.Text = "CodePageComment"
        Me.lblCodePageComment.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCodePageComment.TextIdent = ""
        Me.lblCodePageComment.TransparentBackground = True
        Me.lblCodePageComment.UnitNo = -1
        '
        'chkAddHeader
        '
        Me.chkAddHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAddHeader.DataIdent = "fileHeader"
        Me.chkAddHeader.DataType = FZ_CustomControl.DATATYPE.DT_LDATAFOMAT
        Me.chkAddHeader.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkAddHeader.Location = New System.Drawing.Point(34, 54)
        Me.chkAddHeader.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAddHeader.Name = "chkAddHeader"
        Me.chkAddHeader.RefreshWindow = Nothing
        Me.chkAddHeader.Size = New System.Drawing.Size(643, 25)
        Me.chkAddHeader.TabIndex = 2
        Me.chkAddHeader.Text = "AddHeader"
        Me.chkAddHeader.TextIdent = ""
        Me.chkAddHeader.UnitNo = -1
        Me.chkAddHeader.ValueOff = 0
        Me.chkAddHeader.ValueOn = 1
        '
        'numCodePage
        '
        Me.numCodePage.BackColor = System.Drawing.Color.White
        Me.numCodePage.DataIdent = "codePage"
        Me.numCodePage.DataType = FZ_CustomControl.DATATYPE.DT_LDATAFOMAT
        Me.numCodePage.DecimalDigits = 0
        Me.numCodePage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCodePage.ForeColor = System.Drawing.Color.Black
        Me.numCodePage.Location = New System.Drawing.Point(141, 142)
        Me.numCodePage.Margin = New System.Windows.Forms.Padding(2)
        Me.numCodePage.MaxValue = 9999999.999R
        Me.numCodePage.Measurement = 0
        Me.numCodePage.MinValue = -9999999.999R
        Me.numCodePage.Name = "numCodePage"
        Me.numCodePage.RefreshWindow = Nothing
        Me.numCodePage.Size = New System.Drawing.Size(99, 20)
        Me.numCodePage.StopChangeEvent = True
        Me.numCodePage.TabIndex = 15
        Me.numCodePage.TextIdent = ""
        Me.numCodePage.TransparentBackground = False
        Me.numCodePage.UnitNo = -1
        Me.numCodePage.Value = 0
        '
        'skbTerminator
        '
        Me.skbTerminator.Caption = " "
        Me.skbTerminator.DataIdent = "terminator"
        Me.skbTerminator.DataType = FZ_CustomControl.DATATYPE.DT_STRING
        Me.skbTerminator.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbTerminator.ForFileName = False
        Me.skbTerminator.JapaneseEnabled = True
        Me.skbTerminator.Location = New System.Drawing.Point(141, 196)
        Me.skbTerminator.Margin = New System.Windows.Forms.Padding(2)
        Me.skbTerminator.MaxLength = 31
        Me.skbTerminator.MinLength = 0
        Me.skbTerminator.MultiLine = False
        Me.skbTerminator.Name = "skbTerminator"
        Me.skbTerminator.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbTerminator.ReadOnly = False
        Me.skbTerminator.RefreshWindow = Nothing
        Me.skbTerminator.Size = New System.Drawing.Size(100, 20)
        Me.skbTerminator.StopChangeEvent = True
        Me.skbTerminator.TabIndex = 20
        Me.skbTerminator.TabStop = False
        Me.skbTerminator.Text = "SoftKeyboard1"
        Me.skbTerminator.TextIdent = ""
        Me.skbTerminator.TextIdentCaption = ""
        Me.skbTerminator.TextString = "SoftKeyboard"
        Me.skbTerminator.TransparentBackground = True
        Me.skbTerminator.UnitNo = -1
        Me.skbTerminator.WordWrap = True
        '
        'skbSeparator
        '
        Me.skbSeparator.Caption = " "
        Me.skbSeparator.DataIdent = "separator"
        Me.skbSeparator.DataType = FZ_CustomControl.DATATYPE.DT_LDATAFOMAT
        Me.skbSeparator.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbSeparator.ForFileName = False
        Me.skbSeparator.JapaneseEnabled = True
        Me.skbSeparator.Location = New System.Drawing.Point(141, 168)
        Me.skbSeparator.Margin = New System.Windows.Forms.Padding(2)
        Me.skbSeparator.MaxLength = 31
        Me.skbSeparator.MinLength = 0
        Me.skbSeparator.MultiLine = False
        Me.skbSeparator.Name = "skbSeparator"
        Me.skbSeparator.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbSeparator.ReadOnly = False
        Me.skbSeparator.RefreshWindow = Nothing
        Me.skbSeparator.Size = New System.Drawing.Size(100, 20)
        Me.skbSeparator.StopChangeEvent = True
        Me.skbSeparator.TabIndex = 18
        Me.skbSeparator.TabStop = False
        Me.skbSeparator.Text = "SoftKeyboard1"
        Me.skbSeparator.TextIdent = ""
        Me.skbSeparator.TextIdentCaption = ""
        Me.skbSeparator.TextString = "SoftKeyboard"
        Me.skbSeparator.TransparentBackground = True
        Me.skbSeparator.UnitNo = -1
        Me.skbSeparator.WordWrap = True
        '
        'lblTerminator
        '
        Me.lblTerminator.DataIdent = ""
        Me.lblTerminator.DataType = FZ_CustomControl.DATATYPE.DT_DISPONLY
        Me.lblTerminator.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTerminator.Location = New System.Drawing.Point(16, 198)
        Me.lblTerminator.Margin = New System.Windows.Forms.Padding(2)
        Me.lblTerminator.Name = "lblTerminator"
        Me.lblTerminator.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTerminator.RefreshWindow = Nothing
        Me.lblTerminator.Size = New System.Drawing.Size(120, 18)
        Me.lblTerminator.StopChangeEvent = True
        Me.lblTerminator.TabIndex = 19
        Me.lblTerminator.Text = "Terminator"
        Me.lblTerminator.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTerminator.TextIdent = ""
        Me.lblTerminator.TransparentBackground = True
        Me.lblTerminator.UnitNo = -1
        '
        'lblSeparator
        '
        Me.lblSeparator.DataIdent = ""
        Me.lblSeparator.DataType = FZ_CustomControl.DATATYPE.DT_DISPONLY
        Me.lblSeparator.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSeparator.Location = New System.Drawing.Point(16, 171)
        Me.lblSeparator.Margin = New System.Windows.Forms.Padding(2)
        Me.lblSeparator.Name = "lblSeparator"
        Me.lblSeparator.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSeparator.RefreshWindow = Nothing
        Me.lblSeparator.Size = New System.Drawing.Size(120, 18)
        Me.lblSeparator.StopChangeEvent = True
        Me.lblSeparator.TabIndex = 17
        Me.lblSeparator.Text = "Separator"
        Me.lblSeparator.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSeparator.TextIdent = ""
        Me.lblSeparator.TransparentBackground = True
        Me.lblSeparator.UnitNo = -1
        '
        'grpLoggingSetting
        '
        Me.grpLoggingSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpLoggingSetting.Controls.Add(Me.lgFileName)
        Me.grpLoggingSetting.Controls.Add(Me.btnLogFile)
        Me.grpLoggingSetting.Controls.Add(Me.chkAddHeader)
        Me.grpLoggingSetting.Controls.Add(Me.lblFileName)
        Me.grpLoggingSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLoggingSetting.FrameWidth = 2
        Me.grpLoggingSetting.Location = New System.Drawing.Point(141, 48)
        Me.grpLoggingSetting.Margin = New System.Windows.Forms.Padding(2)
        Me.grpLoggingSetting.Name = "grpLoggingSetting"
        Me.grpLoggingSetting.Size = New System.Drawing.Size(688, 88)
        Me.grpLoggingSetting.TabIndex = 24
        Me.grpLoggingSetting.TextIdent = ""
        Me.grpLoggingSetting.TitleColor = System.Drawing.Color.Black
        Me.grpLoggingSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpLoggingSetting.TitleText = ""
        Me.grpLoggingSetting.TransparentBackground = False
        '
        'lgFileName
        '
        Me.lgFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lgFileName.DataIdent = "fileName"
        Me.lgFileName.DataType = FZ_CustomControl.DATATYPE.DT_LDATAFOMAT
        Me.lgFileName.DoSubClass = False
        Me.lgFileName.Location = New System.Drawing.Point(144, 26)
        Me.lgFileName.Margin = New System.Windows.Forms.Padding(2)
        Me.lgFileName.Name = "lgFileName"
        Me.lgFileName.ReadOnly = True
        Me.lgFileName.RefreshWindow = Nothing
        Me.lgFileName.Size = New System.Drawing.Size(509, 19)
        Me.lgFileName.TabIndex = 26
        Me.lgFileName.TextIdent = ""
        Me.lgFileName.UnitNo = -1
        '
        'btnLogFile
        '
        Me.btnLogFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLogFile.BorderColor = System.Drawing.Color.Empty
        Me.btnLogFile.ButtonStyle = FZ_CustomControl.ButtonStyle.Black
        Me.btnLogFile.DataIdent = ""
        Me.btnLogFile.DataType = FZ_CustomControl.DATATYPE.DT_DISPONLY
        Me.btnLogFile.DropDownMenu = Nothing
        Me.btnLogFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.btnLogFile.Icon = Nothing
        Me.btnLogFile.IconDisabled = Nothing
        Me.btnLogFile.ImageDisabled = Nothing
        Me.btnLogFile.ImageEnabledOFF = Nothing
        Me.btnLogFile.ImageEnabledON = Nothing
        Me.btnLogFile.Location = New System.Drawing.Point(653, 26)
        Me.btnLogFile.Margin = New System.Windows.Forms.Padding(2)
        Me.btnLogFile.Name = "btnLogFile"
        Me.btnLogFile.RefreshWindow = Nothing
        Me.btnLogFile.Size = New System.Drawing.Size(19, 19)
        Me.btnLogFile.StopChangeEvent = True
        Me.btnLogFile.TabIndex = 25
        Me.btnLogFile.Text = "..."
        Me.btnLogFile.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLogFile.TextIdent = ""
        Me.btnLogFile.TransparentBackground = False
        Me.btnLogFile.UnitNo = -1
        '
        'cmbOutputTarget
        '
        Me.cmbOutputTarget.DataIdent = "ioIdent"
        Me.cmbOutputTarget.DataType = FZ_CustomControl.DATATYPE.DT_LDATAFOMAT
        Me.cmbOutputTarget.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbOutputTarget.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutputTarget.Location = New System.Drawing.Point(141, 13)
        Me.cmbOutputTarget.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbOutputTarget.Name = "cmbOutputTarget"
        Me.cmbOutputTarget.RefreshWindow = Nothing
        Me.cmbOutputTarget.Size = New System.Drawing.Size(241, 21)
        Me.cmbOutputTarget.TabIndex = 12
        Me.cmbOutputTarget.UnitNo = -1
        '
        'lblCodePage
        '
        Me.lblCodePage.DataIdent = ""
        Me.lblCodePage.DataType = FZ_CustomControl.DATATYPE.DT_DISPONLY
        Me.lblCodePage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCodePage.Location = New System.Drawing.Point(16, 145)
        Me.lblCodePage.Margin = New System.Windows.Forms.Padding(2)
        Me.lblCodePage.Name = "lblCodePage"
        Me.lblCodePage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCodePage.RefreshWindow = Nothing
        Me.lblCodePage.Size = New System.Drawing.Size(120, 18)
        Me.lblCodePage.StopChangeEvent = True
        Me.lblCodePage.TabIndex = 14
        Me.lblCodePage.Text = "CodePage"
        Me.lblCodePage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCodePage.TextIdent = ""
        Me.lblCodePage.TransparentBackground = True
        Me.lblCodePage.UnitNo = -1
        '
        'lblOutputTarget
        '
        Me.lblOutputTarget.DataIdent = ""
        Me.lblOutputTarget.DataType = FZ_CustomControl.DATATYPE.DT_DISPONLY
        Me.lblOutputTarget.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutputTarget.Location = New System.Drawing.Point(16, 15)
        Me.lblOutputTarget.Margin = New System.Windows.Forms.Padding(2)
        Me.lblOutputTarget.Name = "lblOutputTarget"
        Me.lblOutputTarget.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutputTarget.RefreshWindow = Nothing
        Me.lblOutputTarget.Size = New System.Drawing.Size(120, 18)
        Me.lblOutputTarget.StopChangeEvent = True
        Me.lblOutputTarget.TabIndex = 11
        Me.lblOutputTarget.Text = "OutputTarget"
        Me.lblOutputTarget.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutputTarget.TextIdent = ""
        Me.lblOutputTarget.TransparentBackground = True
        Me.lblOutputTarget.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Black
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DT_DISPONLY
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(745, 176)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 23
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Black
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DT_DISPONLY
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(657, 176)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(2)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 22
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'OutputSelectForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(839, 226)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.chkLoggingSetting)
        Me.Controls.Add(Me.lblCodePageComment)
        Me.Controls.Add(Me.numCodePage)
        Me.Controls.Add(Me.skbTerminator)
        Me.Controls.Add(Me.skbSeparator)
        Me.Controls.Add(Me.lblTerminator)
        Me.Controls.Add(Me.lblSeparator)
        Me.Controls.Add(Me.grpLoggingSetting)
        Me.Controls.Add(Me.cmbOutputTarget)
        Me.Controls.Add(Me.lblCodePage)
        Me.Controls.Add(Me.lblOutputTarget)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "OutputSelectForm"
        Me.Text = "OutputSelectForm"
        Me.grpLoggingSetting.ResumeLayout(False)
        Me.grpLoggingSetting.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblFileName As FZ_CustomControl.LabelEx
    Friend WithEvents chkLoggingSetting As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblCodePageComment As FZ_CustomControl.LabelEx
    Friend WithEvents chkAddHeader As FZ_CustomControl.CheckBoxEx
    Friend WithEvents numCodePage As FZ_CustomControl.NumericBox
    Friend WithEvents skbTerminator As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbSeparator As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblTerminator As FZ_CustomControl.LabelEx
    Friend WithEvents lblSeparator As FZ_CustomControl.LabelEx
    Friend WithEvents grpLoggingSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbOutputTarget As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblCodePage As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutputTarget As FZ_CustomControl.LabelEx
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnLogFile As FZ_CustomControl.ImageButton
    Friend WithEvents lgFileName As FZ_CustomControl.TextBoxEx
End Class
