''' <summary>
''' Works the DataToolbar on Form1: its right-click statistics, the help menu entry, the layout and
''' colour properties passed to its inner strip, and the events and messages it raises toward the
''' host. Menus opened and files written are closed or deleted in Finally blocks, so later tests
''' start from the same state.
''' </summary>
Public Class ToolbarTests

    <Fact>
    Public Sub TheRightClickInfoCountsTheRowsByState()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            CType(toolbar.BS.Current, DataRowView).Row("Chars") = "Apricot"
            ' One row is changed and the fourth is deleted, so two states should each have a count
            ' of 1 in the statistics below.
            CType(toolbar.BS(3), DataRowView).Row.Delete()
            Dim menu As ContextMenuStrip = Find(toolbar, "TS").ContextMenuStrip
            menu.Show(toolbar, New Point(5, 5))
            Try
                Dim list As ListView = CType(CType(menu.Items(0), ToolStripControlHost).Control, ListView)
                Assert.Equal(10, list.Items.Count)
                ' Item 1 still reads 4 after the delete; items 5 and 6 each count one of the two
                ' changed rows.
                Assert.Equal("4", list.Items(1).SubItems(1).Text)
                Assert.Equal("1", list.Items(5).SubItems(1).Text)
                Assert.Equal("1", list.Items(6).SubItems(1).Text)
                Assert.Equal(toolbar.rm.GetString("String42"), list.Items(9).Text)
            Finally
                ' Closed in Finally, so an open menu does not survive a failed assertion.
                menu.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub HelpShowsOnlyWhenItsFileLiesBesideTheProgram()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Dim file As String = Path.Combine(Application.StartupPath, "DataToolbar_EN.chm")
            Item(toolbar, "btOptions").PerformClick()
            Assert.False(Item(toolbar, "mnHilfe").Available)
            ' An empty file is enough, since only the presence of the file beside the program is
            ' checked.
            IO.File.WriteAllText(file, "")
            Try
                ' The options button is clicked again, so the menu looks for the file anew.
                Item(toolbar, "btOptions").PerformClick()
                Assert.True(Item(toolbar, "mnHilfe").Available)
            Finally
                ' Deleted so that later tests see the toolbar without help.
                IO.File.Delete(file)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AlignmentSizeAndBackgroundReachTheStrip()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Dim strip As ToolStrip = CType(Find(toolbar, "TS"), ToolStrip)
            Dim options As ToolStripItem = Item(toolbar, "btOptions")
            toolbar.AlignItems = RensaTra.DataToolbar.AlignToolbarItems.left
            Assert.Equal(0, options.Margin.Left)
            toolbar.AlignItems = RensaTra.DataToolbar.AlignToolbarItems.centered
            Dim centered As Integer = options.Margin.Left
            toolbar.AlignItems = RensaTra.DataToolbar.AlignToolbarItems.right
            ' The centred margin must lie strictly between the left margin of 0 and the right one.
            Assert.InRange(centered, 1, options.Margin.Left - 1)

            toolbar.ButtonSize = RensaTra.DataToolbar.ToolbarButtonWidth.small
            Assert.Equal(New Size(16, 16), strip.ImageScalingSize)
            Assert.Equal(strip.Height, toolbar.Height)
            toolbar.ButtonSize = RensaTra.DataToolbar.ToolbarButtonWidth.big
            Assert.Equal(New Size(32, 32), strip.ImageScalingSize)
            Assert.Equal(strip.Height, toolbar.Height)
            ' A height set by hand is replaced by the strip's height.
            toolbar.Height = 100
            Assert.Equal(strip.Height, toolbar.Height)

            toolbar.BackColor = Color.Khaki
            Assert.Equal(Color.Khaki, strip.BackColor)
            Dim picture As New Bitmap(4, 4)
            toolbar.BackgroundImage = picture
            Assert.Same(picture, strip.BackgroundImage)
        End Using
    End Sub

    <Fact>
    Public Sub EventsReachTheHostAndMessagesItsStatusStrip()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Dim label As ToolStripItem = StripLabel(form)
            Dim exits As New List(Of String), messages As New List(Of String), errors As New List(Of Integer)
            AddHandler toolbar.UserExit, Sub(no, current) exits.Add(no & " " & CType(current, DataRowView)("ID"))
            AddHandler toolbar.DTmessage, Sub(no, text) messages.Add(no & " " & text)
            AddHandler toolbar.DTerror, Sub(no, text) errors.Add(no)

            Item(toolbar, "btAddNew").PerformClick()
            ' Adding a row raises UserExit with the number 1081 and the current row, here ID 1.
            Assert.Equal({"1081 1"}, exits.ToArray())
            Assert.Equal({"1081 " & toolbar.rm.GetString("String23")}, messages.ToArray())
            Assert.Equal(toolbar.rm.GetString("String23"), label.Text)

            toolbar.advSBar = False
            label.Text = ""
            ' With advSBar off, Message still raises DTmessage but leaves the status strip label
            ' alone.
            toolbar.Message(7, "quiet")
            Assert.Equal("7 quiet", messages.Last())
            Assert.Equal("", label.Text)

            ' Binding to a plain list of strings instead of a data table is reported exactly once,
            ' as error 100.
            toolbar.BS = New BindingSource(New List(Of String), "")
            Assert.Equal({100}, errors.ToArray())
            Assert.IsType(Of Version)(toolbar.Version)
        End Using
    End Sub

End Class
