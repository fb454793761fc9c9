''' <summary>
''' Camera model choice: lists the models of cameraModelList&lt;n&gt; and shows cameraModel&lt;n&gt;
''' (no number for Integer.MinValue). A pick by the user raises CameraModelChanged; the caller
''' stores the model.
''' </summary>
Public Class CameraModelSelectBox
    Inherits UserControl

    Public Event CameraModelChanged(ByVal sender As CameraModelSelectBox, ByVal beforeCameraModel As CameraModel, ByVal afterCameraModel As CameraModel)

    Private WithEvents cmbModel As New ComboBox
    Private m_cameraNo As Integer = Integer.MinValue
    ''' <summary>
    ''' Holds the model last shown or reported, or Nothing while the blank entry is selected.
    ''' </summary>
    Private current As CameraModel
    Private loading As Boolean

    Public Sub New()
        cmbModel.DropDownStyle = ComboBoxStyle.DropDownList
        cmbModel.Dock = DockStyle.Top
        Controls.Add(cmbModel)
    End Sub

    ''' <summary>Camera number the box serves; Integer.MinValue when the unit has one camera.</summary>
    Public ReadOnly Property CameraNo() As Integer
        Get
            Return m_cameraNo
        End Get
    End Property

    Public Sub InitControl(ByVal form As ProcItemForm.ProcItemForm, Optional ByVal cameraNo As Integer = Integer.MinValue)
        m_cameraNo = cameraNo
        ' For example, camera 2 reads cameraModel2 and cameraModelList2, while Integer.MinValue
        ' reads the idents with no number.
        Dim suffix As String = If(cameraNo = Integer.MinValue, "", cameraNo.ToString)
        Dim selected As String = form.UnitDataS("cameraModel" & suffix)
        ' Setting loading keeps the selection handler from raising CameraModelChanged while the
        ' list is rebuilt.
        loading = True
        cmbModel.Items.Clear()
        ' The blank entry at index 0 stays selected when no listed name matches the stored model.
        cmbModel.Items.Add("")
        For Each name As String In form.UnitDataS("cameraModelList" & suffix).Split(","c)
            ' Empty names, from an empty list or doubled commas, are skipped.
            If name <> "" Then cmbModel.Items.Add(New CameraModel(name))
        Next
        current = Nothing
        cmbModel.SelectedIndex = 0
        ' Every entry is checked, so with duplicate names the last match wins.
        For i As Integer = 1 To cmbModel.Items.Count - 1
            If CType(cmbModel.Items(i), CameraModel).Model = selected Then
                cmbModel.SelectedIndex = i
                current = CType(cmbModel.Items(i), CameraModel)
            End If
        Next
        loading = False
    End Sub

    Private Sub cmbModel_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbModel.SelectedIndexChanged
        If loading Then Return
        Dim before As CameraModel = current
        ' TryCast turns the blank entry into Nothing for the event.
        current = TryCast(cmbModel.SelectedItem, CameraModel)
        RaiseEvent CameraModelChanged(Me, before, current)
    End Sub
End Class
