' Stand-in for the controller's custom dialog program (CustomDialog.exe), which 047's ExecuteBtn tile starts beside it as
' "DialogStart ID=<id> [NoMeasureStop] [Modeless]". It opens no dialog of its own: a window names the dialog of that ID in the
' CustomDialog.xml list of the FzLocal folder (the list the tile's setting dialog reads), and the program ends when the user closes it.
Module CustomDialog
    Sub Main(ByVal args() As String)
        Dim id As String = ""
        For Each arg As String In args
            If arg.StartsWith("ID=") Then id = arg.Substring(3)
        Next

        ' The entry Dialog<i> of DialogSetting.DialogList names the section that holds the DialogID; that name is the dialog's.
        Dim name As String = "(not in CustomDialog.xml)"
        Dim settingPath As String = IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FzLocal), "CustomDialog.xml")
        If IO.File.Exists(settingPath) Then
            Dim dialogSetting As New AppFrameLib.Serializer(settingPath, "CustomDialog", True)
            Dim dialogCount As Integer = 0
            dialogSetting.GetValue("DialogSetting.DialogList", "DialogCount", GetType(Integer), dialogCount)
            For i As Integer = 0 To dialogCount - 1
                Dim dialogTag As String = ""
                Dim dialogId As String = ""
                dialogSetting.GetValue("DialogSetting.DialogList", "Dialog" & i.ToString, GetType(String), dialogTag)
                dialogSetting.GetValue(dialogTag, "DialogID", GetType(String), dialogId)
                If dialogId = id Then name = dialogTag
            Next
        End If

        Dim window As New Form With {.Text = "CustomDialog " & id, .ClientSize = New Drawing.Size(320, 120)}
        window.Controls.Add(New Label With {.Text = "Dialog ID: " & id & vbCrLf & "Dialog: " & name, .Dock = DockStyle.Fill,
                                            .TextAlign = Drawing.ContentAlignment.MiddleCenter})
        Application.Run(window)
    End Sub
End Module
