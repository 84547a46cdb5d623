''' <summary>
''' Checks the toolbar's filter and sort menus: which columns and operands are offered, the filter
''' string built from a column, operand and typed value, how bad values and keys are refused, the
''' five-slot filter memory and the sort order. Each test shows Form1 over a fresh database; by
''' default only ID and Text are offered, and several tests widen the list by assigning AllColumns
''' to FilterColumns. FormHost.Filter picks the column before the operand, which matters because the
''' operand list is rebuilt for the chosen column's type, and then clicks the activate entry.
''' </summary>
Public Class FilterTests

    ''' <summary>
    ''' Semicolon-separated pairs of column name and caption shown in the menu, so Chars appears as
    ''' Text and Number_int as Number, and filters are written with the column name.
    ''' </summary>
    Private Const AllColumns As String = "ID,ID;Chars,Text;Number_int,Number;DateTimeStamp,Date"

    ''' <summary>
    ''' Item returns Nothing for an unknown name, and the cast passes Nothing through.
    ''' </summary>
    Private Shared Function Combo(ByVal toolbar As Control, ByVal name As String) As ToolStripComboBox
        Return CType(Item(toolbar, name), ToolStripComboBox)
    End Function

    <Fact>
    Public Sub TheFilterMenuOffersTheColumnsAndTheOperandsOfTheirType()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Assert.Equal({"ID", "Text"}, Combo(toolbar, "comboFilterColumn").Items.Cast(Of String)().ToArray())
            Combo(toolbar, "comboFilterColumn").SelectedItem = "Text"
            ' A text column offers the six comparisons plus String16, which the criterion test
            ' shows becomes LIKE.
            Assert.Equal({"=", "<>", "<", "<=", ">", ">=", toolbar.rm.GetString("String16")}, Combo(toolbar, "comboFilterOperand").Items.Cast(Of String)().ToArray())
            toolbar.FilterColumns = AllColumns
            Combo(toolbar, "comboFilterColumn").SelectedItem = "Number"
            ' A number column offers only the six comparisons, with no LIKE.
            Assert.Equal({"=", "<>", "<", "<=", ">", ">="}, Combo(toolbar, "comboFilterOperand").Items.Cast(Of String)().ToArray())

            Filter(toolbar, "Number", ">", "25")
            ' Two rows have Number_int above 25; the label then reads position, total rows and
            ' "F:" with the filtered count, while the total stays 4.
            Assert.Equal(2, toolbar.BS.Count)
            Assert.Equal("1|4|F: 2", Item(toolbar, "lblPosition").Text)
            Item(toolbar, "btFilter").PerformClick()
            Item(toolbar, "mnFilterDeactivate").PerformClick()
            Assert.Equal(4, toolbar.BS.Count)
            ' Once the filter is off the "F:" part is dropped.
            Assert.Equal("1|4", Item(toolbar, "lblPosition").Text)
            ' The host removes a filter by setting an empty Filterstring.
            Filter(toolbar, "Number", ">", "25")
            toolbar.Filterstring = ""
            Assert.Equal(4, toolbar.BS.Count)
            ' The cleared property reads back as an empty string, and all four rows return.
            Assert.Equal("", toolbar.Filterstring)
        End Using
    End Sub

    <Fact>
    Public Sub AFilterFromTheLastRowLeavesTheToolbarWorking()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Dim errors As New List(Of Integer)
            AddHandler toolbar.DTerror, Sub(no, text) errors.Add(no)
            ' Starting at the last row means the filter shrinks the view below the current
            ' position.
            Item(toolbar, "btLast").PerformClick()
            Filter(toolbar, "Text", "=", "Banana")
            Assert.Equal(1, Grid(form).Rows.Count)
            Assert.Equal("Banana", CType(toolbar.BS.Current, DataRowView)("Chars"))
            Item(toolbar, "btFirst").PerformClick()
            Item(toolbar, "btFilter").PerformClick()
            Item(toolbar, "mnFilterDeactivate").PerformClick()
            Assert.Equal(4, Grid(form).Rows.Count)
            ' Leaving the filter from that position and deactivating it must raise no DTerror.
            Assert.Empty(errors)
        End Using
    End Sub

    <Fact>
    Public Sub TheCriterionIsWrittenForTheColumnsType()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            toolbar.FilterColumns = AllColumns
            ' An apostrophe in the data checks how quotes in the value are written.
            CType(toolbar.BS.Current, DataRowView).Row("Chars") = "O'Brien"

            Filter(toolbar, "Text", "=", "O'Brien")
            ' Column names go in brackets, and the quote inside the text literal is doubled so the
            ' filter parses.
            Assert.Equal("[Chars] = 'O''Brien'", toolbar.Filterstring)
            Assert.Equal(1, toolbar.BS.Count)
            Filter(toolbar, "Text", toolbar.rm.GetString("String16"), "B%")
            ' The LIKE operand keeps the typed value and its % wildcard as they are.
            Assert.Equal("[Chars] LIKE 'B%'", toolbar.Filterstring)
            Assert.Equal("Banana", CType(toolbar.BS.Current, DataRowView)("Chars"))
            Filter(toolbar, "Number", "<=", "20")
            ' Numbers are written bare, without quotes.
            Assert.Equal("[Number_int] <= 20", toolbar.Filterstring)
            Assert.Equal(2, toolbar.BS.Count)
            Filter(toolbar, "Date", ">", "3/1/2026")
            ' Dates are written between # signs as month/day/year with a 00:00:00 time, whatever
            ' the user typed.
            Assert.Equal("[DateTimeStamp] > #03/01/2026 00:00:00#", toolbar.Filterstring)
            Assert.Equal(2, toolbar.BS.Count)
            ' A German user types the date and the number in German.
            Dim before As CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
            Try
                ' The value is parsed in the current culture but written in invariant form:
                ' "13.03.2026" becomes #03/13/2026 00:00:00# and "25,5" becomes 25.5.
                Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
                Filter(toolbar, "Date", ">", "13.03.2026")
                Assert.Equal("[DateTimeStamp] > #03/13/2026 00:00:00#", toolbar.Filterstring)
                Assert.Equal(2, toolbar.BS.Count)
                Filter(toolbar, "Number", ">", "25,5")
                Assert.Equal("[Number_int] > 25.5", toolbar.Filterstring)
                Assert.Equal(2, toolbar.BS.Count)
            Finally
                ' Restoring the culture keeps later tests on this thread from parsing values as
                ' German.
                Threading.Thread.CurrentThread.CurrentCulture = before
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ABadNumberOrDateRaisesDTerror1042()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            toolbar.FilterColumns = AllColumns
            Dim errors As New List(Of String)
            AddHandler toolbar.DTerror, Sub(no, text) errors.Add(no & " " & text)
            Filter(toolbar, "Number", "=", "2x")
            Filter(toolbar, "Date", "=", "45/45/2026")
            ' Both bad values give error 1042, told apart by the resource text (String18 for the
            ' number, String17 for the date), and no filter is applied, so all four rows remain.
            Assert.Equal({"1042 " & toolbar.rm.GetString("String18"), "1042 " & toolbar.rm.GetString("String17")}, errors.ToArray())
            Assert.Equal(4, toolbar.BS.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TheValueBoxRefusesKeysThatDoNotFitTheColumn()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            toolbar.FilterColumns = AllColumns
            Dim box As ToolStripItem = Item(toolbar, "tbFilterValue")
            Combo(toolbar, "comboFilterColumn").SelectedItem = "Number"
            Combo(toolbar, "comboFilterOperand").SelectedItem = "="
            ' Press is True when the box refuses the key: a number column lets digits and the
            ' minus sign through and refuses letters.
            Assert.False(Press(box, "5"c))
            Assert.False(Press(box, "-"c))
            Assert.True(Press(box, "a"c))
            Combo(toolbar, "comboFilterColumn").SelectedItem = "Date"
            Combo(toolbar, "comboFilterOperand").SelectedItem = "="
            ' A date column lets the slash through.
            Assert.False(Press(box, "/"c))
            Assert.True(Press(box, "a"c))
            Combo(toolbar, "comboFilterColumn").SelectedItem = "Text"
            Combo(toolbar, "comboFilterOperand").SelectedItem = "="
            ' With "=" a text column takes letters but refuses %, which passes only once the LIKE
            ' operand (String16) is chosen.
            Assert.False(Press(box, "a"c))
            Assert.True(Press(box, "%"c))
            Combo(toolbar, "comboFilterOperand").SelectedItem = toolbar.rm.GetString("String16")
            Assert.False(Press(box, "%"c))
        End Using
    End Sub

    <Fact>
    Public Sub FilterMemoryStoresTransfersAndClearsSlots()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Combo(toolbar, "comboFilterColumn").SelectedItem = "Text"
            Combo(toolbar, "comboFilterOperand").SelectedItem = "="
            Item(toolbar, "tbFilterValue").Text = "Banana"
            ' Slot 2 is index 1 of FilterMem, stored as column, operand and value joined by
            ' quotes; untouched slots may be Nothing, which the check maps to "".
            Item(toolbar, "mnFilterMem2").PerformClick()
            Assert.Equal({"", "Text'='Banana", "", "", ""}, toolbar.FilterMem.Cast(Of String)().Select(Function(v) If(v, "")).ToArray())
            Assert.Equal("Text'='Banana", Item(toolbar, "mnFilterMem2").Text)

            Combo(toolbar, "comboFilterColumn").SelectedItem = "ID"
            Item(toolbar, "tbFilterValue").Text = "1"
            ' The reply (OK, slot "2") is set before the transfer asks for it.
            Answer("OK", "2")
            Item(toolbar, "mnFilterMemTransfer").PerformClick()
            ' The transfer overwrites the ID and 1 chosen just before with the stored Text, = and
            ' Banana.
            Assert.Equal("Text", Combo(toolbar, "comboFilterColumn").Text)
            Assert.Equal("=", Combo(toolbar, "comboFilterOperand").Text)
            Assert.Equal("Banana", Item(toolbar, "tbFilterValue").Text)

            Item(toolbar, "mnFilterMemClear").PerformClick()
            Assert.All(toolbar.FilterMem.Cast(Of String)(), Sub(v) Assert.Equal("", v))
            ' Clearing empties every slot and resets the menu text to "-".
            Assert.Equal("-", Item(toolbar, "mnFilterMem2").Text)

            ' A memory handed in by the host shows when the menu opens.
            toolbar.FilterMem = New String() {"ID'<>'1", "", "", "", ""}
            ' Opening the parent menu refreshes the slot texts from FilterMem, so a memory set by
            ' the host shows up.
            Item(toolbar, "mnFilterMem").PerformClick()
            Assert.Equal("ID'<>'1", Item(toolbar, "mnFilterMem1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SortOrdersByTheChosenColumn()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Combo(toolbar, "comboSortColumn").SelectedItem = "Text"
            Item(toolbar, "btSort").PerformClick()
            Item(toolbar, "mnSortDESC").PerformClick()
            ' The sort string uses the column name Chars, not the caption Text.
            Assert.Equal("Chars DESC", toolbar.SortString)
            Assert.Equal("Damson", CType(toolbar.BS(0), DataRowView)("Chars"))
            Item(toolbar, "mnSortASC").PerformClick()
            Assert.Equal("Apple", CType(toolbar.BS(0), DataRowView)("Chars"))
        End Using
    End Sub

End Class
