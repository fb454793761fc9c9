''' <summary>
''' Dialog for editing one string: the constructor sets the caption and seeds the input box, OK
''' copies the box text into Value and closes with DialogResult.OK, and Cancel closes without
''' updating Value.
''' </summary>
Public Class StringValueSetForm
    Private m_value As String = ""
  
    Public Sub New(ByVal titleName As String, ByVal initialValue As String)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        Me.Text = titleName

        skbValue.TextString = initialValue
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        m_value = skbValue.TextString
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Public ReadOnly Property Value() As String
        Get
            Return m_value
        End Get
    End Property

End Class
