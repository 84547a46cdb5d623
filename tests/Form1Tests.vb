''' <summary>
''' Exercises Form1 itself through its BindingNavigator, bound text boxes, date picker, grid and
''' row-state label, checking that what a user types or picks stays in the current row across moves
''' and reaches the database when either the navigator's or the toolbar's save is used. Each test
''' shows the form over a fresh database and reaches controls by name through FormHost, and text is
''' entered with TypeText into the focused control instead of being assigned to its Text.
''' </summary>
Public Class Form1Tests

    ''' <summary>Selects all of a field, as a user would, and types over it.</summary>
    Private Shared Sub TypeInto(ByVal form As Form, ByVal field As String, ByVal text As String)
        ' The cast fails for a control that is not a TextBox.
        Dim box As TextBox = CType(Find(form, field), TextBox)
        ' Selecting everything first makes the typed text replace the field instead of being
        ' inserted at the caret.
        box.SelectAll()
        TypeText(box, text)
    End Sub

    <Fact>
    Public Sub TheNavigatorsSaveButtonWritesAddedChangedAndDeletedRows()
        Using form As Form1 = FormHost.ShowForm1()
            Dim bs As BindingSource = Source(form)
            ' Adds a row at position 4 and fills it in; ID 7 sorts after the existing IDs.
            NavigatorItem(form, "BindingNavigatorAddNewItem").PerformClick()
            Dim added As DataRowView = CType(bs.Current, DataRowView)
            added("ID") = "7"
            added("Chars") = "Fig"
            ' Back at position 0, the delete removes Apple, ID 1.
            bs.Position = 0
            NavigatorItem(form, "BindingNavigatorDeleteItem").PerformClick()
            ' The toolbar's BindingSource is the form's, so its rows are the ones the navigator
            ' edits.
            Row(Toolbar(form), "2")("Chars") = "Blueberry"

            NavigatorItem(form, "TesttableBindingNavigatorSaveItem").PerformClick()

            Dim db As DataTable = TestDatabase.Query(TestDatabase.Current, "SELECT ID, Chars FROM Testtable ORDER BY ID")
            ' ID 1 is gone, 7 was added, and the order by ID puts Banana (ID 2) first and Fig
            ' last.
            Assert.Equal({"2", "3", "4", "7"}, db.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToArray())
            Assert.Equal("Blueberry", db.Rows(0)(1))
            Assert.Equal("Fig", db.Rows(3)(1))
        End Using
    End Sub

    <Fact>
    Public Sub TextTypedIntoAFieldStaysInTheRowWhenTheToolbarMoves()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            TypeInto(form, "CharsTextBox", "Apricot")
            Item(toolbar, "btNext").PerformClick()
            Item(toolbar, "btPrevious").PerformClick()
            Assert.Equal("Apricot", Find(form, "CharsTextBox").Text)
            ' Moving away and back must keep the typed text both in the box and in row 1.
            Assert.Equal("Apricot", Row(toolbar, "1")("Chars"))
            ' Showing a row writes nothing into it.
            Assert.Equal(DataRowState.Unchanged, Row(toolbar, "2").RowState)
        End Using
    End Sub

    <Fact>
    Public Sub TheNavigatorsSaveWritesTheTextTypedIntoAField()
        Using form As Form1 = FormHost.ShowForm1()
            TypeInto(form, "CharsTextBox", "Apricot")
            ' Saving straight after typing, without leaving the field, must still write the text.
            NavigatorItem(form, "TesttableBindingNavigatorSaveItem").PerformClick()
            Assert.Equal("Apricot", TestDatabase.SavedChars("1"))
        End Using
    End Sub

    <Fact>
    Public Sub EitherSaveWritesTheTextTypedIntoAGridCell()
        Using form As Form1 = FormHost.ShowForm1()
            Dim grid As DataGridView = FormHost.Grid(form)
            Dim saves As ToolStripItem() = {Item(Toolbar(form), "btSave"), NavigatorItem(form, "TesttableBindingNavigatorSaveItem")}
            ' Row 0 is saved with the toolbar's button and row 1 with the navigator's, so both
            ' paths are checked; each save must end the grid's edit mode and write "Zed" for ID 1
            ' or 2.
            For row As Integer = 0 To 1
                grid.CurrentCell = grid(1, row)
                grid.BeginEdit(True)
                TypeText(grid.EditingControl, "Zed")
                saves(row).PerformClick()
                Assert.False(grid.IsCurrentCellInEditMode)
                Assert.Equal("Zed", TestDatabase.SavedChars(CStr(row + 1)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TheNavigatorsAddShowsTheNewRowToTypeInto()
        Using form As Form1 = FormHost.ShowForm1()
            NavigatorItem(form, "BindingNavigatorAddNewItem").PerformClick()
            ' The new row follows the four existing ones, and its ID box starts empty.
            Assert.Equal(4, Source(form).Position)
            Assert.Equal("", Find(form, "IDTextBox").Text)
            TypeInto(form, "IDTextBox", "10")
            TypeInto(form, "CharsTextBox", "Lime")
            NavigatorItem(form, "TesttableBindingNavigatorSaveItem").PerformClick()
            Assert.Equal("Lime", TestDatabase.SavedChars("10"))
            ' Apple's value reads back unchanged, so only the new row was written.
            Assert.Equal("Apple", TestDatabase.SavedChars("1"))
        End Using
    End Sub

    <Fact>
    Public Sub TheCursorLeavesTheUntouchedEmptyNumberOfANewRow()
        Using form As Form1 = FormHost.ShowForm1()
            Item(Toolbar(form), "btAddNew").PerformClick()
            ' Focus passes through the new row's empty Number_int box untouched; the next
            ' assertion checks that box does not keep the focus.
            Find(form, "Number_intTextBox").Focus()
            Find(form, "IDTextBox").Focus()
            Assert.True(Find(form, "IDTextBox").Focused)
            TypeInto(form, "IDTextBox", "11")
            Find(form, "CharsTextBox").Focus()
            TypeInto(form, "CharsTextBox", "Plum")
            Item(Toolbar(form), "btSave").PerformClick()
            Assert.Equal("Plum", TestDatabase.SavedChars("11"))
        End Using
    End Sub

    <Fact>
    Public Sub ADatePickedStaysInTheRowAndReachesTheDatabase()
        Using form As Form1 = FormHost.ShowForm1()
            Dim picker As DateTimePicker = CType(Find(form, "DateTimeStampDateTimePicker"), DateTimePicker)
            picker.Focus()
            ' Right then two Downs change the picker's value; the test only relies on the result
            ' being before today.
            For Each key As Keys In {Keys.Right, Keys.Down, Keys.Down}
                Raise(picker, "OnKeyDown", New KeyEventArgs(key))
            Next
            Dim picked As Date = picker.Value
            Assert.True(picked < Date.Today)
            Item(Toolbar(form), "btNext").PerformClick()
            Item(Toolbar(form), "btPrevious").PerformClick()
            Assert.Equal(picked, picker.Value)
            ' Passing row 2 on the way writes nothing into it.
            Assert.Equal(DataRowState.Unchanged, Row(Toolbar(form), "2").RowState)
            NavigatorItem(form, "TesttableBindingNavigatorSaveItem").PerformClick()
            Dim db As DataTable = TestDatabase.Query(TestDatabase.Current, "SELECT DateTimeStamp FROM Testtable ORDER BY ID")
            Assert.Equal(picked, CDate(db.Rows(0)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub EnterInTheNavigatorsPositionBoxMovesToTheTypedRow()
        Using form As Form1 = FormHost.ShowForm1()
            ' The navigator's position item wraps a TextBox, which receives the typed text and the
            ' Enter key.
            Dim box As TextBox = CType(NavigatorItem(form, "BindingNavigatorPositionItem"), ToolStripTextBox).TextBox
            box.Focus()
            box.SelectAll()
            TypeText(box, "3")
            Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            ' The position is one-based, so typing 3 shows the row with ID 3.
            Assert.Equal("3", Find(form, "IDTextBox").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheRowStateLabelFollowsThePosition()
        Using form As Form1 = FormHost.ShowForm1()
            Dim bs As BindingSource = Source(form)
            ' Banana is edited directly in the row, not through a control.
            CType(bs(1), DataRowView).Row("Chars") = "Blueberry"

            NavigatorItem(form, "BindingNavigatorMoveNextItem").PerformClick()
            Assert.Equal("Modified", Find(form, "lblRowstate").Text)
            NavigatorItem(form, "BindingNavigatorMovePreviousItem").PerformClick()
            ' The label shows the RowState of the current row: Modified on Banana, Unchanged on
            ' Apple.
            Assert.Equal("Unchanged", Find(form, "lblRowstate").Text)
        End Using
    End Sub

End Class
