' Entry point: when GetCoreRANo is nonzero and the operating mode is not 1, it only constructs the
' form with an error-title identifier and returns; otherwise it shows the form modally, then exits
' with code 0.
Imports FZ_FormBase
Module Program
    ''' <summary>
    ''' アプリケーションのメイン エントリ ポイントです。
    ''' </summary>
    Sub Main()
        Dim operatingMode As String = CStr(FZ_FormBase.FZ_FormBase.GetOperatingMode())

        Dim dm As DataMainForm

        ' リモートアプリケーション実行中はクイックアクセスマネージャ起動不可とする
        If Not FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo() = 0 And Not operatingMode = 1 Then
            dm = New DataMainForm("MsgboxErrorTitle")
            Exit Sub
        Else
            dm = New DataMainForm
        End If

        dm.ShowDialog()
        System.Environment.Exit(0)
    End Sub
End Module
