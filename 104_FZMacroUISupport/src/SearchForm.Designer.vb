<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchForm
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
        Me.btnSearchUp = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblSearch = New System.Windows.Forms.Label
        Me.chkOptionSetting = New System.Windows.Forms.CheckBox
        Me.btnSearchDown = New System.Windows.Forms.Button
        Me.chkUpDown = New System.Windows.Forms.CheckBox
        Me.lblReplacement = New System.Windows.Forms.Label
        Me.btnReplacement = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnReplacementAll = New System.Windows.Forms.Button
        Me.btnShowKeyBord = New FZ_CustomControl.ImageButton
        Me.txtSearchString = New System.Windows.Forms.TextBox
        Me.txtReplacement = New System.Windows.Forms.TextBox
        Me.btnShowKeyBord2 = New FZ_CustomControl.ImageButton
        Me.lblErrMsg = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnSearchUp
        '
        Me.btnSearchUp.Enabled = False
        Me.btnSearchUp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnSearchUp.Location = New System.Drawing.Point(415, 10)
        Me.btnSearchUp.Name = "btnSearchUp"
        Me.btnSearchUp.Size = New System.Drawing.Size(120, 30)
        Me.btnSearchUp.TabIndex = 7
        Me.btnSearchUp.Text = "上検索"
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Location = New System.Drawing.Point(415, 85)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(120, 30)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "閉じる"
        '
        'lblSearch
        '
        Me.lblSearch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSearch.Location = New System.Drawing.Point(13, 20)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(141, 20)
        Me.lblSearch.TabIndex = 4
        Me.lblSearch.Text = "検索する文字列 :"
        Me.lblSearch.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'chkOptionSetting
        '
        Me.chkOptionSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkOptionSetting.Location = New System.Drawing.Point(13, 100)
        Me.chkOptionSetting.Name = "chkOptionSetting"
        Me.chkOptionSetting.Size = New System.Drawing.Size(194, 18)
        Me.chkOptionSetting.TabIndex = 3
        Me.chkOptionSetting.Text = "大文字と小文字を区別する"
        '
        'btnSearchDown
        '
        Me.btnSearchDown.Enabled = False
        Me.btnSearchDown.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnSearchDown.Location = New System.Drawing.Point(415, 45)
        Me.btnSearchDown.Name = "btnSearchDown"
        Me.btnSearchDown.Size = New System.Drawing.Size(120, 30)
        Me.btnSearchDown.TabIndex = 8
        Me.btnSearchDown.Text = "下検索"
        '
        'chkUpDown
        '
        Me.chkUpDown.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkUpDown.Location = New System.Drawing.Point(13, 66)
        Me.chkUpDown.Name = "chkUpDown"
        Me.chkUpDown.Size = New System.Drawing.Size(194, 22)
        Me.chkUpDown.TabIndex = 4
        Me.chkUpDown.Text = "上へ検索"
        Me.chkUpDown.Visible = False
        '
        'lblReplacement
        '
        Me.lblReplacement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblReplacement.Location = New System.Drawing.Point(13, 47)
        Me.lblReplacement.Name = "lblReplacement"
        Me.lblReplacement.Size = New System.Drawing.Size(141, 20)
        Me.lblReplacement.TabIndex = 11
        Me.lblReplacement.Text = "置換後の文字列 :"
        Me.lblReplacement.Visible = False
        '
        'btnReplacement
        '
        Me.btnReplacement.Enabled = False
        Me.btnReplacement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnReplacement.Location = New System.Drawing.Point(415, 45)
        Me.btnReplacement.Name = "btnReplacement"
        Me.btnReplacement.Size = New System.Drawing.Size(120, 30)
        Me.btnReplacement.TabIndex = 6
        Me.btnReplacement.Text = "置換"
        Me.btnReplacement.Visible = False
        '
        'btnSearch
        '
        Me.btnSearch.Enabled = False
        Me.btnSearch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnSearch.Location = New System.Drawing.Point(415, 10)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(120, 30)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "次を検索"
        Me.btnSearch.Visible = False
        '
        'btnReplacementAll
        '
        Me.btnReplacementAll.Enabled = False
        Me.btnReplacementAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnReplacementAll.Location = New System.Drawing.Point(415, 80)
        Me.btnReplacementAll.Name = "btnReplacementAll"
        Me.btnReplacementAll.Size = New System.Drawing.Size(120, 30)
        Me.btnReplacementAll.TabIndex = 9
        Me.btnReplacementAll.Text = "すべて置換"
        Me.btnReplacementAll.Visible = False
        '
        'btnShowKeyBord
        '
        Me.btnShowKeyBord.BorderColor = System.Drawing.Color.Empty
        Me.btnShowKeyBord.ButtonStyle = FZ_CustomControl.ButtonStyle.ノーマル
        Me.btnShowKeyBord.DataIdent = ""
        Me.btnShowKeyBord.DataType = FZ_CustomControl.DATATYPE.Ascii
        Me.btnShowKeyBord.DropDownMenu = Nothing
        Me.btnShowKeyBord.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btnShowKeyBord.Icon = Nothing
        Me.btnShowKeyBord.IconDisabled = Nothing
        Me.btnShowKeyBord.ImageDisabled = Nothing
        Me.btnShowKeyBord.ImageEnabledOFF = Nothing
        Me.btnShowKeyBord.ImageEnabledON = Nothing
        Me.btnShowKeyBord.Location = New System.Drawing.Point(379, 17)
        Me.btnShowKeyBord.Name = "btnShowKeyBord"
        Me.btnShowKeyBord.RefreshWindow = Nothing
        Me.btnShowKeyBord.Size = New System.Drawing.Size(20, 20)
        Me.btnShowKeyBord.StopChangeEvent = True
        Me.btnShowKeyBord.TabIndex = 1
        Me.btnShowKeyBord.TabStop = False
        Me.btnShowKeyBord.Text = "..."
        Me.btnShowKeyBord.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShowKeyBord.TextIdent = ""
        Me.btnShowKeyBord.TransparentBackground = True
        Me.btnShowKeyBord.UnitNo = -1
        '
        'txtSearchString
        '
        Me.txtSearchString.Location = New System.Drawing.Point(159, 17)
        Me.txtSearchString.Name = "txtSearchString"
        Me.txtSearchString.Size = New System.Drawing.Size(219, 23)
        Me.txtSearchString.TabIndex = 0
        '
        'txtReplacement
        '
        Me.txtReplacement.Location = New System.Drawing.Point(159, 46)
        Me.txtReplacement.Name = "txtReplacement"
        Me.txtReplacement.Size = New System.Drawing.Size(219, 23)
        Me.txtReplacement.TabIndex = 1
        Me.txtReplacement.Visible = False
        '
        'btnShowKeyBord2
        '
        Me.btnShowKeyBord2.BorderColor = System.Drawing.Color.Empty
        Me.btnShowKeyBord2.ButtonStyle = FZ_CustomControl.ButtonStyle.ノーマル
        Me.btnShowKeyBord2.DataIdent = ""
        Me.btnShowKeyBord2.DataType = FZ_CustomControl.DATATYPE.Ascii
        Me.btnShowKeyBord2.DropDownMenu = Nothing
        Me.btnShowKeyBord2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btnShowKeyBord2.Icon = Nothing
        Me.btnShowKeyBord2.IconDisabled = Nothing
        Me.btnShowKeyBord2.ImageDisabled = Nothing
        Me.btnShowKeyBord2.ImageEnabledOFF = Nothing
        Me.btnShowKeyBord2.ImageEnabledON = Nothing
        Me.btnShowKeyBord2.Location = New System.Drawing.Point(379, 46)
        Me.btnShowKeyBord2.Name = "btnShowKeyBord2"
        Me.btnShowKeyBord2.RefreshWindow = Nothing
        Me.btnShowKeyBord2.Size = New System.Drawing.Size(20, 20)
        Me.btnShowKeyBord2.StopChangeEvent = True
        Me.btnShowKeyBord2.TabIndex = 15
        Me.btnShowKeyBord2.TabStop = False
        Me.btnShowKeyBord2.Text = "..."
        Me.btnShowKeyBord2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShowKeyBord2.TextIdent = ""
        Me.btnShowKeyBord2.TransparentBackground = True
        Me.btnShowKeyBord2.UnitNo = -1
        Me.btnShowKeyBord2.Visible = False
        '
        'lblErrMsg
        '
        Me.lblErrMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblErrMsg.ForeColor = System.Drawing.Color.Red
        Me.lblErrMsg.Location = New System.Drawing.Point(13, 79)
        Me.lblErrMsg.Name = "lblErrMsg"
        Me.lblErrMsg.Size = New System.Drawing.Size(386, 18)
        Me.lblErrMsg.TabIndex = 16
        Me.lblErrMsg.Text = "Error Message"
        Me.lblErrMsg.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblErrMsg.Visible = False
        '
        'SearchForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ClientSize = New System.Drawing.Size(548, 125)
        Me.Controls.Add(Me.lblErrMsg)
        Me.Controls.Add(Me.txtReplacement)
        Me.Controls.Add(Me.btnShowKeyBord2)
        Me.Controls.Add(Me.txtSearchString)
        Me.Controls.Add(Me.btnShowKeyBord)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSearchDown)
        Me.Controls.Add(Me.btnSearchUp)
        Me.Controls.Add(Me.btnReplacementAll)
        Me.Controls.Add(Me.btnReplacement)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.lblReplacement)
        Me.Controls.Add(Me.chkUpDown)
        Me.Controls.Add(Me.chkOptionSetting)
        Me.Controls.Add(Me.lblSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SearchForm"
        Me.Text = "検索"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSearchUp As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents chkOptionSetting As System.Windows.Forms.CheckBox
    Friend WithEvents btnSearchDown As System.Windows.Forms.Button
    Friend WithEvents chkUpDown As System.Windows.Forms.CheckBox
    Friend WithEvents lblReplacement As System.Windows.Forms.Label
    Friend WithEvents btnReplacement As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnReplacementAll As System.Windows.Forms.Button
    Friend WithEvents btnShowKeyBord As FZ_CustomControl.ImageButton
    Friend WithEvents txtSearchString As System.Windows.Forms.TextBox
    Friend WithEvents txtReplacement As System.Windows.Forms.TextBox
    Friend WithEvents btnShowKeyBord2 As FZ_CustomControl.ImageButton
    Friend WithEvents lblErrMsg As System.Windows.Forms.Label
End Class
