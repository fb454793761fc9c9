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
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.lblSceneNo = New FZ_CustomControl.LabelEx()
        Me.valSceneNo = New FZ_CustomControl.ValueSetControl()
        Me.btnRestore = New FZ_CustomControl.ImageButton()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(267, 56)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(181, 56)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'lblSceneNo
        '
        Me.lblSceneNo.DataIdent = ""
        Me.lblSceneNo.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblSceneNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSceneNo.Location = New System.Drawing.Point(18, 18)
        Me.lblSceneNo.Name = "lblSceneNo"
        Me.lblSceneNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSceneNo.RefreshWindow = Nothing
        Me.lblSceneNo.Size = New System.Drawing.Size(162, 16)
        Me.lblSceneNo.StopChangeEvent = True
        Me.lblSceneNo.TabIndex = 0
        Me.lblSceneNo.Text = "シーン番号 :"
        Me.lblSceneNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSceneNo.TextIdent = "lblSceneNo"
        Me.lblSceneNo.TransparentBackground = True
        Me.lblSceneNo.UnitNo = -1
        '
        'valSceneNo
        '
        Me.valSceneNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.AND_ARRAY
        Me.valSceneNo.DataIdent = "sceneNo"
        Me.valSceneNo.DataType = FZ_CustomControl.DATATYPE.LONG
        Me.valSceneNo.DecimalDigits = 0
        Me.valSceneNo.Interval = 100
        Me.valSceneNo.Location = New System.Drawing.Point(181, 12)
        Me.valSceneNo.MaxValue = 127.0R
        Me.valSceneNo.MinValue = 0.0R
        Me.valSceneNo.Name = "valSceneNo"
        Me.valSceneNo.PushChange = 1.0R
        Me.valSceneNo.PushMargin = 500
        Me.valSceneNo.RefreshWindow = Nothing
        Me.valSceneNo.Size = New System.Drawing.Size(166, 25)
        Me.valSceneNo.StopChangeEvent = True
        Me.valSceneNo.TabIndex = 1
        Me.valSceneNo.Text = "ValueSetControl1"
        Me.valSceneNo.TextIdent = ""
        Me.valSceneNo.TransparentBackground = True
        Me.valSceneNo.UnitNo = -1
        Me.valSceneNo.Value = 0.0R
        '
        'btnRestore
        '
        Me.btnRestore.BorderColor = System.Drawing.Color.Empty
        Me.btnRestore.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnRestore.DataIdent = "restore"
        Me.btnRestore.DataType = FZ_CustomControl.DATATYPE.LONG
        Me.btnRestore.DropDownMenu = Nothing
        Me.btnRestore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnRestore.Icon = Nothing
        Me.btnRestore.IconDisabled = Nothing
        Me.btnRestore.ImageDisabled = Nothing
        Me.btnRestore.ImageEnabledOFF = Nothing
        Me.btnRestore.ImageEnabledON = Nothing
        Me.btnRestore.Location = New System.Drawing.Point(18, 56)
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.RefreshWindow = Nothing
        Me.btnRestore.Size = New System.Drawing.Size(80, 40)
        Me.btnRestore.StopChangeEvent = True
        Me.btnRestore.TabIndex = 2
        Me.btnRestore.Text = "反映"
        Me.btnRestore.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRestore.TextIdent = ""
        Me.btnRestore.TransparentBackground = False
        Me.btnRestore.UnitNo = -1
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(365, 115)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRestore)
        Me.Controls.Add(Me.lblSceneNo)
        Me.Controls.Add(Me.valSceneNo)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "NormalForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents lblSceneNo As FZ_CustomControl.LabelEx
    Friend WithEvents valSceneNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents btnRestore As FZ_CustomControl.ImageButton
End Class
