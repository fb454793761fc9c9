' Shows a dialog for entering an image point and its actual coordinates. The constructor takes its
' texts from the owning NormalForm's GetText, sets the point limits, and fills in the starting
' values, silently ignoring any exception. OK copies the four values into the form's gpointX,
' gpointY, gActualX and gActualY. Cancel closes without writing anything back. An out-of-memory
' error on load goes to the shared handler and the dialog closes.
Partial Public Class PointSetting

#Region " Windows フォーム デザイナで生成されたコード "

    Private childForm As NormalForm

    '初期化処理のため
    Public Sub New(ByRef form As NormalForm, ByVal pointX As Double, ByVal pointY As Double, ByVal ActualX As Double, ByVal ActualY As Double, ByVal MaxsizeX As Double, ByVal MaxsizeY As Double)
        InitializeComponent()
        ' ------------------------------------------------------

        Try
            childForm = form

            Me.Text = form.GetText("CoordinateSet")
            btnCancel.Text = form.GetText("Cancel")
            btnOK.Text = form.GetText("OK")
            grpActual.TitleText = form.GetText("Actual")
            grpPoint.TitleText = form.GetText("Point")

            stdPoint.MaxX = MaxsizeX
            stdPoint.MaxY = MaxsizeY
            stdPoint.PositionX = pointX
            stdPoint.PositionY = pointY
            stdActual.PositionX = ActualX
            stdActual.PositionY = ActualY

        Catch ex As Exception
        End Try

    End Sub

#End Region

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'キャンセル
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '更新処理
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Try
            childForm.gpointX = stdPoint.PositionX
            childForm.gpointY = stdPoint.PositionY
            childForm.gActualX = stdActual.PositionX
            childForm.gActualY = stdActual.PositionY
        Catch ex As Exception
        End Try

        Me.Close()
    End Sub

    Private Sub PointSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' A fixed single border stops the user from resizing the dialog.
            Me.FormBorderStyle = FormBorderStyle.FixedSingle

        Catch ex As OutOfMemoryException
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub
End Class
