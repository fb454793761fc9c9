Option Strict On
Option Explicit On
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

  'Windows フォーム デザイナーで必要です。
  Private components As System.ComponentModel.IContainer

  'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
  'Windows フォーム デザイナーを使用して変更できます。  
  'コード エディターを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.cmbOutputTarget = New FZ_CustomControl.ComboBoxEx
    Me.lblOutputTarget = New FZ_CustomControl.LabelEx
    Me.btnCancel = New FZ_CustomControl.ImageButton
    Me.btnOK = New FZ_CustomControl.ImageButton
    Me.SuspendLayout()
    '
    'cmbOutputTarget
    '
    Me.cmbOutputTarget.BackColor = System.Drawing.Color.White
    Me.cmbOutputTarget.DataIdent = "ioIdent"
    Me.cmbOutputTarget.DataType = FZ_CustomControl.DATATYPE.INTEGER
    Me.cmbOutputTarget.FlatStyle = System.Windows.Forms.FlatStyle.Popup
    Me.cmbOutputTarget.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
    Me.cmbOutputTarget.Location = New System.Drawing.Point(141, 26)
    Me.cmbOutputTarget.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
    Me.cmbOutputTarget.Name = "cmbOutputTarget"
    Me.cmbOutputTarget.RefreshWindow = Nothing
    Me.cmbOutputTarget.Size = New System.Drawing.Size(241, 21)
    Me.cmbOutputTarget.TabIndex = 3
    Me.cmbOutputTarget.UnitNo = -1
    '
    'lblOutputTarget
    '
    Me.lblOutputTarget.DataIdent = ""
    Me.lblOutputTarget.DataType = FZ_CustomControl.DATATYPE.NO_SETTING
    Me.lblOutputTarget.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
    Me.lblOutputTarget.Location = New System.Drawing.Point(16, 28)
    Me.lblOutputTarget.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
    Me.lblOutputTarget.Name = "lblOutputTarget"
    Me.lblOutputTarget.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.lblOutputTarget.RefreshWindow = Nothing
    Me.lblOutputTarget.Size = New System.Drawing.Size(120, 18)
    Me.lblOutputTarget.StopChangeEvent = True
    Me.lblOutputTarget.TabIndex = 2
    Me.lblOutputTarget.Text = "OutputTarget"
    Me.lblOutputTarget.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.lblOutputTarget.TextIdent = ""
    Me.lblOutputTarget.TransparentBackground = True
    Me.lblOutputTarget.UnitNo = -1
    '
    'btnCancel
    '
    Me.btnCancel.BorderColor = System.Drawing.Color.Empty
    Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Command
    Me.btnCancel.DataIdent = ""
    Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NO_SETTING
    Me.btnCancel.DropDownMenu = Nothing
    Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
    Me.btnCancel.Icon = Nothing
    Me.btnCancel.IconDisabled = Nothing
    Me.btnCancel.ImageDisabled = Nothing
    Me.btnCancel.ImageEnabledOFF = Nothing
    Me.btnCancel.ImageEnabledON = Nothing
    Me.btnCancel.Location = New System.Drawing.Point(336, 64)
    Me.btnCancel.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.RefreshWindow = Nothing
    Me.btnCancel.Size = New System.Drawing.Size(80, 40)
    Me.btnCancel.StopChangeEvent = True
    Me.btnCancel.TabIndex = 9
    Me.btnCancel.Text = "キャンセル"
    Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
    Me.btnCancel.TextIdent = ""
    Me.btnCancel.TransparentBackground = False
    Me.btnCancel.UnitNo = -1
    '
    'btnOK
    '
    Me.btnOK.BorderColor = System.Drawing.Color.Empty
    Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Command
    Me.btnOK.DataIdent = ""
    Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NO_SETTING
    Me.btnOK.DropDownMenu = Nothing
    Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
    Me.btnOK.Icon = Nothing
    Me.btnOK.IconDisabled = Nothing
    Me.btnOK.ImageDisabled = Nothing
    Me.btnOK.ImageEnabledOFF = Nothing
    Me.btnOK.ImageEnabledON = Nothing
    Me.btnOK.Location = New System.Drawing.Point(248, 64)
    Me.btnOK.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.RefreshWindow = Nothing
    Me.btnOK.Size = New System.Drawing.Size(80, 40)
    Me.btnOK.StopChangeEvent = True
    Me.btnOK.TabIndex = 8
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
    Me.ClientSize = New System.Drawing.Size(419, 112)
    Me.Controls.Add(Me.btnCancel)
    Me.Controls.Add(Me.btnOK)
    Me.Controls.Add(Me.cmbOutputTarget)
    Me.Controls.Add(Me.lblOutputTarget)
    Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
    Me.Name = "OutputSelectForm"
    Me.Text = "OutputSelectForm"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents cmbOutputTarget As FZ_CustomControl.ComboBoxEx
  Friend WithEvents lblOutputTarget As FZ_CustomControl.LabelEx
  Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
  Friend WithEvents btnOK As FZ_CustomControl.ImageButton
End Class
