''' <summary>
''' Start of the editor. With no arguments it edits the controller's current scene (Normal).
''' "Template &lt;file.scn&gt;" loads that template into scene 0 and edits it, and
''' "BaseSystemVar &lt;file.sym&gt;" loads those system variables and edits them; the closing
''' dialog of the main window saves back to that file.
''' </summary>
Public Module Program

    Public Enum Mode
        Normal
        Template
        BaseSystemVar
    End Enum

    ''' <summary>
    ''' True while another program holds the named mutex, i.e. that program is running.
    ''' </summary>
    Public Function IsExistMutex(ByVal name As String) As Boolean
        Dim mutex As System.Threading.Mutex = Nothing
        If Not System.Threading.Mutex.TryOpenExisting(name, mutex) Then Return False
        mutex.Dispose()
        Return True
    End Function

    Public Sub Main(ByVal cmdArgs() As String)
        Application.EnableVisualStyles()

        Dim viewMode As Mode = Mode.Normal
        Dim filePath As String = Nothing
        If cmdArgs.Length >= 2 Then
            viewMode = CType([Enum].Parse(GetType(Mode), cmdArgs(0), True), Mode)
            filePath = cmdArgs(1)
        End If

        Dim model As New Model()
        Select Case viewMode
            Case Mode.Template
                model.LoadTemplateScene(filePath)
            Case Mode.BaseSystemVar
                model.LoadBaseSystemVariables(filePath)
        End Select
        model.Initialize()

        Using presenter As New MainFormPresenter(model, viewMode, filePath)
            presenter.SetView(New MainFormView())
            Application.Run(presenter.View)
        End Using
        model.Save()
    End Sub

End Module
