''' <summary>
''' Runs the typed TesttableTableAdapter and TableAdapterManager against a fresh copy of the sample
''' database in each test. Results are checked through a second Fill and through
''' TestDatabase.SavedChars, which reads the file directly.
''' </summary>
Public Class TableAdapterTests

    <Fact>
    Public Sub FillReadsTheSampleRows()
        TestDatabase.Create()
        Dim ds As New DataToolstripDataSet()
        Dim adapter As New TesttableTableAdapter()

        ' Fill returns the number of rows it loaded, four in the sample script.
        Assert.Equal(4, adapter.Fill(ds.Testtable))
        ' ClearBeforeFill keeps a second fill from adding the rows again.
        Assert.Equal(4, adapter.Fill(ds.Testtable))
        Assert.Equal(4, ds.Testtable.Count)

        Dim row As DataToolstripDataSet.TesttableRow = ds.Testtable.FindByID("2")
        Assert.Equal("Banana", row.Chars)
        Assert.Equal(20, row.Number_int)
        Assert.Equal(2.25D, row.Number_numeric)
        Assert.Equal(New Date(2026, 2, 10, 12, 0, 0), row.DateTimeStamp)
        ' Picture holds no value for row 2, which IsPictureNull reports.
        Assert.True(row.IsPictureNull())
        Assert.Equal(DataRowState.Unchanged, row.RowState)
    End Sub

    <Fact>
    Public Sub UpdateAllWritesAddedChangedAndDeletedRows()
        TestDatabase.Create()
        Dim ds As New DataToolstripDataSet()
        Dim adapter As New TesttableTableAdapter()
        Dim manager As New TableAdapterManager() With {.TesttableTableAdapter = adapter, .UpdateOrder = TableAdapterManager.UpdateOrderOption.InsertUpdateDelete}
        adapter.Fill(ds.Testtable)

        ' The apostrophe in O'Brien checks that text containing a quote survives the insert.
        ds.Testtable.AddTesttableRow("5", "O'Brien", 50, 5.5D, New Date(2026, 5, 1, 10, 0, 0), "pic.png")
        ds.Testtable.FindByID("2").Chars = "Blueberry"
        ds.Testtable.FindByID("3").Delete()

        ' Three changes give three affected rows: one insert, one update and one delete.
        Assert.Equal(3, manager.UpdateAll(ds))
        Assert.False(ds.HasChanges())

        Dim again As New DataToolstripDataSet()
        adapter.Fill(again.Testtable)
        ' Four sample rows plus row 5 minus row 3 leaves four.
        Assert.Equal(4, again.Testtable.Count)
        Assert.Null(again.Testtable.FindByID("3"))
        Assert.Equal("Blueberry", again.Testtable.FindByID("2").Chars)
        Dim added As DataToolstripDataSet.TesttableRow = again.Testtable.FindByID("5")
        Assert.Equal("O'Brien", added.Chars)
        Assert.Equal(50, added.Number_int)
        Assert.Equal(5.5D, added.Number_numeric)
        Assert.Equal(New Date(2026, 5, 1, 10, 0, 0), added.DateTimeStamp)
        Assert.Equal("pic.png", added.Picture)
        ' Row 1 was not touched, so its stored text is still the one from the sample.
        Assert.Equal("Apple", TestDatabase.SavedChars("1"))
    End Sub

    <Fact>
    Public Sub UpdateAllWritesNothingWhenOneRowFails()
        TestDatabase.Create()
        Dim ds As New DataToolstripDataSet()
        Dim adapter As New TesttableTableAdapter()
        Dim manager As New TableAdapterManager() With {.TesttableTableAdapter = adapter}
        adapter.Fill(ds.Testtable)
        ds.Testtable.AddTesttableRow("6", "New", 60, 6D, Date.Now, Nothing)
        ' Changing ID 1 to 2 breaks the primary key in the database once the insert has run.
        ds.Testtable.FindByID("2").Delete()
        ds.Testtable.FindByID("1").ID = "2"

        Assert.ThrowsAny(Of Exception)(Function() manager.UpdateAll(ds))
        ' The failure leaves the changes pending in the DataSet instead of accepting them.
        Assert.True(ds.HasChanges())
        ' Row 6 was inserted before the failing update, yet the file has no trace of it, so the
        ' whole batch was undone.
        Assert.Null(TestDatabase.SavedChars("6"))
    End Sub

End Class
