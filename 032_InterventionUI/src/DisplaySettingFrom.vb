' Lets a user edit a line's edge color, as red, green and blue parts, and its line width in a
' dialog. The caller sets ColorR, ColorG, ColorB and LineWidth before showing the form. On load
' those values seed the color control and the width slider, and the captions are read from the
' multilingual text data. OK writes the control values back into the properties and returns OK,
' while Cancel leaves them as given, so the caller should read them only after OK.
Imports FZ_FormBase.FZ_FormBase

Public Class DisplaySettingFrom

    ''' <summary>
    ''' Unset properties stay at zero, which gives black and a zero width.
    ''' </summary>
    Private m_colorR As Integer = 0
    Private m_colorG As Integer = 0
    Private m_colorB As Integer = 0
    Private m_lineWidth As Integer = 0

    '色Ｒ
    Public Property ColorR() As Integer
        Get
            Return m_colorR
        End Get
        Set(ByVal value As Integer)
            m_colorR = value
        End Set
    End Property
    '色Ｇ
    Public Property ColorG() As Integer
        Get
            Return m_colorG
        End Get
        Set(ByVal value As Integer)
            m_colorG = value
        End Set
    End Property
    '色Ｂ
    Public Property ColorB() As Integer
        Get
            Return m_colorB
        End Get
        Set(ByVal value As Integer)
            m_colorB = value
        End Set
    End Property
    '線幅
    Public Property LineWidth() As Integer
        Get
            Return m_lineWidth
        End Get
        Set(ByVal value As Integer)
            m_lineWidth = value
        End Set
    End Property
    ''' <summary>
    ''' Form Load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DisplaySettingFromLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Windows CE
        If (Environment.OSVersion.Platform = PlatformID.WinCE) Then
            ' ControlBox is turned off on both platforms, so the dialog is closed through its OK
            ' or Cancel button.
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            Me.ControlBox = False
        Else
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Me.ControlBox = False
        End If

        ' Load copies the properties into the controls, so the caller must set them before the
        ' form is shown.
        Me.colsetEdge.R = Me.ColorR
        Me.colsetEdge.G = Me.ColorG
        Me.colsetEdge.B = Me.ColorB
        Me.sldLineWidth.Measurement = Me.LineWidth
        LoadMassageData()
    End Sub

    ''' <summary>
    ''' 多言語データ取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadMassageData()

        Dim hData As IntPtr

        ' Every caption is read while this handle is open, and the handle is closed once all of
        ' them are read.
        hData = OpenTextData("Intervention", 0)

        Me.Text = GetText(hData, "LineCommonSet")
        lblColorSet.Text = GetText(hData, "ColorSet")
        lblLineWidth.Text = GetText(hData, "LineWidth")
        btnOK.Text = GetText(hData, "OK")
        btnCancel.Text = GetText(hData, "Cancel")

        CloseTextData(hData)

    End Sub
    ''' <summary>
    ''' OK click event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.ColorR = Me.colsetEdge.R
        Me.ColorG = Me.colsetEdge.G
        Me.ColorB = Me.colsetEdge.B
        ' If the measurement is fractional, CInt rounds it to the nearest whole number, with
        ' halves going to the even one (2.5 gives 2).
        Me.LineWidth = CInt(Me.sldLineWidth.Measurement)
        ' DialogResult is set before Close so that ShowDialog returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub
    ''' <summary>
    ''' Cancel click event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
