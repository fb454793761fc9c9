<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputJudgeDataEditForm
    Inherits ProcItemForm.ProcItemForm

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.lblPolarity = New FZ_CustomControl.LabelEx()
        Me.cmbJudgePolarity = New FZ_CustomControl.ComboBoxEx()
        Me.pnlHeader = New FZ_CustomControl.ImagePanel()
        Me.lblComment = New FZ_CustomControl.LabelEx()
        Me.lblLimitUpp = New FZ_CustomControl.LabelEx()
        Me.lblLimitLow = New FZ_CustomControl.LabelEx()
        Me.lblDataValue = New FZ_CustomControl.LabelEx()
        Me.lblBitPos = New FZ_CustomControl.LabelEx()
        Me.pnlHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Color
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(831, 503)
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
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Color
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(917, 503)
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
        'lblPolarity
        '
        Me.lblPolarity.DataIdent = ""
        Me.lblPolarity.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.lblPolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPolarity.Location = New System.Drawing.Point(10, 13)
        Me.lblPolarity.Name = "lblPolarity"
        Me.lblPolarity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPolarity.RefreshWindow = Nothing
        Me.lblPolarity.Size = New System.Drawing.Size(109, 23)
        Me.lblPolarity.StopChangeEvent = True
        Me.lblPolarity.TabIndex = 32
        Me.lblPolarity.Text = "出力極性 :"
        Me.lblPolarity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPolarity.TextIdent = ""
        Me.lblPolarity.TransparentBackground = True
        Me.lblPolarity.UnitNo = -1
        '
        'cmbJudgePolarity
        '
        Me.cmbJudgePolarity.DataIdent = ""
        Me.cmbJudgePolarity.DataType = FZ_CustomControl.DATATYPE.StrList
        Me.cmbJudgePolarity.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbJudgePolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbJudgePolarity.Location = New System.Drawing.Point(125, 11)
        Me.cmbJudgePolarity.Name = "cmbJudgePolarity"
        Me.cmbJudgePolarity.RefreshWindow = Nothing
        Me.cmbJudgePolarity.Size = New System.Drawing.Size(133, 21)
        Me.cmbJudgePolarity.TabIndex = 0
        Me.cmbJudgePolarity.UnitNo = -1
        '
        'pnlHeader
        '
        Me.pnlHeader.BorderColor = System.Drawing.Color.Empty
        Me.pnlHeader.Controls.Add(Me.lblComment)
        Me.pnlHeader.Controls.Add(Me.lblLimitUpp)
        Me.pnlHeader.Controls.Add(Me.lblLimitLow)
        Me.pnlHeader.Controls.Add(Me.lblDataValue)
        Me.pnlHeader.Controls.Add(Me.lblBitPos)
        Me.pnlHeader.ImageDrawMode = FZ_CustomControl.DrawMode.Fit
        Me.pnlHeader.Location = New System.Drawing.Point(10, 42)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.PanelImage = Nothing
        Me.pnlHeader.Size = New System.Drawing.Size(1000, 18)
        Me.pnlHeader.TabIndex = 0
        Me.pnlHeader.TransparentBackground = False
        '
        'lblComment
        '
        Me.lblComment.DataIdent = ""
        Me.lblComment.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.lblComment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblComment.Location = New System.Drawing.Point(679, 0)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblComment.RefreshWindow = Nothing
        Me.lblComment.Size = New System.Drawing.Size(321, 18)
        Me.lblComment.StopChangeEvent = True
        Me.lblComment.TabIndex = 19
        Me.lblComment.Text = "タイトル"
        Me.lblComment.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblComment.TextIdent = ""
        Me.lblComment.TransparentBackground = True
        Me.lblComment.UnitNo = -1
        '
        'lblLimitUpp
        '
        Me.lblLimitUpp.DataIdent = ""
        Me.lblLimitUpp.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.lblLimitUpp.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblLimitUpp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLimitUpp.Location = New System.Drawing.Point(534, 0)
        Me.lblLimitUpp.Name = "lblLimitUpp"
        Me.lblLimitUpp.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLimitUpp.RefreshWindow = Nothing
        Me.lblLimitUpp.Size = New System.Drawing.Size(145, 18)
        Me.lblLimitUpp.StopChangeEvent = True
        Me.lblLimitUpp.TabIndex = 18
        Me.lblLimitUpp.Text = "上限値"
        Me.lblLimitUpp.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLimitUpp.TextIdent = ""
        Me.lblLimitUpp.TransparentBackground = True
        Me.lblLimitUpp.UnitNo = -1
        '
        'lblLimitLow
        '
        Me.lblLimitLow.DataIdent = ""
        Me.lblLimitLow.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.lblLimitLow.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblLimitLow.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLimitLow.Location = New System.Drawing.Point(389, 0)
        Me.lblLimitLow.Name = "lblLimitLow"
        Me.lblLimitLow.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLimitLow.RefreshWindow = Nothing
        Me.lblLimitLow.Size = New System.Drawing.Size(145, 18)
        Me.lblLimitLow.StopChangeEvent = True
        Me.lblLimitLow.TabIndex = 17
        Me.lblLimitLow.Text = "下限値"
        Me.lblLimitLow.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLimitLow.TextIdent = ""
        Me.lblLimitLow.TransparentBackground = True
        Me.lblLimitLow.UnitNo = -1
        '
        'lblDataValue
        '
        Me.lblDataValue.DataIdent = ""
        Me.lblDataValue.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.lblDataValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDataValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataValue.Location = New System.Drawing.Point(33, 0)
        Me.lblDataValue.Name = "lblDataValue"
        Me.lblDataValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataValue.RefreshWindow = Nothing
        Me.lblDataValue.Size = New System.Drawing.Size(356, 18)
        Me.lblDataValue.StopChangeEvent = True
        Me.lblDataValue.TabIndex = 16
        Me.lblDataValue.Text = "データ"
        Me.lblDataValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataValue.TextIdent = ""
        Me.lblDataValue.TransparentBackground = True
        Me.lblDataValue.UnitNo = -1
        '
        'lblBitPos
        '
        Me.lblBitPos.DataIdent = ""
        Me.lblBitPos.DataType = FZ_CustomControl.DATATYPE.Bool
        Me.lblBitPos.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblBitPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBitPos.Location = New System.Drawing.Point(0, 0)
        Me.lblBitPos.Name = "lblBitPos"
        Me.lblBitPos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBitPos.RefreshWindow = Nothing
        Me.lblBitPos.Size = New System.Drawing.Size(33, 18)
        Me.lblBitPos.StopChangeEvent = True
        Me.lblBitPos.TabIndex = 15
        Me.lblBitPos.Text = "Bit"
        Me.lblBitPos.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBitPos.TextIdent = ""
        Me.lblBitPos.TransparentBackground = True
        Me.lblBitPos.UnitNo = -1
        '
        'OutputJudgeDataEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1022, 559)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.cmbJudgePolarity)
        Me.Controls.Add(Me.lblPolarity)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.MinimizeBox = False
        Me.Name = "OutputJudgeDataEditForm"
        Me.Text = "TsetForm"
        Me.pnlHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents lblPolarity As FZ_CustomControl.LabelEx
    Friend WithEvents cmbJudgePolarity As FZ_CustomControl.ComboBoxEx
    Friend WithEvents pnlHeader As FZ_CustomControl.ImagePanel
    Friend WithEvents lblComment As FZ_CustomControl.LabelEx
    Friend WithEvents lblLimitUpp As FZ_CustomControl.LabelEx
    Friend WithEvents lblLimitLow As FZ_CustomControl.LabelEx
    Friend WithEvents lblDataValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblBitPos As FZ_CustomControl.LabelEx

End Class
