<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputDataListView
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutputDataListView))
        Me.lstOutputData = New System.Windows.Forms.ListView
        Me.btnDelete = New FZ_CustomControl.ImageButton
        Me.btnDown = New FZ_CustomControl.ImageButton
        Me.btnUp = New FZ_CustomControl.ImageButton
        Me.btnEdit = New FZ_CustomControl.ImageButton
        Me.btnInsert = New FZ_CustomControl.ImageButton
        Me.SuspendLayout()
        '
        'lstOutputData
        '
        Me.lstOutputData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstOutputData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstOutputData.FullRowSelect = True
        Me.lstOutputData.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstOutputData.Location = New System.Drawing.Point(0, -1)
        Me.lstOutputData.Name = "lstOutputData"
        Me.lstOutputData.Size = New System.Drawing.Size(990, 581)
        Me.lstOutputData.TabIndex = 0
        Me.lstOutputData.UseCompatibleStateImageBehavior = False
        Me.lstOutputData.View = System.Windows.Forms.View.Details
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.BorderColor = System.Drawing.Color.Empty
        Me.btnDelete.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnDelete.DataIdent = "XXXX"
        Me.btnDelete.DataType = FZ_CustomControl.DATATYPE.XXXX
        Me.btnDelete.DropDownMenu = Nothing
        Me.btnDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDelete.Icon = Nothing
        Me.btnDelete.IconDisabled = Nothing
        Me.btnDelete.ImageDisabled = CType(resources.GetObject("btnDelete.ImageDisabled"), System.Drawing.Image)
        Me.btnDelete.ImageEnabledOFF = CType(resources.GetObject("btnDelete.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDelete.ImageEnabledON = CType(resources.GetObject("btnDelete.ImageEnabledON"), System.Drawing.Image)
        Me.btnDelete.Location = New System.Drawing.Point(181, 585)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RefreshWindow = Nothing
        Me.btnDelete.Size = New System.Drawing.Size(80, 40)
        Me.btnDelete.StopChangeEvent = True
        Me.btnDelete.TabIndex = 5
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDelete.TextIdent = ""
        Me.btnDelete.TransparentBackground = False
        Me.btnDelete.UnitNo = -1
        '
        'btnDown
        '
        Me.btnDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDown.BorderColor = System.Drawing.Color.Empty
        Me.btnDown.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnDown.DataIdent = "XXXX"
        Me.btnDown.DataType = FZ_CustomControl.DATATYPE.XXXX
        Me.btnDown.DropDownMenu = Nothing
        Me.btnDown.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDown.Icon = Nothing
        Me.btnDown.IconDisabled = Nothing
        Me.btnDown.ImageDisabled = CType(resources.GetObject("btnDown.ImageDisabled"), System.Drawing.Image)
        Me.btnDown.ImageEnabledOFF = CType(resources.GetObject("btnDown.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnDown.ImageEnabledON = CType(resources.GetObject("btnDown.ImageEnabledON"), System.Drawing.Image)
        Me.btnDown.Location = New System.Drawing.Point(49, 585)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.RefreshWindow = Nothing
        Me.btnDown.Size = New System.Drawing.Size(40, 40)
        Me.btnDown.StopChangeEvent = True
        Me.btnDown.TabIndex = 2
        Me.btnDown.Text = "↓"
        Me.btnDown.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDown.TextIdent = ""
        Me.btnDown.TransparentBackground = False
        Me.btnDown.UnitNo = -1
        '
        'btnUp
        '
        Me.btnUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUp.BorderColor = System.Drawing.Color.Empty
        Me.btnUp.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnUp.DataIdent = "XXXX"
        Me.btnUp.DataType = FZ_CustomControl.DATATYPE.XXXX
        Me.btnUp.DropDownMenu = Nothing
        Me.btnUp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnUp.Icon = Nothing
        Me.btnUp.IconDisabled = Nothing
        Me.btnUp.ImageDisabled = CType(resources.GetObject("btnUp.ImageDisabled"), System.Drawing.Image)
        Me.btnUp.ImageEnabledOFF = CType(resources.GetObject("btnUp.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnUp.ImageEnabledON = CType(resources.GetObject("btnUp.ImageEnabledON"), System.Drawing.Image)
        Me.btnUp.Location = New System.Drawing.Point(3, 585)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.RefreshWindow = Nothing
        Me.btnUp.Size = New System.Drawing.Size(40, 40)
        Me.btnUp.StopChangeEvent = True
        Me.btnUp.TabIndex = 1
        Me.btnUp.Text = "↑"
        Me.btnUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUp.TextIdent = ""
        Me.btnUp.TransparentBackground = False
        Me.btnUp.UnitNo = -1
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnEdit.DataIdent = "XXXX"
        Me.btnEdit.DataType = FZ_CustomControl.DATATYPE.XXXX
        Me.btnEdit.DropDownMenu = Nothing
        Me.btnEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEdit.Icon = Nothing
        Me.btnEdit.IconDisabled = Nothing
        Me.btnEdit.ImageDisabled = CType(resources.GetObject("btnEdit.ImageDisabled"), System.Drawing.Image)
        Me.btnEdit.ImageEnabledOFF = CType(resources.GetObject("btnEdit.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnEdit.ImageEnabledON = CType(resources.GetObject("btnEdit.ImageEnabledON"), System.Drawing.Image)
        Me.btnEdit.Location = New System.Drawing.Point(267, 585)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.RefreshWindow = Nothing
        Me.btnEdit.Size = New System.Drawing.Size(80, 40)
        Me.btnEdit.StopChangeEvent = True
        Me.btnEdit.TabIndex = 6
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdit.TextIdent = ""
        Me.btnEdit.TransparentBackground = False
        Me.btnEdit.UnitNo = -1
        '
        'btnInsert
        '
        Me.btnInsert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnInsert.BorderColor = System.Drawing.Color.Empty
        Me.btnInsert.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnInsert.DataIdent = "XXXX"
        Me.btnInsert.DataType = FZ_CustomControl.DATATYPE.XXXX
        Me.btnInsert.DropDownMenu = Nothing
        Me.btnInsert.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnInsert.Icon = Nothing
        Me.btnInsert.IconDisabled = Nothing
        Me.btnInsert.ImageDisabled = CType(resources.GetObject("btnInsert.ImageDisabled"), System.Drawing.Image)
        Me.btnInsert.ImageEnabledOFF = CType(resources.GetObject("btnInsert.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnInsert.ImageEnabledON = CType(resources.GetObject("btnInsert.ImageEnabledON"), System.Drawing.Image)
        Me.btnInsert.Location = New System.Drawing.Point(95, 585)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.RefreshWindow = Nothing
        Me.btnInsert.Size = New System.Drawing.Size(80, 40)
        Me.btnInsert.StopChangeEvent = True
        Me.btnInsert.TabIndex = 4
        Me.btnInsert.Text = "Insert"
        Me.btnInsert.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnInsert.TextIdent = ""
        Me.btnInsert.TransparentBackground = False
        Me.btnInsert.UnitNo = -1
        '
        'OutputDataListView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.btnInsert)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.lstOutputData)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Name = "OutputDataListView"
        Me.Size = New System.Drawing.Size(990, 630)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstOutputData As System.Windows.Forms.ListView
    Friend WithEvents btnDelete As FZ_CustomControl.ImageButton
    Friend WithEvents btnDown As FZ_CustomControl.ImageButton
    Friend WithEvents btnUp As FZ_CustomControl.ImageButton
    Friend WithEvents btnEdit As FZ_CustomControl.ImageButton
    Friend WithEvents btnInsert As FZ_CustomControl.ImageButton

End Class
