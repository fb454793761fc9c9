<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        btnCancel = New FZ_CustomControl.ImageButton()
        btnOK = New FZ_CustomControl.ImageButton()
        grpCondition = New FZ_CustomControl.GroupPanel()
        lblValue = New FZ_CustomControl.LabelEx()
        valValue = New FZ_CustomControl.ValueSetControl()
        chkSpecifyValue = New FZ_CustomControl.CheckBoxEx()
        grpCondition.SuspendLayout()
        SuspendLayout()
        ' 
        ' btnCancel
        ' 
        btnCancel.BorderColor = Color.Empty
        btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle._2
        btnCancel.DataIdent = ""
        btnCancel.DataType = FZ_CustomControl.DATATYPE.VirtualBit
        btnCancel.DropDownMenu = Nothing
        btnCancel.Font = New Font("ＭＳ ゴシック", 10F)
        btnCancel.Icon = Nothing
        btnCancel.IconDisabled = Nothing
        btnCancel.ImageDisabled = Nothing
        btnCancel.ImageEnabledOFF = Nothing
        btnCancel.ImageEnabledON = Nothing
        btnCancel.Location = New Point(315, 111)
        btnCancel.Name = "btnCancel"
        btnCancel.RefreshWindow = Nothing
        btnCancel.Size = New Size(80, 40)
        btnCancel.StopChangeEvent = True
        btnCancel.TabIndex = 2
        btnCancel.Text = "キャンセル"
        btnCancel.TextAlign = ContentAlignment.TopCenter
        btnCancel.TextIdent = ""
        btnCancel.TransparentBackground = False
        btnCancel.UnitNo = -1
        ' 
        ' btnOK
        ' 
        btnOK.BorderColor = Color.Empty
        btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle._2
        btnOK.DataIdent = ""
        btnOK.DataType = FZ_CustomControl.DATATYPE.VirtualBit
        btnOK.DropDownMenu = Nothing
        btnOK.Font = New Font("ＭＳ ゴシック", 10F)
        btnOK.Icon = Nothing
        btnOK.IconDisabled = Nothing
        btnOK.ImageDisabled = Nothing
        btnOK.ImageEnabledOFF = Nothing
        btnOK.ImageEnabledON = Nothing
        btnOK.Location = New Point(229, 111)
        btnOK.Name = "btnOK"
        btnOK.RefreshWindow = Nothing
        btnOK.Size = New Size(80, 40)
        btnOK.StopChangeEvent = True
        btnOK.TabIndex = 1
        btnOK.Text = "OK"
        btnOK.TextAlign = ContentAlignment.TopCenter
        btnOK.TextIdent = ""
        btnOK.TransparentBackground = False
        btnOK.UnitNo = -1
        ' 
        ' grpCondition
        ' 
        grpCondition.Controls.Add(lblValue)
        grpCondition.Controls.Add(valValue)
        grpCondition.FrameColor = Color.RoyalBlue
        grpCondition.FrameWidth = 2
        grpCondition.Location = New Point(18, 26)
        grpCondition.Name = "grpCondition"
        grpCondition.Size = New Size(377, 66)
        grpCondition.TabIndex = 3
        grpCondition.TextIdent = ""
        grpCondition.TitleColor = Color.Black
        grpCondition.TitleFont = New Font("ＭＳ ゴシック", 10F)
        grpCondition.TitleText = ""
        grpCondition.TransparentBackground = False
        ' 
        ' lblValue
        ' 
        lblValue.DataIdent = ""
        lblValue.DataType = FZ_CustomControl.DATATYPE.VirtualBit
        lblValue.Font = New Font("ＭＳ ゴシック", 10F)
        lblValue.Location = New Point(29, 22)
        lblValue.Name = "lblValue"
        lblValue.PasswordChar = ChrW(0)
        lblValue.RefreshWindow = Nothing
        lblValue.Size = New Size(162, 16)
        lblValue.StopChangeEvent = True
        lblValue.TabIndex = 0
        lblValue.Text = "値:"
        lblValue.TextAlign = ContentAlignment.TopLeft
        lblValue.TextIdent = "lblValue"
        lblValue.TransparentBackground = True
        lblValue.UnitNo = -1
        ' 
        ' valValue
        ' 
        valValue.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        valValue.DataIdent = "value"
        valValue.DataType = FZ_CustomControl.DATATYPE.VirtualWord
        valValue.DecimalDigits = 0
        valValue.Interval = 100
        valValue.Location = New Point(195, 16)
        valValue.MaxValue = 2147483647.0R
        valValue.MinValue = -2147483648.0R
        valValue.Name = "valValue"
        valValue.PushChange = 1.0R
        valValue.PushMargin = 500
        valValue.RefreshWindow = Nothing
        valValue.Size = New Size(166, 25)
        valValue.StopChangeEvent = True
        valValue.TabIndex = 2
        valValue.Text = "ValueSetControl1"
        valValue.TextIdent = ""
        valValue.TransparentBackground = True
        valValue.UnitNo = -1
        valValue.Value = 0.0R
        ' 
        ' chkSpecifyValue
        ' 
        chkSpecifyValue.Checked = True
        chkSpecifyValue.CheckState = CheckState.Checked
        chkSpecifyValue.DataIdent = "specifyValue"
        chkSpecifyValue.DataType = FZ_CustomControl.DATATYPE.VirtualWord
        chkSpecifyValue.Font = New Font("ＭＳ ゴシック", 10F)
        chkSpecifyValue.Location = New Point(24, 16)
        chkSpecifyValue.Name = "chkSpecifyValue"
        chkSpecifyValue.RefreshWindow = Nothing
        chkSpecifyValue.Size = New Size(200, 22)
        chkSpecifyValue.TabIndex = 0
        chkSpecifyValue.Text = "値を指定"
        chkSpecifyValue.TextIdent = "chkSpecifyValue"
        chkSpecifyValue.UnitNo = -1
        chkSpecifyValue.ValueOff = 0
        chkSpecifyValue.ValueOn = 1
        ' 
        ' NormalForm
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        ClientSize = New Size(413, 170)
        ControlBox = False
        Controls.Add(chkSpecifyValue)
        Controls.Add(btnCancel)
        Controls.Add(btnOK)
        Controls.Add(grpCondition)
        Name = "NormalForm"
        grpCondition.ResumeLayout(False)
        ResumeLayout(False)
    End Sub
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents grpCondition As FZ_CustomControl.GroupPanel
    Friend WithEvents chkSpecifyValue As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblValue As FZ_CustomControl.LabelEx
    Friend WithEvents valValue As FZ_CustomControl.ValueSetControl

End Class
