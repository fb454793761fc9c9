Namespace Control
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class VariableSet
        Inherits System.Windows.Forms.UserControl

        'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

        'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
        'Windows フォーム デザイナを使用して変更できます。  
        'コード エディタを使って変更しないでください。
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.btnVariableSet = New FZ_CustomControl.ImageButton()
            Me.txtVariable = New System.Windows.Forms.Label()
            Me.SuspendLayout()
            '
            'btnVariableSet
            '
            Me.btnVariableSet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnVariableSet.BorderColor = System.Drawing.Color.Empty
            Me.btnVariableSet.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
            Me.btnVariableSet.DataIdent = ""
            Me.btnVariableSet.DataType = FZ_CustomControl.DATATYPE.TYPE_NO_DATA
            Me.btnVariableSet.DropDownMenu = Nothing
            Me.btnVariableSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.btnVariableSet.Icon = Nothing
            Me.btnVariableSet.IconDisabled = Nothing
            Me.btnVariableSet.ImageDisabled = Nothing
            Me.btnVariableSet.ImageEnabledOFF = Nothing
            Me.btnVariableSet.ImageEnabledON = Nothing
            Me.btnVariableSet.Location = New System.Drawing.Point(100, 0)
            Me.btnVariableSet.Name = "btnVariableSet"
            Me.btnVariableSet.RefreshWindow = Nothing
            Me.btnVariableSet.Size = New System.Drawing.Size(20, 20)
            Me.btnVariableSet.StopChangeEvent = True
            Me.btnVariableSet.TabIndex = 1
            Me.btnVariableSet.Text = "..."
            Me.btnVariableSet.TextAlign = System.Drawing.ContentAlignment.TopCenter
            Me.btnVariableSet.TextIdent = ""
            Me.btnVariableSet.TransparentBackground = True
            Me.btnVariableSet.UnitNo = -1
            '
            'txtVariable
            '
            Me.txtVariable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.txtVariable.BackColor = System.Drawing.Color.White
            Me.txtVariable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.txtVariable.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.txtVariable.Location = New System.Drawing.Point(0, 0)
            Me.txtVariable.Name = "txtVariable"
            Me.txtVariable.Size = New System.Drawing.Size(100, 19)
            Me.txtVariable.TabIndex = 2
            Me.txtVariable.UseMnemonic = False
            '
            'VariableSet
            '
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
            Me.Controls.Add(Me.txtVariable)
            Me.Controls.Add(Me.btnVariableSet)
            Me.Name = "VariableSet"
            Me.Size = New System.Drawing.Size(120, 20)
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents btnVariableSet As FZ_CustomControl.ImageButton
        Friend WithEvents txtVariable As System.Windows.Forms.Label

    End Class
End Namespace
