' Converts byte counts into short readable strings and asks the disk for its free and total space.
' At run time it chooses between the desktop kernel32 entry point and the Windows CE CoreDLL entry
' point. Both public members are shared and stateless, so callers use them without creating an
' instance.
Imports System.Drawing
Imports System.Runtime.InteropServices
Public Class Common

#Region "コンストラクタ"
    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()
    End Sub
#End Region

#Region "メソッド"
    ''' <summary>
    ''' 数値の大きいサイズをフォーマットにする
    ''' </summary>
    ''' <param name="myFileSize">バイト単位のサイズ</param>
    ''' <returns>フォーマット後の文字列</returns>
    Public Shared Function getFormatByteSize(ByVal myFileSize As Decimal) As String

        '数値の大きいサイズをフォーマットにする
        Dim targetSize As Double = Convert.ToDouble(myFileSize)
        ' Index into affixMultisByte, raised by one for each division by 1024.
        Dim sizeCounter As Integer = 0

        Dim affixMultisByte() As String = {"Byte", "KB", "MB", "GB", "TB", "PB"}

        ' Divides until the value drops below 1024. For example, 1572864 bytes becomes 1536 and
        ' then 1.5, leaving sizeCounter at 2 and giving "1.50MB".
        While (targetSize >= 1024)
            targetSize /= 1024
            sizeCounter += 1
            ' Stops at index 5 ("PB") so the suffix lookup never runs past the array, even for
            ' larger sizes.
            If (sizeCounter >= 5) Then
                Exit While
            End If
        End While

        ' There is no space between number and unit, and the decimal separator follows the current
        ' culture.
        Return targetSize.ToString("0.00") & affixMultisByte(sizeCounter)
    End Function

#Region "P/Invoke"

#Region "定数宣言"
    ''' <summary>
    ''' Both declarations share one signature. P/Invoke binds a DLL only on first call, so the
    ''' declaration for the other platform is never loaded.
    ''' </summary>
    <DllImport("kernel32.dll", CharSet:=CharSet.Unicode, EntryPoint:="GetDiskFreeSpaceEx")> _
    Private Shared Function GetDiskFreeSpaceExXP(ByVal lpDirectoryName As String, _
    ByRef lpFreeBytesAvailable As Long, _
    ByRef lpTotalNumberOfBytes As Long, _
    ByRef lpTotalNumberOfFreeBytes As Long) As Boolean
    End Function

    <DllImport("CoreDLL.dll", EntryPoint:="GetDiskFreeSpaceEx", CharSet:=CharSet.Unicode)> _
    Private Shared Function GetDiskFreeSpaceExCE(ByVal lpDirectoryName As String, _
    ByRef lpFreeBytesAvailable As Long, _
    ByRef lpTotalNumberOfBytes As Long, _
    ByRef lpTotalNumberOfFreeBytes As Long) As Boolean
    End Function

#End Region


    ''' <summary>
    ''' ディレクトリの空き容量とフォルダサイズ取得関数
    ''' </summary>
    Public Shared Function GetDiskFreeSpaceEx(ByVal lpDirectoryName As String, _
                                             ByRef lpFreeBytesAvailable As Long, _
                                             ByRef lpTotalNumberOfBytes As Long, _
                                             ByRef lpTotalNumberOfFreeBytes As Long) As Boolean

        ' The function reports failure unless the native call is actually made and succeeds.
        GetDiskFreeSpaceEx = False

        ' The native library is picked by the running platform, because kernel32.dll does not
        ' exist on Windows CE.
        If System.Environment.OSVersion.Platform = PlatformID.WinCE Then
            GetDiskFreeSpaceEx = GetDiskFreeSpaceExCE(lpDirectoryName, lpFreeBytesAvailable, lpTotalNumberOfBytes, lpTotalNumberOfFreeBytes)
        Else
            GetDiskFreeSpaceEx = GetDiskFreeSpaceExXP(lpDirectoryName, lpFreeBytesAvailable, lpTotalNumberOfBytes, lpTotalNumberOfFreeBytes)
        End If

    End Function

#End Region

#End Region 'メソッド

End Class
