' Reads and writes entries in the INI file whose path the constructor stores in the public ini
' field, which every call passes to the Windows profile API. Single values go through the Unicode
' entry points. Key and section lists go through the ANSI entry points into a byte buffer that is
' decoded with the default code page.
Imports System.Text
Public Class IniFile
    Public ini As String

    Private Declare Unicode Function GetPrivateProfileStringW Lib "Kernel32.dll" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Ansi Function GetPrivateProfileStringByByteArray Lib "Kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As Byte(), ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Ansi Function GetPrivateProfileSectionNamesA Lib "Kernel32.dll" Alias "GetPrivateProfileSectionNamesA" (ByVal lpReturnedBuffer As Byte(), ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Unicode Function WritePrivateProfileStringW Lib "Kernel32.dll" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    Sub New(ByVal Filepath As String)
        ini = Filepath
    End Sub

    Public Overloads Function GetValue(ByVal Section As String, ByVal Entry As String) As String
        Dim tmp As New System.Text.StringBuilder(1024)
        ' The empty default makes a missing section or key return an empty string; longer values
        ' are cut to fit the 1024-character buffer.
        GetPrivateProfileStringW(Section, Entry, "", tmp, tmp.Capacity, ini)
        GetValue = tmp.ToString
    End Function

    Public Sub SetStrValue(ByVal Section As String, ByVal Entry As String, ByVal Value As String)
        WritePrivateProfileStringW(Section, Entry, Value, ini)
    End Sub

    Public Function GetKeyList(ByVal Section As String) As String()
        Dim rslt As Integer
        Dim tmp() As Byte
        Dim strTemp1 As String

        GetKeyList = {}
        ReDim tmp(1024)
        ' A null key name asks for every key in the section, written as null-separated names
        ' followed by an extra null.
        rslt = GetPrivateProfileStringByByteArray(Section, vbNullString, "", tmp, tmp.Length, ini)
        If rslt > 0 Then
            ' rslt excludes the final null, so for keys a and b the buffer is "a\0b\0\0", rslt is
            ' 4, and decoding 3 bytes gives "a\0b", which splits to {"a", "b"}.
            strTemp1 = System.Text.Encoding.Default.GetString(tmp, 0, rslt - 1)
            GetKeyList = strTemp1.Split(New Char() {vbNullChar})
        End If

    End Function

    ''' <summary>
    ''' Fills strSection through ByRef and also returns how many section names it holds.
    ''' </summary>
    Public Function GetSectionList(ByRef strSection() As String) As Long
        Dim rslt As Integer
        Dim tmp() As Byte
        Dim strTemp As String

        ReDim tmp(1024)
        ' The ANSI entry point fills the buffer, so the bytes are decoded with Encoding.Default.
        rslt = GetPrivateProfileSectionNamesA(tmp, tmp.Length, ini)
        If rslt > 0 Then
            strTemp = System.Text.Encoding.Default.GetString(tmp, 0, rslt - 1)
            strSection = strTemp.Split(New Char() {vbNullChar})
        Else
            strSection = {}
        End If

        ' UBound of an empty array is -1, so the count is 0 when no sections were read.
        GetSectionList = UBound(strSection) + 1

    End Function

End Class
