''' <summary>
''' Dialog that asks for a variable's symbol name and type. TextValidating gets the symbol name in
''' NewValue and the chosen VariableType in Tag.
''' </summary>
Public Class VariableAddForm
    Inherits StringSetForm

    Protected WithEvents cmbType As New ComboBox

    Public Sub New(ByVal title As String, ByVal symbolName As String, ByVal type As VariableType)
        ' The description is left empty because its label is hidden and the type combo box takes
        ' its place.
        MyBase.New(title, AppFrameLib.MessageManager.GetText("VariableManager", "VarName"), "", symbolName)
        ' DropDownList allows only the listed types, never typed text.
        Me.cmbType.DropDownStyle = ComboBoxStyle.DropDownList
        ' These are the bounds of the hidden description label, so the combo box sits where it
        ' was.
        Me.cmbType.SetBounds(8, 60, 384, 24)
        Me.lblDescription.Visible = False
        Me.cmbType.Items.AddRange(New Object() {VariableType.Integer, VariableType.Double, VariableType.String, _
                                                VariableType.IntegerArray, VariableType.DoubleArray, VariableType.StringArray, _
                                                VariableType.IntegerSave, VariableType.DoubleSave, VariableType.StringSave, _
                                                VariableType.IntegerArraySave, VariableType.DoubleArraySave, VariableType.StringArraySave, _
                                                VariableType.Variant, VariableType.VariantSave})
        ' If type is not one of the listed items, no item gets selected.
        Me.cmbType.SelectedItem = type
        Me.Controls.Add(Me.cmbType)
    End Sub

    ''' <summary>入力されたシンボル名</summary>
    Public ReadOnly Property VariableSymbolName() As String
        Get
            Return Me.TextString
        End Get
    End Property

    ''' <summary>選択された型</summary>
    Public ReadOnly Property Type() As VariableType
        Get
            ' Read from the combo box at each call, not captured on OK, so it reflects the current
            ' selection.
            Return CType(Me.cmbType.SelectedItem, VariableType)
        End Get
    End Property

    Protected Overrides Function ValidatingTag() As Object
        ' Passing the type as Tag lets TextValidating handlers check the symbol name against the
        ' chosen type before OK is accepted.
        Return Me.Type
    End Function
End Class
