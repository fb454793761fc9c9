' Starts the error log viewer only when the controller model, derived from the system version,
' supports it, and otherwise shows a localized not-supported message. Main asks GetControllerModel
' for the model, then either runs ErrorLogForm as the application's form or opens the "ErrorLog"
' text data, shows its title and message in an OK dialog, and closes that text data.
Imports FZ_PanDASupport.FZ_SharedClass
Imports FZ_PanDASupport.ConfirmForm
Imports FZ_FormBase.FZ_FormBase

Module Program

    <Flags>
    Public Enum ControllerModel
        None
        PC
        FZ_Series
        FH_Series
        FHV_Series
        UltraFH_Series
    End Enum

    <STAThread>
    Public Sub Main(cmdArgs As String())
  
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        Select Case GetControllerModel()

            ' Only these three models open the viewer; PC, FZ_Series and None all reach the
            ' message branch.
            Case ControllerModel.FH_Series, ControllerModel.FHV_Series, ControllerModel.UltraFH_Series
                ' The Using block disposes the form once Application.Run returns after it closes.
                Using panDaExceptionDataViewerUi As ErrorLogForm = New ErrorLogForm()
                    Application.Run(panDaExceptionDataViewerUi)
                End Using

            Case Else
                Dim LocalLangID As System.IntPtr = OpenTextData("ErrorLog", 0)
                Dim dispTitle As String = GetText(LocalLangID, "Title")
                Dim dispMsgErrorNotSupportController As String = GetText(LocalLangID, "Msg_ErrorNotSupportController")
                ShowMsg(dispTitle, dispMsgErrorNotSupportController, BUTTON_TYPE.OK, False)
                ' Releases the text data handle after both strings have been read and the message
                ' shown.
                CloseTextData(LocalLangID)

        End Select

    End Sub

    Private Function GetControllerModel() As ControllerModel

        Dim retVersion As Integer = GetSystemInfo(SystemInfoKind.SystemVersion)
        Dim retControllerModel As ControllerModel = ControllerModel.None

        ' A version of 300 falls in 256 To 319 and gives FH_Series; 512 or above matches no case
        ' and leaves None.
        Select Case retVersion
            Case Is < 0
                retControllerModel = ControllerModel.PC

            Case 0 To 255
                retControllerModel = ControllerModel.FZ_Series

            Case 256 To 319
                retControllerModel = ControllerModel.FH_Series

            Case 320 To 383
                retControllerModel = ControllerModel.FHV_Series

            Case 384 To 511
                retControllerModel = ControllerModel.UltraFH_Series
        End Select

        Return retControllerModel

    End Function

End Module
