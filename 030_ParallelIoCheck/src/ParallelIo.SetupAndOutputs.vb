' Builds a parallel I/O test form whose buttons toggle output ports through PutPort, using each
' button's own Text ("ON"/"OFF") as the only record of that output's state. The constructor reads
' a bit mask from system data and enables one digital-output button per set bit, storing in
' btnDoPortNo the port each enabled button drives. The fixed-signal buttons compute their port
' from a base number plus 8 times CoreRA_No. On load the text data is opened and SetOutputAllOFF
' resets the outputs. On closing, the timer is stopped and SetOutputAllOFF runs again before the
' text data is closed.
Option Explicit On

Imports FZ_FormBase.FZ_FormBase

Partial Public Class ParallelIo
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Private ANDBIT As UInteger = 1
    ''' <summary>
    ''' Stays 0 unless the operating mode is Multi, where the constructor reads it from GetCoreRANo;
    ''' each fixed-signal port below is shifted by 8 per unit of this value.
    ''' </summary>
    Private CoreRA_No As Integer = 0

    ''' <summary>
    ''' Maps a digital-output button index to the port it drives; the constructor fills it in mask
    ''' order, so entries past the last enabled button keep 0.
    ''' </summary>
    Private btnDoPortNo(15) As Integer

    ''' <summary>
    ''' Hold the eight panels and labels in index order so they can be addressed by number rather
    ''' than by name.
    ''' </summary>
    Private ipnl(7) As FZ_CustomControl.ImagePanel
    Private ilbl(7) As FZ_CustomControl.LabelEx
#Region "Form"
    Public Sub New()
        InitializeComponent()
        If GetOperatingMode() = OperatingMode.Multi Then
            CoreRA_No = GetCoreRANo()
        End If
        ' The default text "0" is passed in; if the lookup throws or the returned text is not an
        ' integer, the mask falls back to 0 and every output button stays disabled.
        Dim buffer As String = "0"
        Dim doMask As Integer
        Try
            GetSystemData("ParallelIo", "doMask", buffer)
            doMask = Integer.Parse(buffer)
        Catch
            doMask = &H0
        End Try
        Dim btnDoArray(15) As FZ_CustomControl.ImageButton
        btnDoArray(0) = btnDo0
        btnDoArray(1) = btnDo1
        btnDoArray(2) = btnDo2
        btnDoArray(3) = btnDo3
        btnDoArray(4) = btnDo4
        btnDoArray(5) = btnDo5
        btnDoArray(6) = btnDo6
        btnDoArray(7) = btnDo7
        btnDoArray(8) = btnDo8
        btnDoArray(9) = btnDo9
        btnDoArray(10) = btnDo10
        btnDoArray(11) = btnDo11
        btnDoArray(12) = btnDo12
        btnDoArray(13) = btnDo13
        btnDoArray(14) = btnDo14
        btnDoArray(15) = btnDo15

        ipnl(0) = ipnlDsa
        ipnl(1) = ipnlDsa1
        ipnl(2) = ipnlDsa2
        ipnl(3) = ipnlDsa3
        ipnl(4) = ipnlDsa4
        ipnl(5) = ipnlDsa5
        ipnl(6) = ipnlDsa6
        ipnl(7) = ipnlDsa7

        ilbl(0) = lblDsa
        ilbl(1) = lblDsa1
        ilbl(2) = lblDsa2
        ilbl(3) = lblDsa3
        ilbl(4) = lblDsa4
        ilbl(5) = lblDsa5
        ilbl(6) = lblDsa6
        ilbl(7) = lblDsa7

        Dim i As Integer

        ' Every button starts disabled, so only those reached by the mask loop below become
        ' clickable.
        For i = 0 To 15
            btnDoArray(i).Enabled = False
        Next
        Dim selectBit As Integer = 0
        ' Walks the mask from bit 0 upward, packing enabled buttons from index 0: with doMask = 5
        ' (binary 101), button 0 drives port 0 and button 1 drives port 2, while buttons 2 to 15
        ' stay disabled.
        For i = 0 To 15
            If (doMask Mod 2) = 1 Then
                btnDoPortNo(selectBit) = i
                btnDoArray(selectBit).Enabled = True
                selectBit += 1
            End If
            doMask >>= 1
        Next

    End Sub
    ''' <summary>
    ''' The assembly name selects which text data is opened, and this happens before LoadSetting
    ''' runs.
    ''' </summary>
    Private Sub ParallelIo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim AsmName As String = My.Application.Info.AssemblyName
        OpenTextData(AsmName)
        LoadSetting()
    End Sub
    ''' <summary>
    ''' FormClosing runs before this, so SetOutputAllOFF has already been called when the text data
    ''' is closed.
    ''' </summary>
    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub
    Private Sub LoadSetting()
        ' Any exception from these calls is caught and ignored, so a failure skips the remaining
        ' steps but still lets the form open.
        Try

            SetupMenuLabel()
            SetOutputAllOFF()

            SetItemEnabled()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Stops Timer1 first and then calls SetOutputAllOFF, the same reset used at load, so closing
    ''' leaves outputs in the same state as opening.
    ''' </summary>
    Private Sub SettingPage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Enabled = False
        SetOutputAllOFF()
    End Sub
#End Region
    Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click
        ' The button text is the state: "OFF" means this click switches on and writes 1, otherwise
        ' it writes 0. The port is 104 plus 8 per CoreRA_No, e.g. 112 when CoreRA_No is 1; only
        ' this button also changes its back color.
        If btnRun.Text = "OFF" Then
            btnRun.ImageEnabledOFF = My.Resources.resource
            btnRun.BackColor = Color.Red
            btnRun.Text = "ON"
            btnRun.ForeColor = Color.White
            PutPort("ParallelIo", 104 + 8 * CoreRA_No, 1)
        Else
            btnRun.ImageEnabledOFF = My.Resources.resource1
            btnRun.BackColor = Color.Silver
            btnRun.Text = "OFF"
            btnRun.ForeColor = Color.Black
            PutPort("ParallelIo", 104 + 8 * CoreRA_No, 0)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle pattern at base port 100; Busy, Or, Err, Run and Ready use bases 101 to 105 with
    ''' the same 8-per-CoreRA_No offset.
    ''' </summary>
    Private Sub btnGate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGate.Click
        If btnGate.Text = "OFF" Then
            btnGate.ImageEnabledOFF = My.Resources.resource
            btnGate.Text = "ON"
            btnGate.ForeColor = Color.White
            PutPort("ParallelIo", 100 + 8 * CoreRA_No, 1)
        Else
            btnGate.ImageEnabledOFF = My.Resources.resource1
            btnGate.Text = "OFF"
            btnGate.ForeColor = Color.Black
            PutPort("ParallelIo", 100 + 8 * CoreRA_No, 0)
        End If
    End Sub

    ''' <summary>
    ''' Base port 101, offset by 8 per CoreRA_No like the other signal buttons.
    ''' </summary>
    Private Sub btnBusy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBusy.Click
        If btnBusy.Text = "OFF" Then
            btnBusy.ImageEnabledOFF = My.Resources.resource
            btnBusy.Text = "ON"
            btnBusy.ForeColor = Color.White
            PutPort("ParallelIo", 101 + 8 * CoreRA_No, 1)
        Else
            btnBusy.ImageEnabledOFF = My.Resources.resource1
            btnBusy.Text = "OFF"
            btnBusy.ForeColor = Color.Black
            PutPort("ParallelIo", 101 + 8 * CoreRA_No, 0)
        End If
    End Sub

    ''' <summary>
    ''' Base port 102, offset by 8 per CoreRA_No.
    ''' </summary>
    Private Sub btnOr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOr.Click
        If btnOr.Text = "OFF" Then
            btnOr.ImageEnabledOFF = My.Resources.resource
            btnOr.Text = "ON"
            btnOr.ForeColor = Color.White
            PutPort("ParallelIo", 102 + 8 * CoreRA_No, 1)
        Else
            btnOr.ImageEnabledOFF = My.Resources.resource1
            btnOr.Text = "OFF"
            btnOr.ForeColor = Color.Black
            PutPort("ParallelIo", 102 + 8 * CoreRA_No, 0)
        End If
    End Sub

    ''' <summary>
    ''' Base port 103, offset by 8 per CoreRA_No.
    ''' </summary>
    Private Sub btnErr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnErr.Click
        If btnErr.Text = "OFF" Then
            btnErr.ImageEnabledOFF = My.Resources.resource
            btnErr.Text = "ON"
            btnErr.ForeColor = Color.White
            PutPort("ParallelIo", 103 + 8 * CoreRA_No, 1)

        Else
            btnErr.ImageEnabledOFF = My.Resources.resource1
            btnErr.Text = "OFF"
            btnErr.ForeColor = Color.Black
            PutPort("ParallelIo", 103 + 8 * CoreRA_No, 0)
        End If
    End Sub

    ''' <summary>
    ''' Base port 105, offset by 8 per CoreRA_No.
    ''' </summary>
    Private Sub btnReady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReady.Click
        If btnReady.Text = "OFF" Then
            btnReady.ImageEnabledOFF = My.Resources.resource
            btnReady.Text = "ON"
            btnReady.ForeColor = Color.White
            PutPort("ParallelIo", 105 + 8 * CoreRA_No, 1)
        Else
            btnReady.ImageEnabledOFF = My.Resources.resource1
            btnReady.Text = "OFF"
            btnReady.ForeColor = Color.Black
            PutPort("ParallelIo", 105 + 8 * CoreRA_No, 0)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other signal buttons, Ack always writes to port 200 with no CoreRA_No offset.
    ''' </summary>
    Private Sub btnAck_Click(sender As System.Object, e As System.EventArgs) Handles btnAck.Click
        If btnAck.Text = "OFF" Then
            btnAck.ImageEnabledOFF = My.Resources.resource
            btnAck.Text = "ON"
            btnAck.ForeColor = Color.White
            PutPort("ParallelIo", 200, 1)
        Else
            btnAck.ImageEnabledOFF = My.Resources.resource1
            btnAck.Text = "OFF"
            btnAck.ForeColor = Color.Black
            PutPort("ParallelIo", 200, 0)
        End If
    End Sub

    ''' <summary>
    ''' Shared toggle for the sixteen output buttons: flips the button's ON/OFF text, image and text
    ''' color, and writes 1 or 0 to the given port, so the caller only has to supply the mapped port
    ''' number.
    ''' </summary>
    Private Sub DOClick(ByVal btn As FZ_CustomControl.ImageButton, ByVal portNo As Integer)
        If btn.Text = "OFF" Then
            btn.ImageEnabledOFF = My.Resources.resource
            btn.Text = "ON"
            btn.ForeColor = Color.White
            PutPort("ParallelIo", portNo, 1)
        Else
            btn.ImageEnabledOFF = My.Resources.resource1
            btn.Text = "OFF"
            btn.ForeColor = Color.Black
            PutPort("ParallelIo", portNo, 0)
        End If
    End Sub

    ''' <summary>
    ''' Button index 0 belongs to the lowest set bit of the mask, which is not necessarily port 0;
    ''' btnDoPortNo supplies the actual port.
    ''' </summary>
    Private Sub btnDo0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo0.Click
        DOClick(sender, btnDoPortNo(0))
    End Sub

    Private Sub btnDo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo1.Click
        DOClick(sender, btnDoPortNo(1))
    End Sub

    Private Sub btnDo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo2.Click
        DOClick(sender, btnDoPortNo(2))
    End Sub

    Private Sub btnDo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo3.Click
        DOClick(sender, btnDoPortNo(3))
    End Sub

    Private Sub btnDo4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo4.Click
        DOClick(sender, btnDoPortNo(4))
    End Sub

    Private Sub btnDo5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo5.Click
        DOClick(sender, btnDoPortNo(5))
    End Sub

    Private Sub btnDo6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo6.Click
        DOClick(sender, btnDoPortNo(6))
    End Sub

    Private Sub btnDo7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo7.Click
        DOClick(sender, btnDoPortNo(7))
    End Sub

    ''' <summary>
    ''' From here on, a button is enabled only when the mask has at least that many set bits, e.g.
    ''' button 8 needs nine set bits.
    ''' </summary>
    Private Sub btnDo8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo8.Click
        DOClick(sender, btnDoPortNo(8))
    End Sub

    Private Sub btnDo9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo9.Click
        DOClick(sender, btnDoPortNo(9))
    End Sub

    Private Sub btnDo10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo10.Click
        DOClick(sender, btnDoPortNo(10))
    End Sub

    Private Sub btnDo11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo11.Click
        DOClick(sender, btnDoPortNo(11))
    End Sub

    Private Sub btnDo12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo12.Click
        DOClick(sender, btnDoPortNo(12))
    End Sub

    Private Sub btnDo13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo13.Click
        DOClick(sender, btnDoPortNo(13))
    End Sub

    Private Sub btnDo14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo14.Click
        DOClick(sender, btnDoPortNo(14))
    End Sub

    ''' <summary>
    ''' Button 15 is enabled only when all 16 low mask bits are set, in which case its port is 15.
    ''' </summary>
    Private Sub btnDo15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDo15.Click
        DOClick(sender, btnDoPortNo(15))
    End Sub

End Class
