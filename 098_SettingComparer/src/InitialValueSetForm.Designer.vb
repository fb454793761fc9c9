Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InitialValueSetForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.skbValue = New FZ_CustomControl.SoftKeyboard2()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblValue
        '
        Me.lblValue.AutoSize = True
        Me.lblValue.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblValue.Location = New System.Drawing.Point(8, 8)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(38, 15)
        Me.lblValue.TabIndex = 6
        Me.lblValue.Text = "value"
        '
        'skbValue
        '
        Me.skbValue.BackColor = System.Drawing.SystemColors.Control
        Me.skbValue.Caption = " "
        Me.skbValue.DataIdent = ""
        Me.skbValue.DataType = FZ_CustomControl.DATATYPE.DTString
        Me.skbValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.skbValue.ForFileName = False
        Me.skbValue.JapaneseEnabled = True
        Me.skbValue.Location = New System.Drawing.Point(8, 32)
        Me.skbValue.MaxLength = 255
        Me.skbValue.MinLength = 0
        Me.skbValue.MultiLine = False
        Me.skbValue.Name = "skbValue"
        Me.skbValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbValue.ReadOnly = False
        Me.skbValue.RefreshWindow = Nothing
        Me.skbValue.Size = New System.Drawing.Size(352, 20)
        Me.skbValue.StopChangeEvent = True
        Me.skbValue.TabIndex = 0
        Me.skbValue.TabStop = False
        Me.skbValue.TextIdent = ""
        Me.skbValue.TextIdentCaption = ""
        Me.skbValue.TextString = ""
        Me.skbValue.TransparentBackground = True
        Me.skbValue.UnitNo = -1
        Me.skbValue.WordWrap = True
        '
        'btnOk
        '
        Me.btnOk.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnOk.Location = New System.Drawing.Point(192, 64)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnCancel.Location = New System.Drawing.Point(280, 64)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'InitialValueSetForm
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(370, 114)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.skbValue)
        Me.Controls.Add(Me.lblValue)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "InitialValueSetForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ValueSetForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents skbValue As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
