' Shows an array of objects in a ListView in virtual mode, with each cell read by reflection from
' a named property. SetDataSource stores a BindingData object in the ListView's Tag, hooks
' RetrieveVirtualItem and sets the row count. The handler then builds each item on demand from
' that Tag. The Tag is the only state the two methods share.
Imports System.Windows.Forms
Imports System.Drawing

Public Class ListViewExtension

    Public Shared Sub SetDataSource(targetListView As Object, dataSource() As Object, propertyNames As String())

        Dim lv As ListView = CType(targetListView, ListView)
        ' If Tag already holds some other object, the call returns without changing the ListView,
        ' so that object is never replaced.
        If (lv.Tag IsNot Nothing) AndAlso (Not (TypeOf lv.Tag Is BindingData)) Then
            Return
        End If
        ' The handler is attached only while Tag is empty, so calling this again just swaps the
        ' data and does not add a second handler.
        If (lv.Tag Is Nothing) Then
            AddHandler lv.RetrieveVirtualItem, AddressOf RetrieveVirtualItem
        End If

        Dim bindliData As New BindingData(dataSource, propertyNames)
        lv.Tag = bindliData
        lv.VirtualMode = True
        ' A null data source gives a RowCount of 0, which shows an empty list.
        lv.VirtualListSize = bindliData.RowCount

        lv.Invalidate()
        Return

    End Sub

    Private Shared Sub RetrieveVirtualItem(sender As Object, e As System.Windows.Forms.RetrieveVirtualItemEventArgs)

        Dim lv As ListView = CType(sender, ListView)
        If (lv Is Nothing) Then
            Return
        End If
        If (lv.Tag Is Nothing) Then
            Return
        End If
        If (Not (TypeOf lv.Tag Is BindingData)) Then
            Return
        End If

        Dim bindingData As BindingData = CType(lv.Tag, BindingData)
        ' Column 0 becomes the item text and each further column becomes a subitem. Columns past
        ' the number of property names get "".
        Dim virtualItem As New ListViewItem(bindingData.GetValue(e.ItemIndex, 0))
        For columnIndex As Integer = 1 To lv.Columns.Count - 1
            virtualItem.SubItems.Add(bindingData.GetValue(e.ItemIndex, columnIndex))
        Next

        ' Only the first selected index is drawn in highlight colours; every other row is black on
        ' white.
        If (1 <= lv.SelectedIndices.Count) AndAlso (lv.SelectedIndices(0) = e.ItemIndex) Then
            virtualItem.ForeColor = System.Drawing.SystemColors.HighlightText
            virtualItem.BackColor = System.Drawing.SystemColors.Highlight
        Else
            virtualItem.ForeColor = Color.Black
            virtualItem.BackColor = Color.White
        End If

        e.Item = virtualItem
        Return

    End Sub

    Private Class BindingData

        Private m_dataSource As Object() = Nothing
        Private m_propertyNames As String() = Nothing

        Friend Sub New(data As Object(), propertyNames As String())
            m_dataSource = data
            m_propertyNames = propertyNames
        End Sub

        Friend Function GetValue(rowIndex As Integer, columnIndex As Integer) As String
            If (m_dataSource Is Nothing) OrElse (m_propertyNames Is Nothing) Then
                Return ""
            End If

            ' An index out of range gives "" rather than an exception.
            If (rowIndex < 0) OrElse (RowCount <= rowIndex) OrElse (columnIndex < 0) OrElse (ColumnCount <= columnIndex) Then
                Return ""
            End If

            Dim value As String = ""
            ' A null row, an unknown property name (GetProperty returns Nothing) or a null
            ' property value all land in the Catch and give "".
            Try
                Dim data As Object = m_dataSource(rowIndex)
                Dim type As System.Type = data.GetType()
                value = type.GetProperty(m_propertyNames(columnIndex)).GetValue(data, Nothing).ToString()
            Catch ex As Exception
                value = ""
            End Try

            Return value
        End Function

        Friend ReadOnly Property RowCount() As Integer
            Get
                If (m_dataSource Is Nothing) Then
                    Return 0
                End If
                Return m_dataSource.Length
            End Get
        End Property

        Friend ReadOnly Property ColumnCount() As Integer
            Get
                If (m_propertyNames Is Nothing) Then
                    Return 0
                End If
                Return m_propertyNames.Length 'プロパティの数
            End Get
        End Property

    End Class

End Class
