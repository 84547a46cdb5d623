Public Class Form1
    Private Sub TesttableBindingNavigatorSaveItem_Click(sender As System.Object, e As System.EventArgs) Handles TesttableBindingNavigatorSaveItem.Click
        ' Validate and EndEdit first push the focused field and pending row into the table, or
        ' UpdateAll misses them.
        Me.Validate()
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
        Next

    End Sub


End Class
