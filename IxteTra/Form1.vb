Public Class Form1
    Private Sub TesttableBindingNavigatorSaveItem_Click(sender As System.Object, e As System.EventArgs) Handles TesttableBindingNavigatorSaveItem.Click
        ' Validate and EndEdit first push the focused field and pending row into the table, or
        ' UpdateAll misses them. Mono's Validate commits no open cell edit of the grid.
        Me.Validate()
        Me.TesttableDataGridView.EndEdit()
        Me.TesttableBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.DataToolstripDataSet)

    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.TesttableTableAdapter.Fill(Me.DataToolstripDataSet.Testtable)
    End Sub

    Private Sub TesttableBindingSource_PositionChanged(sender As Object, e As EventArgs) Handles TesttableBindingSource.PositionChanged
        ' Under Mono a reset that fills an empty list raises PositionChanged while Position is
        ' still -1, and Current then throws instead of returning Nothing.
        If TesttableBindingSource.Position > -1 AndAlso TesttableBindingSource.Current IsNot Nothing Then
            lblRowstate.Text = TesttableBindingSource.Current.row.rowstate.ToString
        End If
    End Sub


    ''' <summary>
    ''' Mono's CurrencyManager does not pull a field's typed text into the row when the position
    ''' moves, nor does its ContainerControl.Validate before a save, so each key the user types is
    ''' written at once. Only typing sets Modified: Mono's bindings would also write back the value
    ''' that each move shows, and mark that row Modified.
    ''' </summary>
    Private Sub Field_ModifiedChanged(sender As Object, e As EventArgs)
        Dim box As TextBox = CType(sender, TextBox)
        If box.Modified Then
            box.DataBindings("Text").WriteValue()
            box.Modified = False
        End If
    End Sub

    ''' <summary>
    ''' Mono's Binding parses a field that is left even when the user did not change it, and the
    ''' empty number of a new row then fails as an Int32 and holds the cursor. A field that shows
    ''' what its row holds has nothing to write.
    ''' </summary>
    Private Sub Field_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)
        Dim box As TextBox = CType(sender, TextBox)
        If e.Cancel AndAlso TesttableBindingSource.Current(box.DataBindings("Text").BindingMemberInfo.BindingField).ToString = box.Text Then e.Cancel = False
    End Sub

    ''' <summary>
    ''' A date the user picks, written at once for the reasons of Field_ModifiedChanged. The picker
    ''' has no Modified flag: a value that differs from the row's is the user's, not a move's.
    ''' </summary>
    Private Sub DateTimeStampDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles DateTimeStampDateTimePicker.ValueChanged
        Dim row As Object = TesttableBindingSource.Current
        If row IsNot Nothing AndAlso Not DateTimeStampDateTimePicker.Value.Equals(row("DateTimeStamp")) Then DateTimeStampDateTimePicker.DataBindings("Value").WriteValue()
    End Sub

    ''' <summary>
    ''' Mono's BindingNavigator ignores Enter in its position box: move to the typed row, as .NET does.
    ''' </summary>
    Private Sub BindingNavigatorPositionItem_KeyDown(sender As Object, e As KeyEventArgs) Handles BindingNavigatorPositionItem.KeyDown
        Dim typed As Integer
        If e.KeyCode = Keys.Enter AndAlso Integer.TryParse(BindingNavigatorPositionItem.Text, typed) Then TesttableBindingSource.Position = typed - 1
    End Sub

    ''' <summary>
    ''' Before the toolbar saves (UserExit 10000): Mono's ValidateChildren commits no open cell edit
    ''' of the grid.
    ''' </summary>
    Private Sub DataToolbar1_UserExit(ActionNO As Integer, ActionObject As Object) Handles DataToolbar1.UserExit
        If ActionNO = 10000 Then TesttableDataGridView.EndEdit()
    End Sub

    ''' <summary>
    ''' Mono's CurrencyManager does not show the fields a value written into a row being edited (by
    ''' the grid, or the toolbar's UpdateColumn), and the toolbar's ValidateChildren would write
    ''' their old values back over it.
    ''' </summary>
    Private Sub Testtable_ColumnChanged(sender As Object, e As DataColumnChangeEventArgs)
        For Each field As Binding In BindingContext(TesttableBindingSource).Bindings
            If field.BindingMemberInfo.BindingField = e.Column.ColumnName Then field.ReadValue()
        Next
    End Sub

    ''' <summary>
    ''' Mono's BindingSource.AddNew leaves the position where it was, so the fields would still show
    ''' the current row: move to the new row, which comes last.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_Click(sender As Object, e As EventArgs)
        TesttableBindingSource.Position = TesttableBindingSource.Count - 1
    End Sub

    ''' <summary>
    ''' Set before InitializeComponent so the form's resources and the number and date formats load
    ''' in English.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("EN")
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("EN")

        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        ' Under Mono the grid takes its new-row line for a row the user adds when an empty list
        ' fills (at Load, or when a filter is lifted) and adds a stray row, so rows are added
        ' through the navigator and the toolbar.
        TesttableDataGridView.AllowUserToAddRows = False
        ' Mono's Binding constructor drops formattingEnabled, and a DBNull date then throws out of
        ' every move to a new row: set it as InitializeComponent asks.
        For Each bound As Control In Controls
            For Each field As Binding In bound.DataBindings
                field.FormattingEnabled = True
            Next
            If TypeOf bound Is TextBox Then
                AddHandler CType(bound, TextBox).ModifiedChanged, AddressOf Field_ModifiedChanged
                AddHandler bound.Validating, AddressOf Field_Validating
            End If
        Next
        AddHandler DataToolstripDataSet.Testtable.ColumnChanged, AddressOf Testtable_ColumnChanged
        ' Hooked here, after the navigator's own handler that adds the row.
        AddHandler BindingNavigatorAddNewItem.Click, AddressOf BindingNavigatorAddNewItem_Click

    End Sub


End Class
