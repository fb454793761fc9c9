' Stand-in for the SDK's UnitDataControl.UnitDataControl: lists the data items of a processing item from its <ident>_UnitData.xml in the core RA path.
Partial Public Class UnitDataControl

    ''' <summary>Fills the view with the items of its p_unitIdent; an item without a definition file has none.</summary>
    Public Sub unitChanged(ByVal view As UnitData)
        view.Clear()
        Dim path As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() & view.p_unitIdent & "_UnitData.xml"
        If Not IO.File.Exists(path) Then Return
        Dim handle As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData(view.p_unitIdent, 0)
        For Each info As UnitDataInfo In UnitDataInfo.CreateDataList(New Serializer(path, "Reference"), "UNITDATA")
            view.Add(info, handle)
        Next
        FZ_FormBase.FZ_FormBase.CloseTextData(handle)
    End Sub

    Public Class UnitData
        Public p_unitIdent As String = ""
        Private m_items As New List(Of Object)

        Public ReadOnly Property Count() As Integer
            Get
                Return m_items.Count
            End Get
        End Property

        Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return m_items(index)
            End Get
        End Property

        Friend Sub Clear()
            m_items.Clear()
        End Sub

        Friend Sub Add(ByVal info As UnitDataInfo, ByVal textHandle As IntPtr)
            m_items.Add(CreateItem(info, textHandle))
        End Sub

        Protected Overridable Function CreateItem(ByVal info As UnitDataInfo, ByVal textHandle As IntPtr) As Object
            Return info
        End Function
    End Class

    ''' <summary>Items for a CSV listing: ident, title text and description text from the item's text data.</summary>
    Public Class UnitDataCsv
        Inherits UnitData

        Protected Overrides Function CreateItem(ByVal info As UnitDataInfo, ByVal textHandle As IntPtr) As Object
            Return New UnitDataCsvItem(info.Ident, _
                                       FZ_FormBase.FZ_FormBase.GetText(textHandle, "DataTitle_" & info.Ident), _
                                       FZ_FormBase.FZ_FormBase.GetText(textHandle, info.MessageIdent))
        End Function
    End Class

    Public Class UnitDataCsvItem
        Public ReadOnly Ident As String
        Public ReadOnly Name As String
        Public ReadOnly DescriptionMessage As String

        Friend Sub New(ByVal ident As String, ByVal name As String, ByVal description As String)
            Me.Ident = ident
            Me.Name = name
            Me.DescriptionMessage = description
        End Sub
    End Class
End Class
