''' <summary>
''' The administrator signed in to this program: LoginCheck fills both from the login dialog, and
''' every account and access control call hands them to the controller.
''' </summary>
Public Module Config
    Public loginUserName As String = ""
    Public loginPassword As String = ""
End Module
