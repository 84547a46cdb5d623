''' <summary>
''' Checks the program's start: Form1 against a fresh sample database, and the toolbar's texts and
''' group separator under two cultures that are switched only while the toolbar is built.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Form1ShowsTheSampleRowsAndEnablesTheToolbar()
        TestDatabase.Create()
        Using form As New IxteTra.Form1()
            Dim errors As New List(Of Integer)
            ' Subscribed before Show, so any error raised while the form loads and binds is
            ' caught; the test expects none.
            AddHandler Toolbar(form).DTerror, Sub(no, text) errors.Add(no)
            form.Show()
            Application.DoEvents()
            Assert.Empty(errors)
            Assert.Equal(4, Grid(form).Rows.Count)
            Assert.Equal("Apple", Grid(form).Rows(0).Cells(1).Value)
            Assert.Equal("1", Find(form, "IDTextBox").Text)
            Assert.Equal("Unchanged", Find(form, "lblRowstate").Text)
            Assert.True(Find(Toolbar(form), "TS").Enabled)
            Assert.Equal("1|4", Item(Toolbar(form), "lblPosition").Text)
        End Using
    End Sub

    <Theory>
    <InlineData("de-DE", "Datenbankverbindung erfolgreich geschlossen")>
    <InlineData("en-US", "Database connection successfully closed")>
    Public Sub TheToolbarTakesItsTextsFromTheCultureAtConstruction(ByVal culture As String, ByVal expected As String)
        Dim before As CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim toolbar As RensaTra.DataToolbar
        Try
            ' The culture is changed only around the constructor and restored before the click, so
            ' getting the German or English text shows the texts were fixed at construction.
            Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo(culture)
            toolbar = New RensaTra.DataToolbar()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = before
        End Try
        Dim said As String = Nothing
        AddHandler toolbar.DTmessage, Sub(no, text) said = text
        ' Activating the filter with no column chosen reports String21.
        Item(toolbar, "mnFilterActivate").PerformClick()
        Assert.Equal(expected, said)
        ' The separator is compared with the separator of the construction culture, not the
        ' restored one.
        Assert.Equal(New CultureInfo(culture).NumberFormat.NumberGroupSeparator, toolbar.GroupeSeparator)
    End Sub

End Class
