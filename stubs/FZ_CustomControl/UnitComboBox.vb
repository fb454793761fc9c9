' Stand-in for the controller SDK's control library (FZ_CustomControl): a list of the scene's units (by number and title from the host); ItemNo is the chosen unit number; with a DataIdent it reads and writes that unit data.
Partial Public Class UnitComboBox
    Inherits ComboBox

    ''' <summary>Ident of the unit data this control shows and edits ("" for none).</summary>
    Public Property DataIdent As String = ""
    Public Property DataType As DATATYPE
    ''' <summary>Unit of the data; -1 for the unit of the form the control sits on.</summary>
    Public Property UnitNo As Integer = -1
    ''' <summary>Ident of the form text that becomes the caption ("" for none).</summary>
    Public Property TextIdent As String = ""
    ''' <summary>Image window redrawn after the user changes the value.</summary>
    Public Property RefreshWindow As Control
    ''' <summary>True: reading the unit data in UpdateTargetData raises no change event.</summary>
    Public Property StopChangeEvent As Boolean = True
    Public Property TransparentBackground As Boolean
    Public Property FilterCategories As Integer()
    Public Property FilterCategory As Integer
    ''' <summary>Only units of this item ident are listed ("" for all).</summary>
    Public Property FilterItemName As String = ""
    Public Property MinUnitNo As Integer = -1
    Public Property MaxUnitNo As Integer = -1
    ''' <summary>Text of the "no unit" entry, number -1.</summary>
    Public Property NothingString As String = ""
    Public Property SupportNothing As Boolean
    Public Property RefreshEnabled As Boolean

    Private ReadOnly _unitNos As New List(Of Integer)

    Public Sub New()
        Me.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    ''' <summary>Lists the units of the scene within MinUnitNo..MaxUnitNo and the item filter.</summary>
    Private Sub MakeList()
        ' Building the list is no change of the user's: it raises no change event.
        Updating += 1
        Try
            MakeListItems()
        Finally
            Updating -= 1
        End Try
    End Sub

    Private Sub MakeListItems()
        Dim keep As Integer = ItemNo
        Me.Items.Clear()
        _unitNos.Clear()
        If SupportNothing Then
            _unitNos.Add(-1)
            Me.Items.Add(NothingString)
        End If
        Dim count As Integer = FZ_FormBase.FZ_FormBase.GetUnitCount()
        Dim first As Integer = If(MinUnitNo < 0, 0, MinUnitNo)
        Dim last As Integer = If(MaxUnitNo < 0, count - 1, Math.Min(MaxUnitNo, count - 1))
        For u As Integer = first To last
            If FilterItemName <> "" AndAlso Not String.Equals(FZ_FormBase.FZ_FormBase.GetUnitItemIdent(u), FilterItemName, StringComparison.OrdinalIgnoreCase) Then Continue For
            _unitNos.Add(u)
            Me.Items.Add(u.ToString() & "." & FZ_FormBase.FZ_FormBase.GetUnitTitle(u))
        Next
        SelectUnit(keep)
    End Sub

    Private Sub SelectUnit(ByVal unit As Integer)
        Me.SelectedIndex = _unitNos.IndexOf(unit)
    End Sub

    ''' <summary>Number of the chosen unit (-1: none).</summary>
    Public Property ItemNo As Integer
        Get
            If Me.SelectedIndex < 0 OrElse Me.SelectedIndex >= _unitNos.Count Then Return -1
            Return _unitNos(Me.SelectedIndex)
        End Get
        Set(ByVal value As Integer)
            If _unitNos.Count = 0 Then MakeList()
            SelectUnit(value)
        End Set
    End Property

    ''' <summary>Lists the units again and selects the unit from the unit data named by DataIdent.</summary>
    Public Function UpdateTargetData() As Integer
        If StopChangeEvent Then Updating += 1
        Try
            MakeList()
            Dim d As Double
            If ReadNumber(Me, UnitNo, DataIdent, d) Then SelectUnit(CInt(d))
        Finally
            If StopChangeEvent Then Updating -= 1
        End Try
        Return 0
    End Function

    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        If _unitNos.Count = 0 Then MakeList()
    End Sub

    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
        If Updating > 0 Then Return
        If Me.Focused OrElse Me.DroppedDown Then WriteBack(Me, UnitNo, DataIdent, ItemNo, RefreshWindow)
        MyBase.OnSelectedIndexChanged(e)
    End Sub
End Class
