' Handles the toolbar's drop-down menus for rejecting changes, deleting rows, bookmarking a
' position and filtering, all working on the binding source BS and its DataTable oDT. Each button
' click enables or disables its menu entries from the current state (current row, active filter,
' row count, stored bookmark) before the entries are used. Each menu action first raises UserExit
' with a code and the affected data, then reads killAction: when it is True the action is skipped
' with message String20, and Finally resets it so the veto covers one action only. Failures are
' reported by raising DTerror with the action's code, and user-facing texts come from the resource
' manager rm.
Option Explicit On
Imports System
Imports System.Drawing.Design
Imports System.Data
Imports System.Data.Odbc
Imports Microsoft.VisualBasic

Partial Public Class DataToolbar
    Inherits System.Windows.Forms.UserControl

#Region " fields "

    'resources for language specific strings

#Region " ue handler "

#End Region

#End Region

#Region " delete "

#Region "reject"

    ''' <summary>
    ''' Prepares the reject menu: the current-row entry needs a current row, the filtered entry
    ''' needs an active BS filter, and the all entry needs at least one row in oDT.
    ''' </summary>
    Private Sub btReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btReject.Click
        'initializes the reject-menu
        Try
            Cursor.Current = Cursors.WaitCursor
            If Not IsNothing(BS.Current) Then mnRejectCurrent.Enabled = True Else mnRejectCurrent.Enabled = False
            If BS.Filter <> "" Then mnRejectFiltered.Enabled = True Else mnRejectFiltered.Enabled = False
            If oDT.Rows.Count > 0 Then mnRejectAll.Enabled = True Else mnRejectAll.Enabled = False
        Catch exc As Exception
            RaiseEvent DTerror(1011, exc.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ' offer to undo a change in data
    Private Sub mnRejectCurrent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnRejectCurrent.Click
        ' Undoes the edits of the current row only, after UserExit 1012 has been raised with that
        ' row.
        Try
            Cursor.Current = Cursors.WaitCursor
            RaiseEvent UserExit(1012, BS.Current)
            If killAction = False Then
                ' A Detached row is a new row not yet added to the table, so it has no changes to
                ' reject; removing it from BS discards it instead.
                If BS.Current.row.rowstate = DataRowState.Detached Then
                    BS.RemoveCurrent()
                Else
                    BS.Current.row.rejectchanges()
                End If

                Message(1012, rm.GetString("String7"))
            Else : Message(1012, rm.GetString("String20"))
            End If

        Catch exc As Exception
            RaiseEvent DTerror(1012, exc.Message)
        Finally
            Cursor.Current = Cursors.Default
            killAction = False
        End Try
    End Sub

    Private Sub mnRejectFiltered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnRejectFiltered.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            RaiseEvent UserExit(1013, BS.Current)
            If killAction = False Then
                Message(1013, rm.GetString("String8"))
                ' The view holds only rows with pending changes (modified, deleted or added) that
                ' pass the current filter and sort; the DataViewRowState values are separate bits,
                ' so adding them combines them like Or.
                Dim DV As New DataView(oDT, BS.Filter, BS.Sort, DataViewRowState.ModifiedCurrent + DataViewRowState.Deleted + DataViewRowState.Added)
                Dim iCount As Integer = DV.Count
                If advSBar = True Then
                    oFRM.advancedStatusstrip1.ProgBarMin = 0
                    oFRM.advancedStatusstrip1.ProgBarMax = iCount
                    oFRM.advancedStatusstrip1.ProgBarVisible = True
                End If
                Dim i As Integer
                ' DV.Count is read once when the loop starts, and each RejectChanges takes its row
                ' out of the view (it becomes unchanged, or leaves the table if it was added), so
                ' item 0 is always the next pending row. With 3 pending rows the loop runs for i =
                ' 0, 1, 2 and takes item 0 each time.
                For i = 0 To DV.Count - 1
                    ' The progress value is the number of rows already rejected, from 0 up to
                    ' iCount - 1.
                    If advSBar Then oFRM.advancedStatusstrip1.ProgBarValue = i
                    Dim r As DataRow
                    r = DV.Item(0).Row
                    r.RejectChanges()
                Next
                If advSBar = True Then oFRM.advancedStatusstrip1.ProgBarVisible = False
                Message(1013, rm.GetString("String9"))
            Else
                Message(1013, rm.GetString("String20"))
            End If
        Catch exc As Exception
            RaiseEvent DTerror(1013, exc.Message)
        Finally
            Cursor.Current = Cursors.Default
            killAction = False
        End Try
    End Sub

    Private Sub mnRejectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnRejectAll.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            If oDT.Rows.Count > 0 Then
                ' UserExit 1014 receives oDT.GetChanges, a table holding just the changed rows, or
                ' Nothing when there are none.
                RaiseEvent UserExit(1014, oDT.GetChanges)
                If killAction = False Then
                    ' Rejecting on the whole table reverts every row at once: added rows are
                    ' removed, and deleted or modified rows get back their original values.
                    oDT.RejectChanges()
                    Message(1014, rm.GetString("String10"))
                Else : Message(1014, rm.GetString("String20"))
                End If
            End If
        Catch exc As Exception
            RaiseEvent DTerror(1014, exc.Message)
        Finally
            Cursor.Current = Cursors.Default
            killAction = False
        End Try
    End Sub

#End Region

#Region "delete"
    Private Sub btDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelete.Click
        'initialize Delete-menu'
        Try
            If Not IsNothing(BS.Current) Then mnDeleteCurrent.Enabled = True Else mnDeleteCurrent.Enabled = False
            ' The filtered entry needs both an active filter and at least one row that passes it.
            If BS.Filter <> "" And BS.Count > 0 Then mnDeleteFiltered.Enabled = True Else mnDeleteFiltered.Enabled = False
            If oDT.Rows.Count > 0 Then mnDeleteAll.Enabled = True Else mnDeleteAll.Enabled = False
        Catch exc As Exception
            RaiseEvent DTerror(1021, exc.Message)
        End Try
    End Sub

    ' delete single record
    Private Sub mnDeleteCurrent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnDeleteCurrent.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            RaiseEvent UserExit(1022, BS.Current)
            If killAction = False Then
                ' Deletion goes ahead only on a Yes answer; the question and the title texts both
                ' come from rm.
                If MsgBox(rm.GetString("String12"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, rm.GetString("11")) = MsgBoxResult.Yes Then
                    BS.RemoveCurrent()
                    Message(1022, rm.GetString("15"))
                    ' Deleting shifts the positions of later rows, so a stored bookmark would
                    ' point at another row; it is cleared.
                    BookmarkedPosition = -1
                End If
            Else : Message(1022, rm.GetString("String20"))
            End If
        Catch exc As Exception
            RaiseEvent DTerror(1022, exc.Message)
        Finally
            Cursor.Current = Cursors.Default
            killAction = False
        End Try

    End Sub

    ' delete filtered recordset
    Private Sub mnDeleteFiltered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnDeleteFiltered.Click
        Dim iCount As Integer
        Try
            Cursor.Current = Cursors.WaitCursor
            RaiseEvent UserExit(1023, BS.Current)
            ' Besides a veto from UserExit, an empty filter or no visible rows also leads to
            ' message String20.
            If killAction = False And BS.Filter <> "" And BS.Count > 0 Then
                If MsgBox(rm.GetString("String13"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, rm.GetString("11")) = MsgBoxResult.Yes Then
                    iCount = BS.Count
                    If advSBar = True Then
                        oFRM.advancedStatusstrip1.ProgBarMin = 0
                        oFRM.advancedStatusstrip1.ProgBarMax = iCount
                        oFRM.advancedStatusstrip1.ProgBarVisible = True
                    End If
                    ' RemoveCurrent deletes the row at the current position and the filtered list
                    ' drops it, so BS.Count falls by one on each pass until the list is empty;
                    ' rows outside the filter are left alone. Progress counts the rows removed so
                    ' far: with iCount 4 the values are 0, 1, 2, 3.
                    Do While BS.Count > 0
                        If advSBar Then oFRM.advancedStatusstrip1.ProgBarValue = iCount - BS.Count
                        BS.RemoveCurrent()
                    Loop
                    BookmarkedPosition = -1
                    If advSBar = True Then oFRM.advancedStatusstrip1.ProgBarVisible = False
                    Message(1023, rm.GetString("15"))
                End If
            Else : Message(1023, rm.GetString("String20"))
            End If
        Catch exc As Exception
            RaiseEvent DTerror(1023, exc.Message)
        Finally
            Cursor.Current = Cursors.Default
            killAction = False
        End Try
    End Sub

    ' delete all records from DataTable with confirmation
    Private Sub mnDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnDeleteAll.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            RaiseEvent UserExit(1024, BS.Current)
            If killAction = False And oDT.Rows.Count > 0 Then
                If MsgBox(rm.GetString("String14"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, rm.GetString("11")) = MsgBoxResult.Yes Then
                    ' Each row is marked Deleted (an added one is dropped), so a save removes them
                    ' from the database too, and RejectChanges can bring them back.
                    For Each r As DataRow In oDT.Select()
                        ' Looping over the array returned by Select rather than over oDT.Rows lets
                        ' Delete drop added rows without changing the collection being walked.
                        r.Delete()
                    Next
                    BookmarkedPosition = -1
                    Message(1024, rm.GetString("15"))

                End If
            Else : Message(1024, rm.GetString("String20"))
            End If
        Catch exc As Exception
            RaiseEvent DTerror(1024, exc.Message)
        Finally
            Cursor.Current = Cursors.Default
            killAction = False
        End Try
    End Sub

#End Region

#End Region

#Region "bookmark"
    'initialize bookmark menu
    Private Sub btBookmark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBookmark.Click
        Try
            ' The bookmark entry is shown checked whenever a bookmark is stored, and jumping is
            ' offered only then; -1 means that no bookmark is set.
            If Not IsNothing(BS.Current) Then mnBookmarkCurrent.Enabled = True Else mnBookmarkCurrent.Enabled = False
            If BookmarkedPosition <> -1 Then
                mnBookmarkCurrent.Checked = True
                mnJump.Enabled = True
            Else
                mnBookmarkCurrent.Checked = False
                mnJump.Enabled = False
            End If
        Catch exc As Exception
            RaiseEvent DTerror(1031, exc.Message)
        End Try
    End Sub

    Private Sub mnJump_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnJump.Click
        Try
            ' The stored index must still lie within the rows BS shows now; for example, a
            ' bookmark of 7 is refused once only 5 rows remain, and String21 is shown.
            If BookmarkedPosition < BS.Count And BookmarkedPosition > -1 Then
                'valid bookmark
                RaiseEvent UserExit(1032, BS.Current)
                If killAction = False Then
                    BS.Position = BookmarkedPosition
                    mnBookmarkCurrent.Checked = True
                Else : Message(1032, rm.GetString("String20"))
                End If
            Else
                Message(1032, rm.GetString("String21"))
            End If
        Catch exc As Exception
            RaiseEvent DTerror(1032, exc.Message)
        Finally
            killAction = False
        End Try
    End Sub

    Private Sub mnBookmarkCurrent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnBookmarkCurrent.Click
        Try
            RaiseEvent UserExit(1033, BS.Current)
            If killAction = False Then
                ' The bookmark is a position in BS, not a reference to a row, which is why
                ' deleting rows or changing the filter clears it.
                BookmarkedPosition = BS.Position
                mnBookmarkCurrent.Checked = True
            Else
                Message(1033, rm.GetString("String20"))
            End If
        Catch exc As Exception
            RaiseEvent DTerror(1033, exc.Message)
        Finally
            killAction = False
        End Try
    End Sub


#End Region

#Region "filter"

    Private Sub btFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFilter.Click
        Try
            ' The filter inputs can be used only when oDT has rows, and deactivation only when BS
            ' has a filter.
            If oDT.Rows.Count > 0 Then
                comboFilterColumn.Enabled = True
                comboFilterOperand.Enabled = True
                tbFilterValue.Enabled = True
            Else
                comboFilterColumn.Enabled = False
                comboFilterOperand.Enabled = False
                tbFilterValue.Enabled = False
            End If
            If BS.Filter <> "" Then mnFilterDeactivate.Enabled = True Else mnFilterDeactivate.Enabled = False
        Catch exc As Exception
            RaiseEvent DTerror(1041, exc.Message)
        End Try
    End Sub

    Private Sub mnFilterActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnFilterActivate.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' All inputs must be set: a column index inside strFilterColumnNames, an operand and a
            ' value; otherwise String21 is shown and the filter stays as it was.
            If comboFilterColumn.SelectedIndex >= 0 And comboFilterColumn.SelectedIndex <= UBound(strFilterColumnNames) And comboFilterOperand.Text <> "" And tbFilterValue.Text <> "" Then
                Dim strFilterCriterium As String = ""
                Dim col As DataColumn
                Dim tp As Type
                ' Brackets let the column name contain spaces or other characters the expression
                ' syntax would otherwise misread; for example, column Order Date with operand >
                ' starts the criterion as [Order Date] > .
                strFilterCriterium = "[" & strFilterColumnNames(comboFilterColumn.SelectedIndex) & "]"
                ' The operand list shows the LIKE choice as the localized text String16, which is
                ' mapped back to the keyword here; every other operand is inserted as shown.
                If comboFilterOperand.Text = rm.GetString("String16") Then
                    strFilterCriterium &= " LIKE "
                Else
                    strFilterCriterium &= " " & comboFilterOperand.Text & " "
                End If

                col = oDT.Columns(strFilterColumnNames(comboFilterColumn.SelectedIndex))
                If Not IsNothing(col) Then
                    tp = col.DataType
                    Select Case tp
                        Case GetType(String)
                            ' String values are single-quoted, and quotes inside them are doubled,
                            ' so it's becomes 'it''s'.
                            strFilterCriterium &= "'" & tbFilterValue.Text.Replace("'", "''") & "'"
                        Case GetType(DateTime)
                            If IsDate(tbFilterValue.Text) Then
                                ' # delimits a date literal in DataColumn expression syntax, which
                                ' reads it in the invariant culture: the date typed in the user's
                                ' culture is written there, e.g. 13.03.2026 as 03/13/2026 00:00:00.
                                strFilterCriterium &= "#" & CDate(tbFilterValue.Text).ToString(Globalization.CultureInfo.InvariantCulture) & "#"
                            Else
                                RaiseEvent DTerror(1042, rm.GetString("String17"))
                                strFilterCriterium = ""
                            End If
                        Case Else
                            ' Any type other than String or DateTime is treated as numeric, so the
                            ' value is inserted without delimiters, in the invariant culture that
                            ' the expression reads: 25,5 typed in German becomes 25.5.
                            If IsNumeric(tbFilterValue.Text) Then
                                strFilterCriterium &= CDbl(tbFilterValue.Text).ToString(Globalization.CultureInfo.InvariantCulture)
                            Else
                                RaiseEvent DTerror(1042, rm.GetString("String18"))
                                strFilterCriterium = ""
                            End If
                    End Select
                End If
                ' UserExit 1042 is raised after the criterion is built, even when the value was
                ' rejected above.
                RaiseEvent UserExit(1042, BS.Current)
                ' A value that raised DTerror above leaves the criterion empty: nothing is applied.
                If killAction = False And strFilterCriterium <> "" Then
                    Filterstring = strFilterCriterium
                    ' A new filter changes which rows sit at which position, so the bookmark is
                    ' cleared.
                    BookmarkedPosition = -1
                    mnFilterActivate.Checked = True
                    showPosition()
                    ' BS.Count is read after the criterion has been stored, so message String19
                    ' reports a filter that matches no rows.
                    If BS.Count = 0 Then Message(1042, rm.GetString("String19"))
                Else
                    Message(1042, rm.GetString("String20"))
                End If
            Else
                Message(1042, rm.GetString("String21"))
            End If
        Catch exc As Exception
            RaiseEvent DTerror(1042, exc.Message)
        Finally
            Cursor.Current = Cursors.Default
            killAction = False
        End Try
    End Sub

    Private Sub mnFilterDeactivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnFilterDeactivate.Click
        Try
            RaiseEvent UserExit(1043, BS.Current)
            If killAction = False Then
                Cursor.Current = Cursors.WaitCursor
                ' The BS filter and Filterstring are both cleared here, and the bookmark is reset
                ' because positions change once every row is visible again.
                BS.Filter = ""
                Filterstring = ""
                BookmarkedPosition = -1
                mnFilterActivate.Checked = False
                showPosition()
            Else
                Message(1043, rm.GetString("String20"))
            End If
        Catch exc As Exception
            RaiseEvent DTerror(1043, exc.Message)
        Finally
            Cursor.Current = Cursors.Default
            killAction = False
        End Try
    End Sub

    ''' <summary>
    ''' Refills the operand list for the chosen column's type: every type gets the six comparison
    ''' operators, and String columns also get the LIKE entry String16. The list is cleared first so
    ''' entries from a previous column do not remain, and it stays empty when the column is not
    ''' found in oDT.
    ''' </summary>
    Private Sub comboFilterColumn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboFilterColumn.SelectedIndexChanged
        Try
            If comboFilterColumn.SelectedIndex >= 0 And comboFilterColumn.SelectedIndex <= UBound(strFilterColumnNames) Then
                Dim col As DataColumn
                Dim tp As Type
                col = oDT.Columns(strFilterColumnNames(comboFilterColumn.SelectedIndex))
                comboFilterOperand.Items.Clear()
                If Not IsNothing(col) Then
                    tp = col.DataType
                    Select Case tp
                        Case GetType(String)
                            comboFilterOperand.Items.AddRange(New String() {"=", "<>", "<", "<=", ">", ">=", rm.GetString("String16")})
                        Case Else
                            comboFilterOperand.Items.AddRange(New String() {"=", "<>", "<", "<=", ">", ">="})
                    End Select
                End If
            Else
                Message(1045, rm.GetString("String21"))
            End If
        Catch exc As Exception
            RaiseEvent DTerror(1044, exc.Message)
        End Try
    End Sub

#End Region

End Class
