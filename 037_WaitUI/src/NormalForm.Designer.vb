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

    'メモ: 以下のプロシージャは Windows フォーム・デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblWaitTimeUnit = New FZ_CustomControl.LabelEx()
        Me.lblWaitTime = New FZ_CustomControl.LabelEx()
        Me.numWaitTime = New FZ_CustomControl.NumericBox()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.SuspendLayout()
        '
        'lblWaitTimeUnit
        '
        Me.lblWaitTimeUnit.DataIdent = ""
        Me.lblWaitTimeUnit.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblWaitTimeUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWaitTimeUnit.Location = New System.Drawing.Point(222, 35)
        Me.lblWaitTimeUnit.Name = "lblWaitTimeUnit"
        Me.lblWaitTimeUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWaitTimeUnit.RefreshWindow = Nothing
        Me.lblWaitTimeUnit.Size = New System.Drawing.Size(20, 15)
        Me.lblWaitTimeUnit.StopChangeEvent = True
        Me.lblWaitTimeUnit.TabIndex = 3
        Me.lblWaitTimeUnit.Text = "ms"
        Me.lblWaitTimeUnit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblWaitTimeUnit.TextIdent = ""
        Me.lblWaitTimeUnit.TransparentBackground = True
        Me.lblWaitTimeUnit.UnitNo = -1
        '
        'lblWaitTime
        '
        Me.lblWaitTime.DataIdent = ""
        Me.lblWaitTime.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblWaitTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWaitTime.Location = New System.Drawing.Point(24, 34)
        Me.lblWaitTime.Name = "lblWaitTime"
        Me.lblWaitTime.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWaitTime.RefreshWindow = Nothing
        Me.lblWaitTime.Size = New System.Drawing.Size(205, 16)
        Me.lblWaitTime.StopChangeEvent = True
        Me.lblWaitTime.TabIndex = 1
        Me.lblWaitTime.Text = "設定時間 :"
        Me.lblWaitTime.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWaitTime.TextIdent = ""
        Me.lblWaitTime.TransparentBackground = True
        Me.lblWaitTime.UnitNo = -1
        '
        'numWaitTime
        '
        Me.numWaitTime.BackColor = System.Drawing.SystemColors.Window
        Me.numWaitTime.DataIdent = "waitingTime"
        Me.numWaitTime.DataType = FZ_CustomControl.DATATYPE.V
        Me.numWaitTime.DecimalDigits = 0
        Me.numWaitTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numWaitTime.ForeColor = System.Drawing.Color.Black
        Me.numWaitTime.Location = New System.Drawing.Point(116, 30)
        Me.numWaitTime.MaxValue = 9999.9R
        Me.numWaitTime.Measurement = 0R
        Me.numWaitTime.MinValue = 0R
        Me.numWaitTime.Name = "numWaitTime"
        Me.numWaitTime.RefreshWindow = Nothing
        Me.numWaitTime.Size = New System.Drawing.Size(82, 20)
        Me.numWaitTime.StopChangeEvent = True
        Me.numWaitTime.TabIndex = 2
        Me.numWaitTime.TextIdent = ""
        Me.numWaitTime.TransparentBackground = False
        Me.numWaitTime.UnitNo = -1
        Me.numWaitTime.Value = 0R
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(162, 70)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.TextIdent = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(248, 70)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextIdent = "Cancel"
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(341, 124)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.numWaitTime)
        Me.Controls.Add(Me.lblWaitTimeUnit)
        Me.Controls.Add(Me.lblWaitTime)
        Me.Name = "NormalForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblWaitTimeUnit As FZ_CustomControl.LabelEx
    Friend WithEvents lblWaitTime As FZ_CustomControl.LabelEx
    Friend WithEvents numWaitTime As FZ_CustomControl.NumericBox
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
End Class
