''' <summary>
''' Checks toolbar navigation: the strip is disabled while no BindingSource is set, the buttons move
''' the position, lblPosition reports it as one-based position and total, a typed number jumps to a
''' row, and a double-click keeps stepping on a timer whose pace the options menu changes.
''' </summary>
Public Class NavigationTests

    <Fact>
    Public Sub BindingEnablesTheToolbarAndThePositionLabelShowsTheFilter()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Dim bs As BindingSource = toolbar.BS
            toolbar.BS = Nothing
            ' Without a BindingSource the TS strip is disabled; assigning one enables it again.
            Assert.False(Find(toolbar, "TS").Enabled)
            toolbar.BS = bs
            Assert.True(Find(toolbar, "TS").Enabled)

            Filter(toolbar, "Text", "=", "Banana")
            Assert.Equal("1|4|F: 1", Item(toolbar, "lblPosition").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheButtonsMoveAndTheTypedNumberJumps()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Item(toolbar, "btLast").PerformClick()
            Assert.Equal("4|4", Item(toolbar, "lblPosition").Text)
            ' At either end the move only beeps.
            Item(toolbar, "btNext").PerformClick()
            Assert.Equal("4|4", Item(toolbar, "lblPosition").Text)
            Item(toolbar, "btPrevious").PerformClick()
            Assert.Equal("3|4", Item(toolbar, "lblPosition").Text)
            Item(toolbar, "btFirst").PerformClick()
            Item(toolbar, "btPrevious").PerformClick()
            Assert.Equal("1|4", Item(toolbar, "lblPosition").Text)
            Item(toolbar, "btNext").PerformClick()
            Assert.Equal("2|4", Item(toolbar, "lblPosition").Text)

            ' Clicking the label shows the tbPosition box in its place.
            Item(toolbar, "lblPosition").PerformClick()
            Dim box As ToolStripTextBox = CType(Item(toolbar, "tbPosition"), ToolStripTextBox)
            ' The user clicks into the box that shows in the label's place, and a letter is refused.
            Dim bounds As Rectangle = box.Bounds
            ' The item found at the box's centre must be the box itself, so a click there reaches
            ' it.
            Assert.Same(box, box.Owner.GetItemAt(bounds.X + bounds.Width \ 2, bounds.Y + bounds.Height \ 2))
            ' The x is refused and 3 then Enter jumps to Cherry, index 2; the box hides again
            ' afterwards.
            TypeText(box.TextBox, "x3" & vbCr)
            Assert.Equal("Cherry", CType(toolbar.BS.Current, DataRowView)("Chars"))
            Assert.Equal(2, toolbar.BS.Position)
            Assert.False(box.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ADoubleClickStepsOnByTimerAndTheOptionsSetItsPace()
        Using form As Form1 = FormHost.ShowForm1()
            Dim toolbar As RensaTra.DataToolbar = FormHost.Toolbar(form)
            Item(toolbar, "btNext").PerformClick()
            Raise(Item(toolbar, "btNext"), "OnDoubleClick", EventArgs.Empty)
            Pump(2900)
            ' From position 1 the double-click keeps stepping forward, reaching 3 within 2.9
            ' seconds.
            Assert.Equal(3, toolbar.BS.Position)
            Raise(Item(toolbar, "btPrevious"), "OnDoubleClick", EventArgs.Empty)
            Pump(1600)
            ' A double-click on Previous steps back the other way, one row in 1.6 seconds.
            Assert.Equal(2, toolbar.BS.Position)
            Item(toolbar, "btFirst").PerformClick()
            Pump(1600)
            ' After a single click on First the position stays at 0 for the next 1.6 seconds, so
            ' that click ends the stepping.
            Assert.Equal(0, toolbar.BS.Position)

            ' Quicker is offered only above the 1000 ms step.
            Dim options As ToolStripItem = Item(toolbar, "btOptions")
            options.PerformClick()
            ' Quicker starts disabled, Slower enables it, and Reset disables it again.
            Assert.False(Item(toolbar, "mnQuicker").Enabled)
            Item(toolbar, "mnSlower").PerformClick()
            options.PerformClick()
            Assert.True(Item(toolbar, "mnQuicker").Enabled)
            Item(toolbar, "mnReset").PerformClick()
            options.PerformClick()
            Assert.False(Item(toolbar, "mnQuicker").Enabled)
        End Using
    End Sub

End Class
