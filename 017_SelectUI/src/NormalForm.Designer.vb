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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.lblExpression = New FZ_CustomControl.LabelEx()
        Me.CalcBox = New FZ_CustomControl.CalculationBox()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.Static
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(208, 71)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.Static
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(122, 71)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'lblExpression
        '
        Me.lblExpression.DataIdent = ""
        Me.lblExpression.DataType = FZ_CustomControl.DATATYPE.Static
        Me.lblExpression.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblExpression.Location = New System.Drawing.Point(18, 18)
        Me.lblExpression.Name = "lblExpression"
        Me.lblExpression.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblExpression.RefreshWindow = Nothing
        Me.lblExpression.Size = New System.Drawing.Size(162, 16)
        Me.lblExpression.StopChangeEvent = True
        Me.lblExpression.TabIndex = 0
        Me.lblExpression.Text = "式 :"
        Me.lblExpression.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblExpression.TextIdent = "lblExpression"
        Me.lblExpression.TransparentBackground = True
        Me.lblExpression.UnitNo = -1
        '
        'CalcBox
        '
        Me.CalcBox.CalculateStr = ""
        Me.CalcBox.DataIdent = "expression"
        Me.CalcBox.DataType = FZ_CustomControl.DATATYPE.File
        Me.CalcBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.CalcBox.Location = New System.Drawing.Point(18, 35)
        Me.CalcBox.MaxLength = 256
        Me.CalcBox.Name = "CalcBox"
        Me.CalcBox.RefreshWindow = Nothing
        Me.CalcBox.Size = New System.Drawing.Size(270, 20)
        Me.CalcBox.StopChangeEvent = True
        Me.CalcBox.TabIndex = 1
        Me.CalcBox.TextIdent = ""
        Me.CalcBox.TransparentBackground = True
        Me.CalcBox.UnitNo = -1
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(306, 130)
        Me.ControlBox = False
        Me.Controls.Add(Me.CalcBox)
        Me.Controls.Add(Me.lblExpression)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "NormalForm"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents lblExpression As FZ_CustomControl.LabelEx
    Friend WithEvents CalcBox As FZ_CustomControl.CalculationBox

End Class
