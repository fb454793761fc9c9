<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BitDataItem
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BitDataItem))
        Me.skbComment = New FZ_CustomControl.SoftKeyboard2()
        Me.limitValue = New FZ_CustomControl.LimitBox()
        Me.skbDataValue = New FZ_CustomControl.SoftKeyboard2()
        Me.btnSelectVariableName = New FZ_CustomControl.ImageButton()
        Me.lblBitPos = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'skbComment
        '
        Me.skbComment.Caption = " "
        Me.skbComment.DataIdent = ""
        Me.skbComment.DataType = FZ_CustomControl.DATATYPE.SHORT_ASCII
        Me.skbComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbComment.ForFileName = False
        Me.skbComment.JapaneseEnabled = True
        Me.skbComment.Location = New System.Drawing.Point(677, 3)
        Me.skbComment.MaxLength = 1023
        Me.skbComment.MinLength = 0
        Me.skbComment.MultiLine = False
        Me.skbComment.Name = "skbComment"
        Me.skbComment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbComment.ReadOnly = False
        Me.skbComment.RefreshWindow = Nothing
        Me.skbComment.Size = New System.Drawing.Size(310, 20)
        Me.skbComment.StopChangeEvent = True
        Me.skbComment.TabIndex = 12
        Me.skbComment.TabStop = False
        Me.skbComment.Text = "SoftKeyboard23"
        Me.skbComment.TextIdent = ""
        Me.skbComment.TextIdentCaption = ""
        Me.skbComment.TextString = ""
        Me.skbComment.TransparentBackground = True
        Me.skbComment.UnitNo = -1
        Me.skbComment.WordWrap = True
        '
        'limitValue
        '
        Me.limitValue.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limitValue.DataIdent = ""
        Me.limitValue.DataIdentLow = ""
        Me.limitValue.DataIdentUpp = ""
        Me.limitValue.DataType = FZ_CustomControl.DATATYPE.SHORT_ASCII
        Me.limitValue.DecimalDigits = 4
        Me.limitValue.Location = New System.Drawing.Point(389, 3)
        Me.limitValue.LowValue = -9999999.999R
        Me.limitValue.MaxValue = 999999999.9999R
        Me.limitValue.MinValue = -999999999.9999R
        Me.limitValue.Name = "limitValue"
        Me.limitValue.RefreshWindow = Nothing
        Me.limitValue.Size = New System.Drawing.Size(282, 20)
        Me.limitValue.StopChangeEvent = True
        Me.limitValue.TabIndex = 11
        Me.limitValue.Text = "LimitBox1"
        Me.limitValue.TextIdent = ""
        Me.limitValue.TransparentBackground = True
        Me.limitValue.UnitNo = -1
        Me.limitValue.UppValue = 999999999.9999R
        Me.limitValue.ZeroPaddingIgnored = False
        '
        'skbDataValue
        '
        Me.skbDataValue.Caption = " "
        Me.skbDataValue.DataIdent = ""
        Me.skbDataValue.DataType = FZ_CustomControl.DATATYPE.SHORT_ASCII
        Me.skbDataValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbDataValue.ForFileName = False
        Me.skbDataValue.JapaneseEnabled = True
        Me.skbDataValue.Location = New System.Drawing.Point(33, 3)
        Me.skbDataValue.MaxLength = 256
        Me.skbDataValue.MinLength = 0
        Me.skbDataValue.MultiLine = False
        Me.skbDataValue.Name = "skbDataValue"
        Me.skbDataValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbDataValue.ReadOnly = False
        Me.skbDataValue.RefreshWindow = Nothing
        Me.skbDataValue.Size = New System.Drawing.Size(330, 20)
        Me.skbDataValue.StopChangeEvent = True
        Me.skbDataValue.TabIndex = 10
        Me.skbDataValue.TabStop = False
        Me.skbDataValue.Text = "SoftKeyboard21"
        Me.skbDataValue.TextIdent = ""
        Me.skbDataValue.TextIdentCaption = ""
        Me.skbDataValue.TextString = ""
        Me.skbDataValue.TransparentBackground = True
        Me.skbDataValue.UnitNo = -1
        Me.skbDataValue.WordWrap = True
        '
        'btnSelectVariableName
        '
        Me.btnSelectVariableName.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectVariableName.ButtonStyle = FZ_CustomControl.ButtonStyle.Momentary
        Me.btnSelectVariableName.DataIdent = ""
        Me.btnSelectVariableName.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnSelectVariableName.DropDownMenu = Nothing
        Me.btnSelectVariableName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSelectVariableName.Icon = Nothing
        Me.btnSelectVariableName.IconDisabled = Nothing
        Me.btnSelectVariableName.ImageDisabled = CType(resources.GetObject("btnSelectVariableName.ImageDisabled"), System.Drawing.Image)
        Me.btnSelectVariableName.ImageEnabledOFF = CType(resources.GetObject("btnSelectVariableName.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSelectVariableName.ImageEnabledON = CType(resources.GetObject("btnSelectVariableName.ImageEnabledON"), System.Drawing.Image)
        Me.btnSelectVariableName.Location = New System.Drawing.Point(363, 3)
        Me.btnSelectVariableName.Name = "btnSelectVariableName"
        Me.btnSelectVariableName.RefreshWindow = Nothing
        Me.btnSelectVariableName.Size = New System.Drawing.Size(20, 20)
        Me.btnSelectVariableName.StopChangeEvent = True
        Me.btnSelectVariableName.TabIndex = 13
        Me.btnSelectVariableName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectVariableName.TextIdent = ""
        Me.btnSelectVariableName.TransparentBackground = False
        Me.btnSelectVariableName.UnitNo = -1
        '
        'lblBitPos
        '
        Me.lblBitPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBitPos.Location = New System.Drawing.Point(3, 6)
        Me.lblBitPos.Name = "lblBitPos"
        Me.lblBitPos.Size = New System.Drawing.Size(24, 20)
        Me.lblBitPos.TabIndex = 0
        Me.lblBitPos.Text = "15"
        '
        'BitDataItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.lblBitPos)
        Me.Controls.Add(Me.skbComment)
        Me.Controls.Add(Me.limitValue)
        Me.Controls.Add(Me.skbDataValue)
        Me.Controls.Add(Me.btnSelectVariableName)
        Me.Name = "BitDataItem"
        Me.Size = New System.Drawing.Size(995, 27)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents skbComment As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents limitValue As FZ_CustomControl.LimitBox
    Friend WithEvents skbDataValue As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents btnSelectVariableName As FZ_CustomControl.ImageButton
    Friend WithEvents lblBitPos As System.Windows.Forms.Label

End Class
