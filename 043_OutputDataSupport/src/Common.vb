''' <summary>
''' Helpers shared by the output parts.
''' </summary>
Public Class Common

    ''' <summary>ListView behaviours that SetListViewStyles turns on.</summary>
    <Flags()> _
    Public Enum ListViewStyles
        ''' <summary>Several rows can be selected.</summary>
        MultiSelect = &H1

        ''' <summary>The user can change the column widths.</summary>
        ColumChanging = &H2
    End Enum

    ''' <summary>The lines of a text split at CR LF, LF or CR.</summary>
    Public Shared Function SplitAtNewLine(ByVal text As String) As String()
        Return text.Split(New String() {vbCrLf, vbLf, vbCr}, StringSplitOptions.None)
    End Function

    ''' <summary>Sets the behaviours of the list view; without ColumChanging its column widths stay as they are.</summary>
    Public Shared Sub SetListViewStyles(ByVal listView As ListView, ByVal styles As ListViewStyles)
        listView.MultiSelect = (styles And ListViewStyles.MultiSelect) = ListViewStyles.MultiSelect
        If (styles And ListViewStyles.ColumChanging) <> ListViewStyles.ColumChanging Then
            AddHandler listView.ColumnWidthChanging, Sub(sender As Object, e As ColumnWidthChangingEventArgs) e.Cancel = True
        End If
    End Sub

End Class
