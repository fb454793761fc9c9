' Shows a flow diagram owned by a FlowViewerForm as one page-sized bitmap that the user can zoom,
' drag-scroll, page through, save, or double-click to jump back to a unit. RefreshPanel draws the
' parent's units and connectors into bmpView, shifted vertically by posMoveY, and puts the result
' in picFlow; the page buttons change posMoveY by one page height and redraw. After Load, each
' resize and zoom runs CalcuteMagnification, which bounds the zoom, and ReLocatePicFlow, which
' sizes, centres and stretches picFlow. The parent form is hidden on Load and receives either the
' bitmap to save or the double-clicked unit.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm.FZ_PanDAForm

Public Class AllViewerForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "Class variable"
    ''' <summary>
    ''' Zoom step in percent used by the enlarge and narrow buttons.
    ''' </summary>
    Private Const ratio As Integer = 10                 ' magnification control
    ''' <summary>
    ''' Current zoom in percent; it is kept between minMag and maxMag.
    ''' </summary>
    Private magnification As Integer = 100              ' current magnification
    Private maxMag As Integer = 100                     ' max magnification
    ''' <summary>
    ''' Recomputed by CalcuteMagnification as the zoom at which the whole bitmap fits the panel,
    ''' capped at 100.
    ''' </summary>
    Private minMag As Integer = 100                     ' min magnification
    ''' <summary>
    ''' Set at the end of Load so Resize events raised earlier do not touch bmpView before it has
    ''' been drawn.
    ''' </summary>
    Private startUpFlg As Boolean = False               ' it must be resize only after the form is visible
    Private movFlg As Boolean = False                   ' moving flow viwer
    Private start_pt As Point                           ' mouse position at drag start
    ''' <summary>
    ''' Stored as positive values because AutoScrollPosition reads back negated.
    ''' </summary>
    Private start_scroll_pt As Point                    ' scroll position at drag start
    ''' <summary>
    ''' Total height of the flow; paging stops once the next page would go past it.
    ''' </summary>
    Private m_maxHeight As Integer = 0                  ' max height
    ''' <summary>
    ''' Size of one page, which is also the size of every bitmap drawn into bmpView.
    ''' </summary>
    Private m_SplitSize As System.Drawing.Size          ' split size
    ''' <summary>
    ''' Vertical offset added to every unit's Y when drawing; it is 0 on the first page and moves
    ''' down in steps of one page height as a negative value.
    ''' </summary>
    Private posMoveY As Integer = 0                     ' position of Y axis
    Private m_ParentForm As FlowViewerForm = Nothing    ' parent form
    Private bmpView As Bitmap                           ' drawing bit map
#End Region 'Class variable

#Region "Class constructor"
    '*---------------------------------------------------------------------
    '* Class constructor
    '*---------------------------------------------------------------------
    Public Sub New(ByVal splitSize As System.Drawing.Size, _
                   ByVal MaxHeight As Integer, _
                   ByVal parentForm As FlowViewerForm)
        MyBase.New()

        InitializeComponent()
        ' Captions below come from GetText after OpenTextData is called with the FlowViewer key.
        OpenTextData("FlowViewer")

        ' text data set
        Me.Text = GetText("Title")
        Me.btnMin.Text = GetText("btnMin")
        Me.btnNarrow.Text = GetText("btnNarrow")
        Me.btnEnlarge.Text = GetText("btnEnlarge")
        Me.btnMax.Text = GetText("btnMax")
        Me.btnSave.Text = GetText("btnSave")
        Me.btnClose.Text = GetText("btnClose")

        m_SplitSize = splitSize
        m_maxHeight = MaxHeight

        ' On Windows CE the form has no border or control box and is sized to fill the primary
        ' screen.
        If System.Environment.OSVersion.Platform <> PlatformID.WinCE Then
            ' Windows
            Me.FormBorderStyle = FormBorderStyle.Sizable
            Me.MaximizeBox = True
            Me.ControlBox = True

        Else
            ' Windows CE
            Me.FormBorderStyle = FormBorderStyle.None
            Me.MaximizeBox = False
            Me.ControlBox = False

            ' Full screen
            Dim screenSize As Rectangle = Screen.PrimaryScreen.Bounds
            Me.Height = screenSize.Height
            Me.Width = screenSize.Width
        End If

        m_ParentForm = parentForm
    End Sub
#End Region 'Class constructor

#Region "Class destructor"
    Private Sub AllViewerForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Releases the page bitmap when the form closes.
        ClearPicture()
    End Sub
#End Region 'Class destructor

#Region "Form load/ resize process"
    Private Sub AllViewerForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            picFlow.Size = New System.Drawing.Size(m_SplitSize.Width, m_SplitSize.Height)
            ' If drawing the first page throws, the bitmap is released and the form closes before
            ' the parent is hidden.
            RefreshPanel(True, posMoveY)
        Catch ex As Exception
            ClearPicture()
            Me.Close()
            Return
        End Try

        m_ParentForm.Hide()
        ' A next page exists only when the parent is in split mode.
        btnNext.Enabled = m_ParentForm.m_isSplitMode

        AdjustPicFlowSize()

        startUpFlg = True
    End Sub

    Private Sub AllViewerForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The container takes all client height left above the function panel, so the zoom bounds
        ' depend on the form size.
        pnlContainer.Height = Me.ClientSize.Height - pnlFunc.Height
        If startUpFlg Then
            AdjustPicFlowSize()
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the zoom bounds must be known before buttons and picture size are set from
    ''' them.
    ''' </summary>
    Private Sub AdjustPicFlowSize()
        ' calc. min, max magnification
        CalcuteMagnification()

        ' control the button control
        ButtonControl()

        ' relocate picture
        ReLocatePicFlow()
    End Sub

    Private Sub CalcuteMagnification()
        ' Compares the bitmap with the visible panel area; a ratio above 1 means the bitmap does
        ' not fit in that direction.
        Dim widthRatio As Double = bmpView.Width / pnlContainer.ClientSize.Width
        Dim heightRatio As Double = bmpView.Height / pnlContainer.ClientSize.Height
        Dim tmpMag As Integer = 0

        maxMag = 100
        If widthRatio > 1 Or heightRatio > 1 Then
            ' The larger ratio decides the fit; for a 2000 by 1000 bitmap in a 500 by 500 panel,
            ' ratios are 4 and 2, so minMag becomes 25.
            If widthRatio > heightRatio Then
                tmpMag = CInt(1 / widthRatio * 100)
            Else
                tmpMag = CInt(1 / heightRatio * 100)
            End If

            minMag = tmpMag

        Else
            minMag = 100

        End If

        ' Clamps the current zoom into the new range, e.g. a zoom of 20 becomes 25 after the panel
        ' shrinks.
        If magnification < minMag Then
            magnification = minMag
        End If

        If magnification > maxMag Then
            magnification = maxMag
        End If
    End Sub

    ' control the button enable state
    Private Sub ButtonControl()
        ' Enables all four zoom buttons as long as maxMag exceeds 1; ReLocatePicFlow then disables
        ' the ones that do not apply at the current zoom.
        If maxMag > 1 Then
            btnMin.Enabled = True
            btnMax.Enabled = True
            btnNarrow.Enabled = True
            btnEnlarge.Enabled = True

        Else
            btnMin.Enabled = False
            btnMax.Enabled = False
            btnNarrow.Enabled = False
            btnEnlarge.Enabled = False
        End If
    End Sub

    ' relocate picture
    Private Sub ReLocatePicFlow()
        ' Scrolling back to the origin first keeps the Left and Top set below measured from the
        ' panel's unscrolled corner.
        pnlContainer.AutoScrollPosition = New Point(0, 0)

        ' resize
        picFlow.Size = New System.Drawing.Size(CInt(bmpView.Width * magnification / 100 + 2), _
                                                CInt(bmpView.Height * magnification / 100 + 2))

        ' if less than pnlContainer size, centoring is enabled
        If picFlow.Width >= pnlContainer.Width Then
            picFlow.Left = 0
        Else
            picFlow.Left = CInt((pnlContainer.ClientSize.Width - picFlow.Width) / 2)
        End If

        If picFlow.Height >= pnlContainer.Height Then
            picFlow.Top = 0
        Else
            picFlow.Top = CInt((pnlContainer.ClientSize.Height - picFlow.Height) / 2)
        End If

        ' Stretching scales the bitmap to the reduced picFlow size; at maxMag it is switched back
        ' to Normal below so the bitmap is shown unscaled.
        picFlow.SizeMode = PictureBoxSizeMode.StretchImage

        ' control the button enable state by magnification
        If magnification = minMag Then
            btnMin.Enabled = False
            btnNarrow.Enabled = False

        Else
            btnMin.Enabled = True
            btnNarrow.Enabled = True
        End If

        ' if the magnification is max
        If magnification = maxMag Then
            btnMax.Enabled = False
            btnEnlarge.Enabled = False
            picFlow.SizeMode = PictureBoxSizeMode.Normal

        Else
            btnMax.Enabled = True
            btnEnlarge.Enabled = True
        End If
    End Sub
#End Region 'Form load/ resize process

#Region "Form close / save button"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hands the current page bitmap to the parent; the form closes only when SaveFlow returns
    ''' False.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        m_ParentForm.flowBmp = bmpView
        If Not (m_ParentForm.SaveFlow()) Then
            Me.Close()
        End If
    End Sub
#End Region 'Form close / save button

#Region "Magnification change button"
    Private Sub btnMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMin.Click
        magnification = minMag
        ReLocatePicFlow()
    End Sub

    Private Sub btnMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMax.Click
        magnification = maxMag
        ReLocatePicFlow()
    End Sub

    Private Sub btnEnlarge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnlarge.Click
        ' Steps up then rounds down to a multiple of 10, so 47 becomes 50 and 50 becomes 60,
        ' capped at maxMag.
        magnification += ratio
        If magnification Mod ratio <> 0 Then
            magnification = magnification \ ratio * ratio
        End If
        If magnification > maxMag Then
            magnification = maxMag
        End If

        ReLocatePicFlow()
    End Sub

    Private Sub btnNarrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNarrow.Click
        ' 47 becomes 40, the next multiple of 10 below it.
        If magnification Mod ratio <> 0 Then
            magnification = magnification \ ratio * ratio
        Else
            magnification -= ratio
        End If
        ' Never goes below the fitting zoom, e.g. with minMag 25, 30 narrows to 20 and is raised
        ' to 25.
        If magnification < minMag Then
            magnification = minMag
        End If

        ReLocatePicFlow()
    End Sub
#End Region 'Magnification change button

#Region "Page change button"
    Private Sub btnForward_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnForward.Click
        ' Moving back one page raises the offset by a page height; reaching 0 means the first
        ' page, so Forward is disabled.
        posMoveY += bmpView.Height
        If posMoveY >= 0 Then
            btnForward.Enabled = False
        End If
        btnNext.Enabled = True

        ' Refreshing image
        RefreshPanel(False, posMoveY)
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        ' Next is disabled when a further step would pass the flow height; with a page of 500 and
        ' a height of 1200 the offset goes 0, -500, -1000 and stops there.
        posMoveY -= bmpView.Height
        If (posMoveY - bmpView.Height) <= (0 - m_maxHeight) Then
            btnNext.Enabled = False
        End If
        ' The button states are set before RefreshPanel because it reads them to choose the page
        ' border.
        btnForward.Enabled = True

        ' Refreshinh image
        RefreshPanel(False, posMoveY)
    End Sub
#End Region 'Page change button

#Region "Moving flow (cursor move)"
    Private Sub picFlow_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFlow.MouseMove
        If movFlg Then
            ' The cursor offset from the drag start, taken as a picFlow point, is mapped into
            ' panel coordinates and subtracted from the scroll position saved at MouseDown, so the
            ' picture follows the cursor.
            Dim captionPoint As Point = pnlContainer.PointToClient(picFlow.PointToScreen(New Point(e.X - start_pt.X, e.Y - start_pt.Y)))
            pnlContainer.AutoScrollPosition = New Point(start_scroll_pt.X - captionPoint.X, _
                                                           start_scroll_pt.Y - captionPoint.Y)
        End If
    End Sub

    Private Sub picFlow_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFlow.MouseUp
        movFlg = False
    End Sub

    Private Sub picFlow_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picFlow.MouseDown
        ' Also stored for DoubleClick, which reuses this point as the clicked position.
        start_pt = New Point(e.X, e.Y)
        start_scroll_pt = New Point(-pnlContainer.AutoScrollPosition.X, _
                                        -pnlContainer.AutoScrollPosition.Y)
        movFlg = True
    End Sub

    Private Sub picFlow_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFlow.DoubleClick
        ' select the double-clicked unit on the flow viewer and return to it
        Dim bmpPoint As New Point(start_pt.X * 100 \ magnification, start_pt.Y * 100 \ magnification - posMoveY)
        Dim unitNo As Integer = m_ParentForm.PointToUnitNoForBmp(bmpPoint, m_ParentForm.m_AllUnitList)
        ' A negative unit number means no unit was hit, so the viewer stays open.
        If unitNo < 0 Then Exit Sub
        m_ParentForm.PanelScrollForSelectedUnitFromBmp(unitNo)
        m_ParentForm.doubleClickFlg = True
        Me.Close()
    End Sub
#End Region 'Moving flow (cursor move)

#Region "Draw a picture"
    '*------------------------------------------------------------------
    '* Draw a picture
    '*------------------------------------------------------------------
    Private Sub RefreshPanel(ByVal isFirstRefresh As Boolean, ByVal refPositionY As Integer)
        ' The previous bitmap is released before a new page-sized one is created.
        ClearPicture()
        bmpView = New Bitmap(m_SplitSize.Width, m_SplitSize.Height)
        Dim g As System.Drawing.Graphics = Graphics.FromImage(bmpView)
        Dim borderPen As New Pen(Color.Black, 1)
        ' clear the circuit picture
        g.Clear(SystemColors.Control)

        ' paint
        If isFirstRefresh Then
            ' first refresh all
            If m_ParentForm.m_isSplitMode Then
                ' The first page in split mode is drawn with its bottom edge at the bitmap height,
                ' outside the image, so no bottom line shows; the last page starts at -1 to hide
                ' its top line, and middle pages hide both.
                g.DrawRectangle(borderPen, 0, 0, _
                                m_SplitSize.Width - 1, m_SplitSize.Height)
            Else
                g.DrawRectangle(borderPen, 0, 0, _
                                m_SplitSize.Width - 1, m_SplitSize.Height - 1)
            End If

        Else
            ' next or forward
            If Not btnForward.Enabled Then
                ' the first page but except on first refresh time
                g.DrawRectangle(borderPen, 0, 0, _
                                m_SplitSize.Width - 1, m_SplitSize.Height)
            ElseIf Not btnNext.Enabled Then
                ' the last page
                g.DrawRectangle(borderPen, 0, -1, _
                                m_SplitSize.Width - 1, m_SplitSize.Height)
            Else
                ' the other pages
                g.DrawRectangle(borderPen, 0, -1, _
                                m_SplitSize.Width - 1, m_SplitSize.Height + 1)
            End If

        End If


        ' Unitの変数宣言
        Dim unit As Unit_Base
        Dim drawPoint As System.Drawing.Point

        ' 全てのUnitを描画
        For i As Integer = 0 To m_ParentForm.m_AllUnitList.Count - 1
            unit = m_ParentForm.m_AllUnitList(i)

            ' A unit is drawn when any part of it overlaps the page; with an offset of -500 a unit
            ' at Y 480 and height 40 spans -20 to 20 and is drawn clipped.
            If unit.PositionY + unit.UnitHeight + refPositionY > 0 AndAlso _
                unit.PositionY + refPositionY < m_SplitSize.Height Then
                ' Unitの描画場所をセット
                drawPoint = New Point(unit.PositionX, unit.PositionY + refPositionY)

                ' 基底クラスの描画処理を実行
                unit.DrawUnit(g, drawPoint, m_SplitSize.Width, m_SplitSize.Height)
            End If
        Next

        ' Connecterを描画
        m_ParentForm.AddConnecter(m_ParentForm.connecterList, g, m_SplitSize.Width, m_SplitSize.Height, 0, refPositionY, -1)

        If Not bmpView Is Nothing Then
            picFlow.Image = bmpView
        End If

        borderPen.Dispose()
        g.Dispose()
    End Sub

    Private Sub ClearPicture()
        ' Called before every redraw and on closing, so at most one page bitmap is held at a time;
        ' GC.Collect is run after each disposal.
        If Not picFlow.Image Is Nothing Then
            picFlow.Image.Dispose()
            picFlow.Image = Nothing
            GC.Collect()
        End If
        If Not bmpView Is Nothing Then
            bmpView.Dispose()
            bmpView = Nothing
            GC.Collect()
        End If
    End Sub
#End Region 'Draw a picture
End Class
