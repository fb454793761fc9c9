<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConvertSgpDataTool
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region " Windows フォーム デザイナで生成されたコードです "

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

    ''' <summary>
    ''' デザイナ サポートに必要なメソッドです。 
    ''' このメソッドの内容をコード エディタで変更しないでください。
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnClose = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnNext = New FZ_CustomControl.ImageButton
        Me.btnBack = New FZ_CustomControl.ImageButton
        Me.grpIntro = New FZ_CustomControl.GroupPanel
        Me.lblStep3Content = New FZ_CustomControl.LabelEx
        Me.lblStep3Title = New FZ_CustomControl.LabelEx
        Me.lblStep2Content = New FZ_CustomControl.LabelEx
        Me.lblStep2Title = New FZ_CustomControl.LabelEx
        Me.lblStep1Content = New FZ_CustomControl.LabelEx
        Me.lblStep1Title = New FZ_CustomControl.LabelEx
        Me.lblIntro = New FZ_CustomControl.LabelEx
        Me.grpStep1 = New FZ_CustomControl.GroupPanel
        Me.pnlSetDestination = New FZ_CustomControl.GroupPanel
        Me.dlgSettingFile = New FZ_CustomControl.FileDialog
        Me.lblSettingFile = New FZ_CustomControl.LabelEx
        Me.pnlSetDestData = New FZ_CustomControl.GroupPanel
        Me.rdoChangeSgp = New FZ_CustomControl.RadioButtonEx
        Me.rdoNewSgp = New FZ_CustomControl.RadioButtonEx
        Me.dlgChangingFile = New FZ_CustomControl.FileDialog
        Me.lblChangingFile = New FZ_CustomControl.LabelEx
        Me.pnlSetSrcData = New FZ_CustomControl.GroupPanel
        Me.dlgLoadingFile = New FZ_CustomControl.FileDialog
        Me.lblloadingFile = New FZ_CustomControl.LabelEx
        Me.grpStep2 = New FZ_CustomControl.GroupPanel
        Me.btnOffDest = New FZ_CustomControl.ImageButton
        Me.btnOffSrc = New FZ_CustomControl.ImageButton
        Me.valScnCount = New FZ_CustomControl.ValueSetControl
        Me.lblScnCount = New FZ_CustomControl.LabelEx
        Me.btnReturn = New FZ_CustomControl.ImageButton
        Me.btnAdd = New FZ_CustomControl.ImageButton
        Me.btnOnSrc = New FZ_CustomControl.ImageButton
        Me.btnOnDest = New FZ_CustomControl.ImageButton
        Me.listDestData = New System.Windows.Forms.ListView
        Me.clmDestNo = New System.Windows.Forms.ColumnHeader
        Me.clmDestScene = New System.Windows.Forms.ColumnHeader
        Me.clmChangeInfo = New System.Windows.Forms.ColumnHeader
        Me.listSrcData = New System.Windows.Forms.ListView
        Me.clmSrcNo = New System.Windows.Forms.ColumnHeader
        Me.clmSrcScene = New System.Windows.Forms.ColumnHeader
        Me.lblDestData = New FZ_CustomControl.LabelEx
        Me.lblSrcData = New FZ_CustomControl.LabelEx
        Me.grpStep3 = New FZ_CustomControl.GroupPanel
        Me.lblExecute = New FZ_CustomControl.LabelEx
        Me.prgSaveProgress = New System.Windows.Forms.ProgressBar
        Me.Timer = New System.Windows.Forms.Timer
        Me.grpIntro.SuspendLayout()
        Me.grpStep1.SuspendLayout()
        Me.pnlSetDestination.SuspendLayout()
        Me.pnlSetDestData.SuspendLayout()
        Me.pnlSetSrcData.SuspendLayout()
        Me.grpStep2.SuspendLayout()
        Me.grpStep3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = FZ_CustomControl.ButtonStyle.Toggle
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = Nothing
        Me.btnClose.ImageEnabledOFF = Nothing
        Me.btnClose.ImageEnabledON = Nothing
        Me.btnClose.Location = New System.Drawing.Point(378, 698)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RefreshWindow = Nothing
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.StopChangeEvent = True
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "閉じる"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.TextIdent = ""
        Me.btnClose.TransparentBackground = True
        Me.btnClose.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Toggle
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(378, 656)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        '
        'btnNext
        '
        Me.btnNext.BorderColor = System.Drawing.Color.Empty
        Me.btnNext.ButtonStyle = FZ_CustomControl.ButtonStyle.Toggle
        Me.btnNext.DataIdent = ""
        Me.btnNext.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.btnNext.DropDownMenu = Nothing
        Me.btnNext.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnNext.Icon = Nothing
        Me.btnNext.IconDisabled = Nothing
        Me.btnNext.ImageDisabled = Nothing
        Me.btnNext.ImageEnabledOFF = Nothing
        Me.btnNext.ImageEnabledON = Nothing
        Me.btnNext.Location = New System.Drawing.Point(292, 656)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.RefreshWindow = Nothing
        Me.btnNext.Size = New System.Drawing.Size(80, 40)
        Me.btnNext.StopChangeEvent = True
        Me.btnNext.TabIndex = 13
        Me.btnNext.Text = "次へ>>"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNext.TextIdent = ""
        Me.btnNext.TransparentBackground = True
        Me.btnNext.UnitNo = -1
        '
        'btnBack
        '
        Me.btnBack.BorderColor = System.Drawing.Color.Empty
        Me.btnBack.ButtonStyle = FZ_CustomControl.ButtonStyle.Toggle
        Me.btnBack.DataIdent = ""
        Me.btnBack.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.btnBack.DropDownMenu = Nothing
        Me.btnBack.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnBack.Icon = Nothing
        Me.btnBack.IconDisabled = Nothing
        Me.btnBack.ImageDisabled = Nothing
        Me.btnBack.ImageEnabledOFF = Nothing
        Me.btnBack.ImageEnabledON = Nothing
        Me.btnBack.Location = New System.Drawing.Point(206, 656)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.RefreshWindow = Nothing
        Me.btnBack.Size = New System.Drawing.Size(80, 40)
        Me.btnBack.StopChangeEvent = True
        Me.btnBack.TabIndex = 14
        Me.btnBack.Text = "<<前へ"
        Me.btnBack.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBack.TextIdent = ""
        Me.btnBack.TransparentBackground = True
        Me.btnBack.UnitNo = -1
        '
        'grpIntro
        '
        Me.grpIntro.Controls.Add(Me.lblStep3Content)
        Me.grpIntro.Controls.Add(Me.lblStep3Title)
        Me.grpIntro.Controls.Add(Me.lblStep2Content)
        Me.grpIntro.Controls.Add(Me.lblStep2Title)
        Me.grpIntro.Controls.Add(Me.lblStep1Content)
        Me.grpIntro.Controls.Add(Me.lblStep1Title)
        Me.grpIntro.Controls.Add(Me.lblIntro)
        Me.grpIntro.FrameColor = System.Drawing.Color.Gray
        Me.grpIntro.FrameWidth = 2
        Me.grpIntro.Location = New System.Drawing.Point(14, 5)
        Me.grpIntro.Name = "grpIntro"
        Me.grpIntro.Size = New System.Drawing.Size(998, 647)
        Me.grpIntro.TextIdent = ""
        Me.grpIntro.TitleColor = System.Drawing.Color.Black
        Me.grpIntro.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpIntro.TitleText = "シーングループデータ変換"
        Me.grpIntro.TransparentBackground = False
        '
        'lblStep3Content
        '
        Me.lblStep3Content.DataIdent = ""
        Me.lblStep3Content.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.lblStep3Content.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStep3Content.Location = New System.Drawing.Point(78, 263)
        Me.lblStep3Content.Name = "lblStep3Content"
        Me.lblStep3Content.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStep3Content.RefreshWindow = Nothing
        Me.lblStep3Content.Size = New System.Drawing.Size(300, 20)
        Me.lblStep3Content.StopChangeEvent = True
        Me.lblStep3Content.TabIndex = 20
        Me.lblStep3Content.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStep3Content.TextIdent = ""
        Me.lblStep3Content.TransparentBackground = True
        Me.lblStep3Content.UnitNo = -1
        '
        'lblStep3Title
        '
        Me.lblStep3Title.DataIdent = ""
        Me.lblStep3Title.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.lblStep3Title.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStep3Title.Location = New System.Drawing.Point(37, 237)
        Me.lblStep3Title.Name = "lblStep3Title"
        Me.lblStep3Title.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStep3Title.RefreshWindow = Nothing
        Me.lblStep3Title.Size = New System.Drawing.Size(300, 20)
        Me.lblStep3Title.StopChangeEvent = True
        Me.lblStep3Title.TabIndex = 19
        Me.lblStep3Title.Text = "STEP3 :変換先データの作成"
        Me.lblStep3Title.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStep3Title.TextIdent = ""
        Me.lblStep3Title.TransparentBackground = True
        Me.lblStep3Title.UnitNo = -1
        '
        'lblStep2Content
        '
        Me.lblStep2Content.DataIdent = ""
        Me.lblStep2Content.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.lblStep2Content.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStep2Content.Location = New System.Drawing.Point(78, 191)
        Me.lblStep2Content.Name = "lblStep2Content"
        Me.lblStep2Content.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStep2Content.RefreshWindow = Nothing
        Me.lblStep2Content.Size = New System.Drawing.Size(800, 40)
        Me.lblStep2Content.StopChangeEvent = True
        Me.lblStep2Content.TabIndex = 18
        Me.lblStep2Content.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStep2Content.TextIdent = ""
        Me.lblStep2Content.TransparentBackground = True
        Me.lblStep2Content.UnitNo = -1
        '
        'lblStep2Title
        '
        Me.lblStep2Title.DataIdent = ""
        Me.lblStep2Title.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.lblStep2Title.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStep2Title.Location = New System.Drawing.Point(37, 165)
        Me.lblStep2Title.Name = "lblStep2Title"
        Me.lblStep2Title.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStep2Title.RefreshWindow = Nothing
        Me.lblStep2Title.Size = New System.Drawing.Size(300, 20)
        Me.lblStep2Title.StopChangeEvent = True
        Me.lblStep2Title.TabIndex = 17
        Me.lblStep2Title.Text = "STEP2 :変換先データの編集"
        Me.lblStep2Title.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStep2Title.TextIdent = ""
        Me.lblStep2Title.TransparentBackground = True
        Me.lblStep2Title.UnitNo = -1
        '
        'lblStep1Content
        '
        Me.lblStep1Content.DataIdent = ""
        Me.lblStep1Content.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.lblStep1Content.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStep1Content.Location = New System.Drawing.Point(78, 99)
        Me.lblStep1Content.Name = "lblStep1Content"
        Me.lblStep1Content.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStep1Content.RefreshWindow = Nothing
        Me.lblStep1Content.Size = New System.Drawing.Size(600, 60)
        Me.lblStep1Content.StopChangeEvent = True
        Me.lblStep1Content.TabIndex = 16
        Me.lblStep1Content.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStep1Content.TextIdent = ""
        Me.lblStep1Content.TransparentBackground = True
        Me.lblStep1Content.UnitNo = -1
        '
        'lblStep1Title
        '
        Me.lblStep1Title.DataIdent = ""
        Me.lblStep1Title.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.lblStep1Title.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStep1Title.Location = New System.Drawing.Point(37, 76)
        Me.lblStep1Title.Name = "lblStep1Title"
        Me.lblStep1Title.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStep1Title.RefreshWindow = Nothing
        Me.lblStep1Title.Size = New System.Drawing.Size(600, 20)
        Me.lblStep1Title.StopChangeEvent = True
        Me.lblStep1Title.TabIndex = 15
        Me.lblStep1Title.Tag = ""
        Me.lblStep1Title.Text = "STEP1 ：変換対象／変換先データの設定"
        Me.lblStep1Title.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStep1Title.TextIdent = ""
        Me.lblStep1Title.TransparentBackground = True
        Me.lblStep1Title.UnitNo = -1
        '
        'lblIntro
        '
        Me.lblIntro.DataIdent = ""
        Me.lblIntro.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.lblIntro.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblIntro.Location = New System.Drawing.Point(15, 30)
        Me.lblIntro.Name = "lblIntro"
        Me.lblIntro.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblIntro.RefreshWindow = Nothing
        Me.lblIntro.Size = New System.Drawing.Size(500, 20)
        Me.lblIntro.StopChangeEvent = True
        Me.lblIntro.TabIndex = 14
        Me.lblIntro.Text = "以下の手順でシーングループデータの変換を行います。"
        Me.lblIntro.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblIntro.TextIdent = ""
        Me.lblIntro.TransparentBackground = True
        Me.lblIntro.UnitNo = -1
        '
        'grpStep1
        '
        Me.grpStep1.Controls.Add(Me.pnlSetDestination)
        Me.grpStep1.Controls.Add(Me.pnlSetDestData)
        Me.grpStep1.Controls.Add(Me.pnlSetSrcData)
        Me.grpStep1.FrameColor = System.Drawing.Color.Gray
        Me.grpStep1.FrameWidth = 2
        Me.grpStep1.Location = New System.Drawing.Point(14, 5)
        Me.grpStep1.Name = "grpStep1"
        Me.grpStep1.Size = New System.Drawing.Size(998, 647)
        Me.grpStep1.TextIdent = ""
        Me.grpStep1.TitleColor = System.Drawing.Color.Black
        Me.grpStep1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpStep1.TitleText = "STEP 1 : 変換対象/変換先データの設定"
        Me.grpStep1.TransparentBackground = False
        '
        'pnlSetDestination
        '
        Me.pnlSetDestination.Controls.Add(Me.dlgSettingFile)
        Me.pnlSetDestination.Controls.Add(Me.lblSettingFile)
        Me.pnlSetDestination.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlSetDestination.FrameWidth = 2
        Me.pnlSetDestination.Location = New System.Drawing.Point(15, 433)
        Me.pnlSetDestination.Name = "pnlSetDestination"
        Me.pnlSetDestination.Size = New System.Drawing.Size(472, 70)
        Me.pnlSetDestination.TextIdent = ""
        Me.pnlSetDestination.TitleColor = System.Drawing.Color.Black
        Me.pnlSetDestination.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlSetDestination.TitleText = "Destination"
        Me.pnlSetDestination.TransparentBackground = False
        '
        'dlgSettingFile
        '
        Me.dlgSettingFile.DataIdent = ""
        Me.dlgSettingFile.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.dlgSettingFile.ExSupportFolder = New String() {"RAMDisk"}
        Me.dlgSettingFile.FileName = ""
        Me.dlgSettingFile.Filter = "全てのファイル|*.*"
        Me.dlgSettingFile.FilterIndex = 0
        Me.dlgSettingFile.IsImage = False
        Me.dlgSettingFile.IsLocalPC = False
        Me.dlgSettingFile.IsMem = False
        Me.dlgSettingFile.IsUSBMemory = True
        Me.dlgSettingFile.Location = New System.Drawing.Point(140, 30)
        Me.dlgSettingFile.ModeOpen = False
        Me.dlgSettingFile.Name = "dlgSettingFile"
        Me.dlgSettingFile.PreviewEnabled = False
        Me.dlgSettingFile.RefreshWindow = Nothing
        Me.dlgSettingFile.RootFolder = "\"
        Me.dlgSettingFile.Size = New System.Drawing.Size(300, 20)
        Me.dlgSettingFile.StopChangeEvent = True
        Me.dlgSettingFile.TabIndex = 2
        Me.dlgSettingFile.TextIdent = ""
        Me.dlgSettingFile.TextIdentFilter = ""
        Me.dlgSettingFile.TransparentBackground = False
        Me.dlgSettingFile.UnitNo = -1
        '
        'lblSettingFile
        '
        Me.lblSettingFile.DataIdent = ""
        Me.lblSettingFile.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.lblSettingFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSettingFile.Location = New System.Drawing.Point(20, 30)
        Me.lblSettingFile.Name = "lblSettingFile"
        Me.lblSettingFile.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSettingFile.RefreshWindow = Nothing
        Me.lblSettingFile.Size = New System.Drawing.Size(110, 20)
        Me.lblSettingFile.StopChangeEvent = True
        Me.lblSettingFile.TabIndex = 1
        Me.lblSettingFile.Text = "FileName"
        Me.lblSettingFile.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSettingFile.TextIdent = ""
        Me.lblSettingFile.TransparentBackground = True
        Me.lblSettingFile.UnitNo = -1
        '
        'pnlSetDestData
        '
        Me.pnlSetDestData.Controls.Add(Me.rdoChangeSgp)
        Me.pnlSetDestData.Controls.Add(Me.rdoNewSgp)
        Me.pnlSetDestData.Controls.Add(Me.dlgChangingFile)
        Me.pnlSetDestData.Controls.Add(Me.lblChangingFile)
        Me.pnlSetDestData.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlSetDestData.FrameWidth = 2
        Me.pnlSetDestData.Location = New System.Drawing.Point(15, 272)
        Me.pnlSetDestData.Name = "pnlSetDestData"
        Me.pnlSetDestData.Size = New System.Drawing.Size(472, 140)
        Me.pnlSetDestData.TextIdent = ""
        Me.pnlSetDestData.TitleColor = System.Drawing.Color.Black
        Me.pnlSetDestData.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlSetDestData.TitleText = "DestData"
        Me.pnlSetDestData.TransparentBackground = False
        '
        'rdoChangeSgp
        '
        Me.rdoChangeSgp.DataIdent = ""
        Me.rdoChangeSgp.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.rdoChangeSgp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoChangeSgp.Location = New System.Drawing.Point(20, 59)
        Me.rdoChangeSgp.Name = "rdoChangeSgp"
        Me.rdoChangeSgp.RefreshWindow = Nothing
        Me.rdoChangeSgp.Size = New System.Drawing.Size(137, 25)
        Me.rdoChangeSgp.TabIndex = 4
        Me.rdoChangeSgp.Text = "SceneGroupChange"
        Me.rdoChangeSgp.TextIdent = ""
        Me.rdoChangeSgp.TransparentBackground = True
        Me.rdoChangeSgp.UnitNo = -1
        Me.rdoChangeSgp.Value = -9999
        '
        'rdoNewSgp
        '
        Me.rdoNewSgp.DataIdent = ""
        Me.rdoNewSgp.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.rdoNewSgp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNewSgp.Location = New System.Drawing.Point(20, 28)
        Me.rdoNewSgp.Name = "rdoNewSgp"
        Me.rdoNewSgp.RefreshWindow = Nothing
        Me.rdoNewSgp.Size = New System.Drawing.Size(116, 25)
        Me.rdoNewSgp.TabIndex = 3
        Me.rdoNewSgp.Text = "SceneGroupNew"
        Me.rdoNewSgp.TextIdent = ""
        Me.rdoNewSgp.TransparentBackground = True
        Me.rdoNewSgp.UnitNo = -1
        Me.rdoNewSgp.Value = -9999
        '
        'dlgChangingFile
        '
        Me.dlgChangingFile.DataIdent = ""
        Me.dlgChangingFile.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.dlgChangingFile.ExSupportFolder = New String() {"RAMDisk"}
        Me.dlgChangingFile.FileName = ""
        Me.dlgChangingFile.Filter = "全てのファイル|*.*"
        Me.dlgChangingFile.FilterIndex = 0
        Me.dlgChangingFile.IsImage = False
        Me.dlgChangingFile.IsLocalPC = False
        Me.dlgChangingFile.IsMem = False
        Me.dlgChangingFile.IsUSBMemory = True
        Me.dlgChangingFile.Location = New System.Drawing.Point(140, 102)
        Me.dlgChangingFile.ModeOpen = False
        Me.dlgChangingFile.Name = "dlgChangingFile"
        Me.dlgChangingFile.PreviewEnabled = False
        Me.dlgChangingFile.RefreshWindow = Nothing
        Me.dlgChangingFile.RootFolder = "\"
        Me.dlgChangingFile.Size = New System.Drawing.Size(300, 20)
        Me.dlgChangingFile.StopChangeEvent = True
        Me.dlgChangingFile.TabIndex = 2
        Me.dlgChangingFile.TextIdent = ""
        Me.dlgChangingFile.TextIdentFilter = ""
        Me.dlgChangingFile.TransparentBackground = False
        Me.dlgChangingFile.UnitNo = -1
        '
        'lblChangingFile
        '
        Me.lblChangingFile.DataIdent = ""
        Me.lblChangingFile.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.lblChangingFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblChangingFile.Location = New System.Drawing.Point(46, 102)
        Me.lblChangingFile.Name = "lblChangingFile"
        Me.lblChangingFile.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblChangingFile.RefreshWindow = Nothing
        Me.lblChangingFile.Size = New System.Drawing.Size(110, 20)
        Me.lblChangingFile.StopChangeEvent = True
        Me.lblChangingFile.TabIndex = 1
        Me.lblChangingFile.Text = "FileName"
        Me.lblChangingFile.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblChangingFile.TextIdent = ""
        Me.lblChangingFile.TransparentBackground = True
        Me.lblChangingFile.UnitNo = -1
        '
        'pnlSetSrcData
        '
        Me.pnlSetSrcData.Controls.Add(Me.dlgLoadingFile)
        Me.pnlSetSrcData.Controls.Add(Me.lblloadingFile)
        Me.pnlSetSrcData.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlSetSrcData.FrameWidth = 2
        Me.pnlSetSrcData.Location = New System.Drawing.Point(15, 183)
        Me.pnlSetSrcData.Name = "pnlSetSrcData"
        Me.pnlSetSrcData.Size = New System.Drawing.Size(472, 70)
        Me.pnlSetSrcData.TextIdent = ""
        Me.pnlSetSrcData.TitleColor = System.Drawing.Color.Black
        Me.pnlSetSrcData.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlSetSrcData.TitleText = "SrcData"
        Me.pnlSetSrcData.TransparentBackground = False
        '
        'dlgLoadingFile
        '
        Me.dlgLoadingFile.DataIdent = ""
        Me.dlgLoadingFile.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.dlgLoadingFile.ExSupportFolder = New String() {"RAMDisk"}
        Me.dlgLoadingFile.FileName = ""
        Me.dlgLoadingFile.Filter = "全てのファイル|*.*"
        Me.dlgLoadingFile.FilterIndex = 0
        Me.dlgLoadingFile.IsImage = False
        Me.dlgLoadingFile.IsLocalPC = False
        Me.dlgLoadingFile.IsMem = False
        Me.dlgLoadingFile.IsUSBMemory = True
        Me.dlgLoadingFile.Location = New System.Drawing.Point(140, 30)
        Me.dlgLoadingFile.ModeOpen = False
        Me.dlgLoadingFile.Name = "dlgLoadingFile"
        Me.dlgLoadingFile.PreviewEnabled = False
        Me.dlgLoadingFile.RefreshWindow = Nothing
        Me.dlgLoadingFile.RootFolder = "\"
        Me.dlgLoadingFile.Size = New System.Drawing.Size(300, 20)
        Me.dlgLoadingFile.StopChangeEvent = True
        Me.dlgLoadingFile.TabIndex = 2
        Me.dlgLoadingFile.TextIdent = ""
        Me.dlgLoadingFile.TextIdentFilter = ""
        Me.dlgLoadingFile.TransparentBackground = False
        Me.dlgLoadingFile.UnitNo = -1
        '
        'lblloadingFile
        '
        Me.lblloadingFile.DataIdent = ""
        Me.lblloadingFile.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.lblloadingFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblloadingFile.Location = New System.Drawing.Point(20, 30)
        Me.lblloadingFile.Name = "lblloadingFile"
        Me.lblloadingFile.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblloadingFile.RefreshWindow = Nothing
        Me.lblloadingFile.Size = New System.Drawing.Size(110, 20)
        Me.lblloadingFile.StopChangeEvent = True
        Me.lblloadingFile.TabIndex = 1
        Me.lblloadingFile.Text = "FileName"
        Me.lblloadingFile.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblloadingFile.TextIdent = ""
        Me.lblloadingFile.TransparentBackground = True
        Me.lblloadingFile.UnitNo = -1
        '
        'grpStep2
        '
        Me.grpStep2.Controls.Add(Me.btnOffDest)
        Me.grpStep2.Controls.Add(Me.btnOffSrc)
        Me.grpStep2.Controls.Add(Me.valScnCount)
        Me.grpStep2.Controls.Add(Me.lblScnCount)
        Me.grpStep2.Controls.Add(Me.btnReturn)
        Me.grpStep2.Controls.Add(Me.btnAdd)
        Me.grpStep2.Controls.Add(Me.btnOnSrc)
        Me.grpStep2.Controls.Add(Me.btnOnDest)
        Me.grpStep2.Controls.Add(Me.listDestData)
        Me.grpStep2.Controls.Add(Me.listSrcData)
        Me.grpStep2.Controls.Add(Me.lblDestData)
        Me.grpStep2.Controls.Add(Me.lblSrcData)
        Me.grpStep2.FrameColor = System.Drawing.Color.Gray
        Me.grpStep2.FrameWidth = 2
        Me.grpStep2.Location = New System.Drawing.Point(14, 5)
        Me.grpStep2.Name = "grpStep2"
        Me.grpStep2.Size = New System.Drawing.Size(998, 647)
        Me.grpStep2.TextIdent = ""
        Me.grpStep2.TitleColor = System.Drawing.Color.Black
        Me.grpStep2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpStep2.TitleText = "STEP 2 : 変換先データの編集"
        Me.grpStep2.TransparentBackground = False
        '
        'btnOffDest
        '
        Me.btnOffDest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOffDest.BorderColor = System.Drawing.Color.Empty
        Me.btnOffDest.ButtonStyle = FZ_CustomControl.ButtonStyle.Toggle
        Me.btnOffDest.DataIdent = ""
        Me.btnOffDest.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.btnOffDest.DropDownMenu = Nothing
        Me.btnOffDest.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOffDest.Icon = Nothing
        Me.btnOffDest.IconDisabled = Nothing
        Me.btnOffDest.ImageDisabled = Nothing
        Me.btnOffDest.ImageEnabledOFF = Nothing
        Me.btnOffDest.ImageEnabledON = Nothing
        Me.btnOffDest.Location = New System.Drawing.Point(534, 600)
        Me.btnOffDest.Name = "btnOffDest"
        Me.btnOffDest.RefreshWindow = Nothing
        Me.btnOffDest.Size = New System.Drawing.Size(80, 40)
        Me.btnOffDest.StopChangeEvent = True
        Me.btnOffDest.TabIndex = 24
        Me.btnOffDest.Text = "一括無効"
        Me.btnOffDest.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOffDest.TextIdent = ""
        Me.btnOffDest.TransparentBackground = True
        Me.btnOffDest.UnitNo = -1
        '
        'btnOffSrc
        '
        Me.btnOffSrc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOffSrc.BorderColor = System.Drawing.Color.Empty
        Me.btnOffSrc.ButtonStyle = FZ_CustomControl.ButtonStyle.Toggle
        Me.btnOffSrc.DataIdent = ""
        Me.btnOffSrc.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.btnOffSrc.DropDownMenu = Nothing
        Me.btnOffSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOffSrc.Icon = Nothing
        Me.btnOffSrc.IconDisabled = Nothing
        Me.btnOffSrc.ImageDisabled = Nothing
        Me.btnOffSrc.ImageEnabledOFF = Nothing
        Me.btnOffSrc.ImageEnabledON = Nothing
        Me.btnOffSrc.Location = New System.Drawing.Point(101, 600)
        Me.btnOffSrc.Name = "btnOffSrc"
        Me.btnOffSrc.RefreshWindow = Nothing
        Me.btnOffSrc.Size = New System.Drawing.Size(80, 40)
        Me.btnOffSrc.StopChangeEvent = True
        Me.btnOffSrc.TabIndex = 23
        Me.btnOffSrc.Text = "一括無効"
        Me.btnOffSrc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOffSrc.TextIdent = ""
        Me.btnOffSrc.TransparentBackground = True
        Me.btnOffSrc.UnitNo = -1
        '
        'valScnCount
        '
        Me.valScnCount.AdjustMode = FZ_CustomControl.ARRAYSTYLE.CONTINUE
        Me.valScnCount.DataIdent = ""
        Me.valScnCount.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.valScnCount.DecimalDigits = 0
        Me.valScnCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valScnCount.Interval = 100
        Me.valScnCount.Location = New System.Drawing.Point(828, 65)
        Me.valScnCount.MaxValue = 1024
        Me.valScnCount.MinValue = 32
        Me.valScnCount.Name = "valScnCount"
        Me.valScnCount.PushChange = 1
        Me.valScnCount.PushMargin = 500
        Me.valScnCount.RefreshWindow = Nothing
        Me.valScnCount.Size = New System.Drawing.Size(150, 25)
        Me.valScnCount.StopChangeEvent = True
        Me.valScnCount.TabIndex = 22
        Me.valScnCount.TextIdent = ""
        Me.valScnCount.TransparentBackground = True
        Me.valScnCount.UnitNo = -1
        Me.valScnCount.Value = 256
        '
        'lblScnCount
        '
        Me.lblScnCount.DataIdent = ""
        Me.lblScnCount.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.lblScnCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblScnCount.Location = New System.Drawing.Point(706, 70)
        Me.lblScnCount.Name = "lblScnCount"
        Me.lblScnCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScnCount.RefreshWindow = Nothing
        Me.lblScnCount.Size = New System.Drawing.Size(120, 20)
        Me.lblScnCount.StopChangeEvent = True
        Me.lblScnCount.TabIndex = 21
        Me.lblScnCount.Text = "シーン数 :"
        Me.lblScnCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScnCount.TextIdent = ""
        Me.lblScnCount.TransparentBackground = True
        Me.lblScnCount.UnitNo = -1
        '
        'btnReturn
        '
        Me.btnReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReturn.BorderColor = System.Drawing.Color.Empty
        Me.btnReturn.ButtonStyle = FZ_CustomControl.ButtonStyle.Toggle
        Me.btnReturn.DataIdent = ""
        Me.btnReturn.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.btnReturn.DropDownMenu = Nothing
        Me.btnReturn.Enabled = False
        Me.btnReturn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnReturn.Icon = Nothing
        Me.btnReturn.IconDisabled = Nothing
        Me.btnReturn.ImageDisabled = Nothing
        Me.btnReturn.ImageEnabledOFF = Nothing
        Me.btnReturn.ImageEnabledON = Nothing
        Me.btnReturn.Location = New System.Drawing.Point(330, 375)
        Me.btnReturn.Name = "btnReturn"
        Me.btnReturn.RefreshWindow = Nothing
        Me.btnReturn.Size = New System.Drawing.Size(80, 40)
        Me.btnReturn.StopChangeEvent = True
        Me.btnReturn.TabIndex = 20
        Me.btnReturn.Text = "<<"
        Me.btnReturn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReturn.TextIdent = ""
        Me.btnReturn.TransparentBackground = True
        Me.btnReturn.UnitNo = -1
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.BorderColor = System.Drawing.Color.Empty
        Me.btnAdd.ButtonStyle = FZ_CustomControl.ButtonStyle.Toggle
        Me.btnAdd.DataIdent = ""
        Me.btnAdd.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.btnAdd.DropDownMenu = Nothing
        Me.btnAdd.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnAdd.Icon = Nothing
        Me.btnAdd.IconDisabled = Nothing
        Me.btnAdd.ImageDisabled = Nothing
        Me.btnAdd.ImageEnabledOFF = Nothing
        Me.btnAdd.ImageEnabledON = Nothing
        Me.btnAdd.Location = New System.Drawing.Point(330, 300)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.RefreshWindow = Nothing
        Me.btnAdd.Size = New System.Drawing.Size(80, 40)
        Me.btnAdd.StopChangeEvent = True
        Me.btnAdd.TabIndex = 19
        Me.btnAdd.Text = ">>"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdd.TextIdent = ""
        Me.btnAdd.TransparentBackground = True
        Me.btnAdd.UnitNo = -1
        '
        'btnOnSrc
        '
        Me.btnOnSrc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOnSrc.BorderColor = System.Drawing.Color.Empty
        Me.btnOnSrc.ButtonStyle = FZ_CustomControl.ButtonStyle.Toggle
        Me.btnOnSrc.DataIdent = ""
        Me.btnOnSrc.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.btnOnSrc.DropDownMenu = Nothing
        Me.btnOnSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOnSrc.Icon = Nothing
        Me.btnOnSrc.IconDisabled = Nothing
        Me.btnOnSrc.ImageDisabled = Nothing
        Me.btnOnSrc.ImageEnabledOFF = Nothing
        Me.btnOnSrc.ImageEnabledON = Nothing
        Me.btnOnSrc.Location = New System.Drawing.Point(15, 600)
        Me.btnOnSrc.Name = "btnOnSrc"
        Me.btnOnSrc.RefreshWindow = Nothing
        Me.btnOnSrc.Size = New System.Drawing.Size(80, 40)
        Me.btnOnSrc.StopChangeEvent = True
        Me.btnOnSrc.TabIndex = 18
        Me.btnOnSrc.Text = "一括有効"
        Me.btnOnSrc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOnSrc.TextIdent = ""
        Me.btnOnSrc.TransparentBackground = True
        Me.btnOnSrc.UnitNo = -1
        '
        'btnOnDest
        '
        Me.btnOnDest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOnDest.BorderColor = System.Drawing.Color.Empty
        Me.btnOnDest.ButtonStyle = FZ_CustomControl.ButtonStyle.Toggle
        Me.btnOnDest.DataIdent = ""
        Me.btnOnDest.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.btnOnDest.DropDownMenu = Nothing
        Me.btnOnDest.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOnDest.Icon = Nothing
        Me.btnOnDest.IconDisabled = Nothing
        Me.btnOnDest.ImageDisabled = Nothing
        Me.btnOnDest.ImageEnabledOFF = Nothing
        Me.btnOnDest.ImageEnabledON = Nothing
        Me.btnOnDest.Location = New System.Drawing.Point(448, 600)
        Me.btnOnDest.Name = "btnOnDest"
        Me.btnOnDest.RefreshWindow = Nothing
        Me.btnOnDest.Size = New System.Drawing.Size(80, 40)
        Me.btnOnDest.StopChangeEvent = True
        Me.btnOnDest.TabIndex = 17
        Me.btnOnDest.Text = "一括有効"
        Me.btnOnDest.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOnDest.TextIdent = ""
        Me.btnOnDest.TransparentBackground = True
        Me.btnOnDest.UnitNo = -1
        '
        'listDestData
        '
        Me.listDestData.CheckBoxes = True
        Me.listDestData.Columns.Add(Me.clmDestNo)
        Me.listDestData.Columns.Add(Me.clmDestScene)
        Me.listDestData.Columns.Add(Me.clmChangeInfo)
        Me.listDestData.Location = New System.Drawing.Point(448, 96)
        Me.listDestData.Name = "listDestData"
        Me.listDestData.Size = New System.Drawing.Size(530, 498)
        Me.listDestData.TabIndex = 16
        Me.listDestData.View = System.Windows.Forms.View.Details
        '
        'clmDestNo
        '
        Me.clmDestNo.Text = ""
        Me.clmDestNo.Width = 20
        '
        'clmDestScene
        '
        Me.clmDestScene.Text = "シーン"
        Me.clmDestScene.Width = 220
        '
        'clmChangeInfo
        '
        Me.clmChangeInfo.Text = "変換情報"
        Me.clmChangeInfo.Width = 240
        '
        'listSrcData
        '
        Me.listSrcData.CheckBoxes = True
        Me.listSrcData.Columns.Add(Me.clmSrcNo)
        Me.listSrcData.Columns.Add(Me.clmSrcScene)
        Me.listSrcData.Location = New System.Drawing.Point(15, 96)
        Me.listSrcData.Name = "listSrcData"
        Me.listSrcData.Size = New System.Drawing.Size(270, 498)
        Me.listSrcData.TabIndex = 4
        Me.listSrcData.View = System.Windows.Forms.View.Details
        '
        'clmSrcNo
        '
        Me.clmSrcNo.Text = ""
        Me.clmSrcNo.Width = 20
        '
        'clmSrcScene
        '
        Me.clmSrcScene.Text = "シーン"
        Me.clmSrcScene.Width = 220
        '
        'lblDestData
        '
        Me.lblDestData.DataIdent = ""
        Me.lblDestData.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.lblDestData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDestData.Location = New System.Drawing.Point(448, 70)
        Me.lblDestData.Name = "lblDestData"
        Me.lblDestData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDestData.RefreshWindow = Nothing
        Me.lblDestData.Size = New System.Drawing.Size(200, 20)
        Me.lblDestData.StopChangeEvent = True
        Me.lblDestData.TabIndex = 3
        Me.lblDestData.Text = "変換先データ"
        Me.lblDestData.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDestData.TextIdent = ""
        Me.lblDestData.TransparentBackground = True
        Me.lblDestData.UnitNo = -1
        '
        'lblSrcData
        '
        Me.lblSrcData.DataIdent = ""
        Me.lblSrcData.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.lblSrcData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSrcData.Location = New System.Drawing.Point(15, 70)
        Me.lblSrcData.Name = "lblSrcData"
        Me.lblSrcData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSrcData.RefreshWindow = Nothing
        Me.lblSrcData.Size = New System.Drawing.Size(200, 20)
        Me.lblSrcData.StopChangeEvent = True
        Me.lblSrcData.TabIndex = 2
        Me.lblSrcData.Text = "変換対象データ"
        Me.lblSrcData.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSrcData.TextIdent = ""
        Me.lblSrcData.TransparentBackground = True
        Me.lblSrcData.UnitNo = -1
        '
        'grpStep3
        '
        Me.grpStep3.Controls.Add(Me.lblExecute)
        Me.grpStep3.Controls.Add(Me.prgSaveProgress)
        Me.grpStep3.FrameColor = System.Drawing.Color.Gray
        Me.grpStep3.FrameWidth = 2
        Me.grpStep3.Location = New System.Drawing.Point(14, 5)
        Me.grpStep3.Name = "grpStep3"
        Me.grpStep3.Size = New System.Drawing.Size(998, 647)
        Me.grpStep3.TextIdent = ""
        Me.grpStep3.TitleColor = System.Drawing.Color.Black
        Me.grpStep3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpStep3.TitleText = "STEP 3 : 変換処理の実行"
        Me.grpStep3.TransparentBackground = False
        '
        'lblExecute
        '
        Me.lblExecute.DataIdent = ""
        Me.lblExecute.DataType = FZ_CustomControl.DATATYPE.NORMAL
        Me.lblExecute.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblExecute.Location = New System.Drawing.Point(15, 233)
        Me.lblExecute.Name = "lblExecute"
        Me.lblExecute.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblExecute.RefreshWindow = Nothing
        Me.lblExecute.Size = New System.Drawing.Size(200, 20)
        Me.lblExecute.StopChangeEvent = True
        Me.lblExecute.TabIndex = 2
        Me.lblExecute.Text = "変更処理を実行しています。"
        Me.lblExecute.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblExecute.TextIdent = ""
        Me.lblExecute.TransparentBackground = True
        Me.lblExecute.UnitNo = -1
        '
        'prgSaveProgress
        '
        Me.prgSaveProgress.Location = New System.Drawing.Point(15, 300)
        Me.prgSaveProgress.Name = "prgSaveProgress"
        Me.prgSaveProgress.Size = New System.Drawing.Size(955, 40)
        '
        'Timer
        '
        Me.Timer.Interval = 10
        '
        'ConvertSgpDataTool
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.grpStep1)
        Me.Controls.Add(Me.grpIntro)
        Me.Controls.Add(Me.grpStep3)
        Me.Controls.Add(Me.grpStep2)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConvertSgpDataTool"
        Me.Text = "シーングループデータ変換ツール"
        Me.grpIntro.ResumeLayout(False)
        Me.grpStep1.ResumeLayout(False)
        Me.pnlSetDestination.ResumeLayout(False)
        Me.pnlSetDestData.ResumeLayout(False)
        Me.pnlSetSrcData.ResumeLayout(False)
        Me.grpStep2.ResumeLayout(False)
        Me.grpStep3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnNext As FZ_CustomControl.ImageButton
    Friend WithEvents btnBack As FZ_CustomControl.ImageButton
    Friend WithEvents grpIntro As FZ_CustomControl.GroupPanel
    Friend WithEvents grpStep1 As FZ_CustomControl.GroupPanel
    Friend WithEvents grpStep2 As FZ_CustomControl.GroupPanel
    Friend WithEvents grpStep3 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblDestData As FZ_CustomControl.LabelEx
    Friend WithEvents lblSrcData As FZ_CustomControl.LabelEx
    Friend WithEvents listDestData As System.Windows.Forms.ListView
    Friend WithEvents listSrcData As System.Windows.Forms.ListView
    Friend WithEvents btnOnSrc As FZ_CustomControl.ImageButton
    Friend WithEvents btnOnDest As FZ_CustomControl.ImageButton
    Friend WithEvents btnAdd As FZ_CustomControl.ImageButton
    Friend WithEvents btnReturn As FZ_CustomControl.ImageButton
    Friend WithEvents lblScnCount As FZ_CustomControl.LabelEx
    Friend WithEvents valScnCount As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblStep3Content As FZ_CustomControl.LabelEx
    Friend WithEvents lblStep3Title As FZ_CustomControl.LabelEx
    Friend WithEvents lblStep2Content As FZ_CustomControl.LabelEx
    Friend WithEvents lblStep2Title As FZ_CustomControl.LabelEx
    Friend WithEvents lblStep1Content As FZ_CustomControl.LabelEx
    Friend WithEvents lblStep1Title As FZ_CustomControl.LabelEx
    Friend WithEvents lblIntro As FZ_CustomControl.LabelEx
    Friend WithEvents pnlSetDestination As FZ_CustomControl.GroupPanel
    Friend WithEvents dlgSettingFile As FZ_CustomControl.FileDialog
    Friend WithEvents lblSettingFile As FZ_CustomControl.LabelEx
    Friend WithEvents pnlSetDestData As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoChangeSgp As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoNewSgp As FZ_CustomControl.RadioButtonEx
    Friend WithEvents dlgChangingFile As FZ_CustomControl.FileDialog
    Friend WithEvents lblChangingFile As FZ_CustomControl.LabelEx
    Friend WithEvents pnlSetSrcData As FZ_CustomControl.GroupPanel
    Friend WithEvents dlgLoadingFile As FZ_CustomControl.FileDialog
    Friend WithEvents lblloadingFile As FZ_CustomControl.LabelEx
    Friend WithEvents clmSrcNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmDestNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmDestScene As System.Windows.Forms.ColumnHeader
    Friend WithEvents prgSaveProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents lblExecute As FZ_CustomControl.LabelEx
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents clmSrcScene As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmChangeInfo As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnOffDest As FZ_CustomControl.ImageButton
    Friend WithEvents btnOffSrc As FZ_CustomControl.ImageButton

#End Region

End Class
