' Polls the parallel I/O device on each timer tick and paints each indicator red with white text
' when its port reads ON, or white with black text otherwise. Step indicators and a second group
' of eight are read port by port through GetPort. The eight DI indicators come from one GetAll
' word split into bits. Helper routines set captions by key, switch outputs OFF with BUSY left ON
' for the block chosen by CoreRA_No, and disable output controls by operating mode, all using port
' numbers from SharedClass.
Imports FZ_FormBase
Imports FZ_PanDAForm
Imports ParallelIoCheck.SharedClass

Partial Public Class ParallelIo
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Runs once per Timer1 interval and rereads every port each time, so the display trails the
    ''' hardware by at most one interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' The three arrays are index-aligned: panel i, label i and port pno(i) make one step
            ' indicator, so reordering one array without the others mislabels an indicator.
            Dim ipnlControls() As FZ_CustomControl.ImagePanel = New FZ_CustomControl.ImagePanel() {ipnlStep, ipnlStep1, ipnlStep2, ipnlStep3, ipnlStep4, ipnlStep5, ipnlStep6, ipnlStep7}
            Dim lblControls() As FZ_CustomControl.LabelEx = New FZ_CustomControl.LabelEx() {lblStep, lblStep1, lblStep2, lblStep3, lblStep4, lblStep5, lblStep6, lblStep7}
            Dim pno() As Integer = New Integer() {PORT_STEP0, _
                                                  PORT_STEP1, _
                                                  PORT_STEP2, _
                                                  PORT_STEP3, _
                                                  PORT_STEP4, _
                                                  PORT_STEP5, _
                                                  PORT_STEP6, _
                                                  PORT_STEP7}

            ' Any value other than PORT_SIGNAL_ON (1) is shown with the OFF colours.
            For i As Integer = 0 To 7
                If (GetPort(IDENT_PARALLELIO, pno(i)) = PORT_SIGNAL_ON) Then
                    ipnlControls(i).BackColor = Color.Red
                    lblControls(i).ForeColor = Color.White
                Else
                    ipnlControls(i).BackColor = Color.White
                    lblControls(i).ForeColor = Color.Black
                End If
            Next

            ' Ports are computed as PORT_DSA0 + i*8, giving 100, 108, 116 up to 156 for i = 0..7;
            ' each sits one below the matching step port (101, 109, 117, ...).
            For i As Integer = 0 To 7
                If (GetPort(IDENT_PARALLELIO, PORT_DSA0 + i * 8) = PORT_SIGNAL_ON) Then
                    ipnl(i).BackColor = Color.Red
                    ilbl(i).ForeColor = Color.White
                Else
                    ipnl(i).BackColor = Color.White
                    ilbl(i).ForeColor = Color.Black
                End If
            Next

            ' GetAll returns all inputs as one word, so the eight DI lamps reflect a single
            ' reading rather than eight separate calls.
            Dim data As UInteger = GetAll(IDENT_PARALLELIO)
            Dim bDI(7) As Boolean
            ' Each pass tests data against ANDBIT and then shifts data right by one, so bDI(i)
            ' holds the bit that sat i places above the mask; with a mask of 1, data = 5 sets only
            ' bDI(0) and bDI(2).
            For i As Integer = 0 To 7
                bDI(i) = (data And ANDBIT) <> 0
                data >>= 1
            Next

            If (bDI(0) = True) Then
                ipnlDI0.BackColor = Color.Red
                lblDI0.ForeColor = Color.White
            Else
                ipnlDI0.BackColor = Color.White
                lblDI0.ForeColor = Color.Black
            End If

            If (bDI(1) = True) Then
                ipnlDI1.BackColor = Color.Red
                lblDI1.ForeColor = Color.White
            Else
                ipnlDI1.BackColor = Color.White
                lblDI1.ForeColor = Color.Black
            End If

            If (bDI(2) = True) Then
                ipnlDI2.BackColor = Color.Red
                lblDI2.ForeColor = Color.White
            Else
                ipnlDI2.BackColor = Color.White
                lblDI2.ForeColor = Color.Black
            End If

            If (bDI(3) = True) Then
                ipnlDI3.BackColor = Color.Red
                lblDI3.ForeColor = Color.White
            Else
                ipnlDI3.BackColor = Color.White
                lblDI3.ForeColor = Color.Black
            End If

            If (bDI(4) = True) Then
                ipnlDI4.BackColor = Color.Red
                lblDI4.ForeColor = Color.White
            Else
                ipnlDI4.BackColor = Color.White
                lblDI4.ForeColor = Color.Black
            End If

            If (bDI(5) = True) Then
                ipnlDI5.BackColor = Color.Red
                lblDI5.ForeColor = Color.White
            Else
                ipnlDI5.BackColor = Color.White
                lblDI5.ForeColor = Color.Black
            End If

            If (bDI(6) = True) Then
                ipnlDI6.BackColor = Color.Red
                lblDI6.ForeColor = Color.White
            Else
                ipnlDI6.BackColor = Color.White
                lblDI6.ForeColor = Color.Black
            End If

            If (bDI(7) = True) Then
                ipnlDI7.BackColor = Color.Red
                lblDI7.ForeColor = Color.White
            Else
                ipnlDI7.BackColor = Color.White
                lblDI7.ForeColor = Color.Black
            End If

            ' The three DI line ports, 200 to 202, are read one by one, not taken from the GetAll
            ' word.
            If (GetPort(IDENT_PARALLELIO, PORT_DILINE0) = PORT_SIGNAL_ON) Then
                ipnlDILine0.BackColor = Color.Red
                lblDILine0.ForeColor = Color.White
            Else
                ipnlDILine0.BackColor = Color.White
                lblDILine0.ForeColor = Color.Black
            End If

            If (GetPort(IDENT_PARALLELIO, PORT_DILINE1) = PORT_SIGNAL_ON) Then
                ipnlDILine1.BackColor = Color.Red
                lblDILine1.ForeColor = Color.White
            Else
                ipnlDILine1.BackColor = Color.White
                lblDILine1.ForeColor = Color.Black
            End If

            If (GetPort(IDENT_PARALLELIO, PORT_DILINE2) = PORT_SIGNAL_ON) Then
                ipnlDILine2.BackColor = Color.Red
                lblDILine2.ForeColor = Color.White
            Else
                ipnlDILine2.BackColor = Color.White
                lblDILine2.ForeColor = Color.Black
            End If

        Catch ex As Exception
            ' While the modal MsgBox is open the timer is stopped, so later ticks cannot stack
            ' more error boxes on top of it.
            Timer1.Enabled = False
            MsgBox(ex.ToString)
        Finally
            ' Finally runs after both a normal pass and the Catch block, so polling always
            ' resumes, including once the error box has been closed.
            Timer1.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Each caption is fetched by key through GetText, so the title, close button and both panel
    ''' titles change together with whatever GetText returns.
    ''' </summary>
    Friend Sub SetupMenuLabel()
        Me.Text = GetText("Title")
        btnClose.Text = GetText("Close")
        pnlInput.TitleText = GetText("ParallelInputStatus")
        pnlOutput.TitleText = GetText("ParallelOutputStatus")
    End Sub

    ''' <summary>
    ''' Switches the status outputs and the DO button ports OFF, then sets BUSY ON as the last port
    ''' write and updates btnBusy to match.
    ''' </summary>
    Friend Sub SetOutputAllOFF()
        Dim opMode As OperatingMode
        Dim coreRACount As Integer

        opMode = GetOperatingMode()
        coreRACount = GetCoreRACount()

        ' Status ports are shifted by 8 * CoreRA_No: with CoreRA_No = 1, PORT_RUN 104 becomes 112
        ' (PORT_RUN1) and PORT_GATE0 100 becomes 108 (PORT_GATE1); with 0 the base ports are
        ' written.
        PutPort(IDENT_PARALLELIO, PORT_RUN + 8 * CoreRA_No, PORT_SIGNAL_OFF)
        PutPort(IDENT_PARALLELIO, PORT_GATE0 + 8 * CoreRA_No, PORT_SIGNAL_OFF)
        PutPort(IDENT_PARALLELIO, PORT_OR0 + 8 * CoreRA_No, PORT_SIGNAL_OFF)
        PutPort(IDENT_PARALLELIO, PORT_ERROR + 8 * CoreRA_No, PORT_SIGNAL_OFF)
        PutPort(IDENT_PARALLELIO, PORT_READY0 + 8 * CoreRA_No, PORT_SIGNAL_OFF)
        ' PORT_ACK takes no offset, so port 200 is cleared whatever CoreRA_No is.
        PutPort(IDENT_PARALLELIO, PORT_ACK, PORT_SIGNAL_OFF)

        ' Negative entries in btnDoPortNo are skipped, so no port is written for them; the loop
        ' reads 16 entries.
        For i As Integer = 0 To 15
            If (btnDoPortNo(i) >= 0) Then
                PutPort(IDENT_PARALLELIO, btnDoPortNo(i), PORT_SIGNAL_OFF)
            End If
        Next

        ' BUSY is raised only after every other output above is cleared, and the button's image,
        ' text and colour are set afterwards so the screen matches the port.
        PutPort(IDENT_PARALLELIO, PORT_BUSY + 8 * CoreRA_No, PORT_SIGNAL_ON)

        btnBusy.ImageEnabledOFF = My.Resources.resource
        btnBusy.Text = "ON"
        btnBusy.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' In DEBUG_MODE the DO buttons 8 to 15 are disabled while 0 to 7 stay usable; in SIMULATE_MODE
    ''' the whole output panel is disabled only when CoreRA_No is 1; any other mode changes nothing.
    ''' </summary>
    Private Sub SetItemEnabled()
        Dim opMode As OperatingMode

        opMode = GetOperatingMode()

        If (opMode = OperatingMode.DEBUG_MODE) Then
            btnDo8.Enabled = False
            btnDo9.Enabled = False
            btnDo10.Enabled = False
            btnDo11.Enabled = False
            btnDo12.Enabled = False
            btnDo13.Enabled = False
            btnDo14.Enabled = False
            btnDo15.Enabled = False

        ElseIf (opMode = OperatingMode.SIMULATE_MODE) Then
            If (CoreRA_No = 1) Then
                pnlOutput.Enabled = False
            End If
        End If

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
