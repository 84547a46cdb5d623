Public Class Form1Tests

    <Fact>
    Public Sub TheNavigatorsSaveButtonWritesAddedChangedAndDeletedRows()
        Using form As Form1 = FormHost.ShowForm1()
            Dim navigator As ToolStrip = CType(Find(form, "TesttableBindingNavigator"), ToolStrip)
            Dim bs As BindingSource = Source(form)
            navigator.Items("BindingNavigatorAddNewItem").PerformClick()
            ' Under Mono the new row is not made current: the user moves to it.
            navigator.Items("BindingNavigatorMoveLastItem").PerformClick()
            Dim added As DataRowView = CType(bs.Current, DataRowView)
            added("ID") = "7"
            added("Chars") = "Fig"
            bs.Position = 0
            navigator.Items("BindingNavigatorDeleteItem").PerformClick()
            Row(Toolbar(form), "2")("Chars") = "Blueberry"

            navigator.Items("TesttableBindingNavigatorSaveItem").PerformClick()

            Dim db As DataTable = TestDatabase.Query(TestDatabase.Current, "SELECT ID, Chars FROM Testtable ORDER BY ID")
            Assert.Equal({"2", "3", "4", "7"}, db.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToArray())
            Assert.Equal("Blueberry", db.Rows(0)(1))
            Assert.Equal("Fig", db.Rows(3)(1))
        End Using
    End Sub

    <Fact>
    Public Sub TheRowStateLabelFollowsThePosition()
        Using form As Form1 = FormHost.ShowForm1()
            Dim bs As BindingSource = Source(form)
            CType(bs(1), DataRowView).Row("Chars") = "Blueberry"
            Dim navigator As ToolStrip = CType(Find(form, "TesttableBindingNavigator"), ToolStrip)

            navigator.Items("BindingNavigatorMoveNextItem").PerformClick()
            Assert.Equal("Modified", Find(form, "lblRowstate").Text)
            navigator.Items("BindingNavigatorMovePreviousItem").PerformClick()
            Assert.Equal("Unchanged", Find(form, "lblRowstate").Text)
        End Using
    End Sub

End Class
