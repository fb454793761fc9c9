''' <summary>
''' Entry of the comparer. Without arguments the target is picked in TargetSelectForm and compared with the live
''' settings of the current scene. With arguments "&lt;type&gt; &lt;file&gt;" (type 0 system settings .ini, 1 system
''' variables .csv, 2 scene .scn) it runs in command-line mode: the errors StatusManager reports end the process with
''' its exit codes (-1 disconnected, -2 file not loaded, -3 not continued); a command line of another form is a
''' load error too.
''' </summary>
Module Program
    Sub Main(ByVal args() As String)
        MessageMgr.SetLanguage("SettingComparer")
        StatusManager.Initialize(args.Length > 0)
        Dim form As FZ_SettingCompareForm
        If args.Length = 0 Then
            Dim selectForm As New TargetSelectForm
            selectForm.ShowDialog()
            If Not selectForm.SelectResult Then Return
            form = New FZ_SettingCompareForm(selectForm.Type, 1, "", ExternalLibAccessor.GetSceneNo(), selectForm.AccessType, selectForm.DstFilePath, selectForm.ScnNo, selectForm)
        ElseIf args.Length = 2 AndAlso (args(0) = "0" OrElse args(0) = "1" OrElse args(0) = "2") Then
            form = New FZ_SettingCompareForm(CInt(args(0)), 1, "", ExternalLibAccessor.GetSceneNo(), 0, args(1), -1, Nothing)
        Else
            form = New FZ_SettingCompareForm("MessageErrorReadFile")
            Return
        End If
        form.ShowDialog()
    End Sub
End Module
