<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputDataEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutputDataEditForm))
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.lblDataValue = New FZ_CustomControl.LabelEx
        Me.lblTitle = New FZ_CustomControl.LabelEx
        Me.skbDataValue = New FZ_CustomControl.SoftKeyboard2
        Me.skbTitle = New FZ_CustomControl.SoftKeyboard2
        Me.btnSelectVariableName = New FZ_CustomControl.ImageButton
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.ANY_TYPE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(493, 80)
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.ANY_TYPE
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(579, 80)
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
        'lblDataValue
        '
        Me.lblDataValue.DataIdent = ""
        Me.lblDataValue.DataType = FZ_CustomControl.DATATYPE.ANY_TYPE
        Me.lblDataValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataValue.Location = New System.Drawing.Point(10, 10)
        Me.lblDataValue.Name = "lblDataValue"
        Me.lblDataValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataValue.RefreshWindow = Nothing
        Me.lblDataValue.Size = New System.Drawing.Size(187, 23)
        Me.lblDataValue.StopChangeEvent = True
        Me.lblDataValue.TabIndex = 2
        Me.lblDataValue.Text = "DataValue"
        Me.lblDataValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataValue.TextIdent = ""
        Me.lblDataValue.TransparentBackground = True
        Me.lblDataValue.UnitNo = -1
        '
        'lblTitle
        '
        Me.lblTitle.DataIdent = ""
        Me.lblTitle.DataType = FZ_CustomControl.DATATYPE.ANY_TYPE
        Me.lblTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTitle.Location = New System.Drawing.Point(396, 10)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitle.RefreshWindow = Nothing
        Me.lblTitle.Size = New System.Drawing.Size(264, 23)
        Me.lblTitle.StopChangeEvent = True
        Me.lblTitle.TabIndex = 4
        Me.lblTitle.Text = IDENT_TITLE
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitle.TextIdent = ""
        Me.lblTitle.TransparentBackground = True
        Me.lblTitle.UnitNo = -1
        '
        'skbDataValue
        '
        Me.skbDataValue.Caption = " "
        Me.skbDataValue.DataIdent = ""
        Me.skbDataValue.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.skbDataValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbDataValue.ForFileName = False
        Me.skbDataValue.JapaneseEnabled = True
        Me.skbDataValue.Location = New System.Drawing.Point(10, 33)
        Me.skbDataValue.MaxLength = 4095
        Me.skbDataValue.MinLength = 0
        Me.skbDataValue.MultiLine = False
        Me.skbDataValue.Name = "skbDataValue"
        Me.skbDataValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbDataValue.ReadOnly = False
        Me.skbDataValue.RefreshWindow = Nothing
        Me.skbDataValue.Size = New System.Drawing.Size(360, 20)
        Me.skbDataValue.StopChangeEvent = True
        Me.skbDataValue.TabIndex = 3
        Me.skbDataValue.TabStop = False
        Me.skbDataValue.Text = "SoftKeyboard21"
        Me.skbDataValue.TextIdent = ""
        Me.skbDataValue.TextIdentCaption = ""
        Me.skbDataValue.TextString = ""
        Me.skbDataValue.TransparentBackground = True
        Me.skbDataValue.UnitNo = -1
        Me.skbDataValue.WordWrap = True
        '
        'skbTitle
        '
        Me.skbTitle.Caption = " "
        Me.skbTitle.DataIdent = ""
        Me.skbTitle.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.skbTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbTitle.ForFileName = False
        Me.skbTitle.JapaneseEnabled = True
        Me.skbTitle.Location = New System.Drawing.Point(396, 33)
        Me.skbTitle.MaxLength = 1023
        Me.skbTitle.MinLength = 0
        Me.skbTitle.MultiLine = False
        Me.skbTitle.Name = "skbTitle"
        Me.skbTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbTitle.ReadOnly = False
        Me.skbTitle.RefreshWindow = Nothing
        Me.skbTitle.Size = New System.Drawing.Size(264, 20)
        Me.skbTitle.StopChangeEvent = True
        Me.skbTitle.TabIndex = 5
        Me.skbTitle.TabStop = False
        Me.skbTitle.Text = "SoftKeyboard23"
        Me.skbTitle.TextIdent = ""
        Me.skbTitle.TextIdentCaption = ""
        Me.skbTitle.TextString = ""
        Me.skbTitle.TransparentBackground = True
        Me.skbTitle.UnitNo = -1
        Me.skbTitle.WordWrap = True
        '
        'btnSelectVariableName
        '
        Me.btnSelectVariableName.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectVariableName.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnSelectVariableName.DataIdent = ""
        Me.btnSelectVariableName.DataType = FZ_CustomControl.DATATYPE.ANY_TYPE
        Me.btnSelectVariableName.DropDownMenu = Nothing
        Me.btnSelectVariableName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSelectVariableName.Icon = Nothing
        Me.btnSelectVariableName.IconDisabled = Nothing
        Me.btnSelectVariableName.ImageDisabled = CType(resources.GetObject("btnSelectVariableName.ImageDisabled"), System.Drawing.Image)
        Me.btnSelectVariableName.ImageEnabledOFF = CType(resources.GetObject("btnSelectVariableName.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSelectVariableName.ImageEnabledON = CType(resources.GetObject("btnSelectVariableName.ImageEnabledON"), System.Drawing.Image)
        Me.btnSelectVariableName.Location = New System.Drawing.Point(370, 33)
        Me.btnSelectVariableName.Name = "btnSelectVariableName"
        Me.btnSelectVariableName.RefreshWindow = Nothing
        Me.btnSelectVariableName.Size = New System.Drawing.Size(20, 20)
        Me.btnSelectVariableName.StopChangeEvent = True
        Me.btnSelectVariableName.TabIndex = 9
        Me.btnSelectVariableName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectVariableName.TextIdent = ""
        Me.btnSelectVariableName.TransparentBackground = False
        Me.btnSelectVariableName.UnitNo = -1
        '
        'OutputDataEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(671, 128)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSelectVariableName)
        Me.Controls.Add(Me.skbDataValue)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblDataValue)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.skbTitle)
        Me.MinimizeBox = False
        Me.Name = "OutputDataEditForm"
        Me.Text = "TsetForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents lblDataValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitle As FZ_CustomControl.LabelEx
    Friend WithEvents skbDataValue As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbTitle As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents btnSelectVariableName As FZ_CustomControl.ImageButton
End Class
