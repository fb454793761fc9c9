' Stand-in for the controller SDK's control library (FZ_CustomControl): a row of buttons, one per page of the TabControl it switches.
Partial Public Class TabSwitchButtons
    Inherits UserControl

    Public Property ButtonImageON As Image
    Public Property ButtonImageOFF As Image
    Public Property ButtonImageDisabled As Image

    Private _tab As TabControl
    Private _buttonWidth As Integer = 120
    ''' <summary>The width, page numbers and texts the buttons were last made for.</summary>
    Private _made As String

    Public Property ButtonWidth As Integer
        Get
            Return _buttonWidth
        End Get
        Set(ByVal value As Integer)
            _buttonWidth = value
            MakeButtons()
        End Set
    End Property

    ''' <summary>The tab control whose pages the buttons select.</summary>
    Public Property TabControl As TabControl
        Get
            Return _tab
        End Get
        Set(ByVal value As TabControl)
            If _tab IsNot Nothing Then
                RemoveHandler _tab.SelectedIndexChanged, AddressOf Tab_SelectedIndexChanged
                RemoveHandler _tab.ControlAdded, AddressOf Tab_PagesChanged
                RemoveHandler _tab.ControlRemoved, AddressOf Tab_PagesChanged
            End If
            _tab = value
            If _tab IsNot Nothing Then
                AddHandler _tab.SelectedIndexChanged, AddressOf Tab_SelectedIndexChanged
                AddHandler _tab.ControlAdded, AddressOf Tab_PagesChanged
                AddHandler _tab.ControlRemoved, AddressOf Tab_PagesChanged
                ' The designers lay the tab control's own headers under the buttons: the buttons stay on top.
                Me.BringToFront()
            End If
            MakeButtons()
        End Set
    End Property

    ''' <summary>One button per tab page, captioned with the page text; made anew only when the pages they stand for,
    ''' their texts or the width change.</summary>
    Private Sub MakeButtons()
        ' A page tagged HIDDEN gets no button; COLOR and MONO pages follow the unit's cameraColor (1 mono, 2 colour).
        Dim pages As New List(Of Integer)
        If _tab IsNot Nothing Then
            Dim cameraColor As Double = 0
            ReadNumber(Me, -1, "cameraColor", cameraColor)
            For i As Integer = 0 To _tab.TabPages.Count - 1
                Dim tag As String = CStr(If(_tab.TabPages(i).Tag, ""))
                If tag = "HIDDEN" OrElse (tag = "COLOR" AndAlso cameraColor = 1) OrElse (tag = "MONO" AndAlso cameraColor = 2) Then Continue For
                pages.Add(i)
            Next
        End If
        Dim made As String = _buttonWidth & String.Concat(pages.Select(Function(i) vbTab & i & vbTab & _tab.TabPages(i).Text))
        If made <> _made Then
            _made = made
            Me.Controls.Clear()
            Dim left As Integer = 0
            For Each i As Integer In pages
                Dim b As New Button()
                b.Text = _tab.TabPages(i).Text
                b.Tag = i
                b.Width = _buttonWidth
                b.Height = Me.Height
                b.Left = left
                left += _buttonWidth
                AddHandler b.Click, AddressOf Button_Click
                Me.Controls.Add(b)
            Next
        End If
        ShowSelected()
    End Sub

    ''' <summary>The ProcItemForm it sits on calls this when shown and on each activation, after its Load has set the
    ''' unit's camera colour: the buttons follow the pages and the unit data as they stand then.</summary>
    Public Function UpdateTargetData() As Integer
        MakeButtons()
        Return 0
    End Function

    Private Sub ShowSelected()
        For Each b As Control In Me.Controls
            b.Font = New Font(Me.Font, If(_tab IsNot Nothing AndAlso CInt(b.Tag) = _tab.SelectedIndex, FontStyle.Bold, FontStyle.Regular))
        Next
    End Sub

    Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
        If _tab IsNot Nothing Then _tab.SelectedIndex = CInt(CType(sender, Control).Tag)
    End Sub

    Private Sub Tab_PagesChanged(ByVal sender As Object, ByVal e As ControlEventArgs)
        MakeButtons()
    End Sub

    ''' <summary>Takes the page texts as they stand when shown.</summary>
    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        MakeButtons()
    End Sub

    Private Sub Tab_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ShowSelected()
    End Sub
End Class
