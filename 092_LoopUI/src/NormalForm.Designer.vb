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
        Me.lblLoopCount = New FZ_CustomControl.LabelEx()
        Me.CalcBoxA0 = New FZ_CustomControl.CalculationBox()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.ISN_STANDARD
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.USERVARIABLE
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(272, 72)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = False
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.ISN_STANDARD
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.USERVARIABLE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(184, 72)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = False
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'lblLoopCount
        '
        Me.lblLoopCount.DataIdent = ""
        Me.lblLoopCount.DataType = FZ_CustomControl.DATATYPE.USERVARIABLE
        Me.lblLoopCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLoopCount.Location = New System.Drawing.Point(18, 18)
        Me.lblLoopCount.Name = "lblLoopCount"
        Me.lblLoopCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLoopCount.RefreshWindow = Nothing
        Me.lblLoopCount.Size = New System.Drawing.Size(162, 16)
        Me.lblLoopCount.StopChangeEvent = False
        Me.lblLoopCount.TabIndex = 0
        Me.lblLoopCount.Text = "ループ回数 :"
        Me.lblLoopCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLoopCount.TextIdent = "lblLoopCount"
        Me.lblLoopCount.TransparentBackground = True
        Me.lblLoopCount.UnitNo = -1
        '
        'CalcBoxA0
        '
        Me.CalcBoxA0.CalculateStr = ""
        Me.CalcBoxA0.DataIdent = "expression_loopCount"
        Me.CalcBoxA0.DataType = FZ_CustomControl.DATATYPE.INPUTELEMENT
        Me.CalcBoxA0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CalcBoxA0.Location = New System.Drawing.Point(48, 40)
        Me.CalcBoxA0.MaxLength = 256
        Me.CalcBoxA0.Name = "CalcBoxA0"
        Me.CalcBoxA0.RefreshWindow = Nothing
        Me.CalcBoxA0.Size = New System.Drawing.Size(270, 20)
        Me.CalcBoxA0.StopChangeEvent = False
        Me.CalcBoxA0.TabIndex = 4
        Me.CalcBoxA0.TextIdent = ""
        Me.CalcBoxA0.TransparentBackground = True
        Me.CalcBoxA0.UnitNo = -1
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(365, 125)
        Me.ControlBox = False
        Me.Controls.Add(Me.CalcBoxA0)
        Me.Controls.Add(Me.lblLoopCount)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "NormalForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents lblLoopCount As FZ_CustomControl.LabelEx
    Friend WithEvents CalcBoxA0 As FZ_CustomControl.CalculationBox
End Class
