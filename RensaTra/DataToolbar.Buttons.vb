' Handles the toolbar's key, button and menu events: it limits filter-value keystrokes by the
' selected column's type, keeps five filter-memory menu slots in step with strFilterMemory, builds
' SortString from the chosen sort column, steps or auto-steps through BS, and adds, duplicates and
' saves rows. Each sort, add, duplicate and save action first raises UserExit with BS.Current and
' then reads killAction. A true value blocks that action, and the Finally block sets it back to
' False, so a veto covers one click only. Failures raise DTerror with a per-action code, such as
' 1052 for an ascending sort. The Next and Previous buttons, their images and TimerAutoMove
' together form one auto-move state, and the navigation handlers switch it off before moving.
Partial Public Class DataToolbar
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Checks each key typed into the filter value box against the type of the selected filter
    ''' column. A rejected key is marked handled, so it never reaches the box, and the user gets a
    ''' beep and message 1045.
    ''' </summary>
    Private Sub tbFilterValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbFilterValue.KeyPress
        Try
            Dim Column As DataColumn, CriteriaCharSet As String = ""
            Dim ColumnType As System.Type
            ' Combo positions map one-to-one onto strFilterColumnNames, so the index must lie
            ' inside that array and an operand must be chosen. Otherwise message 1046 is shown and
            ' the key is not blocked.
            If comboFilterColumn.SelectedIndex >= 0 And comboFilterColumn.SelectedIndex <= UBound(strFilterColumnNames) And comboFilterOperand.Text <> "" Then
                ' The column is looked up by the name stored in strFilterColumnNames, not by the
                ' combo's text.
                Column = oDT.Columns(strFilterColumnNames(comboFilterColumn.SelectedIndex))
                If Not IsNothing(Column) Then
                    CriteriaCharSet = ""
                    ColumnType = Column.DataType
                    If ColumnType = GetType(System.String) Then
                        ' String columns refuse the % and ? characters unless the operand equals
                        ' the text read from "String16". Every other character passes.
                        If comboFilterOperand.Text <> rm.GetString("String16") Then
                            If e.KeyChar = "%" Or e.KeyChar = "?" Then
                                e.Handled = True
                                Beep()
                                Message(1045, rm.GetString("String21"))
                            End If
                        End If
                    ElseIf ColumnType = GetType(System.DateTime) Then
                        ' Date columns accept only digits, a colon, Backspace and the date separator
                        ' of CurrentCultureInfo. With "/" as separator, "3/14/2024" passes but
                        ' "3.14.2024" does not.
                        CriteriaCharSet = CurrentCultureInfo.DateTimeFormat.DateSeparator & "0123456789:" & vbBack
                        ' InStr returns 0 when the key is not in the set, so the test "< 1"
                        ' rejects it. Backspace is in the set so editing still works.
                        If InStr(CriteriaCharSet, e.KeyChar) < 1 Then
                            e.Handled = True
                            Beep()
                            Message(1045, rm.GetString("String21"))
                        End If
                    Else
                        ' Every other column type is treated as numeric. Only signs, comma, dot,
                        ' digits and Backspace are let through.
                        CriteriaCharSet = "+-,.0123456789" & vbBack
                        ' Typing "1.5e3" is refused at the "e", while "-1,5" passes one key at a
                        ' time.
                        If InStr(CriteriaCharSet, e.KeyChar) < 1 Then
                            e.Handled = True
                            Beep()
                            Message(1045, rm.GetString("String21"))
                        End If
                    End If
                Else
                    ' If the name from strFilterColumnNames is not found in oDT.Columns, only a
                    ' message is shown and the key is still accepted.
                    Message(1045, rm.GetString("String21"))
                End If
            Else
                Message(1046, rm.GetString("String21"))
            End If
        Catch ex As System.Exception
            RaiseEvent DTerror(1046, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the five slot captions from strFilterMemory each time the memory menu is clicked.
    ''' An empty entry is shown as "-", the marker that the transfer handler tests before using a
    ''' caption. On Error Resume Next skips any slot that cannot be read and leaves its caption as
    ''' it was.
    ''' </summary>
    Private Sub mnFilterMem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnFilterMem.Click
        On Error Resume Next
        If strFilterMemory(0) <> "" Then
            mnFilterMem1.Text = strFilterMemory(0)
        Else
            mnFilterMem1.Text = "-"
        End If
        If strFilterMemory(1) <> "" Then
            mnFilterMem2.Text = strFilterMemory(1)
        Else
            mnFilterMem2.Text = "-"
        End If
        If strFilterMemory(2) <> "" Then
            mnFilterMem3.Text = strFilterMemory(2)
        Else
            mnFilterMem3.Text = "-"
        End If
        If strFilterMemory(3) <> "" Then
            mnFilterMem4.Text = strFilterMemory(3)
        Else
            mnFilterMem4.Text = "-"
        End If
        If strFilterMemory(4) <> "" Then
            mnFilterMem5.Text = strFilterMemory(4)
        Else
            mnFilterMem5.Text = "-"
        End If
    End Sub

    ''' <summary>
    ''' Copies one remembered filter back into the filter controls, using the slot number the user
    ''' types.
    ''' </summary>
    Private Sub mnFilterMemTransfer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnFilterMemTransfer.Click
        On Error Resume Next
        Dim strFilterText As String() = Nothing, intSlot As Integer = -1
        ' The InputBox text is converted to Integer. A cancelled or non-numeric reply fails that
        ' conversion, On Error Resume Next skips the assignment, intSlot stays at -1, and the user
        ' gets the beep.
        intSlot = InputBox("Slot?", "Filter Slot", "1")
        If intSlot >= 1 And intSlot <= 5 Then
            Select Case intSlot
                Case 1
                    ' The caption is split at each apostrophe (Chr(39)).
                    If mnFilterMem1.Text <> "-" Then strFilterText = mnFilterMem1.Text.Split(Chr(39))
                Case 2
                    If mnFilterMem2.Text <> "-" Then strFilterText = mnFilterMem2.Text.Split(Chr(39))
                Case 3
                    If mnFilterMem3.Text <> "-" Then strFilterText = mnFilterMem3.Text.Split(Chr(39))
                Case 4
                    If mnFilterMem4.Text <> "-" Then strFilterText = mnFilterMem4.Text.Split(Chr(39))
                Case 5
                    If mnFilterMem5.Text <> "-" Then strFilterText = mnFilterMem5.Text.Split(Chr(39))
            End Select
            ' Only a split into exactly three pieces fills the controls: column, operand and
            ' value, in that order. Any other count leaves them unchanged.
            If strFilterText.Length = 3 Then
                comboFilterColumn.SelectedItem = strFilterText(0)
                comboFilterOperand.SelectedItem = strFilterText(1)
                tbFilterValue.Text = strFilterText(2)
            End If
        Else
            Beep()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Clears both the captions and strFilterMemory. Clearing only the captions would let
    ''' mnFilterMem_Click bring the old texts back when the menu is next clicked.
    ''' </summary>
    Private Sub mnFilterMemClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnFilterMemClear.Click
        On Error Resume Next
        mnFilterMem1.Text = "-"
        strFilterMemory(0) = ""
        mnFilterMem2.Text = "-"
        strFilterMemory(1) = ""
        mnFilterMem3.Text = "-"
        strFilterMemory(2) = ""
        mnFilterMem4.Text = "-"
        strFilterMemory(3) = ""
        mnFilterMem5.Text = "-"
        strFilterMemory(4) = ""
    End Sub

    ''' <summary>
    ''' Together, the five slot handlers keep at most one slot checked. getFilterMemValues runs only
    ''' when the click leaves this item checked. Unchecking an item changes nothing else.
    ''' </summary>
    Private Sub mnFilterMem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnFilterMem1.Click
        On Error Resume Next
        If mnFilterMem1.Checked Then
            mnFilterMem2.Checked = False
            mnFilterMem3.Checked = False
            mnFilterMem4.Checked = False
            mnFilterMem5.Checked = False
            getFilterMemValues()
        End If
    End Sub

    Private Sub mnFilterMem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnFilterMem2.Click
        On Error Resume Next
        If mnFilterMem2.Checked Then
            mnFilterMem1.Checked = False
            mnFilterMem3.Checked = False
            mnFilterMem4.Checked = False
            mnFilterMem5.Checked = False
            getFilterMemValues()
        End If
    End Sub

    Private Sub mnFilterMem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnFilterMem3.Click
        On Error Resume Next
        If mnFilterMem3.Checked Then
            mnFilterMem2.Checked = False
            mnFilterMem1.Checked = False
            mnFilterMem4.Checked = False
            mnFilterMem5.Checked = False
            getFilterMemValues()
        End If
    End Sub

    Private Sub mnFilterMem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnFilterMem4.Click
        On Error Resume Next
        If mnFilterMem4.Checked Then
            mnFilterMem2.Checked = False
            mnFilterMem3.Checked = False
            mnFilterMem1.Checked = False
            mnFilterMem5.Checked = False
            getFilterMemValues()
        End If
    End Sub

    Private Sub mnFilterMem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnFilterMem5.Click
        On Error Resume Next
        If mnFilterMem5.Checked Then
            mnFilterMem2.Checked = False
            mnFilterMem3.Checked = False
            mnFilterMem4.Checked = False
            mnFilterMem1.Checked = False
            getFilterMemValues()
        End If
    End Sub

    ''' <summary>
    ''' Runs when the sort button is clicked. The column combo is enabled only when BS.Count is
    ''' above 0. ASC and DESC are enabled only for an index that is valid in strSortColumnNames.
    ''' </summary>
    Private Sub btSort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSort.Click
        Try
            If BS.Count > 0 Then comboSortColumn.Enabled = True Else comboSortColumn.Enabled = False
            If comboSortColumn.SelectedIndex >= 0 And comboSortColumn.SelectedIndex <= UBound(strSortColumnNames) Then
                mnSortASC.Enabled = True
                mnSortDESC.Enabled = True
            Else
                mnSortASC.Enabled = False
                mnSortDESC.Enabled = False
            End If
        Catch ex As System.Exception
            RaiseEvent DTerror(1051, ex.Message)
        End Try
    End Sub

    Private Sub mnSortASC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnSortASC.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' UserExit is raised before the column check, so it fires even when no column is
            ' selected. killAction is tested only after a valid selection.
            RaiseEvent UserExit(1052, BS.Current)
            If comboSortColumn.SelectedIndex >= 0 And comboSortColumn.SelectedIndex <= UBound(strSortColumnNames) Then
                If Not (killAction) Then
                    ' The column name is wrapped in brackets so that a name with spaces stays one
                    ' unit. For example, "Unit Price" gives "[Unit Price] ASC".
                    Me.BookmarkedPosition = -1
                    Me.SortString = "[" & strSortColumnNames(comboSortColumn.SelectedIndex) & "] ASC"
                Else
                    Message(1052, rm.GetString("String20"))
                End If
            Else
                Message(1046, rm.GetString("String21"))
            End If
        Catch ex As System.Exception
            RaiseEvent DTerror(1052, ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            killAction = False
        End Try
    End Sub

    Private Sub mnSortDESC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnSortDESC.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Mirrors the ascending handler with code 1053 and DESC.
            RaiseEvent UserExit(1053, BS.Current)
            If comboSortColumn.SelectedIndex >= 0 And comboSortColumn.SelectedIndex <= UBound(strSortColumnNames) Then
                If Not (killAction) Then
                    Me.SortString = "[" & strSortColumnNames(comboSortColumn.SelectedIndex) & "] DESC"
                    Me.BookmarkedPosition = -1
                Else
                    Message(1053, rm.GetString("String20"))
                End If
            Else
                Message(1046, rm.GetString("String21"))
            End If
        Catch ex As System.Exception
            RaiseEvent DTerror(1053, ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            killAction = False
        End Try
    End Sub

    ''' <summary>
    ''' Enables ASC and DESC whenever the combo text is non-empty. btSort_Click applies the stricter
    ''' index test when the sort button is clicked.
    ''' </summary>
    Private Sub comboSortColumn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboSortColumn.TextChanged
        On Error Resume Next
        If comboSortColumn.Text <> "" Then
            mnSortASC.Enabled = True
            mnSortDESC.Enabled = True
        Else
            mnSortASC.Enabled = False
            mnSortDESC.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' On an empty BS there is nothing to move to, so the user only gets a beep. After moving,
    ''' auto-move is stopped and both buttons are unchecked.
    ''' </summary>
    Private Sub btFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFirst.Click
        Try
            If BS.Count > 0 Then
                BS.MoveFirst()
                showPosition()
                TimerAutoMove.Enabled = False
                btNext.Checked = False
                btPrevious.Checked = False
            Else
                Beep()
            End If
        Catch ex As System.Exception
            RaiseEvent DTerror(1070, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Auto-move is stopped and both images are restored before moving, even when BS is empty.
    ''' </summary>
    Private Sub btLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btLast.Click
        Try
            btNext.Checked = False
            btPrevious.Checked = False
            btPrevious.Image = My.Resources.DBprev
            btNext.Image = My.Resources.DBnext
            TimerAutoMove.Enabled = False
            If BS.Count > 0 Then
                BS.MoveLast()
                TimerAutoMove.Enabled = False
                btNext.Checked = False
                btPrevious.Checked = False
                showPosition()
            Else
                Beep()
            End If
        Catch ex As System.Exception
            RaiseEvent DTerror(1071, ex.Message)
        End Try
    End Sub

    Private Sub btNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btNext.Click
        Try
            btNext.Checked = False
            btPrevious.Checked = False
            btPrevious.Image = My.Resources.DBprev
            btNext.Image = My.Resources.DBnext
            TimerAutoMove.Enabled = False
            ' With 10 rows, Position 9 is the last one, so 9 < 9 fails and the user gets a beep
            ' instead of a move.
            If BS.Position < BS.Count - 1 Then
                BS.MoveNext()
                showPosition()
            Else
                Beep()
            End If
        Catch ex As System.Exception
            RaiseEvent DTerror(1072, ex.Message)
        End Try
    End Sub
    Private Sub btPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPrevious.Click
        Try
            btNext.Checked = False
            btPrevious.Checked = False
            btPrevious.Image = My.Resources.DBprev
            btNext.Image = My.Resources.DBnext
            TimerAutoMove.Enabled = False
            ' Position 0 is the first row, so stepping back from there gives a beep.
            If BS.Position > 0 Then
                BS.MovePrevious()
                showPosition()
            Else
                Beep()
            End If
        Catch ex As System.Exception
            RaiseEvent DTerror(1073, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click toggles auto-forward. It can switch on only while BS has rows and is not on
    ''' its last one; otherwise it is forced off. Turning it on unchecks Previous, so
    ''' TimerAutoMove_Tick sees a single direction, and DBnextff marks the running state.
    ''' </summary>
    Private Sub btNext_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btNext.DoubleClick
        Try
            If BS.Count > 0 And BS.Position < BS.Count - 1 Then
                btNext.Checked = Not btNext.Checked
            Else
                btNext.Checked = False
            End If
            If btNext.Checked Then
                btNext.Image = My.Resources.DBnextff
                btPrevious.Checked = False
                btPrevious.Image = My.Resources.DBprev
                TimerAutoMove.Enabled = True
            Else
                btPrevious.Image = My.Resources.DBprev
                btNext.Image = My.Resources.DBnext
                TimerAutoMove.Enabled = False
            End If
        Catch ex As System.Exception
            RaiseEvent DTerror(1074, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the Next double-click for moving backwards. It can switch on only while Position is
    ''' above 0, and DBprevfr marks the running state.
    ''' </summary>
    Private Sub btPrevious_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPrevious.DoubleClick
        Try
            If BS.Count > 0 And BS.Position > 0 Then
                btPrevious.Checked = Not btPrevious.Checked
            Else
                btPrevious.Checked = False
            End If
            If btPrevious.Checked Then
                btPrevious.Image = My.Resources.DBprevfr
                btNext.Checked = False
                btNext.Image = My.Resources.DBnext
                TimerAutoMove.Enabled = True
            Else
                btPrevious.Image = My.Resources.DBprev
                btNext.Image = My.Resources.DBnext
                TimerAutoMove.Enabled = False
            End If
        Catch ex As System.Exception
            RaiseEvent DTerror(1075, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick moves one row in the checked direction, and Previous wins if both are checked.
    ''' </summary>
    Private Sub TimerAutoMove_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerAutoMove.Tick
        Try
            If btPrevious.Checked Then
                BS.MovePrevious()
            ElseIf btNext.Checked Then
                BS.MoveNext()
            End If
            ' The timer stops at either end, whatever the direction. For example, moving forward
            ' through 5 rows from Position 3, the tick lands on 4 = Count - 1 and TimerAutoMove is
            ' disabled.
            If BS.Position = 0 Or BS.Position = BS.Count - 1 Then
                btPrevious.Image = My.Resources.DBprev
                btNext.Image = My.Resources.DBnext
                TimerAutoMove.Enabled = False
            End If
            ' DoEvents lets the bound controls repaint between ticks.
            Application.DoEvents()
        Catch ex As System.Exception
            RaiseEvent DTerror(1076, ex.Message)
        End Try
    End Sub

    Private Sub btAddNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btAddNew.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            RaiseEvent UserExit(1081, BS.Current)
            If Not killAction Then
                ' The new row comes last and the position moves there (Mono's AddNew leaves it where
                ' it was), so the lines below write into the new row.
                BS.AddNew()
                BS.Position = BS.Count - 1
                If HighValueColumn <> "" Then
                    ' BS.Current is late-bound here, so .row and .item are resolved at run time.
                    ' BeginEdit keeps the new value in the row's pending edit.
                    ' ResetBindings(False) refreshes the bound controls to show it without
                    ' treating the schema as changed.
                    BS.Current.row.beginedit()
                    BS.Current.row.item(HighValueColumn) = NextHighValue(HighValueColumn)
                    BS.ResetBindings(False)
                End If
                ' Message 1081 with "String23" is shown only after the row was added.
                Message(1081, rm.GetString("String23"))
            Else
                Message(1081, rm.GetString("String20"))
            End If
        Catch ex As System.Exception
            RaiseEvent DTerror(1081, ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            killAction = False
        End Try
    End Sub

    ''' <summary>
    ''' Adds a new row that copies every column of the current row except HighValueColumn, which
    ''' gets NextHighValue instead.
    ''' </summary>
    Private Sub btDuplicate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btDuplicate.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' With no current row there is nothing to copy, so message 1081 with "String21" is
            ' shown and UserExit is not raised.
            If Not IsNothing(BS.Current) Then
                RaiseEvent UserExit(1081, BS.Current)
                If Not killAction Then
                    Dim intHighValue As Integer = 0, strHighValueColumn As String = ""
                    ' The original row is captured before AddNew, because afterwards BS.Current
                    ' refers to the new row.
                    Dim rowOriginal As DataRow = BS.Current.row
                    Dim rowNew As DataRow
                    BS.AddNew()
                    BS.Position = BS.Count - 1
                    If HighValueColumn <> "" Then
                        strHighValueColumn = HighValueColumn
                        intHighValue = NextHighValue(strHighValueColumn)
                    End If
                    rowNew = BS.Current.row
                    rowNew.BeginEdit()
                    If strHighValueColumn <> "" Then rowNew.Item(strHighValueColumn) = intHighValue
                    ' Every column whose name differs from strHighValueColumn is copied. The new
                    ' row keeps its fresh high value while all other fields match the source row.
                    For Each column As DataColumn In oDT.Columns
                        If column.ColumnName <> strHighValueColumn Then rowNew.Item(column.ColumnName) = rowOriginal.Item(column.ColumnName)
                    Next
                Else
                    Message(1081, rm.GetString("String20"))
                End If
            Else
                Message(1081, rm.GetString("String21"))
            End If
        Catch ex As System.Exception
            RaiseEvent DTerror(1081, ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            killAction = False
        End Try
    End Sub

    ''' <summary>
    ''' The column's maximum plus one; a column with no value (DBNull) gives 1.
    ''' </summary>
    Private Function NextHighValue(ByVal column As String) As Object
        ' Compute runs the Max aggregate over every row of oDT, because the filter argument is
        ' empty. If the column's highest value is 41, the result is 42.
        Dim objMax As Object = oDT.Compute("Max([" & column & "])", "")
        ' An empty column makes Max return DBNull, which is replaced by 0 before adding 1. The sum
        ' is formed late-bound on Object.
        Return If(IsDBNull(objMax), 0, objMax) + 1
    End Function

    Private Sub btSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSave.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            RaiseEvent UserExit(1090, BS.Current)
            ' saveChanges is called only when no UserExit handling has set killAction. Otherwise
            ' message 1090 with "String20" is shown.
            If Not killAction Then saveChanges() Else Message(1090, rm.GetString("String20"))

        Catch ex As System.Exception
            RaiseEvent DTerror(1090, ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            killAction = False
        End Try
    End Sub

    ''' <summary>
    ''' On Enter, jumps to the 1-based record number typed in the box. For example, "3" with 10 rows
    ''' sets intBookmarkedPosition and BS.Position to 2, then swaps the box back for the label.
    ''' </summary>
    Private Sub tbPosition_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPosition.KeyPress
        Try
            Cursor.Current = Cursors.Default
            If e.KeyChar = vbCr Then
                ' A number outside 1 to BS.Count leaves the box visible and nothing moves. Text
                ' that CInt cannot convert throws and is reported as DTerror 1100.
                If CInt(tbPosition.Text) > 0 And CInt(tbPosition.Text) <= BS.Count Then
                    intBookmarkedPosition = CInt(tbPosition.Text) - 1
                    BS.Position = intBookmarkedPosition
                    tbPosition.Visible = False
                    lblPosition.Visible = True
                    doAlignment()
                End If
            ElseIf Not IsNumeric(e.KeyChar) And e.KeyChar <> ChrW(Keys.Escape) And e.KeyChar <> ChrW(Keys.Back) Then
                ' The pressed key is non-numeric and neither Escape nor Backspace; discard it
                e.Handled = True
                Beep()
            End If
        Catch ex As System.Exception
            RaiseEvent DTerror(1100, ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

End Class
