<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MeasureParamSetting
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
        Me.grpMeasureParameter = New FZ_CustomControl.GroupPanel
        Me.valsetCount = New FZ_CustomControl.ValueSetControl
        Me.limitboxRotationRange = New FZ_CustomControl.LimitBox
        Me.valSearchNo = New FZ_CustomControl.ValueSetControl
        Me.cmbSort = New FZ_CustomControl.ComboBoxEx
        Me.lblMaxDetectCount = New FZ_CustomControl.LabelEx
        Me.lblRotationRange = New FZ_CustomControl.LabelEx
        Me.chkMultiDetect = New FZ_CustomControl.CheckBoxEx
        Me.chkRotation = New FZ_CustomControl.CheckBoxEx
        Me.lblSearchNo = New FZ_CustomControl.LabelEx
        Me.lblSort = New FZ_CustomControl.LabelEx
        Me.lblCandidateLv = New FZ_CustomControl.LabelEx
        Me.valCandidateLv = New FZ_CustomControl.ValueSetControl
        Me.grpMeasureParameter.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpMeasureParameter
        '
        Me.grpMeasureParameter.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpMeasureParameter.Controls.Add(Me.valsetCount)
        Me.grpMeasureParameter.Controls.Add(Me.limitboxRotationRange)
        Me.grpMeasureParameter.Controls.Add(Me.valSearchNo)
        Me.grpMeasureParameter.Controls.Add(Me.cmbSort)
        Me.grpMeasureParameter.Controls.Add(Me.lblMaxDetectCount)
        Me.grpMeasureParameter.Controls.Add(Me.lblRotationRange)
        Me.grpMeasureParameter.Controls.Add(Me.chkMultiDetect)
        Me.grpMeasureParameter.Controls.Add(Me.chkRotation)
        Me.grpMeasureParameter.Controls.Add(Me.lblSearchNo)
        Me.grpMeasureParameter.Controls.Add(Me.lblSort)
        Me.grpMeasureParameter.Controls.Add(Me.lblCandidateLv)
        Me.grpMeasureParameter.Controls.Add(Me.valCandidateLv)
        Me.grpMeasureParameter.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasureParameter.FrameWidth = 2
        Me.grpMeasureParameter.Location = New System.Drawing.Point(0, 0)
        Me.grpMeasureParameter.Name = "grpMeasureParameter"
        Me.grpMeasureParameter.Size = New System.Drawing.Size(341, 230)
        Me.grpMeasureParameter.TextIdent = ""
        Me.grpMeasureParameter.TitleColor = System.Drawing.Color.Black
        Me.grpMeasureParameter.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMeasureParameter.TitleText = "計測条件"
        Me.grpMeasureParameter.TransparentBackground = True
        '
        'valsetCount
        '
        Me.valsetCount.AdjustMode = FZ_CustomControl.ARRAYSTYLE.SCALAR
        Me.valsetCount.DataIdent = "extractCount"
        Me.valsetCount.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.valsetCount.DecimalDigits = 0
        Me.valsetCount.Interval = 100
        Me.valsetCount.Location = New System.Drawing.Point(188, 135)
        Me.valsetCount.MaxValue = 128
        Me.valsetCount.MinValue = 1
        Me.valsetCount.Name = "valsetCount"
        Me.valsetCount.PushChange = 1
        Me.valsetCount.PushMargin = 500
        Me.valsetCount.RefreshWindow = Nothing
        Me.valsetCount.Size = New System.Drawing.Size(140, 25)
        Me.valsetCount.StopChangeEvent = True
        Me.valsetCount.TabIndex = 68
        Me.valsetCount.Text = "ValueSetControl1"
        Me.valsetCount.TextIdent = ""
        Me.valsetCount.TransparentBackground = True
        Me.valsetCount.UnitNo = -1
        Me.valsetCount.Value = 32
        '
        'limitboxRotationRange
        '
        Me.limitboxRotationRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.SCALAR
        Me.limitboxRotationRange.DataIdent = ""
        Me.limitboxRotationRange.DataIdentLow = "startAngle"
        Me.limitboxRotationRange.DataIdentUpp = "endAngle"
        Me.limitboxRotationRange.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.limitboxRotationRange.DecimalDigits = 0
        Me.limitboxRotationRange.Enabled = False
        Me.limitboxRotationRange.Location = New System.Drawing.Point(188, 80)
        Me.limitboxRotationRange.LowValue = -180
        Me.limitboxRotationRange.MaxValue = 180
        Me.limitboxRotationRange.MinValue = -180
        Me.limitboxRotationRange.Name = "limitboxRotationRange"
        Me.limitboxRotationRange.RefreshWindow = Nothing
        Me.limitboxRotationRange.Size = New System.Drawing.Size(140, 20)
        Me.limitboxRotationRange.StopChangeEvent = True
        Me.limitboxRotationRange.TabIndex = 2
        Me.limitboxRotationRange.Text = "LimitBox1"
        Me.limitboxRotationRange.TextIdent = ""
        Me.limitboxRotationRange.TransparentBackground = True
        Me.limitboxRotationRange.UnitNo = -1
        Me.limitboxRotationRange.UppValue = 180
        '
        'valSearchNo
        '
        Me.valSearchNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.SCALAR
        Me.valSearchNo.DataIdent = "searchNo"
        Me.valSearchNo.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.valSearchNo.DecimalDigits = 0
        Me.valSearchNo.Interval = 100
        Me.valSearchNo.Location = New System.Drawing.Point(188, 195)
        Me.valSearchNo.MaxValue = 127
        Me.valSearchNo.MinValue = 0
        Me.valSearchNo.Name = "valSearchNo"
        Me.valSearchNo.PushChange = 1
        Me.valSearchNo.PushMargin = 500
        Me.valSearchNo.RefreshWindow = Nothing
        Me.valSearchNo.Size = New System.Drawing.Size(140, 25)
        Me.valSearchNo.StopChangeEvent = True
        Me.valSearchNo.TabIndex = 64
        Me.valSearchNo.TextIdent = ""
        Me.valSearchNo.TransparentBackground = True
        Me.valSearchNo.UnitNo = -1
        Me.valSearchNo.Value = 0
        '
        'cmbSort
        '
        Me.cmbSort.DataIdent = "sort"
        Me.cmbSort.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.cmbSort.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbSort.Items.AddRange(New Object() {"相関値昇順", "相関値降順", "X昇順", "X降順", "Y昇順", "Y降順"})
        Me.cmbSort.Location = New System.Drawing.Point(188, 165)
        Me.cmbSort.Name = "cmbSort"
        Me.cmbSort.RefreshWindow = Nothing
        Me.cmbSort.Size = New System.Drawing.Size(140, 20)
        Me.cmbSort.TabIndex = 61
        Me.cmbSort.UnitNo = -1
        '
        'lblMaxDetectCount
        '
        Me.lblMaxDetectCount.DataIdent = ""
        Me.lblMaxDetectCount.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblMaxDetectCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMaxDetectCount.Location = New System.Drawing.Point(13, 140)
        Me.lblMaxDetectCount.Name = "lblMaxDetectCount"
        Me.lblMaxDetectCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxDetectCount.RefreshWindow = Nothing
        Me.lblMaxDetectCount.Size = New System.Drawing.Size(140, 16)
        Me.lblMaxDetectCount.StopChangeEvent = True
        Me.lblMaxDetectCount.TabIndex = 1
        Me.lblMaxDetectCount.Text = "最大検出数 :"
        Me.lblMaxDetectCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxDetectCount.TextIdent = ""
        Me.lblMaxDetectCount.TransparentBackground = True
        Me.lblMaxDetectCount.UnitNo = -1
        '
        'lblRotationRange
        '
        Me.lblRotationRange.DataIdent = ""
        Me.lblRotationRange.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblRotationRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotationRange.Location = New System.Drawing.Point(13, 85)
        Me.lblRotationRange.Name = "lblRotationRange"
        Me.lblRotationRange.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotationRange.RefreshWindow = Nothing
        Me.lblRotationRange.Size = New System.Drawing.Size(140, 16)
        Me.lblRotationRange.StopChangeEvent = True
        Me.lblRotationRange.TabIndex = 1
        Me.lblRotationRange.Text = "回転範囲 :"
        Me.lblRotationRange.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotationRange.TextIdent = ""
        Me.lblRotationRange.TransparentBackground = True
        Me.lblRotationRange.UnitNo = -1
        '
        'chkMultiDetect
        '
        Me.chkMultiDetect.DataIdent = "isMulti"
        Me.chkMultiDetect.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.chkMultiDetect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkMultiDetect.Location = New System.Drawing.Point(9, 110)
        Me.chkMultiDetect.Name = "chkMultiDetect"
        Me.chkMultiDetect.RefreshWindow = Nothing
        Me.chkMultiDetect.Size = New System.Drawing.Size(170, 22)
        Me.chkMultiDetect.TabIndex = 0
        Me.chkMultiDetect.Text = "複数点出力"
        Me.chkMultiDetect.TextIdent = ""
        Me.chkMultiDetect.UnitNo = -1
        Me.chkMultiDetect.ValueOff = 0
        Me.chkMultiDetect.ValueOn = 1
        '
        'chkRotation
        '
        Me.chkRotation.DataIdent = "rotation"
        Me.chkRotation.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.chkRotation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkRotation.Location = New System.Drawing.Point(9, 55)
        Me.chkRotation.Name = "chkRotation"
        Me.chkRotation.RefreshWindow = Nothing
        Me.chkRotation.Size = New System.Drawing.Size(169, 22)
        Me.chkRotation.TabIndex = 0
        Me.chkRotation.Text = "回転"
        Me.chkRotation.TextIdent = ""
        Me.chkRotation.UnitNo = -1
        Me.chkRotation.ValueOff = 0
        Me.chkRotation.ValueOn = 1
        '
        'lblSearchNo
        '
        Me.lblSearchNo.DataIdent = ""
        Me.lblSearchNo.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblSearchNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSearchNo.Location = New System.Drawing.Point(13, 200)
        Me.lblSearchNo.Name = "lblSearchNo"
        Me.lblSearchNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchNo.RefreshWindow = Nothing
        Me.lblSearchNo.Size = New System.Drawing.Size(140, 16)
        Me.lblSearchNo.StopChangeEvent = True
        Me.lblSearchNo.TabIndex = 63
        Me.lblSearchNo.Text = "サーチ番号 :"
        Me.lblSearchNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchNo.TextIdent = ""
        Me.lblSearchNo.TransparentBackground = True
        Me.lblSearchNo.UnitNo = -1
        '
        'lblSort
        '
        Me.lblSort.DataIdent = ""
        Me.lblSort.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblSort.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSort.Location = New System.Drawing.Point(13, 170)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSort.RefreshWindow = Nothing
        Me.lblSort.Size = New System.Drawing.Size(140, 16)
        Me.lblSort.StopChangeEvent = True
        Me.lblSort.TabIndex = 62
        Me.lblSort.Text = "ソート方法 :"
        Me.lblSort.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSort.TextIdent = ""
        Me.lblSort.TransparentBackground = True
        Me.lblSort.UnitNo = -1
        '
        'lblCandidateLv
        '
        Me.lblCandidateLv.DataIdent = ""
        Me.lblCandidateLv.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCandidateLv.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCandidateLv.Location = New System.Drawing.Point(9, 30)
        Me.lblCandidateLv.Name = "lblCandidateLv"
        Me.lblCandidateLv.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCandidateLv.RefreshWindow = Nothing
        Me.lblCandidateLv.Size = New System.Drawing.Size(140, 16)
        Me.lblCandidateLv.StopChangeEvent = True
        Me.lblCandidateLv.TabIndex = 58
        Me.lblCandidateLv.Text = "候補点レベル : "
        Me.lblCandidateLv.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCandidateLv.TextIdent = ""
        Me.lblCandidateLv.TransparentBackground = True
        Me.lblCandidateLv.UnitNo = -1
        '
        'valCandidateLv
        '
        Me.valCandidateLv.AdjustMode = FZ_CustomControl.ARRAYSTYLE.SCALAR
        Me.valCandidateLv.DataIdent = "candidateLevel"
        Me.valCandidateLv.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.valCandidateLv.DecimalDigits = 0
        Me.valCandidateLv.Interval = 1
        Me.valCandidateLv.Location = New System.Drawing.Point(188, 25)
        Me.valCandidateLv.MaxValue = 100
        Me.valCandidateLv.MinValue = 0
        Me.valCandidateLv.Name = "valCandidateLv"
        Me.valCandidateLv.PushChange = 1
        Me.valCandidateLv.PushMargin = 500
        Me.valCandidateLv.RefreshWindow = Nothing
        Me.valCandidateLv.Size = New System.Drawing.Size(140, 25)
        Me.valCandidateLv.StopChangeEvent = True
        Me.valCandidateLv.TabIndex = 57
        Me.valCandidateLv.Text = "ValueSetControl1"
        Me.valCandidateLv.TextIdent = ""
        Me.valCandidateLv.TransparentBackground = True
        Me.valCandidateLv.UnitNo = -1
        Me.valCandidateLv.Value = 1
        '
        'MeasureParamSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.grpMeasureParameter)
        Me.Name = "MeasureParamSetting"
        Me.Size = New System.Drawing.Size(361, 239)
        Me.grpMeasureParameter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpMeasureParameter As FZ_CustomControl.GroupPanel
    Friend WithEvents lblMaxDetectCount As FZ_CustomControl.LabelEx
    Friend WithEvents valsetCount As FZ_CustomControl.ValueSetControl
    Friend WithEvents chkMultiDetect As FZ_CustomControl.CheckBoxEx
    Friend WithEvents limitboxRotationRange As FZ_CustomControl.LimitBox
    Friend WithEvents lblRotationRange As FZ_CustomControl.LabelEx
    Friend WithEvents chkRotation As FZ_CustomControl.CheckBoxEx
    Friend WithEvents valSearchNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblSearchNo As FZ_CustomControl.LabelEx
    Friend WithEvents lblSort As FZ_CustomControl.LabelEx
    Friend WithEvents cmbSort As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblCandidateLv As FZ_CustomControl.LabelEx
    Friend WithEvents valCandidateLv As FZ_CustomControl.ValueSetControl

End Class
