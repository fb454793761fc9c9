' Lets the operator tile each unit's display layout across the primary screen in one of three grid
' patterns, sending every unit its own rectangle. On load the form counts the units, enables only
' the patterns that fit that count, and fills its captions and error text from the "FZ-Manager"
' text data. The lineup button first probes every unit with a zero-timeout lock. If any unit is
' busy it shows an error and stops; otherwise LineAlignment computes each rectangle and
' SetAlignmentData pushes it to that unit as global data, then raises an event on it.
Imports FZ_CustomControl
Imports FZ_FormBase

Public Class LayoutAlignmentForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    '画面処理の応答に失敗した（エラー）
    Private Declare Unicode Function RaiseOptionEvent2 Lib "FZ-VBSupport2.dll" Alias "RaiseOptionEvent" (ByVal coreRANo As Integer, ByVal eventNo As Integer, ByVal parameter As Integer) As Integer
    'Busy確認（MeasureLoop実行中確認）
    Private Declare Unicode Function LockMeasureStop2 Lib "FZ-VBSupport2.dll" Alias "LockMeasureStop" (ByVal coreRANo As Integer, ByVal timeout As Integer) As Integer
    Private Declare Unicode Function UnlockMeasureStop2 Lib "FZ-VBSupport2.dll" Alias "UnlockMeasureStop" (ByVal coreRANo As Integer) As Integer

    Private Declare Unicode Function Macro_CreateMacro_UI Lib "Macro_UI.dll" (ByVal coreRANo As Integer) As IntPtr
    Private Declare Unicode Function Macro_DirectExecute Lib "Macro_UI.dll" (ByVal hMacro_UI As IntPtr, ByVal commandLine As String) As Integer

    ''' <summary>
    ''' Grid patterns are two side by side, three side by side, and a two-by-two grid filled row by
    ''' row.
    ''' </summary>
    Private Enum ALIGNMENT_PATERN
        ALIGNMENT_2x1
        ALIGNMENT_3x1
        ALIGNMENT_2x2
    End Enum

    '言語切替用
    Dim errorTitle As String = ""
    ''' <summary>
    ''' Both strings start empty and are filled by SetupMenuLabel; msgBusyLineError is used as a
    ''' format string whose {0} receives the busy unit's index.
    ''' </summary>
    Dim msgBusyLineError As String = ""

    Private Sub LayoutAlignmentForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            SetupMenuLabel()

            ' With 2 units only the 2x1 choice is offered, with 3 units both 3x1 and the 2x2 grid,
            ' and with 4 units only the grid; any other count disables every choice and the lineup
            ' button.
            Select Case GetCoreRACount()
                Case 2
                    '2コア（2ユニット）の場合
                    rdoMode1.Enabled = True
                    rdoMode2.Enabled = False
                    rdoMode3.Enabled = False
                    rdoMode1.Checked = True
                Case 3
                    '3コア（3ユニット）の場合
                    rdoMode1.Enabled = False
                    rdoMode2.Enabled = True
                    rdoMode3.Enabled = True
                    rdoMode2.Checked = True
                Case 4
                    '4コア（4ユニット）の場合
                    rdoMode1.Enabled = False
                    rdoMode2.Enabled = False
                    rdoMode3.Enabled = True
                    rdoMode3.Checked = True
                Case Else
                    rdoMode1.Enabled = False
                    rdoMode2.Enabled = False
                    rdoMode3.Enabled = False
                    btnLineup.Enabled = False
            End Select
        Catch ex As System.OutOfMemoryException
            Try
                SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch

            End Try
        End Try
    End Sub

    Private Sub btnLineup_Click(sender As Object, e As EventArgs) Handles btnLineup.Click
        Dim busyLineNo As Integer = -1
        ' busyLineNo keeps -1 unless a busy unit is found, so the message shows the index of the
        ' first busy unit.
        If Not IsNotBusy_AllLine(busyLineNo) Then
            Using dlgConfirm As New SubConfirmForm(errorTitle, SubConfirmForm.BUTTON_TYPE.OK)
                dlgConfirm.Message = String.Format(msgBusyLineError, busyLineNo)
                dlgConfirm.ShowDialog()
                dlgConfirm.Dispose()
            End Using
            Return
        End If

        If rdoMode1.Checked Then
            LineAlignment(ALIGNMENT_PATERN.ALIGNMENT_2x1)
        ElseIf rdoMode2.Checked Then
            LineAlignment(ALIGNMENT_PATERN.ALIGNMENT_3x1)
        Else
            LineAlignment(ALIGNMENT_PATERN.ALIGNMENT_2x2)
        End If

        Me.Activate()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Friend Sub SetupMenuLabel()
        ' The text source stays open until CloseTextData, so every GetText call sits between the
        ' two.
        OpenTextData("FZ-Manager")

        Me.Text = GetText("LayoutAlignmentTitle")
        btnLineup.Text = GetText("LayoutAlignmentLineup")
        btnClose.Text = GetText("MenuClose")

        grpLineup.TitleText = GetText("LayoutAlignmentLineup")
        rdoMode1.Text = " " & GetText("LayoutAlignmentCase1")
        rdoMode2.Text = " " & GetText("LayoutAlignmentCase2")
        rdoMode3.Text = " " & GetText("LayoutAlignmentCase3")

        errorTitle = GetText("ErrorTitle")
        ' Semicolons in the stored text become line breaks in the dialog message.
        msgBusyLineError = GetText("MsgBusyLineError").Replace(";", vbCrLf)

        CloseTextData()
    End Sub

#Region "Alignment"
    Private Sub LineAlignment(ByVal apPatern As ALIGNMENT_PATERN)
        Dim height As Integer
        Dim width As Integer
        Dim unitIndex As Integer

        ' Rectangles are computed from the primary screen's full bounds, not its working area.
        height = Screen.PrimaryScreen.Bounds.Height
        width = Screen.PrimaryScreen.Bounds.Width

        Select Case apPatern
            Case ALIGNMENT_PATERN.ALIGNMENT_2x1
                For unitIndex = 0 To 1
                    ' "/" yields a Double, so on a 1920x1080 screen unit 1 gets "960,0,960,1080",
                    ' while a width not divisible by the count gives decimal positions in the
                    ' text.
                    SetAlignmentData(unitIndex, String.Format("{0},{1},{2},{3}", (unitIndex * width) / 2, 0, width / 2, height))
                Next
            Case ALIGNMENT_PATERN.ALIGNMENT_3x1
                For unitIndex = 0 To 2
                    SetAlignmentData(unitIndex, String.Format("{0},{1},{2},{3}", (unitIndex * width) / 3, 0, width / 3, height))
                Next
            Case ALIGNMENT_PATERN.ALIGNMENT_2x2
                Dim halfWidth As Integer
                Dim halfHeight As Integer
                Dim rowIndex As Integer
                Dim colIndex As Integer

                ' The grid loops over the actual unit count, so with three units the bottom-right
                ' cell stays empty; on 1920x1080, unit 3 gets column 1 and row 1, i.e.
                ' "960,540,960,540".
                For unitIndex = 0 To GetCoreRACount() - 1
                    colIndex = unitIndex Mod 2
                    ' Int floors the quotient, so units 0 and 1 fall in row 0 and units 2 and 3 in
                    ' row 1.
                    rowIndex = Int(unitIndex / 2)
                    SetAlignmentData(unitIndex, String.Format("{0},{1},{2},{3}", (colIndex * width) / 2, (rowIndex * height) / 2, width / 2, height / 2))
                Next
        End Select
    End Sub

    Private Function SetAlignmentData(ByVal lineNo As Integer, ByVal setData As String) As Integer
        ' A new macro handle is created for the unit on every call, and lineNo serves as the unit
        ' number passed to the native library.
        Dim hMacroUI As IntPtr = Macro_CreateMacro_UI(lineNo)
        ' The rectangle is stored as a quoted "x,y,w,h" string under the global key
        ' Layout_Alignment, and the event below is raised on that unit only when the command
        ' returns 0.
        If Macro_DirectExecute(hMacroUI, String.Format("SetGlobalData ""Layout_Alignment"" ""{0}""", setData)) = 0 Then
            RaiseOptionEvent2(lineNo, 508, 0)
        End If
    End Function

    Private Function IsNotBusy_AllLine(ByRef busyCoreRANo As Integer)
        For coreRANo As Integer = 0 To GetCoreRACount() - 1
            ' A zero timeout makes this a non-waiting probe. A nonzero result counts as busy and
            ' ends the scan at that unit; otherwise the lock is released before the next unit is
            ' checked.
            If LockMeasureStop2(coreRANo, 0) Then
                busyCoreRANo = coreRANo
                Return False
            End If
            UnlockMeasureStop2(coreRANo)
        Next

        Return True
    End Function
#End Region
End Class
