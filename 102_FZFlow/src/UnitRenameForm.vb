' A rename dialog for one unit. The caller sets UnitNo, Source and Destination before the form
' loads, because Load calls SetupMenuLabel, which reads them into the controls along with
' localized texts. OK copies the edited text back into Destination and closes with
' DialogResult.OK. Cancel closes with DialogResult.Cancel and leaves Destination as the caller set
' it.
Imports FZ_PanDASupport
Imports FZ_PanDAForm
Imports System.Timers
Public Class UnitRenameForm
    Inherits FZ_PanDAForm.FZ_PanDAForm
    Private srcName, destName As String
    Public UnitNo As Integer

    Private manager As ProcItemIdentManager

    Private Sub UnitRenameForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            manager = New ProcItemIdentManager()
            Me.FormBorderStyle = FormBorderStyle.FixedSingle

            SetupMenuLabel()
        Catch ex As System.OutOfMemoryException
            ' An out-of-memory error during setup goes to the shared handler and the form closes.
            ' Any exception raised while doing that is swallowed.
            Try
                Call FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch
            End Try
        End Try
    End Sub

    Public Property Source() As String
        Get
            Return srcName
        End Get
        Set(ByVal value As String)
            srcName = value
        End Set
    End Property
    Public Property Destination() As String
        Get
            Return destName
        End Get
        Set(ByVal value As String)
            destName = value
        End Set
    End Property
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Destination is taken from the input box only on OK, so the caller reads the new name
        ' after the form closes.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Destination = skbDestination.TextString
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Friend Sub SetupMenuLabel()

        ' The "FZ-Flow" text data is opened first so that each GetText call below can find its
        ' key.
        Me.OpenTextData("FZ-Flow")

        Me.Text = Me.GetText("RenameTitle")
        lblSource.Text = Me.GetText("RenameSource")
        lblDestination.Text = Me.GetText("RenameDestination")

        btnOK.Text = Me.GetText("MenuOK")
        btnCancel.Text = Me.GetText("MenuCancel")

        ' The caption shows the unit number and the current name, e.g. UnitNo 3 with Source
        ' "Filter" gives "<MenuRename text> : 3.Filter".
        skbDestination.Caption = Me.GetText("MenuRename") + " : " + UnitNo.ToString + "." + srcName
        txtSource.Text = Source
        skbDestination.TextString = Destination
    End Sub

End Class
