<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FZ_AppMgrForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FZ_AppMgrForm))
        Me.pnlForm = New FZ_CustomControl.ImagePanel
        Me.btnMemoryInfo = New FZ_CustomControl.ImageButton
        Me.btnLine = New FZ_CustomControl.ImageButton
        Me.btnLcdOff = New FZ_CustomControl.ImageButton
        Me.btnPnlSizeChange = New FZ_CustomControl.ImageButton
        Me.btnCapture = New FZ_CustomControl.ImageButton
        Me.MeasureInit = New FZ_PanDAForm.MeasureInit
        Me.btnLineLayout = New FZ_CustomControl.ImageButton
        Me.pnlForm.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlForm
        '
        Me.pnlForm.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.pnlForm.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.pnlForm.Controls.Add(Me.btnLineLayout)
        Me.pnlForm.Controls.Add(Me.btnMemoryInfo)
        Me.pnlForm.Controls.Add(Me.btnLine)
        Me.pnlForm.Controls.Add(Me.btnLcdOff)
        Me.pnlForm.Controls.Add(Me.btnPnlSizeChange)
        Me.pnlForm.Controls.Add(Me.btnCapture)
        Me.pnlForm.ImageDrawMode = FZ_CustomControl.DrawMode.Stretch
        Me.pnlForm.Location = New System.Drawing.Point(0, 0)
        Me.pnlForm.Name = "pnlForm"
        Me.pnlForm.PanelImage = Nothing
        Me.pnlForm.Size = New System.Drawing.Size(1024, 40)
        Me.pnlForm.TabIndex = 0
        Me.pnlForm.TransparentBackground = False
        '
        'btnMemoryInfo
        '
        Me.btnMemoryInfo.BorderColor = System.Drawing.Color.Empty
        Me.btnMemoryInfo.ButtonStyle = FZ_CustomControl.ButtonStyle.GeneralButton
        Me.btnMemoryInfo.DataIdent = ""
        Me.btnMemoryInfo.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnMemoryInfo.DropDownMenu = Nothing
        Me.btnMemoryInfo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnMemoryInfo.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btnMemoryInfo.Icon = Nothing
        Me.btnMemoryInfo.IconDisabled = Nothing
        Me.btnMemoryInfo.ImageDisabled = Nothing
        Me.btnMemoryInfo.ImageEnabledOFF = Nothing
        Me.btnMemoryInfo.ImageEnabledON = Nothing
        Me.btnMemoryInfo.Location = New System.Drawing.Point(5, 5)
        Me.btnMemoryInfo.Name = "btnMemoryInfo"
        Me.btnMemoryInfo.RefreshWindow = Nothing
        Me.btnMemoryInfo.Size = New System.Drawing.Size(30, 30)
        Me.btnMemoryInfo.StopChangeEvent = True
        Me.btnMemoryInfo.TabIndex = 6
        Me.btnMemoryInfo.Text = "M"
        Me.btnMemoryInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMemoryInfo.TextIdent = ""
        Me.btnMemoryInfo.TransparentBackground = False
        Me.btnMemoryInfo.UnitNo = -1
        '
        'btnLine
        '
        Me.btnLine.BorderColor = System.Drawing.Color.Empty
        Me.btnLine.ButtonStyle = FZ_CustomControl.ButtonStyle.GeneralButton
        Me.btnLine.DataIdent = ""
        Me.btnLine.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnLine.DropDownMenu = Nothing
        Me.btnLine.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnLine.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btnLine.Icon = Nothing
        Me.btnLine.IconDisabled = Nothing
        Me.btnLine.ImageDisabled = Nothing
        Me.btnLine.ImageEnabledOFF = Nothing
        Me.btnLine.ImageEnabledON = Nothing
        Me.btnLine.Location = New System.Drawing.Point(643, 5)
        Me.btnLine.Name = "btnLine"
        Me.btnLine.RefreshWindow = Nothing
        Me.btnLine.Size = New System.Drawing.Size(100, 30)
        Me.btnLine.StopChangeEvent = True
        Me.btnLine.TabIndex = 5
        Me.btnLine.Text = "Line"
        Me.btnLine.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLine.TextIdent = ""
        Me.btnLine.TransparentBackground = False
        Me.btnLine.UnitNo = -1
        '
        'btnLcdOff
        '
        Me.btnLcdOff.BorderColor = System.Drawing.Color.Empty
        Me.btnLcdOff.ButtonStyle = FZ_CustomControl.ButtonStyle.GeneralButton
        Me.btnLcdOff.DataIdent = ""
        Me.btnLcdOff.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnLcdOff.DropDownMenu = Nothing
        Me.btnLcdOff.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnLcdOff.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btnLcdOff.Icon = Nothing
        Me.btnLcdOff.IconDisabled = Nothing
        Me.btnLcdOff.ImageDisabled = Nothing
        Me.btnLcdOff.ImageEnabledOFF = Nothing
        Me.btnLcdOff.ImageEnabledON = Nothing
        Me.btnLcdOff.Location = New System.Drawing.Point(889, 5)
        Me.btnLcdOff.Name = "btnLcdOff"
        Me.btnLcdOff.RefreshWindow = Nothing
        Me.btnLcdOff.Size = New System.Drawing.Size(100, 30)
        Me.btnLcdOff.StopChangeEvent = True
        Me.btnLcdOff.TabIndex = 4
        Me.btnLcdOff.Text = "LCD off"
        Me.btnLcdOff.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLcdOff.TextIdent = ""
        Me.btnLcdOff.TransparentBackground = False
        Me.btnLcdOff.UnitNo = -1
        '
        'btnPnlSizeChange
        '
        Me.btnPnlSizeChange.BorderColor = System.Drawing.Color.Gray
        Me.btnPnlSizeChange.ButtonStyle = FZ_CustomControl.ButtonStyle.GeneralButton
        Me.btnPnlSizeChange.DataIdent = ""
        Me.btnPnlSizeChange.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnPnlSizeChange.DropDownMenu = Nothing
        Me.btnPnlSizeChange.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnPnlSizeChange.Icon = Nothing
        Me.btnPnlSizeChange.IconDisabled = Nothing
        Me.btnPnlSizeChange.ImageDisabled = CType(resources.GetObject("btnPnlSizeChange.ImageDisabled"), System.Drawing.Image)
        Me.btnPnlSizeChange.ImageEnabledOFF = CType(resources.GetObject("btnPnlSizeChange.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnPnlSizeChange.ImageEnabledON = CType(resources.GetObject("btnPnlSizeChange.ImageEnabledON"), System.Drawing.Image)
        Me.btnPnlSizeChange.Location = New System.Drawing.Point(1004, 0)
        Me.btnPnlSizeChange.Name = "btnPnlSizeChange"
        Me.btnPnlSizeChange.RefreshWindow = Nothing
        Me.btnPnlSizeChange.Size = New System.Drawing.Size(20, 40)
        Me.btnPnlSizeChange.StopChangeEvent = True
        Me.btnPnlSizeChange.TabIndex = 3
        Me.btnPnlSizeChange.Text = "<"
        Me.btnPnlSizeChange.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPnlSizeChange.TextIdent = ""
        Me.btnPnlSizeChange.TransparentBackground = False
        Me.btnPnlSizeChange.UnitNo = -1
        '
        'btnCapture
        '
        Me.btnCapture.BorderColor = System.Drawing.Color.Empty
        Me.btnCapture.ButtonStyle = FZ_CustomControl.ButtonStyle.GeneralButton
        Me.btnCapture.DataIdent = ""
        Me.btnCapture.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnCapture.DropDownMenu = Nothing
        Me.btnCapture.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnCapture.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btnCapture.Icon = Nothing
        Me.btnCapture.IconDisabled = Nothing
        Me.btnCapture.ImageDisabled = Nothing
        Me.btnCapture.ImageEnabledOFF = Nothing
        Me.btnCapture.ImageEnabledON = Nothing
        Me.btnCapture.Location = New System.Drawing.Point(766, 5)
        Me.btnCapture.Name = "btnCapture"
        Me.btnCapture.RefreshWindow = Nothing
        Me.btnCapture.Size = New System.Drawing.Size(100, 30)
        Me.btnCapture.StopChangeEvent = True
        Me.btnCapture.TabIndex = 0
        Me.btnCapture.Text = "Capture"
        Me.btnCapture.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCapture.TextIdent = ""
        Me.btnCapture.TransparentBackground = False
        Me.btnCapture.UnitNo = -1
        '
        'MeasureInit
        '
        Me.MeasureInit.userForm = Me
        '
        'btnLineLayout
        '
        Me.btnLineLayout.BorderColor = System.Drawing.Color.Empty
        Me.btnLineLayout.ButtonStyle = FZ_CustomControl.ButtonStyle.GeneralButton
        Me.btnLineLayout.DataIdent = ""
        Me.btnLineLayout.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnLineLayout.DropDownMenu = Nothing
        Me.btnLineLayout.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnLineLayout.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btnLineLayout.Icon = Nothing
        Me.btnLineLayout.IconDisabled = Nothing
        Me.btnLineLayout.ImageDisabled = Nothing
        Me.btnLineLayout.ImageEnabledOFF = Nothing
        Me.btnLineLayout.ImageEnabledON = Nothing
        Me.btnLineLayout.Location = New System.Drawing.Point(41, 5)
        Me.btnLineLayout.Name = "btnLineLayout"
        Me.btnLineLayout.RefreshWindow = Nothing
        Me.btnLineLayout.Size = New System.Drawing.Size(60, 30)
        Me.btnLineLayout.StopChangeEvent = True
        Me.btnLineLayout.TabIndex = 7
        Me.btnLineLayout.Text = "L"
        Me.btnLineLayout.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLineLayout.TextIdent = ""
        Me.btnLineLayout.TransparentBackground = False
        Me.btnLineLayout.UnitNo = -1
        '
        'FZ_AppMgrForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(1024, 40)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FZ_AppMgrForm"
        Me.Text = "LORLANIA-Manager"
        Me.pnlForm.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlForm As FZ_CustomControl.ImagePanel
    Friend WithEvents btnLine As FZ_CustomControl.ImageButton
    Friend WithEvents btnLcdOff As FZ_CustomControl.ImageButton
    Friend WithEvents btnPnlSizeChange As FZ_CustomControl.ImageButton
    Friend WithEvents btnCapture As FZ_CustomControl.ImageButton
    Friend WithEvents MeasureInit As FZ_PanDAForm.MeasureInit
    Friend WithEvents btnMemoryInfo As FZ_CustomControl.ImageButton
    Friend WithEvents btnLineLayout As FZ_CustomControl.ImageButton

End Class
