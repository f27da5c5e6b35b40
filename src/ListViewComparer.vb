Imports System.Windows.Forms
Imports System.Collections
Friend Class ListViewComparer
    Implements IComparer

    Private m_ColumnNumber As Integer
    Private m_SortOrder As SortOrder

    Private Shared m_SortingColumn As ColumnHeader

    Public Sub New(ByVal column_number As Integer, _
        ByVal sort_order As SortOrder)
        m_ColumnNumber = column_number
        m_SortOrder = sort_order
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) _
        As Integer Implements IComparer.Compare

        ' Get the ListViewItem objects.
        Dim listviewX As ListViewItem = DirectCast(x, ListViewItem)
        Dim listviewY As ListViewItem = DirectCast(y, ListViewItem)

        ' Get the sub-item values.
        Dim string_x As String
        If listviewX.SubItems.Count <= m_ColumnNumber Then
            string_x = ""
        Else
            string_x = listviewX.SubItems(m_ColumnNumber).Text
        End If

        Dim string_y As String
        If listviewY.SubItems.Count <= m_ColumnNumber Then
            string_y = ""
        Else
            string_y = listviewY.SubItems(m_ColumnNumber).Text
        End If

        ' Compare them.
        If m_SortOrder = SortOrder.Ascending Then
            Return String.Compare(string_x, string_y)
        Else
            Return String.Compare(string_y, string_x)
        End If
    End Function

    ' Sort by comparing items in this column.
    Public Shared Sub ColSorter(ByVal new_sorting_column As ColumnHeader, _
        ByVal colNo As Integer, ByVal lstView As ListView, Optional ByVal sort_order As SortOrder = SortOrder.None)

        ' Figure out the new sorting column.
        If Not m_SortingColumn Is Nothing Then
            ' See if this is the same column.
            If new_sorting_column.Equals(m_SortingColumn) Then
                ' Same column. Switch the sort order.
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = SortOrder.Descending
                    m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
                ElseIf m_SortingColumn.Text.StartsWith("< ") Then
                    sort_order = SortOrder.Ascending
                    m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
                Else
                    m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
                End If
            Else
                ' New column. Sort ascending.
                m_SortingColumn.Text = m_SortingColumn.Text.Replace("> ", "")
                m_SortingColumn.Text = m_SortingColumn.Text.Replace("< ", "")
                sort_order = SortOrder.Ascending
            End If
        End If

        ' Display the new sort order.
        m_SortingColumn = new_sorting_column
        m_SortingColumn.Text = m_SortingColumn.Text.Replace("> ", "")
        m_SortingColumn.Text = m_SortingColumn.Text.Replace("< ", "")
        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
            m_SortingColumn.ImageIndex = 2
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
            m_SortingColumn.ImageIndex = 3
        End If

        ' Create a comparer.
        lstView.ListViewItemSorter = New ListViewComparer(colNo, _
            sort_order)

        ' Sort.
        lstView.Sort()
    End Sub
End Class
