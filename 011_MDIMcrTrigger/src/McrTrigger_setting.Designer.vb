<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class McrTrigger_setting
    Inherits FZ_PanDA.FZ_PanDA_MDIBase_Setting

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは、Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpMacro = New FZ_CustomControl.GroupPanel
        Me.cbMacroType = New System.Windows.Forms.ComboBox
        Me.lblMacroType = New FZ_CustomControl.LabelEx
        Me.grpSystemEvent = New FZ_CustomControl.GroupPanel
        Me.skbSceneChangeFunc = New FZ_CustomControl.SoftKeyboard
        Me.lblSceneChange = New FZ_CustomControl.LabelEx
        Me.skbMeasureInitFunc = New FZ_CustomControl.SoftKeyboard
        Me.lblMeasureInit = New FZ_CustomControl.LabelEx
        Me.grpMacro.SuspendLayout()
        Me.grpSystemEvent.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(262, 229)
        Me.btnCancel.StopChangeEvent = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(181, 229)
        Me.btnOK.StopChangeEvent = False
        '
        'grpMacro
        '
        Me.grpMacro.BackColor = System.Drawing.SystemColors.Control
        Me.grpMacro.Controls.Add(Me.cbMacroType)
        Me.grpMacro.Controls.Add(Me.lblMacroType)
        Me.grpMacro.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMacro.FrameWidth = 2
        Me.grpMacro.Location = New System.Drawing.Point(12, 12)
        Me.grpMacro.Name = "grpMacro"
        Me.grpMacro.Size = New System.Drawing.Size(330, 100)
        Me.grpMacro.TabIndex = 35
        Me.grpMacro.TextIdent = ""
        Me.grpMacro.TitleColor = System.Drawing.Color.Black
        Me.grpMacro.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMacro.TitleText = "Macro"
        Me.grpMacro.TransparentBackground = False
        '
        'cbMacroType
        '
        Me.cbMacroType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMacroType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbMacroType.FormattingEnabled = True
        Me.cbMacroType.Location = New System.Drawing.Point(174, 32)
        Me.cbMacroType.Name = "cbMacroType"
        Me.cbMacroType.Size = New System.Drawing.Size(142, 21)
        Me.cbMacroType.TabIndex = 4
        '
        'lblMacroType
        '
        Me.lblMacroType.BackColor = System.Drawing.SystemColors.Control
        Me.lblMacroType.DataIdent = ""
        Me.lblMacroType.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMacroType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMacroType.Location = New System.Drawing.Point(25, 32)
        Me.lblMacroType.Name = "lblMacroType"
        Me.lblMacroType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMacroType.RefreshWindow = Nothing
        Me.lblMacroType.Size = New System.Drawing.Size(100, 20)
        Me.lblMacroType.StopChangeEvent = True
        Me.lblMacroType.TabIndex = 0
        Me.lblMacroType.Text = "Macro Type"
        Me.lblMacroType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMacroType.TextIdent = ""
        Me.lblMacroType.TransparentBackground = True
        Me.lblMacroType.UnitNo = -1
        '
        'grpSystemEvent
        '
        Me.grpSystemEvent.BackColor = System.Drawing.SystemColors.Control
        Me.grpSystemEvent.Controls.Add(Me.skbSceneChangeFunc)
        Me.grpSystemEvent.Controls.Add(Me.lblSceneChange)
        Me.grpSystemEvent.Controls.Add(Me.skbMeasureInitFunc)
        Me.grpSystemEvent.Controls.Add(Me.lblMeasureInit)
        Me.grpSystemEvent.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSystemEvent.FrameWidth = 2
        Me.grpSystemEvent.Location = New System.Drawing.Point(12, 118)
        Me.grpSystemEvent.Name = "grpSystemEvent"
        Me.grpSystemEvent.Size = New System.Drawing.Size(330, 90)
        Me.grpSystemEvent.TabIndex = 36
        Me.grpSystemEvent.TextIdent = ""
        Me.grpSystemEvent.TitleColor = System.Drawing.Color.Black
        Me.grpSystemEvent.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSystemEvent.TitleText = "System Event"
        Me.grpSystemEvent.TransparentBackground = False
        '
        'skbSceneChangeFunc
        '
        Me.skbSceneChangeFunc.BackColor = System.Drawing.SystemColors.Control
        Me.skbSceneChangeFunc.Caption = " "
        Me.skbSceneChangeFunc.DataIdent = ""
        Me.skbSceneChangeFunc.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.skbSceneChangeFunc.ForFileName = False
        Me.skbSceneChangeFunc.JapaneseEnabled = True
        Me.skbSceneChangeFunc.Location = New System.Drawing.Point(174, 53)
        Me.skbSceneChangeFunc.MaxLength = 255
        Me.skbSceneChangeFunc.MinLength = 0
        Me.skbSceneChangeFunc.MultiLine = False
        Me.skbSceneChangeFunc.Name = "skbSceneChangeFunc"
        Me.skbSceneChangeFunc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbSceneChangeFunc.ReadOnly = False
        Me.skbSceneChangeFunc.RefreshWindow = Nothing
        Me.skbSceneChangeFunc.Size = New System.Drawing.Size(142, 20)
        Me.skbSceneChangeFunc.StopChangeEvent = True
        Me.skbSceneChangeFunc.TabIndex = 10
        Me.skbSceneChangeFunc.Text = "SoftKeyboard3"
        Me.skbSceneChangeFunc.TextIdent = ""
        Me.skbSceneChangeFunc.TextIdentCaption = ""
        Me.skbSceneChangeFunc.TextString = ""
        Me.skbSceneChangeFunc.TransparentBackground = True
        Me.skbSceneChangeFunc.UnitNo = -1
        '
        'lblSceneChange
        '
        Me.lblSceneChange.BackColor = System.Drawing.SystemColors.Control
        Me.lblSceneChange.DataIdent = ""
        Me.lblSceneChange.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblSceneChange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSceneChange.Location = New System.Drawing.Point(25, 53)
        Me.lblSceneChange.Name = "lblSceneChange"
        Me.lblSceneChange.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSceneChange.RefreshWindow = Nothing
        Me.lblSceneChange.Size = New System.Drawing.Size(142, 20)
        Me.lblSceneChange.StopChangeEvent = True
        Me.lblSceneChange.TabIndex = 9
        Me.lblSceneChange.Text = "SceneChange"
        Me.lblSceneChange.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSceneChange.TextIdent = ""
        Me.lblSceneChange.TransparentBackground = True
        Me.lblSceneChange.UnitNo = -1
        '
        'skbMeasureInitFunc
        '
        Me.skbMeasureInitFunc.BackColor = System.Drawing.SystemColors.Control
        Me.skbMeasureInitFunc.Caption = " "
        Me.skbMeasureInitFunc.DataIdent = ""
        Me.skbMeasureInitFunc.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.skbMeasureInitFunc.ForFileName = False
        Me.skbMeasureInitFunc.JapaneseEnabled = True
        Me.skbMeasureInitFunc.Location = New System.Drawing.Point(174, 27)
        Me.skbMeasureInitFunc.MaxLength = 255
        Me.skbMeasureInitFunc.MinLength = 0
        Me.skbMeasureInitFunc.MultiLine = False
        Me.skbMeasureInitFunc.Name = "skbMeasureInitFunc"
        Me.skbMeasureInitFunc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbMeasureInitFunc.ReadOnly = False
        Me.skbMeasureInitFunc.RefreshWindow = Nothing
        Me.skbMeasureInitFunc.Size = New System.Drawing.Size(142, 20)
        Me.skbMeasureInitFunc.StopChangeEvent = True
        Me.skbMeasureInitFunc.TabIndex = 6
        Me.skbMeasureInitFunc.Text = "SoftKeyboard1"
        Me.skbMeasureInitFunc.TextIdent = ""
        Me.skbMeasureInitFunc.TextIdentCaption = ""
        Me.skbMeasureInitFunc.TextString = ""
        Me.skbMeasureInitFunc.TransparentBackground = True
        Me.skbMeasureInitFunc.UnitNo = -1
        '
        'lblMeasureInit
        '
        Me.lblMeasureInit.BackColor = System.Drawing.SystemColors.Control
        Me.lblMeasureInit.DataIdent = ""
        Me.lblMeasureInit.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMeasureInit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasureInit.Location = New System.Drawing.Point(25, 27)
        Me.lblMeasureInit.Name = "lblMeasureInit"
        Me.lblMeasureInit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureInit.RefreshWindow = Nothing
        Me.lblMeasureInit.Size = New System.Drawing.Size(142, 20)
        Me.lblMeasureInit.StopChangeEvent = True
        Me.lblMeasureInit.TabIndex = 1
        Me.lblMeasureInit.Text = "MeasureInit"
        Me.lblMeasureInit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureInit.TextIdent = ""
        Me.lblMeasureInit.TransparentBackground = True
        Me.lblMeasureInit.UnitNo = -1
        '
        'McrTrigger_setting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(349, 268)
        Me.Controls.Add(Me.grpSystemEvent)
        Me.Controls.Add(Me.grpMacro)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "McrTrigger_setting"
        Me.Text = "MDI_McrTrigger_setting"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.grpMacro, 0)
        Me.Controls.SetChildIndex(Me.grpSystemEvent, 0)
        Me.grpMacro.ResumeLayout(False)
        Me.grpSystemEvent.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpMacro As FZ_CustomControl.GroupPanel
    Friend WithEvents cbMacroType As System.Windows.Forms.ComboBox
    Friend WithEvents lblMacroType As FZ_CustomControl.LabelEx
    Friend WithEvents grpSystemEvent As FZ_CustomControl.GroupPanel
    Friend WithEvents skbMeasureInitFunc As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblMeasureInit As FZ_CustomControl.LabelEx
    Friend WithEvents skbSceneChangeFunc As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblSceneChange As FZ_CustomControl.LabelEx
End Class
