' Dialog for editing a point coordinate and an actual coordinate for the parent NormalForm. The
' constructor takes its captions from the parent's GetText lookup, sets the point control's
' maximum sizes and seeds both controls with the starting positions. OK copies all four positions
' into the parent's gpointX, gpointY, gActualX and gActualY fields before closing. Cancel closes
' without touching them. The bInit flag set in Load means only point changes made after the form
' has loaded repaint the parent's main image.
Imports FZ_CustomControl

Partial Public Class PointSetting
    Inherits FZ_FormBase.FZ_FormBase

    ''' <summary>
    ''' Set in the constructor; OK writes results into it, and point changes repaint its image.
    ''' </summary>
    Private mainForm As NormalForm
    Public Sub New(ByRef form As NormalForm, ByVal pointX As Double, ByVal pointY As Double, _
                   ByVal ActualX As Double, ByVal ActualY As Double, ByVal MaxsizeX As Double, ByVal MaxsizeY As Double)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Try
            mainForm = form

            Me.Text = form.GetText("CoordinateSet")
            btnCancel.Text = form.GetText("Cancel")
            btnOK.Text = form.GetText("OK")

            Me.grpActual.TitleText = form.GetText("Actual")
            Me.grpPoint.TitleText = form.GetText("Point")

            ' Only the point control gets upper bounds here; the actual control keeps whatever
            ' limits it already has.
            CType(stdPoint, FZ_CustomControl.PointSetControl).MaxX = MaxsizeX
            CType(stdPoint, FZ_CustomControl.PointSetControl).MaxY = MaxsizeY
            CType(stdPoint, FZ_CustomControl.PointSetControl).PositionX = pointX
            CType(stdPoint, FZ_CustomControl.PointSetControl).PositionY = pointY

            CType(stdActual, FZ_CustomControl.PointSetControl).PositionX = ActualX
            CType(stdActual, FZ_CustomControl.PointSetControl).PositionY = ActualY

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Stays False until Load, so any ValueChanged raised while the constructor seeds positions
    ''' does not repaint the parent.
    ''' </summary>
    Private bInit As Boolean = False

    'キャンセル処理を行う
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    'OK処理を行う
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Try
            ' Positions are read when OK is pressed, so the parent receives only the final values.
            mainForm.gpointX = CType(stdPoint, FZ_CustomControl.PointSetControl).PositionX
            mainForm.gpointY = CType(stdPoint, FZ_CustomControl.PointSetControl).PositionY
            mainForm.gActualX = CType(stdActual, FZ_CustomControl.PointSetControl).PositionX
            mainForm.gActualY = CType(stdActual, FZ_CustomControl.PointSetControl).PositionY
        Catch ex As Exception

        End Try

        Me.Close()

    End Sub

    'FormLoad時の処理
    Private Sub PointSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A fixed single border stops the user from resizing the dialog.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            bInit = True
        Catch ex As OutOfMemoryException
            Try
                ' On out-of-memory the error goes to the shared handler and the dialog closes with
                ' bInit still False.
                SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch
            End Try
        End Try

    End Sub

    Private Sub stdPoint_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles stdPoint.ValueChanged
        If bInit = True Then
            ' Changes to the actual control do not trigger this repaint.
            mainForm.imgMain.Refresh()
        End If
    End Sub
End Class
