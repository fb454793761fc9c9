Partial Class OutputDataListView

    ''' <summary>
    ''' Takes the texts of the parent form's text data: the column headers, the output number
    ''' format of parallel rows (ListValueOutputNo), the delete confirmation (DeleteConfirm, with
    ''' the caption MsgboxTitle) and the data types the list offers with their names (DataTypes:
    ''' "name:type;name:type;...", the type being a DataTypes member; without it every type is
    ''' offered under its member name).
    ''' </summary>
    Private Sub SetMessage()

        Dim columnIdents() As String
        Select Case Me.m_enmOutputDataType
            Case OutputTypes.OutputString
                columnIdents = New String() {"ListColumnOutputNo", "ListColumnDataType", "ListColumnDataValue", "ListColumnPreview", "ListColumnTitle"}
            Case OutputTypes.OutputIO
                columnIdents = New String() {"ListColumnOutputNo", "ListColumnOffset", "ListColumnDataType", "ListColumnDataValue", "ListColumnPreview", "ListColumnTitle"}
            Case Else
                columnIdents = New String() {"ListColumnOutputNo", "ListColumnDataType", "ListColumnDataValue", "ListColumnTitle"}
        End Select
        For i As Integer = 0 To columnIdents.Length - 1
            Me.lstOutputData.Columns(i).Text = Me.m_frmProcItem.GetText(columnIdents(i))
        Next

        Me.m_strValueOutputNo = Me.m_frmProcItem.GetText("ListValueOutputNo")
        Me.m_strDeleteConfirmMessageInfo = New KeyValuePair(Of String, String)(Me.m_frmProcItem.GetText("DeleteConfirm"), Me.m_frmProcItem.GetText("MsgboxTitle"))

        Me.m_dicDataTypeMessageMap = New Dictionary(Of Integer, String)
        Dim dataTypes As String = Me.m_frmProcItem.GetText("DataTypes")
        If dataTypes = "" Then
            For Each name As String In [Enum].GetNames(GetType(OutputData.DataTypes))
                Dim key As Integer = CInt([Enum].Parse(GetType(OutputData.DataTypes), name))
                If Not Me.m_dicDataTypeMessageMap.ContainsKey(key) Then
                    Me.m_dicDataTypeMessageMap.Add(key, name)
                End If
            Next
        Else
            For Each entry As String In dataTypes.Split(";"c)
                Dim pair() As String = entry.Split(":"c)
                Me.m_dicDataTypeMessageMap(CInt([Enum].Parse(GetType(OutputData.DataTypes), pair(1).Trim()))) = pair(0)
            Next
        End If

    End Sub

End Class
