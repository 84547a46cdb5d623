''' <summary>
''' Drives the data toolbar on a freshly shown Form1 by clicking its buttons and menu entries, then
''' checks the bound rows, their row states, the database and the status strip. Each test opens its
''' own form over a newly created database through FormHost, so rows with IDs 1 to 4 (Apple, Banana,
''' Cherry, Damson) start the same in every test. Actions on a drop-down are mostly reached by
''' clicking the toolbar button and then the menu entry, with any dialog reply set by Answer before
''' the click that asks for it. The host vetoes an action from the UserExit event by setting
''' killAction, and DTmessage and DTerror numbers are collected in lists to check.
''' </summary>
Public Class EditTests

    <Fact>
    Public Sub TheStateButtonsTooltipFollowsTheCurrentRow()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Dim state As ToolStripItem = Item(toolbar, "btRowState")
            ' The tooltip is read after each hover. It moves from String25 (unchanged row) to
            ' String24 (edited row) to String23 (new row), so it follows the current row's state
            ' at hover time rather than being set once.
            Raise(state, "OnMouseHover", EventArgs.Empty)
            Assert.Equal(toolbar.rm.GetString("String25"), state.ToolTipText)
            ' Row 1 is current after the form opens (position 0), so this edit changes the state
            ' of the current row.
            Row(toolbar, "1")("Chars") = "Apricot"
            Raise(state, "OnMouseHover", EventArgs.Empty)
            Assert.Equal(toolbar.rm.GetString("String24"), state.ToolTipText)
            Item(toolbar, "btAddNew").PerformClick()
            Raise(state, "OnMouseHover", EventArgs.Empty)
            Assert.Equal(toolbar.rm.GetString("String23"), state.ToolTipText)
        End Using
    End Sub

    <Fact>
    Public Sub AddNewGivesTheHighValueColumnItsMaximumPlusOne()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            ' Among the four rows Number_int peaks at 40, so the added row should get 40 + 1 = 41,
            ' while row 1 keeps its 10.
            toolbar.HighValueColumn = "Number_int"
            Item(toolbar, "btAddNew").PerformClick()
            ' The count includes the pending new row: 4 existing rows plus 1.
            Assert.Equal(5, toolbar.BS.Count)
            Dim added As DataRowView = CType(toolbar.BS.Current, DataRowView)
            Assert.True(added.IsNew)
            Assert.Equal(41, added("Number_int"))
            Assert.Equal(10, Row(toolbar, "1")("Number_int"))
            ' The first row of an empty table gets 1.
            Item(toolbar, "btDelete").PerformClick()
            Answer("Yes")
            ' After every row is deleted there is no maximum left, and the next new row is
            ' expected to start at 1.
            Item(toolbar, "mnDeleteAll").PerformClick()
            Item(toolbar, "btAddNew").PerformClick()
            Assert.Equal(1, CType(toolbar.BS.Current, DataRowView)("Number_int"))
        End Using
    End Sub

    <Fact>
    Public Sub DuplicateCopiesTheCurrentRowWithAFreshHighValue()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            ' ID holds text ("1" to "4"); the highest, "4", plus one gives the copy's "5", which
            ' comes back as text.
            toolbar.HighValueColumn = "ID"
            ' Moves to row 2 (Banana, 20), the row the duplicate copies.
            Item(toolbar, "btNext").PerformClick()
            Item(toolbar, "btDuplicate").PerformClick()
            Dim copy As DataRowView = CType(toolbar.BS.Current, DataRowView)
            Assert.True(copy.IsNew)
            Assert.Equal("5", copy("ID"))
            Assert.Equal("Banana", copy("Chars"))
            Assert.Equal(20, copy("Number_int"))
            ' Copying the values into a new row writes nothing into the source row, which stays
            ' Unchanged.
            Assert.Equal(DataRowState.Unchanged, Row(toolbar, "2").RowState)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesTheChangesAndSaysSoOnTheStatusStrip()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Dim said As New List(Of Integer)
            ' Only the message numbers are kept; the texts come from the toolbar's resources.
            AddHandler toolbar.DTmessage, Sub(no, text) said.Add(no)
            Row(toolbar, "3")("Chars") = "Cranberry"
            Item(toolbar, "btSave").PerformClick()
            Assert.Equal("Cranberry", TestDatabase.SavedChars("3"))
            Assert.Equal(DataRowState.Unchanged, Row(toolbar, "3").RowState)
            Assert.Equal(toolbar.rm.GetString("String2"), StripLabel(form).Text)
            ' One save is expected to raise message 10000 exactly twice.
            Assert.Equal({10000, 10000}, said.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub AKillActionFromUserExitVetoesOnlyThatAction()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            ' Counts UserExit calls, not clicks: only the first call of the whole test sets
            ' killAction, later calls leave it alone.
            Dim vetoes As Integer = 1
            AddHandler toolbar.UserExit, Sub(no, current)
                                             If vetoes > 0 Then toolbar.killAction = True
                                             vetoes -= 1
                                         End Sub
            Row(toolbar, "3")("Chars") = "Cranberry"
            Item(toolbar, "btSave").PerformClick()
            ' The vetoed save leaves row 3 Modified, and the status strip shows String20 instead
            ' of the saved message.
            Assert.Equal(DataRowState.Modified, Row(toolbar, "3").RowState)
            Assert.Equal(toolbar.rm.GetString("String20"), StripLabel(form).Text)
            ' No handler sets killAction this time, so the save succeeding shows the earlier veto
            ' did not stay set after its own action.
            Item(toolbar, "btSave").PerformClick()
            Assert.Equal(DataRowState.Unchanged, Row(toolbar, "3").RowState)
            Assert.Equal("Cranberry", TestDatabase.SavedChars("3"))
        End Using
    End Sub

    <Fact>
    Public Sub AutomaticSaveFromTheOptionsMenuSavesBeforeAFilter()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Dim autoSave As ToolStripMenuItem = CType(Item(toolbar, "mnAutoSave"), ToolStripMenuItem)
            ' The menu entry starts checked and toggles toolbar.autoSave with each click.
            Assert.True(autoSave.Checked)
            autoSave.PerformClick()
            Assert.False(toolbar.autoSave)
            Row(toolbar, "3")("Chars") = "Cranberry"
            ' The filter keeps row 3 visible; with automatic save off, activating it leaves the
            ' edit pending.
            Filter(toolbar, "Text", "<>", "Apple")
            Assert.Equal(DataRowState.Modified, Row(toolbar, "3").RowState)

            autoSave.PerformClick()
            Assert.True(toolbar.autoSave)
            ' With automatic save back on, activating the filter saves first, so row 3 is
            ' Unchanged and the database holds the new text.
            Filter(toolbar, "Text", "<>", "Banana")
            Assert.Equal(DataRowState.Unchanged, Row(toolbar, "3").RowState)
            Assert.Equal("Cranberry", TestDatabase.SavedChars("3"))
        End Using
    End Sub

    <Fact>
    Public Sub StartingAnEditInTheGridOrABoundFieldMarksTheRow()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            ' One second of slack lets a timestamp written in the same clock tick still compare
            ' greater.
            Dim before As Date = Date.Now.AddSeconds(-1)
            Dim grid As DataGridView = FormHost.Grid(form)
            grid.CurrentCell = grid(1, 0)
            grid.BeginEdit(True)
            ' The edit is cancelled at once, yet the row must be Modified with a fresh
            ' DateTimeStamp: starting the edit alone marks the row, no value has to change.
            grid.CancelEdit()
            Assert.Equal(DataRowState.Modified, Row(toolbar, "1").RowState)
            Assert.True(CDate(Row(toolbar, "1")("DateTimeStamp")) > before)

            Item(toolbar, "btNext").PerformClick()
            ' Entering a bound text box on row 2 marks that row the same way; row 3, never shown,
            ' stays Unchanged.
            Raise(Find(form, "CharsTextBox"), "OnEnter", EventArgs.Empty)
            Assert.Equal(DataRowState.Modified, Row(toolbar, "2").RowState)
            Assert.True(CDate(Row(toolbar, "2")("DateTimeStamp")) > before)
            Assert.Equal(DataRowState.Unchanged, Row(toolbar, "3").RowState)

            ' The host vetoes committing a new row as its edit starts; the next action still runs.
            AddHandler toolbar.UserExit, Sub(no, current) If no = 10004 Then toolbar.killAction = True
            ' The veto only acts for number 10004, so any other action passes through this handler
            ' untouched.
            Item(toolbar, "btAddNew").PerformClick()
            Raise(Find(form, "CharsTextBox"), "OnEnter", EventArgs.Empty)
            ' The vetoed commit leaves the new row still new rather than added to the table.
            Assert.True(CType(toolbar.BS.Current, DataRowView).IsNew)
            Item(toolbar, "mnBookmarkCurrent").PerformClick()
            ' The bookmark still runs after the veto; position 4 is the new row after the four
            ' existing ones.
            Assert.Equal(4, toolbar.BookmarkedPosition)
        End Using
    End Sub

    <Fact>
    Public Sub RejectUndoesTheCurrentTheFilteredOrAllRows()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Dim errors As New List(Of Integer)
            AddHandler toolbar.DTerror, Sub(no, text) errors.Add(no)
            ' The DataRow references stay usable while a filter hides rows, so hidden rows can
            ' still be checked.
            Dim apple As DataRow = Row(toolbar, "1"), banana As DataRow = Row(toolbar, "2"), cherry As DataRow = Row(toolbar, "3")
            apple("Chars") = "Apricot"
            Item(toolbar, "btReject").PerformClick()
            Item(toolbar, "mnRejectCurrent").PerformClick()
            Assert.Equal("Apple", apple("Chars"))
            Assert.Equal(DataRowState.Unchanged, apple.RowState)

            ' The filter hides Apple (ID 1), so rejecting the filtered rows must restore Banana
            ' and Cherry and leave Apple Modified.
            Filter(toolbar, "ID", "<>", "1")
            apple("Chars") = "Apricot"
            banana("Chars") = "Blueberry"
            ' Deleting Cherry makes it Deleted; the filtered reject must bring it back as
            ' Unchanged.
            cherry.Delete()
            Item(toolbar, "btReject").PerformClick()
            Item(toolbar, "mnRejectFiltered").PerformClick()
            Assert.Equal("Banana", banana("Chars"))
            Assert.Equal(DataRowState.Unchanged, cherry.RowState)
            Assert.Equal(DataRowState.Modified, apple.RowState)
            ' The status strip's progress bar counted the two rows and is hidden again.
            Assert.Equal(2, Strip(form).ProgBarMax)
            ' With two rows counted the bar ends at 1, one below its maximum; the delete test
            ' shows the same with 3 and 2.
            Assert.Equal(1, Strip(form).ProgBarValue)
            Assert.Equal(0, Strip(form).ProgBarVisible)

            Item(toolbar, "btReject").PerformClick()
            ' Rejecting all reaches rows the filter hides, which restores Apple too.
            Item(toolbar, "mnRejectAll").PerformClick()
            Assert.Equal("Apple", apple("Chars"))
            ' None of the three reject modes may raise DTerror.
            Assert.Empty(errors)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteCurrentAsksFirst()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Item(toolbar, "btDelete").PerformClick()
            ' Answering No keeps all four rows; the Yes below deletes the current row, Apple at
            ' index 0.
            Answer("No")
            Item(toolbar, "mnDeleteCurrent").PerformClick()
            Assert.Equal(4, toolbar.BS.Count)
            Answer("Yes")
            Item(toolbar, "mnDeleteCurrent").PerformClick()
            Assert.Equal(3, toolbar.BS.Count)
            ' The deleted row stays in the table with state Deleted until a save, while the
            ' BindingSource count already excludes it.
            Assert.Equal(DataRowState.Deleted, CType(toolbar.BS.DataSource, DataSet).Tables(0).Rows(0).RowState)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteFilteredAndDeleteAllRemoveTheirRows()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Dim errors As New List(Of Integer)
            AddHandler toolbar.DTerror, Sub(no, text) errors.Add(no)
            ' The table is kept so rows the BindingSource no longer shows can be counted by state.
            Dim table As DataTable = CType(toolbar.BS.DataSource, DataSet).Tables(0)
            ' Leaves Banana, Cherry and Damson, the three rows the filtered delete removes.
            Filter(toolbar, "Text", "<>", "Apple")
            Item(toolbar, "btDelete").PerformClick()
            Answer("Yes")
            Item(toolbar, "mnDeleteFiltered").PerformClick()
            Assert.Equal(0, toolbar.BS.Count)
            ' Selecting by DataViewRowState.Deleted counts the three deleted rows; Apple, outside
            ' the filter, stays Unchanged at index 0.
            Assert.Equal(3, table.Select("", "", DataViewRowState.Deleted).Length)
            Assert.Equal(DataRowState.Unchanged, table.Rows(0).RowState)
            Assert.Equal(3, Strip(form).ProgBarMax)
            Assert.Equal(2, Strip(form).ProgBarValue)
            Assert.Equal(0, Strip(form).ProgBarVisible)

            Item(toolbar, "btDelete").PerformClick()
            Answer("Yes")
            Item(toolbar, "mnDeleteAll").PerformClick()
            Assert.Equal(0, toolbar.BS.Count)
            Assert.Empty(errors)
            ' A save removes them from the database.
            Item(toolbar, "btSave").PerformClick()
            ' The save writes the deletions and accepts them, so no rows are left in the table and
            ' ID 1 reads back as Nothing.
            Assert.Equal(0, table.Rows.Count)
            Assert.Null(TestDatabase.SavedChars("1"))
        End Using
    End Sub

    <Fact>
    Public Sub ABookmarkedPositionCanBeJumpedBackTo()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            ' The host vetoes each action once; the retry goes through.
            Dim vetoed As New List(Of Integer)
            AddHandler toolbar.UserExit, Sub(no, current)
                                             ' The first UserExit for each number is vetoed and
                                             ' every later one passes, since the number is
                                             ' recorded either way.
                                             If Not vetoed.Contains(no) Then toolbar.killAction = True
                                             vetoed.Add(no)
                                         End Sub
            Item(toolbar, "btLast").PerformClick()
            Item(toolbar, "btBookmark").PerformClick()
            Item(toolbar, "mnBookmarkCurrent").PerformClick()
            ' The first bookmark was vetoed, so BookmarkedPosition stays at -1.
            Assert.Equal(-1, toolbar.BookmarkedPosition)
            Item(toolbar, "mnBookmarkCurrent").PerformClick()
            ' The retry bookmarks position 3, the last row; btLast went through, so this handler
            ' did not hold the moves back.
            Assert.Equal(3, toolbar.BookmarkedPosition)
            Item(toolbar, "btFirst").PerformClick()
            Item(toolbar, "btBookmark").PerformClick()
            Item(toolbar, "mnJump").PerformClick()
            ' The first jump is vetoed and leaves the position at 0; the retry jumps to the
            ' bookmarked 3.
            Assert.Equal(0, toolbar.BS.Position)
            Item(toolbar, "mnJump").PerformClick()
            Assert.Equal(3, toolbar.BS.Position)
        End Using
    End Sub

End Class
