' Shared helpers that read camera settings from a processing item's unit data and set or test
' single bits in an Integer. The size and binning checks pick a unit-data key from the item
' identifier, take one slash-separated field and parse one comma-separated value, returning 0 or
' False when the string is empty. The helpers share no state and need no call order.
Imports System.Windows.Forms

Public Class Common


    ''' <summary>
    ''' These identifiers select the per-camera key spellings in the two unit-data readers.
    ''' </summary>
    Private Const PROCITEM_IDENT_CAMERAIMAGE As String = "CameraImage"
    Private Const PROCITEM_IDENT_CAMERAIMAGE_FH As String = "CameraImageFH"
    Private Const PROCITEM_IDENT_LINECAMERAACQUISITION As String = "LineCameraAcquisition"

    ''' <summary>
    ''' 角型カメラチェック
    ''' </summary>
    Public Shared Function isSqCamera(ByVal nCameraNo As Integer) As Boolean

        Dim bRet As Boolean = False
        Dim ccmKind As Integer

        ccmKind = FZ_FormBase.FZ_FormBase.GetCameraInfo(nCameraNo, FZ_FormBase.FZ_FormBase.CameraInfoKind.SIZE, -1)
        ' Only size kinds 14 through 17 count as square; every other value returns False.
        If ccmKind = 14 _
            OrElse ccmKind = 15 _
            OrElse ccmKind = 16 _
            OrElse ccmKind = 17 Then
            bRet = True
        End If

        Return (bRet)

    End Function

    ''' <summary>
    ''' 画像高さ取得（使用側とのサイズチェック用）
    ''' </summary>
    Public Shared Function GetCameraYSize(ByVal parentForm As ProcItemForm.ProcItemForm, Optional ByVal nCameraNo As Integer = 0) As Integer

        Dim intSize As Integer = 0
        Dim tempstr As String = ""

        ' Camera 1 reads "_partial1" here or "Camera1._partial" for line acquisition; other items
        ' ignore nCameraNo.
        If parentForm.itemIdent = PROCITEM_IDENT_CAMERAIMAGE OrElse parentForm.itemIdent = PROCITEM_IDENT_CAMERAIMAGE_FH Then
            tempstr = parentForm.UnitDataS("_partial" & CStr(nCameraNo))
        ElseIf parentForm.itemIdent = PROCITEM_IDENT_LINECAMERAACQUISITION Then
            Dim sUnitString As String = "Camera" & nCameraNo.ToString & "._partial"
            tempstr = parentForm.UnitDataS(sUnitString)
        Else
            tempstr = parentForm.UnitDataS("_partial")
        End If

        If Not tempstr = "" Then
            ' Example: "a/b/c/d/0,0,480" gives ss(2) = "480", so 480. Too few fields throws
            ' IndexOutOfRangeException; non-numeric text makes CInt throw.
            Dim ss As String() = tempstr.Split("/"c)(4).Split(","c)
            intSize = CInt(ss(2))
        End If

        Return (intSize)

    End Function

    ''' <summary>
    ''' カメラの取込みファインなし確認
    ''' </summary>
    Public Shared Function GetCameraBinningEnabled(ByVal parentForm As ProcItemForm.ProcItemForm, ByVal nCameraNo As Integer) As Boolean

        Dim bRet As Boolean = False
        Dim tempstr As String = ""

        If parentForm.itemIdent = PROCITEM_IDENT_CAMERAIMAGE OrElse parentForm.itemIdent = PROCITEM_IDENT_CAMERAIMAGE_FH Then
            tempstr = parentForm.UnitDataS("_binning" & CStr(nCameraNo))
        Else
            tempstr = parentForm.UnitDataS("_binning")
        End If

        If Not tempstr = "" Then
            ' Uses the second slash field; any fourth comma value other than "0" means True.
            Dim ss As String() = tempstr.Split("/"c)(1).Split(","c)
            If ss(3) <> "0" Then
                bRet = True
            End If
        End If

        Return bRet

    End Function

    ''' <summary>
    ''' ビットセット
    ''' </summary>
    Public Shared Function SetBit(ByVal data As Integer, ByVal bitno As Integer, ByVal val As Boolean) As Integer
        ' VB masks Integer shift counts to five bits, so bitno 32 acts as 0. SetBit(5, 1, True)
        ' gives 7; SetBit(7, 0, False) gives 6.
        Dim bitval As Integer = 1 << bitno
        Dim ret As Integer = data
        If (val) Then '値セット
            ret = data Or bitval
        Else '値クリア
            ret = data And Not bitval
        End If
        Return ret
    End Function

    ''' <summary>
    ''' ビットのON/OFF取得
    ''' </summary>
    Public Shared Function GetBit(ByVal data As Integer, ByVal bitno As Integer) As Boolean
        Dim bitval As Integer = 1 << bitno
        ' GetBit(6, 1) is True because 6 And 2 is 2.
        Return (data And bitval) <> 0
    End Function

End Class
