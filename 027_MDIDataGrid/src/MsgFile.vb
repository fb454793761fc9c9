Imports FZ_FormBase
Imports System.IO.Compression
Imports System.Security.Cryptography

''' <summary>
''' MsgFile erlaubt den Zugriff auf MSG-Sprachdateien in Programmen
''' </summary>
Public Class MsgFile
    Implements IDisposable

    ' Handle für geöffnete Messagefile-Dateien
    Dim handle As IntPtr = IntPtr.Zero

    Protected disposed As Boolean = False

    Public Sub New(ByVal msgFileName As String)
        ' Öffnen der Messagedatei
        handle = FZ_FormBase.FZ_FormBase.OpenTextData(msgFileName, 0)
    End Sub

    Private Sub Destructor()
        ' Freigabe der Ressourcen, die der Destruktor löschen soll
        If handle <> IntPtr.Zero Then
            FZ_FormBase.FZ_FormBase.CloseTextData(handle)
            ' Clearing the handle keeps a repeated call from closing it twice and makes GetText
            ' return an empty string.
            handle = IntPtr.Zero
        End If
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is not consulted; the handle is released on the first call only.
        If Not Me.disposed Then
            ' Freigabe der Ressourcen, die der Destruktor löschen soll
            Destructor()

        End If
        Me.disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Den Text über einen Messagenamen ermitteln
    ''' </summary>
    ''' <param name="textIdent">Messagename ohne Komma</param>
    Public Function GetText(ByVal textIdent As String) As String
        ' After Dispose the handle is zero, so no lookup is attempted.
        If handle = IntPtr.Zero Then
            Return ""
        Else
            Return FZ_FormBase.FZ_FormBase.GetText(handle, textIdent)
        End If
    End Function

End Class
