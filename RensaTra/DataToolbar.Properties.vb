' Holds the designer-visible properties and the form-level event wiring of the DataToolbar user
' control. The BS setter resolves the BindingSource into a DataSet and a DataTable and enables the
' tool strip only when all three are found. The filter and sort setters share one pattern: raise
' UserExit so the host can veto through killAction, then apply the change to the BindingSource,
' report progress through Message, and reset killAction. On load the control docks itself, shows
' the position, and hooks edit events on the parent form's grids and bound controls so that edits
' call isDirty. The options menu handlers adjust the auto-move timer in 1000 ms steps and show or
' hide the help entry depending on whether the help file exists.
Imports System.ComponentModel

Partial Public Class DataToolbar
    Inherits System.Windows.Forms.UserControl


    'new in version 2.0.0
    Private WithEvents oBS As BindingSource
    ''' <summary>
    ''' Declared WithEvents so that their events can be handled with Handles clauses in this class.
    ''' BS sets both from the BindingSource, and clears both when it is reassigned.
    ''' </summary>
    Private WithEvents oDS As System.Data.DataSet
    Private WithEvents oDT As System.Data.DataTable

    ''' <summary>
    ''' Assigning a new BindingSource first clears the cached DataSet and DataTable, so a source
    ''' that does not resolve cannot leave stale ones behind.
    ''' </summary>
    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Bindingsource to be managed")> _
    <DisplayName("Bindingsource")> Public Property BS As BindingSource
        Get
            Return oBS
        End Get
        Set(value As BindingSource)
            Try
                oBS = value
                oDS = Nothing
                oDT = Nothing
                If Not IsNothing(oBS) Then
                    ' Both tests always run because VB's And does not short-circuit, but each is
                    ' only an IsNothing call, so that is harmless.
                    If Not IsNothing(oBS.DataSource) And Not IsNothing(oBS.DataMember) Then
                        If TypeOf (oBS.DataSource) Is System.Data.DataSet Then oDS = CType(oBS.DataSource, DataSet)
                        ' This late-bound call needs DataSource to expose a tables member indexed
                        ' by name. Any source without one throws, and the catch reports the error
                        ' as DTerror 100.
                        oDT = oBS.DataSource.tables(oBS.DataMember)
                        showPosition()
                    End If
                End If
            Catch ex As Exception
                RaiseEvent DTerror(100, ex.Message)
            Finally
                ' The Finally runs after the catch too, so the strip is enabled only when the
                ' source is a DataSet and its DataMember table was found. For example, a
                ' BindingSource bound straight to a DataTable leaves oDS as Nothing and keeps the
                ' toolbar disabled.
                If Not IsNothing(oBS) And Not IsNothing(oDS) And Not IsNothing(oDT) Then
                    TS.Enabled = True
                Else
                    TS.Enabled = False
                End If
            End Try
        End Set
    End Property

    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Use automatic save")> _
    <DisplayName("Automatic Save")> Public Property autoSave() As Boolean
        Get
            Return blAutoSave
        End Get
        Set(value As Boolean)
            Try
                ' The field and the menu check mark are kept in step. mnAutoSave_Click writes back
                ' through this setter, and setting Checked in code does not raise Click, so the
                ' two cannot loop.
                blAutoSave = value
                mnAutoSave.Checked = value
            Catch ex As Exception
                RaiseEvent DTmessage(101, ex.Message)
            End Try
        End Set
    End Property

    'new in version 2.0.0
    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Late kill the next action switch")> _
    <DisplayName("Kill Action")> Public Property killAction() As Boolean
        Get
            ' A one-shot veto flag. A UserExit handler can set it to True to cancel the filter or
            ' sort in progress, and both of those setters reset it to False in their Finally
            ' blocks.
            Return blKillAction
        End Get
        Set(value As Boolean)
            Try
                blKillAction = value

            Catch ex As Exception
                RaiseEvent DTerror(102, ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Column name and caption for filtering
    ''' </summary>
    ''' <value>String format: column name,caption;column name,caption; ..</value>
    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Column name and caption for filtering" & vbCr & "String format: column name,caption;column name,caption; ...")> _
    <DisplayName("Filter Columns")> Public Property FilterColumns() As String
        Get
            Return strFilterColumns
        End Get
        Set(value As String)
            Dim strFilterColumnArray() As String
            Dim strFilterColumnDefinition() As String
            Dim chrFilterColumnSeparator() As Char
            Dim j As Integer
            Try
                strFilterColumns = value
                If Not IsNothing(value) Then
                    '** new in version 2.0.0
                    chrFilterColumnSeparator = New Char() {";"c} 'array that tells the system to cut the string where ";" occures 
                    ' Example: "Name,Customer;City,Town" splits into two definitions, giving the
                    ' names {Name, City} and the captions {Customer, Town}. A definition without
                    ' exactly one comma leaves its slot as Nothing.
                    strFilterColumnDefinition = value.Split(chrFilterColumnSeparator)
                    If strFilterColumnDefinition.Length > 0 Then
                        ' ReDim without Preserve discards the previous names and captions, so each
                        ' assignment replaces the whole list.
                        ReDim strFilterColumnNames(strFilterColumnDefinition.Length - 1)
                        ReDim strFilterColumnCaptions(strFilterColumnDefinition.Length - 1)
                        For j = 0 To strFilterColumnDefinition.Length - 1
                            chrFilterColumnSeparator = New Char() {","c}
                            strFilterColumnArray = strFilterColumnDefinition(j).Split(chrFilterColumnSeparator)
                            If strFilterColumnArray.Length = 2 Then
                                strFilterColumnNames(j) = strFilterColumnArray(0)
                                strFilterColumnCaptions(j) = strFilterColumnArray(1)
                            End If
                        Next j
                        ' In VB, Nothing = "" is True, so a malformed first definition disables
                        ' the filter button. An empty string does the same: it splits into one
                        ' empty definition, and its name slot stays Nothing.
                        If Not strFilterColumnNames(0) = "" And Not IsNothing(strFilterColumnCaptions) Then
                            If Not strFilterColumnNames(0) = "" And strFilterColumnCaptions.Length > 0 Then
                                btFilter.Enabled = True
                                comboFilterColumn.Sorted = False       'do not sort by intellisense
                                comboFilterColumn.Items.Clear()        'clear old content 
                                ' The combo shows the captions in definition order, so an index
                                ' chosen in the combo matches the same index in
                                ' strFilterColumnNames.
                                comboFilterColumn.Items.AddRange(strFilterColumnCaptions)
                            Else
                                btFilter.Enabled = False

                            End If
                        Else
                            btFilter.Enabled = False
                        End If
                    End If
                End If

            Catch ex2 As Exception
                RaiseEvent DTerror(103, ex2.Message)
            End Try
        End Set
    End Property

    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Bindingsource Filter string and Filter process")> _
    <DisplayName("Filter string")> Public Property Filterstring As String
        Get
            ' The getter reads the live BindingSource filter rather than a stored copy, and it
            ' returns Nothing when no source is assigned.
            Return If(BS Is Nothing, Nothing, BS.Filter)
        End Get
        Set(value As String)
            Try
                Cursor.Current = Cursors.WaitCursor
                ' Nothing leaves the filter untouched, although the Finally still resets
                ' killAction. An empty string clears the filter and the active-filter indicators
                ' without raising UserExit.
                If value IsNot Nothing Then
                    If Not value = "" Then
                        ' Handlers run synchronously, so a handler that sets killAction to True is
                        ' seen by the next test. With no BindingSource assigned, reading Current
                        ' throws and the error is reported as DTerror 104.
                        RaiseEvent UserExit(104, BS.Current) 'Event fires only if an user allowes a saving.
                        If Not killAction Then
                            ' Pending edits are saved before the filter can hide the row being
                            ' edited.
                            If autoSave Then saveChanges()
                            Message(104, rm.GetString("String3"))
                            ' Mono's CurrencyManager leaves a position past the end of a list that the
                            ' filter shortens, and Current then throws: start from the first row.
                            BS.MoveFirst()
                            BS.Filter = value
                            Message(104, rm.GetString("String4"))
                            ' The button image and both menu entries mark the filter as active.
                            ' Clearing it in the branch below reverses all three.
                            btFilter.Image = My.Resources.DBFilterActive
                            mnFilterActivate.Checked = True
                            mnFilterDeactivate.Enabled = True
                        Else
                            Message(104, rm.GetString("String20"))
                        End If

                    Else
                        '**new in version 2.0.0
                        BS.Filter = value
                        btFilter.Image = My.Resources.DBFilter
                        mnFilterActivate.Checked = False
                        mnFilterDeactivate.Enabled = False

                    End If
                End If

            Catch ex As Exception
                RaiseEvent DTerror(104, ex.Message)
            Finally
                Cursor.Current = Cursors.Default
                ' This reset happens on every path, including when value is Nothing or an error
                ' occurs, so a veto never carries over to a later action.
                killAction = False
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Column name and caption for sorting
    ''' </summary>
    ''' <value>String format: column name,caption;column name,caption; ..</value>
    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Column name and caption for sorting" & vbCr & "String format: column name,caption;column name,caption; ...")> _
    <DisplayName("Sort Columns")> Public Property SortColumns() As String
        Get
            Return strSortColumns
        End Get
        Set(value As String)
            Dim strSortColumnArray() As String
            Dim strSortColumnDefinition() As String
            Dim chrSortColumnSeparator() As Char
            Dim j As Integer

            Try
                ' The sort definitions are parsed in the same way as FilterColumns, into
                ' strSortColumnNames and strSortColumnCaptions. Only the sort button and the sort
                ' combo are affected.
                strSortColumns = value
                If Not IsNothing(value) Then
                    chrSortColumnSeparator = New Char() {";"c} 'array that tells the system to cut the string where ";" occures 
                    strSortColumnDefinition = value.Split(chrSortColumnSeparator)
                    If strSortColumnDefinition.Length > 0 Then
                        ReDim strSortColumnNames(strSortColumnDefinition.Length - 1)
                        ReDim strSortColumnCaptions(strSortColumnDefinition.Length - 1)
                        For j = 0 To strSortColumnDefinition.Length - 1
                            chrSortColumnSeparator = New Char() {","c}
                            strSortColumnArray = strSortColumnDefinition(j).Split(chrSortColumnSeparator)
                            If strSortColumnArray.Length = 2 Then
                                strSortColumnNames(j) = strSortColumnArray(0)
                                strSortColumnCaptions(j) = strSortColumnArray(1)
                            End If
                        Next j
                        ' As with filtering, a first definition that is missing or malformed
                        ' compares equal to "" and disables the sort button.
                        If Not strSortColumnNames(0) = "" And Not IsNothing(strSortColumnCaptions) Then
                            If Not strSortColumnNames(0) = "" And strSortColumnCaptions.Length > 0 Then
                                btSort.Enabled = True
                                comboSortColumn.Sorted = False       'do not sort by intellisense
                                comboSortColumn.Items.Clear()        'clear old content 
                                comboSortColumn.Items.AddRange(strSortColumnCaptions)
                            Else
                                btSort.Enabled = False

                            End If
                        Else
                            btSort.Enabled = False
                        End If
                    End If
                End If


            Catch ex As Exception
                RaiseEvent DTerror(105, ex.Message)
            End Try
        End Set
    End Property

    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Bindingsource Sort string and sorting process")> _
    <DisplayName("Sort string")> Public Property SortString() As String
        Get
            Return If(oBS Is Nothing, Nothing, oBS.Sort)
        End Get
        Set(value As String)
            Try
                Cursor.Current = Cursors.WaitCursor
                If Not IsNothing(value) Then
                    If Not value = "" Then
                        If Not IsNothing(BS) Then
                            ' Sorting is applied only when the source has rows. With an empty list
                            ' nothing happens except the Finally reset of killAction.
                            If BS.Count > 0 Then
                                ' UserExit is raised with code 105, but the progress messages and
                                ' errors for sorting use 106.
                                RaiseEvent UserExit(105, BS.Current)   ' Event fires only if an user allowes a saving
                                If Not killAction Then
                                    Message(106, rm.GetString("String5"))
                                    ' Mono's BindingSource finds no column whose name is in brackets.
                                    BS.Sort = value.Replace("[", "").Replace("]", "")
                                    Message(106, rm.GetString("String6"))
                                Else
                                    Message(106, rm.GetString("String20"))
                                End If
                            End If
                        End If
                    End If
                End If

            Catch ex As Exception
                RaiseEvent DTerror(106, ex.Message)
            Finally
                Cursor.Current = Cursors.Default
                killAction = False
            End Try
        End Set
    End Property

    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Activate advancedStatusstrip Messaging")> _
    <DisplayName("advancedStatusstrip")> _
    Public Property advSBar As Boolean
        Get
            Return blAdvSBar
        End Get
        Set(value As Boolean)
            ' The flag is only stored here. Nothing in this property acts on it.
            blAdvSBar = value
        End Set
    End Property

    ''' <summary>
    ''' Bookmarked Position, -1 if none
    ''' </summary>
    ''' <value>-1 if none</value>
    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Bookmarked Position, -1 if none")> _
    <DisplayName("Bookmarked Position")> Public Property BookmarkedPosition() As Integer
        Get
            Return intBookmarkedPosition
        End Get
        Set(value As Integer)
            Try
                ' The setter stores any integer, including values outside the list's range. The
                ' documented -1 means that no bookmark is set.
                intBookmarkedPosition = value
            Catch ex As Exception
                RaiseEvent DTerror(108, ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The column name of the column that receives the current date time if user clicks on save
    ''' </summary>
    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Column name to be feeded with current date time")> _
    <DisplayName("Update Column name")> Public Property UpdateColumn() As String
        Get
            Return strUpdateColumnName
        End Get
        Set(value As String)
            Try
                ' Only the column name is stored. The setter does not check that the column exists
                ' in the table.
                strUpdateColumnName = value
            Catch ex As Exception
                RaiseEvent DTerror(109, ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Column name for providing high value 
    ''' </summary>
    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Column name to be feeded with next possible high value")> _
    <DisplayName("High value Column name")> Public Property HighValueColumn() As String
        Get
            Return strHighValueColumnName
        End Get
        Set(value As String)
            Try
                ' Like UpdateColumn, this only records the name and does not check it against the
                ' table.
                strHighValueColumnName = value
            Catch ex As Exception
                RaiseEvent DTerror(110, ex.Message)
            End Try
        End Set
    End Property

    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Align all Toolbar items")> _
    <DisplayName("Align Items")> Public Property AlignItems() As AlignToolbarItems

        Get
            ' The alignment is stored as an Integer and cast back to the enum on read.
            Return CType(intToolbarAlignment, AlignToolbarItems)
        End Get
        Set(value As AlignToolbarItems)
            Try
                ' The value is stored before doAlignment runs so that the layout uses the new
                ' alignment.
                intToolbarAlignment = CInt(value)
                doAlignment()
            Catch ex As Exception
                RaiseEvent DTerror(111, ex.Message)
            End Try
        End Set
    End Property
    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Button Size")> _
    <DisplayName("Button size")> Public Property ButtonSize() As ToolbarButtonWidth
        Get
            Return CType(intButtonSize, ToolbarButtonWidth)
        End Get
        Set(value As ToolbarButtonWidth)
            Try
                ' Example: medium gives 24 by 24 pixel images and a strip 29 pixels high. The
                ' control then takes that height, so no empty band is left below the strip.
                intButtonSize = CInt(value)
                ' Only small, medium and big change the size; any other value is still stored but
                ' keeps the current image size and height.
                Select Case value
                    Case ToolbarButtonWidth.small
                        TS.ImageScalingSize = New System.Drawing.Size(16, 16)
                        TS.Height = 25
                    Case ToolbarButtonWidth.medium
                        TS.ImageScalingSize = New System.Drawing.Size(24, 24)
                        TS.Height = 29
                    Case ToolbarButtonWidth.big
                        TS.ImageScalingSize = New System.Drawing.Size(32, 32)
                        TS.Height = 39
                End Select
                ' The control's height always follows the strip. DataToolbar_Resize enforces the
                ' same rule when something else resizes the control.
                Me.Height = TS.Height
                doAlignment()
                Me.Refresh()

            Catch ex As Exception
                RaiseEvent DTerror(112, ex.Message)
            End Try
        End Set
    End Property

    'New in version 3.0.0
    ''' <summary>
    ''' Product version information
    ''' </summary>
    ''' <returns>String in the form of major.minor.revision.build</returns>
    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Product version information")> _
    <DisplayName("Version")> _
    Public ReadOnly Property Version
        Get
            ' The property has no As clause, so it is typed Object and returns the Version object
            ' itself rather than a string.
            Return My.Application.Info.Version
        End Get
    End Property


    ''' <summary>
    ''' Filtermemory
    ''' </summary>
    ''' <value>Format: FilterColumn'Operand'Value > Chars'='ABC</value>
    ''' <remarks>Can be used to save filter strings</remarks>
    <Browsable(True)> _
    <Category("Custom Properties")> _
    <Description("Filtermemory" & vbCrLf & "Format: FilterColumn'Operand'Value > Chars'='ABC")> _
    <DisplayName("Filter Memory")> Public Property FilterMem() As Array
        Get
            Return strFilterMemory
        End Get
        Set(value As Array)
            ' The value must be a String array. Any other array type makes this cast throw, and
            ' there is no catch here.
            strFilterMemory = CType(value, String())
        End Set
    End Property

    Private Sub DataToolbar_BackColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.BackColorChanged
        On Error Resume Next
        ' These three handlers copy the control's background settings onto the strip, so styling
        ' set on the user control in the designer shows on the toolbar itself.
        TS.BackColor = Me.BackColor
    End Sub

    Private Sub DataToolbar_BackgroundImageChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.BackgroundImageChanged
        On Error Resume Next
        TS.BackgroundImage = Me.BackgroundImage
    End Sub

    Private Sub DataToolbar_BackgroundImageLayoutChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.BackgroundImageLayoutChanged
        On Error Resume Next
        TS.BackgroundImageLayout = Me.BackgroundImageLayout

    End Sub
    Private Sub DataToolbar_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        On Error Resume Next
        ' Keeps the control exactly as tall as the strip whenever it is resized, for example by
        ' docking or by the host form.
        Me.Height = TS.Height
    End Sub

    Private Sub DataToolbar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oDGV As DataGridView
        Dim oCtrl As Control

        Try
            Cursor.Current = Cursors.WaitCursor
            ' The parent form is cached here. If the toolbar is not on a form, oFRM is Nothing,
            ' the loop below throws, and the error is reported as DTerror 204.
            oFRM = Me.ParentForm
            showPosition()
            ' Docking is forced to Top on load, which overrides any docking chosen in the
            ' designer.
            Me.Dock = DockStyle.Top
            '**Event- Auto save feature
            For Each oCtrl In oFRM.Controls
                If TypeOf oCtrl Is DataGridView Then

                    oDGV = CType(oCtrl, DataGridView)
                    ' Grids mark the row when a cell starts editing. Other controls with data
                    ' bindings mark it when they receive focus, because they have no edit-start
                    ' event.
                    AddHandler oDGV.CellBeginEdit, New DataGridViewCellCancelEventHandler(AddressOf oDGV_beforeEdit)

                ElseIf oCtrl.DataBindings.Count > 0 Then
                    'oCtrl contains databindings that have to be saved
                    AddHandler oCtrl.Enter, AddressOf oCtrl_beforeEdit

                End If
            Next
        Catch ex As Exception
            RaiseEvent DTerror(204, ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ' Hooked in DataToolbar_Load: an edit that starts in a grid or a bound control marks the row.
    Private Sub oDGV_beforeEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs)
        ' Both handlers ignore their arguments and only call isDirty, so an edit never cancels the
        ' grid's CellBeginEdit.
        isDirty()
    End Sub

    Private Sub oCtrl_beforeEdit(ByVal sender As Object, ByVal e As System.EventArgs)
        isDirty()
    End Sub

    Private Sub DataToolbar_DockChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DockChanged
        On Error Resume Next
        ' Changing the dock style can change the available width, so the item alignment is
        ' recomputed.
        doAlignment()
    End Sub
    Private Sub btOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOptions.Click
        On Error Resume Next
        mnAutoSave.Enabled = True
        mnSlower.Enabled = True
        ' Faster is offered only when there is more than one row to move through and the interval
        ' is above 1000 ms. Each click lowers it by 1000, so the lowest it can reach is 1000. For
        ' example, 2000 becomes 1000, and the item is then disabled the next time the menu opens.
        If BS.Count > 1 And TimerAutoMove.Interval > 1000 Then
            mnQuicker.Enabled = True
        Else
            mnQuicker.Enabled = False
        End If

        Dim strHelp As String
        ' The help file is looked up next to the executable under a name built from HLPISO. The
        ' help item and its separator appear only if that file exists.
        strHelp = Application.StartupPath & "\DataToolbar_" & HLPISO & ".chm"
        If System.IO.File.Exists(strHelp) Then
            mnHilfe.Visible = True
            ToolStripMenuItem4.Visible = True
        Else
            mnHilfe.Visible = False
            ToolStripMenuItem4.Visible = False
        End If

    End Sub

    Private Sub mnQuicker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnQuicker.Click
        On Error Resume Next
        ' Called only while the options menu allows it, and that menu keeps the result at 1000 ms
        ' or more.
        TimerAutoMove.Interval = TimerAutoMove.Interval - 1000

    End Sub
    Private Sub mnSlower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnSlower.Click
        On Error Resume Next
        ' There is no upper limit; each click adds another 1000 ms.
        TimerAutoMove.Interval = TimerAutoMove.Interval + 1000
    End Sub

    Private Sub mnAutoSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnAutoSave.Click
        On Error Resume Next
        ' CheckOnClick has already flipped the check mark; autoSave takes the new state.
        autoSave = mnAutoSave.Checked
    End Sub

    Private Sub mnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnReset.Click
        On Error Resume Next
        ' Returns the interval to the 1000 ms floor that mnQuicker stops at.
        TimerAutoMove.Interval = 1000
    End Sub

    Private Sub mnHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnHilfe.Click
        Dim strHelp As String

        Try
            Cursor.Current = Cursors.WaitCursor
            strHelp = Application.StartupPath & "\DataToolbar_" & HLPISO & ".chm"
            If Not IsNothing(strHelp) Then
                If System.IO.File.Exists(strHelp) Then
                    ' The path is rebuilt and checked again because the file may have been removed
                    ' since the options menu last checked for it.
                    Help.ShowHelp(Me, strHelp)
                Else
                    Message(1004, rm.GetString("String44"))
                End If
            End If

        Catch ex As Exception
            ' The cursor is restored before the error event is raised, so the handler does not run
            ' under the wait cursor. The Finally then restores it again on every path.
            Cursor.Current = Cursors.Default
            RaiseEvent DTerror(1004, ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

End Class
