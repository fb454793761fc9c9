' Prepares the calibration support form on load by setting a platform-dependent border, loading
' shared text data, initialising controls and calibration, setup and display data, then redrawing
' both panels.
#Region " Import Namespace "

Imports FZ_PanDASupport

#End Region

Partial Public Class CalibSupportForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region " Control Form "
    Private Sub CalibSupportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Windows CE gets no border and other platforms a fixed one, and the control box is hidden
        ' either way.
        If Environment.OSVersion.Platform = PlatformID.WinCE Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Me.ControlBox = False
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Me.ControlBox = False
        End If

        OpenTextData(FZ_SharedClass.IDENT_FZMAIN)

        Me.InitControl()
        tabSwitchBtn.TabControl = tabControl

        ''DataLoad
        Call DataLoad()

        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

    Private Sub DataLoad()

        ' InitCalibData runs once for each index from 0 through 7 before setup and display
        ' initialisation.
        For i = 0 To 7
            Call Me.InitCalibData(i)
        Next

        Call Me.InitSetupData()
        Call Me.RefreshUISetting()
        Call Me.InitDispSetting()
    End Sub

#End Region
End Class
