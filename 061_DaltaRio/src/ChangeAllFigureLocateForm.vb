' Lets the user shift every figure of the chosen figure groups by one common offset, across the
' units that follow the picture selected in cboSelectPicture. LoadSettingData fills mAl and the
' list view together, so index ii in one always matches index ii in the other. The nested
' FigureGroup class decodes each group's packed integer array into figures and encodes it back.
' Move backs up the checked groups and switches to move mode, where dragging or PointSetControl
' sets the offset. OK writes each changed group through SetUnitFigure; Cancel or a failed write
' restores the backups and writes them back.
Imports System.ComponentModel
Imports FZ_CustomControl
Imports FZ_CustomControl.SharedClass
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDASupport.FZ_SharedClass

Public Class ChangeAllFigureLocateForm
    Inherits FZ_PanDAForm.FZ_PanDAForm
    ''' <summary>
    ''' 図形グループ
    ''' </summary>
    ''' <remarks></remarks>
    Private Class FigureGroup
        ''' <summary>
        ''' ユニット№
        ''' </summary>
        ''' <remarks></remarks>
        Private mUnitNo As Integer

        ''' <summary>
        ''' ユニット名
        ''' </summary>
        ''' <remarks></remarks>
        Private mUnitName As String

        ''' <summary>
        ''' 図形グループ№
        ''' </summary>
        ''' <remarks></remarks>
        Private mFigureGroupNo As Integer

        ''' <summary>
        ''' 図形グループ名
        ''' </summary>
        ''' <remarks></remarks>
        Private mFigureGroupName As String

        ''' <summary>
        ''' 更新フラグ
        ''' </summary>
        ''' <remarks></remarks>
        Private mUpdateFlg As Boolean

        ''' <summary>
        ''' Working copy of the group's figures. SetFigureData fills it, MoveFigure changes it, and
        ''' GetFigureData serializes it. BackUpFigures and RollBackFigures swap deep copies between
        ''' this list and mFiguresBK.
        ''' </summary>
        Private mFigures As New FigureList

        ''' <summary>
        ''' 図形リスト（バックアップ）
        ''' </summary>
        ''' <remarks></remarks>
        Private mFiguresBK As New FigureList

        ''' <summary>
        ''' 矢印関係
        ''' </summary>
        ''' <remarks></remarks>
        Private line_arrow_mode As Boolean = False

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="UnitNo">ユニット№</param>
        ''' <param name="UnitName">ユニット名</param>
        ''' <param name="FigureGroupNo">図形グループ№</param>
        ''' <param name="FigureGroupName">図形グループ名</param>
        ''' <param name="Figures">図形データ</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal UnitNo As Integer, _
                       ByVal UnitName As String, _
                       ByVal FigureGroupNo As Integer, _
                       ByVal FigureGroupName As String, _
                       ByVal Figures() As Integer)
            ' The constructor only stores the identifiers and decodes the data. If the data is
            ' malformed, the group ends up with FigureCount = 0, and LoadSettingData then leaves
            ' it out of the list.
            mUnitNo = UnitNo
            mUnitName = UnitName
            mFigureGroupNo = FigureGroupNo
            mFigureGroupName = FigureGroupName
            SetFigureData(Figures)
        End Sub
        ''' <summary>
        ''' 図形データ設定
        ''' </summary>
        ''' <param name="figdata">図形データ</param>
        ''' <remarks>
        ''' ・本関数はUnitComboBoxと同じ処理
        ''' </remarks>
        Public Sub SetFigureData(ByVal figdata() As Integer)
            ' Decodes the packed array. Word 0 holds the total size in bytes in its low 16 bits
            ' and the figure count in its high 16 bits. Each figure then starts with a word
            ' holding its type (low 16 bits) and mode (high 16 bits), followed by the parameters
            ' for that type. Example: one cross is 1 header + 1 type word + 2 coordinates = 4
            ' words = 16 bytes, so the header is 1*&H10000 + 16.
            Dim cdat As Integer
            Dim datap As Integer = 0
            Dim datasize As Integer
            Dim figcount As Integer
            Dim fig As FZ_CustomControl.Figure

            ' Clearing first means a failed decode never leaves stale figures mixed with new ones.
            Call mFigures.Clear()
            Try
                '図形データ数
                cdat = figdata(datap)
                datap += 1
                ' datasize is checked after the loop against the number of words actually read,
                ' times 4 bytes.
                datasize = (cdat And &HFFFF)
                figcount = (cdat / &H10000) And &HFFFF
                For ii As Integer = 0 To figcount - 1
                    fig = New FZ_CustomControl.Figure
                    cdat = figdata(datap)
                    datap += 1
                    ' A type not listed in the Select Case reads no parameters. Its next word
                    ' would then be taken as the following figure's type word, and the final size
                    ' check would catch the mismatch.
                    fig.type = (cdat And &HFFFF)
                    fig.mode = (cdat / &H10000) And &HFFFF
                    Select Case (fig.type)
                        Case FIG_TYPE.ftCROSS
                            fig.Cross.x = figdata(datap)
                            datap += 1
                            fig.Cross.y = figdata(datap)
                            datap += 1
                        Case FIG_TYPE.ftBOX
                            fig.Box.x1 = figdata(datap)
                            datap += 1
                            fig.Box.y1 = figdata(datap)
                            datap += 1
                            fig.Box.x2 = figdata(datap)
                            datap += 1
                            fig.Box.y2 = figdata(datap)
                            datap += 1
                        Case FIG_TYPE.ftLINE
                            fig.Line.x1 = figdata(datap)
                            datap += 1
                            fig.Line.y1 = figdata(datap)
                            datap += 1
                            fig.Line.x2 = figdata(datap)
                            datap += 1
                            fig.Line.y2 = figdata(datap)
                            datap += 1
                            ' Lines and thick lines take their arrow flag from line_arrow_mode.
                            ' The packed data carries no arrow value, and nothing in this class
                            ' changes the field from False.
                            fig.Line.arrow = line_arrow_mode
                        Case FIG_TYPE.ftLINEW
                            fig.LineW.x1 = figdata(datap)
                            datap += 1
                            fig.LineW.y1 = figdata(datap)
                            datap += 1
                            fig.LineW.x2 = figdata(datap)
                            datap += 1
                            fig.LineW.y2 = figdata(datap)
                            datap += 1
                            fig.LineW.w = figdata(datap)
                            datap += 1
                            fig.LineW.arrow = line_arrow_mode
                        Case FIG_TYPE.ftELLIPSE
                            fig.Ellipse.cx = figdata(datap)
                            datap += 1
                            fig.Ellipse.cy = figdata(datap)
                            datap += 1
                            fig.Ellipse.rx = figdata(datap)
                            datap += 1
                            fig.Ellipse.ry = figdata(datap)
                            datap += 1
                        Case FIG_TYPE.ftCIRCLE
                            fig.Circle.cx = figdata(datap)
                            datap += 1
                            fig.Circle.cy = figdata(datap)
                            datap += 1
                            fig.Circle.r = figdata(datap)
                            datap += 1
                        Case FIG_TYPE.ftCIRCLEW
                            fig.CircleW.cx = figdata(datap)
                            datap += 1
                            fig.CircleW.cy = figdata(datap)
                            datap += 1
                            fig.CircleW.r = figdata(datap)
                            datap += 1
                            fig.CircleW.w = figdata(datap)
                            datap += 1
                        Case FIG_TYPE.ftARC
                            fig.Arc.cx = figdata(datap)
                            datap += 1
                            fig.Arc.cy = figdata(datap)
                            datap += 1
                            fig.Arc.r = figdata(datap)
                            datap += 1
                            fig.Arc.start_th = figdata(datap)
                            datap += 1
                            fig.Arc.end_th = figdata(datap)
                            datap += 1

                        Case FIG_TYPE.ftARCW
                            fig.ArcW.cx = figdata(datap)
                            datap += 1
                            fig.ArcW.cy = figdata(datap)
                            datap += 1
                            fig.ArcW.r = figdata(datap)
                            datap += 1
                            fig.ArcW.start_th = figdata(datap)
                            datap += 1
                            fig.ArcW.end_th = figdata(datap)
                            datap += 1
                            fig.ArcW.w = figdata(datap)
                            datap += 1

                            ' A thick arc gets its middle handle recalculated once all its
                            ' parameters are set, so the handle matches the decoded centre, radius
                            ' and angles.
                            fig.RefreshArcMidHandle()
                        Case FIG_TYPE.ftPOLYGON
                            ' A polygon stores its point count first and then x,y pairs. Example:
                            ' a triangle uses 1 + 3*2 = 7 words after its type word.
                            fig.Polygon.PCount = figdata(datap)
                            datap += 1
                            For i As Integer = 0 To fig.Polygon.PCount - 1
                                fig.Polygon.x(i) = figdata(datap)
                                datap += 1
                                fig.Polygon.y(i) = figdata(datap)
                                datap += 1
                            Next
                    End Select
                    ' Figures of type ftNONE still consume their type word but are not kept.
                    If fig.type <> FIG_TYPE.ftNONE Then
                        Call mFigures.Add(fig)
                    End If
                Next
                ' The bytes counted while reading must equal the size in the header. A mismatch
                ' raises an exception, which the Catch below turns into an empty figure list.
                If datasize = (datap * 4) Then
                    'OK
                Else
                    Throw New Exception("DataSizeError")
                End If
            Catch ex As Exception
                ' Any failure, including reading past the end of figdata, leaves the group with no
                ' figures instead of a partial list.
                Call mFigures.Clear()
            End Try
        End Sub
        ''' <summary>
        ''' 図形データ取得
        ''' </summary>
        ''' <param name="figdata">図形データ</param>
        ''' <remarks>
        ''' ・本関数はUnitComboBoxと同じ処理
        ''' </remarks>
        Public Sub GetFigureData(ByRef figdata() As Integer)
            ' Encodes mFigures in the same layout SetFigureData reads, so decoding its output
            ' gives the same figures back. Line arrow flags and figure widths are not part of the
            ' layout. The routine makes two passes: first it counts the words, then it resizes
            ' figdata and fills it.
            Dim datap As Integer = 0
            Dim datamax As Integer = 1
            Dim ii As Integer
            Dim jj As Integer

            ''データ数計算
            'データ番号
            datamax = 1
            For ii = 0 To mFigures.Count() - 1
                datamax += 1
                Select Case mFigures.Item(ii).type
                    Case FIG_TYPE.ftCROSS 'cross
                        datamax += 2
                    Case FIG_TYPE.ftBOX 'box
                        datamax += 4
                    Case FIG_TYPE.ftLINE 'line
                        datamax += 4
                    Case FIG_TYPE.ftLINEW 'linew
                        datamax += 5
                    Case FIG_TYPE.ftELLIPSE 'ellipse
                        datamax += 4
                    Case FIG_TYPE.ftCIRCLE 'circle
                        datamax += 3
                    Case FIG_TYPE.ftCIRCLEW 'circlew
                        datamax += 4
                    Case FIG_TYPE.ftARC 'arc
                        datamax += 5
                    Case FIG_TYPE.ftARCW 'arcw
                        datamax += 6
                    Case FIG_TYPE.ftPOLYGON 'polygon
                        ' Example: a polygon with 4 points adds 4*2 + 1 = 9 words, because the
                        ' point count itself is stored too.
                        datamax += mFigures.Item(ii).Polygon.PCount * 2 + 1
                End Select
            Next
            ' figdata is ByRef, so callers can pass the same one-element array each time and get
            ' it resized here.
            ReDim figdata(datamax - 1)
            datap = 0

            'データ数
            figdata(datap) = mFigures.Count() * &H10000 + datamax * 4
            datap += 1

            For ii = 0 To mFigures.Count() - 1
                'データ番号
                figdata(datap) = mFigures.Item(ii).mode * &H10000 + mFigures.Item(ii).type
                datap += 1

                'データ
                Select Case mFigures.Item(ii).type
                    Case FIG_TYPE.ftCROSS 'cross
                        figdata(datap) = mFigures.Item(ii).Cross.x
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Cross.y
                        datap += 1

                    Case FIG_TYPE.ftBOX 'box
                        figdata(datap) = mFigures.Item(ii).Box.x1
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Box.y1
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Box.x2
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Box.y2
                        datap += 1

                    Case FIG_TYPE.ftLINE 'line
                        figdata(datap) = mFigures.Item(ii).Line.x1
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Line.y1
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Line.x2
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Line.y2
                        datap += 1

                    Case FIG_TYPE.ftLINEW 'linew
                        figdata(datap) = mFigures.Item(ii).LineW.x1
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).LineW.y1
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).LineW.x2
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).LineW.y2
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).LineW.w
                        datap += 1

                    Case FIG_TYPE.ftELLIPSE 'ellipse
                        figdata(datap) = mFigures.Item(ii).Ellipse.cx
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Ellipse.cy
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Ellipse.rx
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Ellipse.ry
                        datap += 1

                    Case FIG_TYPE.ftCIRCLE 'circle
                        figdata(datap) = mFigures.Item(ii).Circle.cx
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Circle.cy
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Circle.r
                        datap += 1

                    Case FIG_TYPE.ftCIRCLEW 'circlew
                        figdata(datap) = mFigures.Item(ii).CircleW.cx
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).CircleW.cy
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).CircleW.r
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).CircleW.w
                        datap += 1

                    Case FIG_TYPE.ftARC 'arc
                        figdata(datap) = mFigures.Item(ii).Arc.cx
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Arc.cy
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Arc.r
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Arc.start_th
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).Arc.end_th
                        datap += 1

                    Case FIG_TYPE.ftARCW 'arcw
                        figdata(datap) = mFigures.Item(ii).ArcW.cx
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).ArcW.cy
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).ArcW.r
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).ArcW.start_th
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).ArcW.end_th
                        datap += 1
                        figdata(datap) = mFigures.Item(ii).ArcW.w
                        datap += 1

                    Case FIG_TYPE.ftPOLYGON 'polygon
                        figdata(datap) = mFigures.Item(ii).Polygon.PCount
                        datap += 1
                        For jj = 0 To mFigures.Item(ii).Polygon.PCount - 1
                            figdata(datap) = mFigures.Item(ii).Polygon.x(jj)
                            datap += 1
                            figdata(datap) = mFigures.Item(ii).Polygon.y(jj)
                            datap += 1
                        Next

                End Select
            Next
        End Sub
        ''' <summary>
        ''' 図形移動
        ''' </summary>
        ''' <param name="FromPoint">元の座標</param>
        ''' <param name="DestPoint">先の座標</param>
        ''' <remarks></remarks>
        Public Sub MoveFigure(ByVal FromPoint As Point, ByVal DestPoint As Point)
            ' Each figure moves itself through MoveFigure2, which receives both the previous and
            ' the new offset supplied by PointSetControl_ValueChanged.
            For ii As Integer = 0 To mFigures.Count() - 1
                mFigures.Item(ii).MoveFigure2(FromPoint, DestPoint)
            Next
        End Sub
        ''' <summary>
        ''' 図形のバックアップ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub BackUpFigures()
            ' Clones are stored, so later moves on mFigures leave the backup untouched.
            Call mFiguresBK.Clear()
            For ii As Integer = 0 To mFigures.Count() - 1
                Call mFiguresBK.Add(mFigures.Item(ii).Clone())
            Next
        End Sub
        ''' <summary>
        ''' 図形のロールバック
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub RollBackFigures()
            ' Clones are taken from the backup again, so the backup stays usable if a rollback
            ' happens more than once.
            Call mFigures.Clear()
            For ii As Integer = 0 To mFiguresBK.Count() - 1
                Call mFigures.Add(mFiguresBK.Item(ii).Clone())
            Next
        End Sub

        ''' <summary>
        ''' ユニット№取得
        ''' </summary>
        ''' <value></value>
        ''' <returns>ユニット№</returns>
        ''' <remarks></remarks>
        ReadOnly Property UnitNo() As Integer
            Get
                Return mUnitNo
            End Get
        End Property

        ''' <summary>
        ''' ユニット情報取得
        ''' </summary>
        ''' <returns>ユニット№:ユニット名</returns>
        ''' <remarks></remarks>
        ReadOnly Property UnitInfo() As String
            Get
                ' Gives the list view text "number:name", for example "2:Unit" for unit 2 named
                ' "Unit".
                Return String.Format("{0}:{1}", mUnitNo, mUnitName)
            End Get
        End Property

        ''' <summary>
        ''' 図形グループ№取得
        ''' </summary>
        ''' <returns>図形グループ№</returns>
        ''' <remarks></remarks>
        ReadOnly Property FigureGroupNo() As Integer
            Get
                Return mFigureGroupNo
            End Get
        End Property

        ''' <summary>
        ''' 図形グループ情報取得
        ''' </summary>
        ''' <returns>図形グループ№:図形グループ名</returns>
        ''' <remarks></remarks>
        ReadOnly Property FigureGroupInfo() As String
            Get
                Return String.Format("{0}:{1}", mFigureGroupNo, mFigureGroupName)
            End Get
        End Property

        ''' <summary>
        ''' 図形数の取得
        ''' </summary>
        ''' <value></value>
        ''' <returns>図形数</returns>
        ''' <remarks></remarks>
        ReadOnly Property FigureCount() As Integer
            Get
                Return mFigures.Count
            End Get
        End Property

        ''' <summary>
        ''' 図形の取得
        ''' </summary>
        ''' <value></value>
        ''' <returns>図形</returns>
        ''' <remarks></remarks>
        Default ReadOnly Property Figure(ByVal i As Integer) As Object
            Get
                ' The figure comes back typed as Object. Callers assign it to a Figure variable,
                ' and setting its Width there changes the stored figure itself.
                Return CType(mFigures.Item(i), FZ_CustomControl.Figure)
            End Get
        End Property

        ''' <summary>
        ''' 更新フラグ
        ''' </summary>
        ''' <value></value>
        ''' <returns>更新フラグ</returns>
        ''' <remarks></remarks>
        Public Property UpdateFlg() As Boolean
            Get
                Return mUpdateFlg
            End Get
            Set(ByVal value As Boolean)
                ' Set from the list check box when a move starts. While true, the group is moved,
                ' drawn, written on OK and restored on rollback.
                mUpdateFlg = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' 図形グループリスト
    ''' </summary>
    ''' <remarks></remarks>
    Private mAl As New ArrayList

    ''' <summary>
    ''' マウスで押された座標
    ''' </summary>
    ''' <remarks></remarks>
    Private PanelClickPoint As Point

    ''' <summary>
    ''' マウスボタン押下中フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Panel_Mouse_Down As Boolean

    ''' <summary>
    ''' 移動座標
    ''' </summary>
    ''' <remarks></remarks>
    Private mMovePoint As Point

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' フォームロード時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ChangeAllFigureLocateForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Load applies the captions first and then builds the group list for the current picture
        ' selection.
        Try
            Me.FormBorderStyle = FormBorderStyle.FixedSingle

            Call Init()
            Call LoadSettingData()

        Catch OMemExcept As OutOfMemoryException
            Try
                Call ExceptionOutOfMemory(OMemExcept, True)
                Me.Close()
            Catch ex As Exception
            End Try
        End Try
    End Sub

    Private Sub cboPicture_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelectPicture.SelectedIndexChanged
        ' Changing the starting picture rebuilds mAl and the list from scratch, dropping any flags
        ' and backups.
        Call LoadSettingData()
    End Sub

    ''' <summary>
    ''' 移動座標変更時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PointSetControl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PointSetControl.ValueChanged
        ' Moves each flagged group from the last applied offset to the new one. Example: with
        ' mMovePoint (0,0) and the new position (5,-3), the figures get (0,0) and (5,-3); a later
        ' change to (7,-3) passes (5,-3) and (7,-3).
        For Each fgp As FigureGroup In mAl
            If fgp.UpdateFlg = True Then
                fgp.MoveFigure(mMovePoint, PointSetControl.Position)
            End If
        Next
        ' Remembering the applied position makes each change move the figures only from where they
        ' currently are.
        mMovePoint = PointSetControl.Position
        imgMain.Refresh()
    End Sub

    Private Sub btnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove.Click
        ' Depends on mAl and the list items having the same count and order, which LoadSettingData
        ' keeps by adding both together.
        For ii As Integer = 0 To Me.mAl.Count - 1
            Dim lvi As ListViewItem = lstViewFigureGroupList.Items(ii)
            Dim fgp As FigureGroup = Me.mAl(ii)
            'チェック状態を更新フラグに設定し、図形のバックアップを行う。
            fgp.UpdateFlg = lvi.Checked
            ' The backup is the state that Cancel or a failed OK restores.
            fgp.BackUpFigures()
        Next

        Call SetEnabled(1)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' One array is reused for every group, because GetFigureData resizes it on each call.
        Dim FigureData(0) As Integer
        Dim ResCode As Integer
        For Each fgp As FigureGroup In mAl
            If fgp.UpdateFlg Then
                fgp.GetFigureData(FigureData)
                ResCode = SetUnitFigure(fgp.UnitNo, fgp.FigureGroupNo, FigureData)
                ' A non-zero result stops the loop. RollBackData restores and rewrites every
                ' flagged group, including those already written in this loop. Exit Sub skips
                ' SetEnabled(0), so the form stays in move mode.
                If ResCode.Equals(0) = False Then
                    Dim cap As String = Me.GetText("ErrorTitle")
                    Dim msg As String = Me.GetText("ErrorFailedExec6")
                    Call ShowMsg(cap, msg, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.btMsgOK, False)
                    Call RollBackData()
                    Exit Sub
                End If
            End If
        Next
        Call SetEnabled(0)
        Call lstViewFigureGroupList.Focus()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Rollback must come before SetEnabled(0), since both reset the offset and the rollback
        ' needs the flags and backups still in place.
        Call RollBackData()
        Call SetEnabled(0)
        Call lstViewFigureGroupList.Focus()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' The help text source is opened first so that GetText reads from it.
        Call OpenTextData("FZ-PanDASupport")
        Dim HelpText As String = Me.GetText("HelpFigureAllMove")
        Call ShowHelp(HelpText)
    End Sub

    ''' <summary>
    ''' マウスボタン押された時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub imgMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseDown
        ' Presses are ignored while the form is hidden or disabled. Because SetEnabled turns
        ' imgMain on only in move mode (1), dragging takes effect only there.
        If Me.Visible = False Then Exit Sub
        If Me.Enabled = False Then Exit Sub
        ' The press point is stored in the coordinates GetLawPoint returns, so the drag deltas
        ' below are in the same units as PointSetControl.
        PanelClickPoint = imgMain.GetLawPoint(e.X, e.Y)
        Panel_Mouse_Down = True
        imgMain.Refresh()
    End Sub


    ''' <summary>
    ''' マウス移動された時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub imgMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseMove
        If Panel_Mouse_Down Then
            Dim PointMousePoint As Point
            PointMousePoint = imgMain.GetLawPoint(e.X, e.Y)
            ' The drag adds the pointer movement since the last event to the position held by
            ' PointSetControl. The figures themselves move in PointSetControl_ValueChanged.
            PointSetControl.PositionX += PointMousePoint.X - PanelClickPoint.X
            PointSetControl.PositionY += PointMousePoint.Y - PanelClickPoint.Y
            ' Resetting the reference point makes each event add only its own step. Example:
            ' moving from x=10 to 13 and then to 15 adds 3 and then 2.
            PanelClickPoint = PointMousePoint
        End If
    End Sub

    ''' <summary>
    ''' マウスアップされた時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp
        ' The release applies the final pointer step and ends the drag.
        Panel_Mouse_Down = False
        Dim PointMousePoint As Point
        PointMousePoint = imgMain.GetLawPoint(e.X, e.Y)
        PointSetControl.PositionX += PointMousePoint.X - PanelClickPoint.X
        PointSetControl.PositionY += PointMousePoint.Y - PanelClickPoint.Y
        PanelClickPoint = PointMousePoint
    End Sub

    ''' <summary>
    ''' 表示更新時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub imgMain_DisplayUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgMain.DisplayUpdate
        ' Only flagged groups are drawn. Groups whose list item is selected are drawn at width 2,
        ' the rest at width 1.
        Dim SelectFlg As Boolean = True
        Dim fig As FZ_CustomControl.Figure

        If Me.Visible = False Then Exit Sub

        For ii As Integer = 0 To lstViewFigureGroupList.Items.Count - 1
            ' Indexes mAl by list position and relies on the parallel order set up in
            ' LoadSettingData.
            Dim fgp As FigureGroup = mAl.Item(ii)

            If fgp.UpdateFlg = True Then
                For jj As Integer = 0 To fgp.FigureCount - 1
                    'アイテムが選択されていれば選択色でマーキング表示
                    Select Case lstViewFigureGroupList.Items(ii).Selected
                        Case False
                            fig = fgp.Figure(jj)
                            fig.Width = 1
                            imgMain.DrawFigure(fig)
                        Case SelectFlg
                            fig = fgp.Figure(jj)
                            fig.Width = 2
                            imgMain.DrawFigure(fig)
                        Case Else
                            '何もしない
                    End Select
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' アイテムチェックが行われた時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstViewFigureGroupList_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstViewFigureGroupList.ItemCheck
        ' Windows Forms raises ItemCheck before the check box changes. So the item being changed
        ' is judged by e.NewValue, and every other item by its current Checked value.
        ' SetEnabled(0) calls this with Nothing to recompute from the current check marks only.
        Dim CheckIndex As Integer = -1
        Dim NewState As CheckState = CheckState.Unchecked
        If Not e Is Nothing Then
            With CType(mAl(e.Index), FigureGroup)
                ' CBool of a CheckState is True for Checked and for Indeterminate, and False only
                ' for Unchecked.
                .UpdateFlg = CBool(e.NewValue)
            End With
            CheckIndex = e.Index
            NewState = e.NewValue
        End If
        Dim find As Boolean = False
        For ii As Integer = 0 To lstViewFigureGroupList.Items.Count - 1
            If CheckIndex = ii Then
                Select Case NewState
                    Case CheckState.Checked
                        find = True
                    Case Else
                        '何もしない
                End Select
            ElseIf lstViewFigureGroupList.Items(ii).Checked = True Then
                find = True
            End If
            If find = True Then Exit For
        Next

        ' Move is enabled only while at least one group is, or is about to be, checked.
        btnMove.Enabled = find
        Call imgMain.Refresh()

    End Sub
    ''' <summary>
    ''' 選択アイテムが変更されたとき
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstViewFigureGroupList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstViewFigureGroupList.SelectedIndexChanged
        ' Redraws so the selected groups get their thicker outline.
        Call imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' 初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Init()
        ' The text source must be opened before any GetText call reads captions from it.
        Call OpenTextData("FZ-PanDASupport")
        Me.Text = Me.GetText("ChangeDomainTitle")
        Me.lblSelectPicture.Text = Me.GetText("ChangeDomainLabelCombo")
        Me.lblFigureGroupList.Text = Me.GetText("ChangeDomainLabelListView")
        btnMove.Text = Me.GetText("ChangeDomainButtonMove")
        btnOK.Text = Me.GetText("MenuOK")
        btnCancel.Text = Me.GetText("MenuCancel")
        btnClose.Text = Me.GetText("MenuClose")
        lstViewFigureGroupList.Columns(1).Text = Me.GetText("ChangeDomainListViewUnit")
        lstViewFigureGroupList.Columns(2).Text = Me.GetText("ChangeDomainListViewFigureGroup")
    End Sub

    ''' <summary>
    ''' コントロールの有効／無効設定
    ''' </summary>
    ''' <param name="iFlg">0:選択中 1:移動中 2:図形なし</param>
    ''' <remarks></remarks>
    Private Sub SetEnabled(ByVal iFlg As Integer)
        ' Mode 0 is selection (the list is active and Move follows the check marks). Mode 1 is
        ' moving (only the offset controls, OK and Cancel are active). Mode 2 is used when no
        ' group has figures.
        Select Case iFlg
            Case 0
                cboSelectPicture.Enabled = True
                lstViewFigureGroupList.Enabled = True
                imgMain.Enabled = False
                Call lstViewFigureGroupList_ItemCheck(Nothing, Nothing)
                btnOK.Enabled = False
                btnCancel.Enabled = False
                btnClose.Enabled = True
                PointSetControl.Enabled = False
            Case 1
                cboSelectPicture.Enabled = False
                lstViewFigureGroupList.Enabled = False
                imgMain.Enabled = True
                btnMove.Enabled = False
                btnOK.Enabled = True
                btnCancel.Enabled = True
                btnClose.Enabled = False
                PointSetControl.Enabled = True
            Case 2
                cboSelectPicture.Enabled = True
                lstViewFigureGroupList.Enabled = False
                imgMain.Enabled = False
                btnMove.Enabled = False
                btnOK.Enabled = False
                btnCancel.Enabled = False
                btnClose.Enabled = True
                PointSetControl.Enabled = False
        End Select
        ' Every mode change zeroes both the applied offset and the control, so the next move
        ' starts from (0,0).
        mMovePoint.X = 0
        mMovePoint.Y = 0
        PointSetControl.PositionX = 0
        PointSetControl.PositionY = 0
    End Sub

    ''' <summary>
    ''' 上限値，下限値，個々の値を設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadSettingData()
        Dim FigureData(0) As Integer
        Dim fgp As FigureGroup
        Dim FigureGroupNo As String
        Dim UnitName As String
        Dim FigureGroupName As String
        Dim ItemComposition As String = String.Empty
        ' Clearing mAl and the list together keeps their indexes aligned.
        mAl.Clear()
        lstViewFigureGroupList.Items.Clear()
        imgMain.subNo = 0
        ' Units are indexed one past the combo's ItemNo, and the scan starts at that same unit.
        imgMain.unitNo = cboSelectPicture.ItemNo + 1

        For ii As Integer = (cboSelectPicture.ItemNo + 1) To GetUnitCount() - 1
            Dim p As IntPtr
            UnitName = GetUnitTitle(ii)
            ItemComposition = GetUnitItemIdent(ii)
            p = OpenTextData(ItemComposition, 0)
            Dim FigureText As String = GetText(p, "FigureInfo")
            Call CloseTextData(p)
            ' FigureInfo is a ";"-separated list of entries. In each entry, the text after the
            ' last space is the group number and the text before it is the name. Example: "Search
            ' area 3" gives number "3" and name "Search area". Entries without a space are
            ' skipped.
            Dim arrFig() As String = FigureText.Split(";")
            For jj As Integer = 0 To arrFig.Length - 1
                If arrFig(jj).Split(" ").Length >= 2 Then
                    FigureGroupNo = arrFig(jj).Substring(arrFig(jj).LastIndexOf(" ") + 1)
                    FigureGroupName = arrFig(jj).Substring(0, arrFig(jj).LastIndexOf(" "))
                    Dim FigCount As Integer
                    ' The number is passed as the string just taken from the text. FigureData is
                    ' filled by GetUnitFigure and then decoded by the FigureGroup constructor.
                    GetUnitFigure(ii, FigureGroupNo, FigCount, FigureData)
                    fgp = New FigureGroup(ii, UnitName, FigureGroupNo, FigureGroupName, FigureData)
                    ' Groups that have no figures, or whose data failed to decode, are neither
                    ' stored nor listed.
                    If fgp.FigureCount > 0 Then
                        mAl.Add(fgp)
                        lstViewFigureGroupList.Items.Add(New ListViewItem(New String() {String.Empty, fgp.UnitInfo, fgp.FigureGroupInfo}))
                    End If
                End If
            Next
            Dim unitType As Integer = GetUnitInfo(ii, UnitInfoKind.guTYPE)
            ' A unit whose guTYPE value is 1 or 2 ends the scan after its own groups have been
            ' added.
            If unitType.Equals(1) OrElse GetUnitInfo(ii, UnitInfoKind.guTYPE).Equals(2) Then
                imgMain.Refresh()
                Exit For
            End If
        Next

        ' Mode 2 disables the list when there is nothing to move.
        If lstViewFigureGroupList.Items.Count > 0 Then
            SetEnabled(0)
        Else
            SetEnabled(2)
        End If

        imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' ロールバック
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RollBackData()
        ' Reverts every flagged group to its backup and writes it back to the unit. The results of
        ' SetUnitFigure are ignored here. Flags stay set, so the caller decides the next control
        ' state.
        Dim FigureData(0) As Integer
        mMovePoint.X = 0
        mMovePoint.Y = 0
        PointSetControl.PositionX = 0
        PointSetControl.PositionY = 0
        For Each fgp As FigureGroup In mAl
            If fgp.UpdateFlg = True Then
                fgp.RollBackFigures()
                fgp.GetFigureData(FigureData)
                Call SetUnitFigure(fgp.UnitNo, fgp.FigureGroupNo, FigureData)
            End If
        Next
        imgMain.Refresh()
    End Sub

End Class
