Public Class ListViewComparerTests

    <Test>
    Public Sub ColSorterSortsByTheColumnAndSwitchesOrderOnTheSameColumn()
        Dim lst As New ListView With {.View = View.Details}
        lst.CreateControl()
        Dim col0 = lst.Columns.Add("Name")
        Dim col1 = lst.Columns.Add("Size")
        For Each pair In {({"b", "2"}), ({"c", "1"}), ({"a", "3"})}
            lst.Items.Add(New ListViewItem(pair))
        Next

        ListViewComparer.ColSorter(col1, 1, lst)
        Assert.AreEqual({"a", "b", "c"}, lst.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.AreEqual("< Size", col1.Text)

        ListViewComparer.ColSorter(col1, 1, lst)
        Assert.AreEqual({"c", "b", "a"}, lst.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.AreEqual("> Size", col1.Text)

        ListViewComparer.ColSorter(col0, 0, lst)
        Assert.AreEqual({"a", "b", "c"}, lst.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.AreEqual("Size", col1.Text)
        Assert.AreEqual("> Name", col0.Text)
    End Sub

    <Test>
    Public Sub MissingSubItemSortsAsEmptyText()
        Dim cmp As New ListViewComparer(1, SortOrder.Ascending)
        Assert.That(cmp.Compare(New ListViewItem("x"), New ListViewItem({"y", "a"})), [Is].LessThan(0))
        Assert.That(New ListViewComparer(1, SortOrder.Descending).Compare(New ListViewItem("x"), New ListViewItem({"y", "a"})), [Is].GreaterThan(0))
    End Sub

End Class
