' Shows the logged-in user as an icon and a name label in an MDI panel, and a click on the icon
' starts a login or opens account information. Appearance settings are a DataDef held as JSON
' text. DefaultSetting builds the default text, and SettingDataChange parses SettingData (falling
' back to the default), applies the font and colors, then refreshes the login display. ObjToString
' and StringToObj convert between DataDef and JSON, and ObjToString rejects text that
' chkSettingLen judges too long. Once the control has a parent, activation or focus of the parent
' form also refreshes the display.
Imports FZ_CustomControl

Partial Public Class DispLoginUser

    Inherits FZ_PanDA.FZ_PanDA_MDIBase

    ''' <summary>
    ''' Font face for the user name label; DataDef has no font name field, so settings can change
    ''' only the size and style, never this face.
    ''' </summary>
    Public Const DefaultFontName As String = "ＭＳ ゴシック"
    Public Const DefaultFontSize As Integer = 18

    '*******************************************************************************
    '   Overridable function
    '*******************************************************************************


    '-------------------------------------------------------------------------------
    '   Default Setting
    '-------------------------------------------------------------------------------
    ''' <summary>
    ''' ディフォルト設定データ(StringToObj参照)
    ''' オーナーフォームの負荷を軽減するため、設定値を変更した場合は再起動を要求する。
    ''' </summary>
    Public Shared ReadOnly Property DefaultSetting As String
        Get
            ' Builds a new DataDef on every read and returns it through ObjToString, giving JSON
            ' text in the same form StringToObj reads back.
            Dim ds As DataDef

            ds = New DataDef

            ds.fontSize = DefaultFontSize
            ds.fontStyleBold = False
            ds.fontStyleItalic = False
            ds.fontStyleUnderLine = False
            ds.fontStyleStrikeout = False
            ' Colors are stored as ARGB integers so they serialize as plain numbers;
            ' SettingDataChange rebuilds them with Color.FromArgb.
            ds.foreColor = Color.White.ToArgb
            ds.backColor = Color.FromArgb(&HFF404040).ToArgb

            DefaultSetting = ObjToString(ds)
        End Get
    End Property

    '-------------------------------------------------------------------------------
    '   Setting data is changed
    '-------------------------------------------------------------------------------
    Protected Overrides Sub SettingDataChange()
        MyBase.SettingDataChange()

        Dim ds As DataDef
        Dim backColor As Color
        Dim foreColor As Color

        '----- Initialize window -----
        '----- set initialized value -----
        'Get setting data
        ds = StringToObj(SettingData)
        ' SettingData that is empty, or that fails to parse (which also shows a dialog), leaves ds
        ' as Nothing, so the default appearance is used instead.
        If ds Is Nothing Then ds = StringToObj(DefaultSetting)

        backColor = Color.FromArgb(ds.backColor)
        foreColor = Color.FromArgb(ds.foreColor)

        ' The icon panel gets the same background color as the label.
        pnlIcon.BackColor = backColor
        ' Size comes from settings, style flags are combined by GetFontStyle, and the face is
        ' always DefaultFontName.
        lblUserName.Font = New Font(DefaultFontName, ds.fontSize, GetFontStyle(ds))
        lblUserName.ForeColor = foreColor
        lblUserName.BackColor = backColor

        ' Applying settings also re-reads the login state, so the icon and name are current after
        ' any settings change.
        UpdateLoginInfo()

    End Sub

    '-------------------------------------------------------------------------------
    '   Make setting data
    '-------------------------------------------------------------------------------
    Protected Overrides Sub MakeSettingData()
        MyBase.MakeSettingData()

        Dim ds As DataDef


        ds = New DataDef

    End Sub

    '-------------------------------------------------------------------------------
    '   Set message text of this control
    '-------------------------------------------------------------------------------
    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()

    End Sub

    '-------------------------------------------------------------------------------
    '   Option event process
    '-------------------------------------------------------------------------------
    Public Overrides Sub OptionEventProc(ByVal eventNo As Integer _
                                        , ByVal parameter As Integer)
        ' No event numbers are handled here; every event goes only to the base.
        MyBase.OptionEventProc(eventNo, parameter)

    End Sub

    '-------------------------------------------------------------------------------
    '   Measurement initialize process
    '-------------------------------------------------------------------------------
    Public Overrides Sub MeasureInitProc()
        MyBase.MeasureInitProc()

    End Sub

    '-------------------------------------------------------------------------------
    '   Measurement display process
    '-------------------------------------------------------------------------------
    Public Overrides Sub MeasureDispProc()
        MyBase.MeasureDispProc()

    End Sub

    '-------------------------------------------------------------------------------
    '   Scene exchange process
    '-------------------------------------------------------------------------------
    Public Overrides Sub SceneChangeProc(ByVal initial As Boolean)
        MyBase.SceneChangeProc(initial)

    End Sub
    '*******************************************************************************
    '   class and function
    '       don't change event name
    '*******************************************************************************

    '-------------------------------------------------------------------------------
    '   user define data set
    '-------------------------------------------------------------------------------
    <System.Runtime.Serialization.DataContract()> _
    Public Class DataDef

        ''' <summary>
        ''' Only members marked DataMember are written to or read from the JSON, each under its
        ''' field name.
        ''' </summary>
        <System.Runtime.Serialization.DataMember()> _
         Public fontSize As Integer
        <System.Runtime.Serialization.DataMember()> _
         Public fontStyleBold As Boolean
        <System.Runtime.Serialization.DataMember()> _
         Public fontStyleItalic As Boolean
        <System.Runtime.Serialization.DataMember()> _
         Public fontStyleUnderLine As Boolean
        <System.Runtime.Serialization.DataMember()> _
         Public fontStyleStrikeout As Boolean
        <System.Runtime.Serialization.DataMember()> _
         Public foreColor As Integer
        <System.Runtime.Serialization.DataMember()> _
         Public backColor As Integer

    End Class

    '
    ' In(ds)を文字列に変換して返す。文字列の長さが1000000を超える場合はNothingを返す。
    '
    Public Shared Function ObjToString(ByVal obj As DataDef) As String
        Dim dcjs As New Runtime.Serialization.Json.DataContractJsonSerializer(GetType(DataDef))
        Dim nullMemory As New IO.MemoryStream()
        Dim str As String

        ' A missing object gives Nothing with no dialog, unlike the too-long case below.
        If obj Is Nothing Then
            Return Nothing
        End If

        'Convert to JSON sting
        dcjs.WriteObject(nullMemory, obj)
        ' The serializer writes UTF-8 bytes, so the same encoding turns them back into the
        ' returned string.
        str = System.Text.Encoding.UTF8.GetString(nullMemory.ToArray())

        If chkSettingLen(str) = True Then
            Return str
        End If
        ' Too-long text is reported to the user and Nothing is returned instead of truncated JSON.
        MessageDialog.Show("Failed to save setting data." & ControlChars.CrLf & _
                           "Setting data is too long.")

        Return Nothing
    End Function

    '
    ' In(strData)を逆文字列化して返す。errorの場合はNothingを返す。
    '
    Public Shared Function StringToObj(ByVal strData As String) As DataDef
        ' Empty or missing text returns Nothing without a dialog, so callers can quietly fall back
        ' to DefaultSetting.
        If String.IsNullOrEmpty(strData) = True Then
            Return Nothing
        End If

        ' Malformed JSON or text of another shape is caught here; the user sees a load-failure
        ' dialog and Nothing is returned.
        Try
            Dim nullMemory As IO.MemoryStream
            nullMemory = New IO.MemoryStream(System.Text.Encoding.UTF8.GetBytes(strData))
            Dim ds As DataDef
            Dim dcjs As New Runtime.Serialization.Json.DataContractJsonSerializer(GetType(DataDef))

            'Read JSON data
            ds = DirectCast(dcjs.ReadObject(nullMemory), DataDef)
            Return ds
        Catch
            MessageDialog.Show("Failed to load setting data.")
        End Try

        Return Nothing
    End Function

    Public Shared Function chkSettingLen(ByVal str As String) As Boolean
        Dim assemblyName As String
        Dim paramNameLen As Integer

        'Get application name
        assemblyName = System.IO.Path.GetFileName(Reflection.Assembly.GetExecutingAssembly.Location)

        With GetType(DispLoginUser)
            ' Counts the text that sits in front of the data: the fixed prefix (17 characters),
            ' the assembly file name, the namespace, the class name (13 characters for
            ' DispLoginUser), three separators and 20 more. With a 20-character file name and a
            ' 10-character namespace that is 17+20+1+10+1+13+1+20 = 83.
            paramNameLen = "LayoutSettingX_X=".Length + assemblyName.Length + 1 + .Namespace.Length + 1 + .Name.Length + 1 + 20
        End With

        ' &HF4240 is 1,000,000, so with the 83 above, str may be at most 999,916 characters.
        If ((paramNameLen + str.Length) < &HF4240) Then
            Return True
        End If
        Return False
    End Function

    '*******************************************************************************
    Private Sub InformationWindow_ParentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ParentChanged
        ' With no parent there is no parent form to hook, so nothing is attached.
        If (Me.Parent Is Nothing) Then
            Return
        End If
        ' Both events go to the EventHandler-shaped overload, which just calls the parameterless
        ' UpdateLoginInfo.
        AddHandler ParentForm.Activated, New EventHandler(AddressOf UpdateLoginInfo)
        AddHandler ParentForm.GotFocus, New EventHandler(AddressOf UpdateLoginInfo)
        Return
    End Sub

    '*******************************************************************************
    Private Sub UpdateLoginInfo(ByVal sender As Object, ByVal e As EventArgs)
        UpdateLoginInfo()
    End Sub

    '*******************************************************************************
    Private Sub UpdateLoginInfo()
        Dim userName As String = ""
        ' A result of -1 is treated as nobody logged in; otherwise the name read back in userName
        ' is shown.
        Dim result As Integer = FZ_FormBase.FZ_FormBase.GetUserLoginInfo(userName)
        If result <> -1 Then
            pnlIcon.BackgroundImage = My.Resources.Login
            lblUserName.Text = userName
        Else
            pnlIcon.BackgroundImage = My.Resources.Logout
            lblUserName.Text = ""
        End If
    End Sub

    '*******************************************************************************
    Private Sub pnlIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlIcon.Click
        Dim userName As String = ""
        Dim result As Integer = FZ_FormBase.FZ_FormBase.GetUserLoginInfo(userName)
        Dim isLogin As Boolean = False

        ' With nobody logged in, this path tries a login; with a user logged in, isLogin is False
        ' and account information is shown.
        If result = -1 Then
            isLogin = True
            ' Measurement stop is locked around the login dialog; a nonzero result skips the
            ' dialog and shows the "RemoteEdit" message instead.
            Dim rc As Integer = FZ_PanDAForm.FZ_PanDAForm.LockMeasureStop(0)
            If rc <> 0 Then
                Using dlg As New MsgFile("MDI_DispLoginUser")
                    MessageDialog.Show(dlg.GetText("RemoteEdit"))
                End Using
            Else
                Dim dr = LoginDialog.Show()
                ' The lock is released as soon as the dialog closes, before its result is checked,
                ' so a cancelled login does not leave it held.
                FZ_PanDAForm.FZ_PanDAForm.UnlockMeasureStop()
                If dr = System.Windows.Forms.DialogResult.Cancel Then
                    ' Cancel returns before the final refresh, since the login state has not
                    ' changed.
                    Return
                End If
            End If
        Else
            isLogin = False
        End If

        If isLogin = False Then
            Dim logout As Boolean = False
            Using id As New AccountInformationForm
                id.Owner = Me
                FZ_PanDA.MainWindow.FJ_ShowDialog(id)
                If id.Result = AccountInformationForm.AccountInformationResult.Logout Then
                    ' Logout happens only when the account form reports Logout; other results
                    ' leave the user logged in.
                    FZ_FormBase.FZ_FormBase.UserLogout()
                    logout = True
                End If
            End Using
            If logout = True Then
                ' The logout notice opens only after the account form has been closed and
                ' disposed.
                Using id As New UserLogoutForm
                    id.Owner = Me
                    FZ_PanDA.MainWindow.FJ_ShowDialog(id)
                End Using
            End If
        End If
        ' Refreshes the icon and name for every path that does not return early, including the
        ' "RemoteEdit" case.
        UpdateLoginInfo()
    End Sub

    Public Shared Function GetFontStyle(ByRef dataSet As DataDef) As FontStyle
        Dim fontstyle As FontStyle
        fontstyle = FontStyle.Regular
        ' Each true flag adds its bit to Regular; for example, bold and underline true with the
        ' others false gives Bold Or Underline.
        fontstyle = CType(fontstyle Or If((dataSet.fontStyleBold = True), FontStyle.Bold, 0), FontStyle)
        fontstyle = CType(fontstyle Or If((dataSet.fontStyleItalic = True), FontStyle.Italic, 0), FontStyle)
        fontstyle = CType(fontstyle Or If((dataSet.fontStyleUnderLine = True), FontStyle.Underline, 0), FontStyle)
        fontstyle = CType(fontstyle Or If((dataSet.fontStyleStrikeout = True), FontStyle.Strikeout, 0), FontStyle)

        Return fontstyle
    End Function

End Class
