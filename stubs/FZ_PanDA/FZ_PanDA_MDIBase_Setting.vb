' Stand-in for the layout host's FZ_PanDA.FZ_PanDA_MDIBase_Setting: the base of a tile's setting dialog, with its OK and Cancel buttons.
''' <summary>
''' Setting dialog of a tile. It loads SettingData into its controls when shown; OK saves them back
''' into SettingData and closes the dialog, unless the save fails; Cancel closes it.
''' </summary>
Partial Public Class FZ_PanDA_MDIBase_Setting
    Inherits FZ_FormBase.FZ_FormBase

    Protected WithEvents btnOK As FZ_CustomControl.ImageButton
    Protected WithEvents btnCancel As FZ_CustomControl.ImageButton

    ''' <summary>The tile's settings: set before the dialog opens, read after OK.</summary>
    Public Property SettingData() As String = ""

    Public Sub New()
        btnOK = New FZ_CustomControl.ImageButton With {.Name = "btnOK", .Text = "OK", .Size = New Size(75, 30)}
        btnCancel = New FZ_CustomControl.ImageButton With {.Name = "btnCancel", .Text = "Cancel", .Size = New Size(75, 30)}
        Controls.Add(btnOK)
        Controls.Add(btnCancel)
        StartPosition = FormStartPosition.CenterParent
    End Sub

    Protected Overridable Function SaveSettingData() As Boolean
        Return True
    End Function

    Protected Overridable Sub LoadSettingData()
    End Sub

    Protected Overridable Sub SetMessageText()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        SetMessageText()
        LoadSettingData()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If SaveSettingData() Then DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
    End Sub
End Class
