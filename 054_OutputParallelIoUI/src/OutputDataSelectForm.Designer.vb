<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputDataSelectForm
    Inherits ProcItemForm.ProcItemForm

#Region "'Windows フォーム デザイナで必要です。"
    Private components As System.ComponentModel.IContainer
#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Windows フォーム デザイナで生成されたコードです。"
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents lblDataType As FZ_CustomControl.LabelEx
    Friend WithEvents cmbDataType As FZ_CustomControl.ComboBoxEx
#End Region

#Region "Windows フォーム デザイナで生成されたコードです。"
    ''' <summary>
    ''' Windows フォーム デザイナで必要なメソッドです。
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.lblDataType = New FZ_CustomControl.LabelEx
        Me.cmbDataType = New FZ_CustomControl.ComboBoxEx
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.SWITCH
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(44, 75)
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(130, 75)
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
        Me.lblDataType.DataType = FZ_CustomControl.DATATYPE.NONE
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
        'cmbDataType
        '
        Me.cmbDataType.BackColor = System.Drawing.Color.White
        Me.cmbDataType.DataIdent = ""
        Me.cmbDataType.DataType = FZ_CustomControl.DATATYPE.SWITCH
        Me.cmbDataType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbDataType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbDataType.Location = New System.Drawing.Point(10, 33)
        Me.cmbDataType.Name = "cmbDataType"
        Me.cmbDataType.RefreshWindow = Nothing
        Me.cmbDataType.Size = New System.Drawing.Size(200, 21)
        Me.cmbDataType.TabIndex = 1
        Me.cmbDataType.UnitNo = -1
        '
        'OutputDataSelectForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(221, 127)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmbDataType)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblDataType)
        Me.MinimizeBox = False
        Me.Name = "OutputDataSelectForm"
        Me.Text = "TsetForm"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
