''' <summary>
''' Shows Form1 over a fresh database, as the program starts it, and finds the controls and
''' toolbar items of the form by name.
''' </summary>
Public Module FormHost

    Public Function ShowForm1() As Form1
        TestDatabase.Create()
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Public Function Find(ByVal parent As Control, ByVal name As String) As Control
        Return parent.Controls.Find(name, True)(0)
    End Function

    Public Function Toolbar(ByVal form As Form) As RensaTra.DataToolbar
        Return CType(Find(form, "DataToolbar1"), RensaTra.DataToolbar)
    End Function

    ''' <summary>An item of the toolbar's strip, or of one of its drop-down menus.</summary>
    Public Function Item(ByVal toolbar As Control, ByVal name As String) As ToolStripItem
        Return FindItem(CType(Find(toolbar, "TS"), ToolStrip).Items, name)
    End Function

    Private Function FindItem(ByVal items As ToolStripItemCollection, ByVal name As String) As ToolStripItem
        For Each i As ToolStripItem In items
            If i.Name = name Then Return i
            If TypeOf i Is ToolStripDropDownItem Then
                Dim found As ToolStripItem = FindItem(CType(i, ToolStripDropDownItem).DropDownItems, name)
                If found IsNot Nothing Then Return found
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>Fills in the filter menu and activates the filter.</summary>
    Public Sub Filter(ByVal toolbar As Control, ByVal column As String, ByVal operand As String, ByVal value As String)
        CType(Item(toolbar, "comboFilterColumn"), ToolStripComboBox).SelectedItem = column
        CType(Item(toolbar, "comboFilterOperand"), ToolStripComboBox).SelectedItem = operand
        Item(toolbar, "tbFilterValue").Text = value
        Item(toolbar, "mnFilterActivate").PerformClick()
    End Sub

    ''' <summary>An item of the form's BindingNavigator.</summary>
    Public Function NavigatorItem(ByVal form As Form, ByVal name As String) As ToolStripItem
        Return CType(Find(form, "TesttableBindingNavigator"), ToolStrip).Items(name)
    End Function

    Public Function Grid(ByVal form As Form) As DataGridView
        Return CType(Find(form, "TesttableDataGridView"), DataGridView)
    End Function

    ''' <summary>The row of Testtable with the given ID.</summary>
    Public Function Row(ByVal toolbar As RensaTra.DataToolbar, ByVal id As String) As DataRow
        Return CType(toolbar.BS.DataSource, DataSet).Tables("Testtable").Select("ID = '" & id & "'")(0)
    End Function

    Public Function Strip(ByVal form As Form) As GarlaDex.advancedStatusstrip
        Return CType(Find(form, "advancedStatusstrip1"), GarlaDex.advancedStatusstrip)
    End Function

    ''' <summary>The message label of the form's status strip.</summary>
    Public Function StripLabel(ByVal form As Form) As ToolStripItem
        Return CType(Find(Strip(form), "StatusStrip1"), StatusStrip).Items("lblMessage")
    End Function

    Public Function Source(ByVal form As Form1) As BindingSource
        Return Toolbar(form).BS
    End Function

End Module
