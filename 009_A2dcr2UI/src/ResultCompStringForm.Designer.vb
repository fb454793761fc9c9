<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResultCompStringForm
    Inherits ProcItemForm.ProcItemForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCmpStrCount = New FZ_CustomControl.LabelEx()
        Me.lblCmpStrValue = New FZ_CustomControl.LabelEx()
        Me.lblCmpStrC = New FZ_CustomControl.LabelEx()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.txbReadStr = New FZ_CustomControl.TextBoxEx()
        Me.btnShowKeyBord = New FZ_CustomControl.ImageButton()
        Me.SuspendLayout()
        '
        'lblCmpStrCount
        '
        Me.lblCmpStrCount.DataIdent = ""
        Me.lblCmpStrCount.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.lblCmpStrCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCmpStrCount.Location = New System.Drawing.Point(33, 176)
        Me.lblCmpStrCount.Name = "lblCmpStrCount"
        Me.lblCmpStrCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCmpStrCount.RefreshWindow = Nothing
        Me.lblCmpStrCount.Size = New System.Drawing.Size(153, 16)
        Me.lblCmpStrCount.StopChangeEvent = True
        Me.lblCmpStrCount.TabIndex = 10
        Me.lblCmpStrCount.Text = "入力文字数 :"
        Me.lblCmpStrCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCmpStrCount.TextIdent = ""
        Me.lblCmpStrCount.TransparentBackground = True
        Me.lblCmpStrCount.UnitNo = -1
        '
        'lblCmpStrValue
        '
        Me.lblCmpStrValue.DataIdent = ""
        Me.lblCmpStrValue.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.lblCmpStrValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCmpStrValue.Location = New System.Drawing.Point(192, 176)
        Me.lblCmpStrValue.Name = "lblCmpStrValue"
        Me.lblCmpStrValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCmpStrValue.RefreshWindow = Nothing
        Me.lblCmpStrValue.Size = New System.Drawing.Size(33, 16)
        Me.lblCmpStrValue.StopChangeEvent = True
        Me.lblCmpStrValue.TabIndex = 11
        Me.lblCmpStrValue.Text = "-"
        Me.lblCmpStrValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCmpStrValue.TextIdent = ""
        Me.lblCmpStrValue.TransparentBackground = True
        Me.lblCmpStrValue.UnitNo = -1
        '
        'lblCmpStrC
        '
        Me.lblCmpStrC.DataIdent = ""
        Me.lblCmpStrC.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.lblCmpStrC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCmpStrC.Location = New System.Drawing.Point(226, 176)
        Me.lblCmpStrC.Name = "lblCmpStrC"
        Me.lblCmpStrC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCmpStrC.RefreshWindow = Nothing
        Me.lblCmpStrC.Size = New System.Drawing.Size(85, 16)
        Me.lblCmpStrC.StopChangeEvent = True
        Me.lblCmpStrC.TabIndex = 12
        Me.lblCmpStrC.Text = "文字"
        Me.lblCmpStrC.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCmpStrC.TextIdent = "lblCharter"
        Me.lblCmpStrC.TransparentBackground = True
        Me.lblCmpStrC.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(149, 210)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 28)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(235, 210)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 28)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "btnCancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'txbReadStr
        '
        Me.txbReadStr.DataIdent = ""
        Me.txbReadStr.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.txbReadStr.DoSubClass = False
        Me.txbReadStr.Location = New System.Drawing.Point(16, 16)
        Me.txbReadStr.MaxLength = 3200
        Me.txbReadStr.Multiline = True
        Me.txbReadStr.Name = "txbReadStr"
        Me.txbReadStr.RefreshWindow = Nothing
        Me.txbReadStr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txbReadStr.Size = New System.Drawing.Size(290, 154)
        Me.txbReadStr.TabIndex = 15
        Me.txbReadStr.TextIdent = ""
        Me.txbReadStr.UnitNo = -1
        '
        'btnShowKeyBord
        '
        Me.btnShowKeyBord.BorderColor = System.Drawing.Color.Empty
        Me.btnShowKeyBord.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnShowKeyBord.DataIdent = ""
        Me.btnShowKeyBord.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.btnShowKeyBord.DropDownMenu = Nothing
        Me.btnShowKeyBord.Font = New System.Drawing.Font("ＭＳ ゴシック", 6.0!, System.Drawing.FontStyle.Regular)
        Me.btnShowKeyBord.Icon = Nothing
        Me.btnShowKeyBord.IconDisabled = Nothing
        Me.btnShowKeyBord.ImageDisabled = Nothing
        Me.btnShowKeyBord.ImageEnabledOFF = Nothing
        Me.btnShowKeyBord.ImageEnabledON = Nothing
        Me.btnShowKeyBord.Location = New System.Drawing.Point(306, 16)
        Me.btnShowKeyBord.Name = "btnShowKeyBord"
        Me.btnShowKeyBord.RefreshWindow = Nothing
        Me.btnShowKeyBord.Size = New System.Drawing.Size(21, 20)
        Me.btnShowKeyBord.StopChangeEvent = True
        Me.btnShowKeyBord.TabIndex = 55
        Me.btnShowKeyBord.Text = "..."
        Me.btnShowKeyBord.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShowKeyBord.TextIdent = ""
        Me.btnShowKeyBord.TransparentBackground = False
        Me.btnShowKeyBord.UnitNo = -1
        '
        'ResultCompStringForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(345, 251)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnShowKeyBord)
        Me.Controls.Add(Me.txbReadStr)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblCmpStrC)
        Me.Controls.Add(Me.lblCmpStrValue)
        Me.Controls.Add(Me.lblCmpStrCount)
        Me.Name = "ResultCompStringForm"
        Me.Text = "比較文字列設定"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCmpStrCount As FZ_CustomControl.LabelEx
    Friend WithEvents lblCmpStrValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblCmpStrC As FZ_CustomControl.LabelEx
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents txbReadStr As FZ_CustomControl.TextBoxEx
    Friend WithEvents btnShowKeyBord As FZ_CustomControl.ImageButton
End Class
