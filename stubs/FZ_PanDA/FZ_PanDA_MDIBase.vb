' Stand-in for the layout host's FZ_PanDA.FZ_PanDA_MDIBase: the base of a tile that the operation screen layout places in its window.
''' <summary>
''' A layout tile. The host creates it by class name, places it in its window, hands it its
''' SettingData and calls the *Proc members on the controller's events; ShowSetting opens the
''' tile's setting dialog. Unit, scene, global and system data come from FZ_FormBase.
''' </summary>
Partial Public Class FZ_PanDA_MDIBase
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Private m_settingData As String = ""

    ''' <summary>The tile's settings as its class writes them; a new value is applied by SettingDataChange.</summary>
    Public Property SettingData() As String
        Get
            Return m_settingData
        End Get
        Set(ByVal value As String)
            m_settingData = value
            SettingDataChange()
        End Set
    End Property

    ''' <summary>True: the host may show the tile with a transparent background.</summary>
    Public Property CanTransparentSetting() As Boolean

    Protected Overridable Sub SettingDataChange()
    End Sub

    ''' <summary>Called before the host takes SettingData to the setting dialog.</summary>
    Protected Overridable Sub MakeSettingData()
    End Sub

    ''' <summary>Called when the tile is first shown; opens the text data named by GetMessageFileName for GetText.</summary>
    Protected Overridable Sub SetMessageText()
        OpenTextData(GetMessageFileName())
    End Sub

    Protected Overridable Function GetMessageFileName() As String
        Return Me.GetType().Assembly.GetName().Name
    End Function

    ''' <summary>False keeps the setting dialog closed.</summary>
    Protected Overridable Function VersionCheck() As Boolean
        Return True
    End Function

    Public Overridable Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer)
    End Sub

    Public Overridable Sub MeasureInitProc()
    End Sub

    Public Overridable Sub MeasureDispProc()
    End Sub

    Public Overridable Sub SceneChangeProc(ByVal initial As Boolean)
    End Sub

    Public Overridable Sub LayoutChangeProc()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        SetMessageText()
    End Sub

    ''' <summary>
    ''' Opens the tile's setting dialog: class "&lt;tile class&gt;_setting" of the tile's assembly, or
    ''' of its nearest base class that has one. On OK the dialog's SettingData becomes the tile's.
    ''' </summary>
    Public Function ShowSetting() As DialogResult
        If Not VersionCheck() Then Return DialogResult.Cancel
        MakeSettingData()
        Dim dialogType As Type = Nothing
        Dim tileType As Type = Me.GetType()
        Do While dialogType Is Nothing AndAlso tileType IsNot GetType(FZ_PanDA_MDIBase)
            dialogType = tileType.Assembly.GetType(tileType.FullName & "_setting")
            tileType = tileType.BaseType
        Loop
        If dialogType Is Nothing Then Return DialogResult.Cancel
        Using dialog As FZ_PanDA_MDIBase_Setting = CType(Activator.CreateInstance(dialogType), FZ_PanDA_MDIBase_Setting)
            dialog.SettingData = SettingData
            Dim result As DialogResult = MainWindow.FJ_ShowDialog(dialog)
            If result = DialogResult.OK Then SettingData = dialog.SettingData
            Return result
        End Using
    End Function
End Class
