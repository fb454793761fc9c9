' Stand-in for the SDK's ProcItemDialog.DialogFactory: builds a unit parameter's setting dialog from the Setting node of its item's
' <ident>_UnitData.xml (attribute Type names the dialog: ComboBoxDialog, Nodialog, or any other for a value dialog).
Partial Public Class DialogFactory

    ''' <param name="xmlPath">The item's _UnitData.xml.</param>
    ''' <param name="nodePath">Path of the Setting node below the root, names joined with ".".</param>
    ''' <param name="ident">Unit data ident the dialog edits.</param>
    Public Shared Function CreateSettingDialog(ByVal xmlPath As String, ByVal nodePath As String, ByVal unitNo As Integer, ByVal ident As String, ByVal multiNo As Integer) As IProcItemDialog
        Dim setting As XmlElement = Nothing
        If Not String.IsNullOrEmpty(xmlPath) AndAlso IO.File.Exists(xmlPath) AndAlso Not String.IsNullOrEmpty(nodePath) Then
            Dim doc As New XmlDocument
            doc.XmlResolver = Nothing
            doc.Load(xmlPath)
            setting = doc.DocumentElement
            For Each name As String In nodePath.Split("."c)
                If setting Is Nothing Then Exit For
                setting = setting(name)
            Next
        End If
        Dim type As String = If(setting Is Nothing, "", setting.GetAttribute("Type"))
        Select Case type.ToLowerInvariant()
            Case "procitemdialog.nodialog"
                Return New Nodialog()
            Case "procitemdialog.comboboxdialog"
                Return New ComboBoxDialog(unitNo, ident, setting.GetAttribute("ValueList").Split(":"c), setting.GetAttribute("TextIdentList").Split(":"c))
            Case Else
                Return New ValueDialog(unitNo, ident)
        End Select
    End Function

    ''' <summary>Writes a unit data value: as a number when it reads as one, else as text; 0 on success.</summary>
    Friend Shared Function WriteUnitData(ByVal unitNo As Integer, ByVal ident As String, ByVal value As String) As Integer
        Dim number As Double
        If Double.TryParse(value, number) AndAlso FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, ident, number) = 0 Then Return 0
        Return FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, ident, value)
    End Function
End Class
