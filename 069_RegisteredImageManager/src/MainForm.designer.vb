Imports FZ_CustomControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.lblImageNo = New System.Windows.Forms.Label
        Me.listRegImage = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ImageButton1 = New FZ_CustomControl.ImageButton
        Me.ImageButton2 = New FZ_CustomControl.ImageButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelEdit = New System.Windows.Forms.Panel
        Me.panelRegistImage = New FZ_CustomControl.GroupPanel
        Me.btnFileSelect = New FZ_CustomControl.ImageButton
        Me.txbFilePath = New System.Windows.Forms.TextBox
        Me.btnReg = New FZ_CustomControl.ImageButton
        Me.rdoImageFile = New System.Windows.Forms.RadioButton
        Me.rdoImageLatest = New System.Windows.Forms.RadioButton
        Me.GroupPanelDelete = New FZ_CustomControl.GroupPanel
        Me.btnDelete = New FZ_CustomControl.ImageButton
        Me.btnRegistEnabled = New FZ_CustomControl.ImageButton
        Me.lblImageCount = New System.Windows.Forms.Label
        Me.lblImagePage = New System.Windows.Forms.Label
        Me.btnNextPage = New FZ_CustomControl.ImageButton
        Me.btnPrevPage = New FZ_CustomControl.ImageButton
        Me.picPreview = New System.Windows.Forms.PictureBox
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnRead = New FZ_CustomControl.ImageButton
        Me.lblSaveFolder = New FZ_CustomControl.LabelEx
        Me.FolderBrowser1 = New FZ_CustomControl.FolderBrowser
        Me.GroupPanel1.SuspendLayout()
        Me.PanelEdit.SuspendLayout()
        Me.panelRegistImage.SuspendLayout()
        Me.GroupPanelDelete.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel1.Controls.Add(Me.lblImageNo)
        Me.GroupPanel1.Controls.Add(Me.listRegImage)
        Me.GroupPanel1.Controls.Add(Me.ComboBox1)
        Me.GroupPanel1.Controls.Add(Me.ImageButton1)
        Me.GroupPanel1.Controls.Add(Me.ImageButton2)
        Me.GroupPanel1.Controls.Add(Me.Label1)
        Me.GroupPanel1.Controls.Add(Me.PanelEdit)
        Me.GroupPanel1.Controls.Add(Me.btnRegistEnabled)
        Me.GroupPanel1.Controls.Add(Me.lblImageCount)
        Me.GroupPanel1.Controls.Add(Me.lblImagePage)
        Me.GroupPanel1.Controls.Add(Me.btnNextPage)
        Me.GroupPanel1.Controls.Add(Me.btnPrevPage)
        Me.GroupPanel1.Controls.Add(Me.picPreview)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(19, 45)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(989, 623)
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel1.TitleText = "登録画像"
        Me.GroupPanel1.TransparentBackground = False
        '
        'lblImageNo
        '
        Me.lblImageNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblImageNo.Location = New System.Drawing.Point(18, 31)
        Me.lblImageNo.Name = "lblImageNo"
        Me.lblImageNo.Size = New System.Drawing.Size(120, 16)
        Me.lblImageNo.Text = "登録画像番号:"
        '
        'listRegImage
        '
        Me.listRegImage.Columns.Add(Me.ColumnHeader1)
        Me.listRegImage.Columns.Add(Me.ColumnHeader2)
        Me.listRegImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.listRegImage.FullRowSelect = True
        Me.listRegImage.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.listRegImage.Location = New System.Drawing.Point(18, 55)
        Me.listRegImage.Name = "listRegImage"
        Me.listRegImage.Size = New System.Drawing.Size(340, 305)
        Me.listRegImage.TabIndex = 18
        Me.listRegImage.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "No."
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "登録"
        Me.ColumnHeader2.Width = 100
        '
        'ComboBox1
        '
        Me.ComboBox1.Items.Add("登録画像000  ～  019")
        Me.ComboBox1.Items.Add("登録画像020  ～  039")
        Me.ComboBox1.Items.Add("登録画像040  ～  059")
        Me.ComboBox1.Items.Add("登録画像060  ～  079")
        Me.ComboBox1.Items.Add("登録画像080  ～  099")
        Me.ComboBox1.Items.Add("登録画像100  ～  119")
        Me.ComboBox1.Items.Add("登録画像120  ～  139")
        Me.ComboBox1.Items.Add("登録画像140  ～  159")
        Me.ComboBox1.Items.Add("登録画像160  ～  179")
        Me.ComboBox1.Items.Add("登録画像180  ～  199")
        Me.ComboBox1.Items.Add("登録画像200  ～  219")
        Me.ComboBox1.Items.Add("登録画像220  ～  239")
        Me.ComboBox1.Items.Add("登録画像240  ～  259")
        Me.ComboBox1.Items.Add("登録画像260  ～  279")
        Me.ComboBox1.Items.Add("登録画像280  ～  299")
        Me.ComboBox1.Items.Add("登録画像300  ～  319")
        Me.ComboBox1.Items.Add("登録画像320  ～  339")
        Me.ComboBox1.Items.Add("登録画像340  ～  359")
        Me.ComboBox1.Items.Add("登録画像360  ～  379")
        Me.ComboBox1.Items.Add("登録画像380  ～  399")
        Me.ComboBox1.Items.Add("登録画像400  ～  419")
        Me.ComboBox1.Items.Add("登録画像420  ～  439")
        Me.ComboBox1.Items.Add("登録画像440  ～  459")
        Me.ComboBox1.Items.Add("登録画像460  ～  479")
        Me.ComboBox1.Items.Add("登録画像480  ～  499")
        Me.ComboBox1.Items.Add("登録画像500  ～  519")
        Me.ComboBox1.Items.Add("登録画像520  ～  539")
        Me.ComboBox1.Items.Add("登録画像540  ～  559")
        Me.ComboBox1.Items.Add("登録画像560  ～  579")
        Me.ComboBox1.Items.Add("登録画像580  ～  599")
        Me.ComboBox1.Items.Add("登録画像600  ～  619")
        Me.ComboBox1.Items.Add("登録画像620  ～  639")
        Me.ComboBox1.Items.Add("登録画像640  ～  659")
        Me.ComboBox1.Items.Add("登録画像660  ～  679")
        Me.ComboBox1.Items.Add("登録画像680  ～  699")
        Me.ComboBox1.Items.Add("登録画像700  ～  719")
        Me.ComboBox1.Items.Add("登録画像720  ～  739")
        Me.ComboBox1.Items.Add("登録画像740  ～  759")
        Me.ComboBox1.Items.Add("登録画像760  ～  779")
        Me.ComboBox1.Items.Add("登録画像780  ～  799")
        Me.ComboBox1.Items.Add("登録画像800  ～  819")
        Me.ComboBox1.Items.Add("登録画像820  ～  839")
        Me.ComboBox1.Items.Add("登録画像840  ～  859")
        Me.ComboBox1.Items.Add("登録画像860  ～  879")
        Me.ComboBox1.Items.Add("登録画像880  ～  899")
        Me.ComboBox1.Items.Add("登録画像900  ～  919")
        Me.ComboBox1.Items.Add("登録画像920  ～  939")
        Me.ComboBox1.Items.Add("登録画像940  ～  959")
        Me.ComboBox1.Items.Add("登録画像960  ～  979")
        Me.ComboBox1.Items.Add("登録画像980  ～  999")
        Me.ComboBox1.Location = New System.Drawing.Point(144, 24)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(216, 23)
        Me.ComboBox1.TabIndex = 26
        '
        'ImageButton1
        '
        Me.ImageButton1.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton1.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.ImageButton1.DataIdent = ""
        Me.ImageButton1.DataType = FZ_CustomControl.DATATYPE.INT
        Me.ImageButton1.DropDownMenu = Nothing
        Me.ImageButton1.Icon = Nothing
        Me.ImageButton1.IconDisabled = Nothing
        Me.ImageButton1.ImageDisabled = Nothing
        Me.ImageButton1.ImageEnabledOFF = Nothing
        Me.ImageButton1.ImageEnabledON = Nothing
        Me.ImageButton1.Location = New System.Drawing.Point(298, 334)
        Me.ImageButton1.Name = "ImageButton1"
        Me.ImageButton1.RefreshWindow = Nothing
        Me.ImageButton1.Size = New System.Drawing.Size(60, 20)
        Me.ImageButton1.StopChangeEvent = True
        Me.ImageButton1.TabIndex = 25
        Me.ImageButton1.Text = ">>"
        Me.ImageButton1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton1.TextIdent = ""
        Me.ImageButton1.TransparentBackground = True
        Me.ImageButton1.UnitNo = -1
        '
        'ImageButton2
        '
        Me.ImageButton2.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton2.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.ImageButton2.DataIdent = ""
        Me.ImageButton2.DataType = FZ_CustomControl.DATATYPE.INT
        Me.ImageButton2.DropDownMenu = Nothing
        Me.ImageButton2.Icon = Nothing
        Me.ImageButton2.IconDisabled = Nothing
        Me.ImageButton2.ImageDisabled = Nothing
        Me.ImageButton2.ImageEnabledOFF = Nothing
        Me.ImageButton2.ImageEnabledON = Nothing
        Me.ImageButton2.Location = New System.Drawing.Point(18, 337)
        Me.ImageButton2.Name = "ImageButton2"
        Me.ImageButton2.RefreshWindow = Nothing
        Me.ImageButton2.Size = New System.Drawing.Size(60, 20)
        Me.ImageButton2.StopChangeEvent = True
        Me.ImageButton2.TabIndex = 24
        Me.ImageButton2.Text = "<<"
        Me.ImageButton2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton2.TextIdent = ""
        Me.ImageButton2.TransparentBackground = True
        Me.ImageButton2.UnitNo = -1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(18, 338)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(342, 16)
        Me.Label1.Text = "<<前の20件　　　　次の20件＞＞"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelEdit
        '
        Me.PanelEdit.Controls.Add(Me.panelRegistImage)
        Me.PanelEdit.Controls.Add(Me.GroupPanelDelete)
        Me.PanelEdit.Location = New System.Drawing.Point(18, 390)
        Me.PanelEdit.Name = "PanelEdit"
        Me.PanelEdit.Size = New System.Drawing.Size(342, 219)
        Me.PanelEdit.Visible = False
        '
        'panelRegistImage
        '
        Me.panelRegistImage.Controls.Add(Me.btnFileSelect)
        Me.panelRegistImage.Controls.Add(Me.txbFilePath)
        Me.panelRegistImage.Controls.Add(Me.btnReg)
        Me.panelRegistImage.Controls.Add(Me.rdoImageFile)
        Me.panelRegistImage.Controls.Add(Me.rdoImageLatest)
        Me.panelRegistImage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.panelRegistImage.FrameWidth = 2
        Me.panelRegistImage.Location = New System.Drawing.Point(0, 0)
        Me.panelRegistImage.Name = "panelRegistImage"
        Me.panelRegistImage.Size = New System.Drawing.Size(340, 147)
        Me.panelRegistImage.TextIdent = ""
        Me.panelRegistImage.TitleColor = System.Drawing.Color.Black
        Me.panelRegistImage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.panelRegistImage.TitleText = "画像登録"
        Me.panelRegistImage.TransparentBackground = False
        '
        'btnFileSelect
        '
        Me.btnFileSelect.BorderColor = System.Drawing.Color.Empty
        Me.btnFileSelect.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnFileSelect.DataIdent = ""
        Me.btnFileSelect.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnFileSelect.DropDownMenu = Nothing
        Me.btnFileSelect.Icon = Nothing
        Me.btnFileSelect.IconDisabled = Nothing
        Me.btnFileSelect.ImageDisabled = Nothing
        Me.btnFileSelect.ImageEnabledOFF = Nothing
        Me.btnFileSelect.ImageEnabledON = Nothing
        Me.btnFileSelect.Location = New System.Drawing.Point(304, 71)
        Me.btnFileSelect.Name = "btnFileSelect"
        Me.btnFileSelect.RefreshWindow = Nothing
        Me.btnFileSelect.Size = New System.Drawing.Size(24, 23)
        Me.btnFileSelect.StopChangeEvent = True
        Me.btnFileSelect.TabIndex = 10
        Me.btnFileSelect.Text = "..."
        Me.btnFileSelect.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFileSelect.TextIdent = ""
        Me.btnFileSelect.TransparentBackground = True
        Me.btnFileSelect.UnitNo = -1
        '
        'txbFilePath
        '
        Me.txbFilePath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txbFilePath.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txbFilePath.Location = New System.Drawing.Point(42, 71)
        Me.txbFilePath.Multiline = True
        Me.txbFilePath.Name = "txbFilePath"
        Me.txbFilePath.ReadOnly = True
        Me.txbFilePath.Size = New System.Drawing.Size(263, 23)
        Me.txbFilePath.TabIndex = 9
        '
        'btnReg
        '
        Me.btnReg.BorderColor = System.Drawing.Color.Empty
        Me.btnReg.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnReg.DataIdent = ""
        Me.btnReg.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnReg.DropDownMenu = Nothing
        Me.btnReg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnReg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnReg.Icon = Nothing
        Me.btnReg.IconDisabled = Nothing
        Me.btnReg.ImageDisabled = Nothing
        Me.btnReg.ImageEnabledOFF = Nothing
        Me.btnReg.ImageEnabledON = Nothing
        Me.btnReg.Location = New System.Drawing.Point(203, 100)
        Me.btnReg.Name = "btnReg"
        Me.btnReg.RefreshWindow = Nothing
        Me.btnReg.Size = New System.Drawing.Size(125, 38)
        Me.btnReg.StopChangeEvent = True
        Me.btnReg.TabIndex = 7
        Me.btnReg.Text = "登録"
        Me.btnReg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReg.TextIdent = ""
        Me.btnReg.TransparentBackground = True
        Me.btnReg.UnitNo = -1
        '
        'rdoImageFile
        '
        Me.rdoImageFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoImageFile.Location = New System.Drawing.Point(22, 50)
        Me.rdoImageFile.Name = "rdoImageFile"
        Me.rdoImageFile.Size = New System.Drawing.Size(283, 20)
        Me.rdoImageFile.TabIndex = 6
        Me.rdoImageFile.TabStop = False
        Me.rdoImageFile.Text = "画像ファイル・本体ロギング画像"
        '
        'rdoImageLatest
        '
        Me.rdoImageLatest.Checked = True
        Me.rdoImageLatest.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoImageLatest.Location = New System.Drawing.Point(22, 25)
        Me.rdoImageLatest.Name = "rdoImageLatest"
        Me.rdoImageLatest.Size = New System.Drawing.Size(201, 20)
        Me.rdoImageLatest.TabIndex = 4
        Me.rdoImageLatest.Text = "最新入力画像"
        '
        'GroupPanelDelete
        '
        Me.GroupPanelDelete.Controls.Add(Me.btnDelete)
        Me.GroupPanelDelete.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanelDelete.FrameWidth = 2
        Me.GroupPanelDelete.Location = New System.Drawing.Point(0, 153)
        Me.GroupPanelDelete.Name = "GroupPanelDelete"
        Me.GroupPanelDelete.Size = New System.Drawing.Size(340, 67)
        Me.GroupPanelDelete.TextIdent = ""
        Me.GroupPanelDelete.TitleColor = System.Drawing.Color.Black
        Me.GroupPanelDelete.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanelDelete.TitleText = "画像削除"
        Me.GroupPanelDelete.TransparentBackground = False
        '
        'btnDelete
        '
        Me.btnDelete.BorderColor = System.Drawing.Color.Empty
        Me.btnDelete.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnDelete.DataIdent = ""
        Me.btnDelete.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnDelete.DropDownMenu = Nothing
        Me.btnDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnDelete.Icon = Nothing
        Me.btnDelete.IconDisabled = Nothing
        Me.btnDelete.ImageDisabled = Nothing
        Me.btnDelete.ImageEnabledOFF = Nothing
        Me.btnDelete.ImageEnabledON = Nothing
        Me.btnDelete.Location = New System.Drawing.Point(203, 18)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RefreshWindow = Nothing
        Me.btnDelete.Size = New System.Drawing.Size(125, 38)
        Me.btnDelete.StopChangeEvent = True
        Me.btnDelete.TabIndex = 8
        Me.btnDelete.Text = "削除"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDelete.TextIdent = ""
        Me.btnDelete.TransparentBackground = True
        Me.btnDelete.UnitNo = -1
        '
        'btnRegistEnabled
        '
        Me.btnRegistEnabled.BorderColor = System.Drawing.Color.Empty
        Me.btnRegistEnabled.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnRegistEnabled.DataIdent = ""
        Me.btnRegistEnabled.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnRegistEnabled.DropDownMenu = Nothing
        Me.btnRegistEnabled.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnRegistEnabled.Icon = Nothing
        Me.btnRegistEnabled.IconDisabled = Nothing
        Me.btnRegistEnabled.ImageDisabled = Nothing
        Me.btnRegistEnabled.ImageEnabledOFF = Nothing
        Me.btnRegistEnabled.ImageEnabledON = Nothing
        Me.btnRegistEnabled.Location = New System.Drawing.Point(18, 362)
        Me.btnRegistEnabled.Name = "btnRegistEnabled"
        Me.btnRegistEnabled.RefreshWindow = Nothing
        Me.btnRegistEnabled.Size = New System.Drawing.Size(128, 22)
        Me.btnRegistEnabled.StopChangeEvent = True
        Me.btnRegistEnabled.TabIndex = 13
        Me.btnRegistEnabled.Text = "画像登録>>"
        Me.btnRegistEnabled.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegistEnabled.TextIdent = ""
        Me.btnRegistEnabled.TransparentBackground = True
        Me.btnRegistEnabled.UnitNo = -1
        '
        'lblImageCount
        '
        Me.lblImageCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblImageCount.Location = New System.Drawing.Point(367, 477)
        Me.lblImageCount.Name = "lblImageCount"
        Me.lblImageCount.Size = New System.Drawing.Size(120, 16)
        Me.lblImageCount.Text = "登録画像番号:"
        '
        'lblImagePage
        '
        Me.lblImagePage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblImagePage.Location = New System.Drawing.Point(845, 488)
        Me.lblImagePage.Name = "lblImagePage"
        Me.lblImagePage.Size = New System.Drawing.Size(40, 20)
        Me.lblImagePage.Text = "99/99"
        Me.lblImagePage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnNextPage
        '
        Me.btnNextPage.BorderColor = System.Drawing.Color.Empty
        Me.btnNextPage.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnNextPage.DataIdent = ""
        Me.btnNextPage.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnNextPage.DropDownMenu = Nothing
        Me.btnNextPage.Icon = Nothing
        Me.btnNextPage.IconDisabled = Nothing
        Me.btnNextPage.ImageDisabled = Nothing
        Me.btnNextPage.ImageEnabledOFF = Nothing
        Me.btnNextPage.ImageEnabledON = Nothing
        Me.btnNextPage.Location = New System.Drawing.Point(907, 477)
        Me.btnNextPage.Name = "btnNextPage"
        Me.btnNextPage.RefreshWindow = Nothing
        Me.btnNextPage.Size = New System.Drawing.Size(60, 35)
        Me.btnNextPage.StopChangeEvent = True
        Me.btnNextPage.TabIndex = 10
        Me.btnNextPage.Text = ">>"
        Me.btnNextPage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNextPage.TextIdent = ""
        Me.btnNextPage.TransparentBackground = True
        Me.btnNextPage.UnitNo = -1
        '
        'btnPrevPage
        '
        Me.btnPrevPage.BorderColor = System.Drawing.Color.Empty
        Me.btnPrevPage.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnPrevPage.DataIdent = ""
        Me.btnPrevPage.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnPrevPage.DropDownMenu = Nothing
        Me.btnPrevPage.Icon = Nothing
        Me.btnPrevPage.IconDisabled = Nothing
        Me.btnPrevPage.ImageDisabled = Nothing
        Me.btnPrevPage.ImageEnabledOFF = Nothing
        Me.btnPrevPage.ImageEnabledON = Nothing
        Me.btnPrevPage.Location = New System.Drawing.Point(760, 477)
        Me.btnPrevPage.Name = "btnPrevPage"
        Me.btnPrevPage.RefreshWindow = Nothing
        Me.btnPrevPage.Size = New System.Drawing.Size(60, 35)
        Me.btnPrevPage.StopChangeEvent = True
        Me.btnPrevPage.TabIndex = 9
        Me.btnPrevPage.Text = "<<"
        Me.btnPrevPage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPrevPage.TextIdent = ""
        Me.btnPrevPage.TransparentBackground = True
        Me.btnPrevPage.UnitNo = -1
        '
        'picPreview
        '
        Me.picPreview.BackColor = System.Drawing.Color.Black
        Me.picPreview.Location = New System.Drawing.Point(367, 24)
        Me.picPreview.Name = "picPreview"
        Me.picPreview.Size = New System.Drawing.Size(600, 450)
        Me.picPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(883, 674)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(125, 38)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        '
        'btnRead
        '
        Me.btnRead.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRead.BorderColor = System.Drawing.Color.Empty
        Me.btnRead.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnRead.DataIdent = ""
        Me.btnRead.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnRead.DropDownMenu = Nothing
        Me.btnRead.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnRead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRead.Icon = Nothing
        Me.btnRead.IconDisabled = Nothing
        Me.btnRead.ImageDisabled = Nothing
        Me.btnRead.ImageEnabledOFF = Nothing
        Me.btnRead.ImageEnabledON = Nothing
        Me.btnRead.Location = New System.Drawing.Point(739, 674)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.RefreshWindow = Nothing
        Me.btnRead.Size = New System.Drawing.Size(125, 38)
        Me.btnRead.StopChangeEvent = True
        Me.btnRead.TabIndex = 9
        Me.btnRead.Text = "読出"
        Me.btnRead.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRead.TextIdent = ""
        Me.btnRead.TransparentBackground = True
        Me.btnRead.UnitNo = -1
        '
        'lblSaveFolder
        '
        Me.lblSaveFolder.DataIdent = ""
        Me.lblSaveFolder.DataType = FZ_CustomControl.DATATYPE.INT
        Me.lblSaveFolder.Location = New System.Drawing.Point(19, 12)
        Me.lblSaveFolder.Name = "lblSaveFolder"
        Me.lblSaveFolder.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSaveFolder.RefreshWindow = Nothing
        Me.lblSaveFolder.Size = New System.Drawing.Size(163, 21)
        Me.lblSaveFolder.StopChangeEvent = True
        Me.lblSaveFolder.TabIndex = 12
        Me.lblSaveFolder.Text = "登録画像保持フォルダ :"
        Me.lblSaveFolder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSaveFolder.TextIdent = ""
        Me.lblSaveFolder.TransparentBackground = True
        Me.lblSaveFolder.UnitNo = -1
        '
        'FolderBrowser1
        '
        Me.FolderBrowser1.ConnectionSelectEnable = False
        Me.FolderBrowser1.DataIdent = ""
        Me.FolderBrowser1.DataType = FZ_CustomControl.DATATYPE.INT
        Me.FolderBrowser1.ExSupportFolder = New String() {"RAMDISK", "USBDISK"}
        Me.FolderBrowser1.FolderName = "FolderBrowser"
        Me.FolderBrowser1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.FolderBrowser1.IsImageFolder = True
        Me.FolderBrowser1.IsLocalPC = True
        Me.FolderBrowser1.IsMemFolder = True
        Me.FolderBrowser1.IsUSBMemory = True
        Me.FolderBrowser1.Location = New System.Drawing.Point(188, 12)
        Me.FolderBrowser1.Name = "FolderBrowser1"
        Me.FolderBrowser1.RefreshWindow = Nothing
        Me.FolderBrowser1.RootFolder = ".\"
        Me.FolderBrowser1.Size = New System.Drawing.Size(514, 20)
        Me.FolderBrowser1.StopChangeEvent = True
        Me.FolderBrowser1.TabIndex = 13
        Me.FolderBrowser1.Text = "FolderBrowser1"
        Me.FolderBrowser1.TextIdent = ""
        Me.FolderBrowser1.TransparentBackground = True
        Me.FolderBrowser1.UnitNo = -1
        Me.FolderBrowser1.VisibleNewFolder = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1022, 725)
        Me.ControlBox = False
        Me.Controls.Add(Me.FolderBrowser1)
        Me.Controls.Add(Me.lblSaveFolder)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.GroupPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainForm"
        Me.Text = "登録画像管理ツール"
        Me.GroupPanel1.ResumeLayout(False)
        Me.PanelEdit.ResumeLayout(False)
        Me.panelRegistImage.ResumeLayout(False)
        Me.GroupPanelDelete.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents panelRegistImage As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoImageFile As System.Windows.Forms.RadioButton
    Friend WithEvents rdoImageLatest As System.Windows.Forms.RadioButton
    Friend WithEvents lblImagePage As System.Windows.Forms.Label
    Friend WithEvents btnNextPage As FZ_CustomControl.ImageButton
    Friend WithEvents btnPrevPage As FZ_CustomControl.ImageButton
    Friend WithEvents picPreview As System.Windows.Forms.PictureBox
    Friend WithEvents btnDelete As FZ_CustomControl.ImageButton
    Friend WithEvents btnReg As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnRead As FZ_CustomControl.ImageButton
    Friend WithEvents lblImageCount As System.Windows.Forms.Label
    Friend WithEvents btnRegistEnabled As FZ_CustomControl.ImageButton
    Friend WithEvents txbFilePath As System.Windows.Forms.TextBox
    Friend WithEvents btnFileSelect As FZ_CustomControl.ImageButton
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents listRegImage As System.Windows.Forms.ListView
    Friend WithEvents GroupPanelDelete As FZ_CustomControl.GroupPanel
    Friend WithEvents lblSaveFolder As FZ_CustomControl.LabelEx
    Friend WithEvents FolderBrowser1 As FZ_CustomControl.FolderBrowser
    Friend WithEvents PanelEdit As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageButton1 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton2 As FZ_CustomControl.ImageButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblImageNo As System.Windows.Forms.Label

End Class
