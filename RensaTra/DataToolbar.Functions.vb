' Partial DataToolbar user control that drives record navigation and editing for the rows behind
' BS/oBS and the table oDT. Handlers for position changes, hovering and the context menu read the
' current row's RowState and turn it into a coloured icon, a tooltip and a statistics list. The
' public routines save, post messages, format the position text and lay out the buttons. Problems
' are reported through DTerror with a fixed code per routine instead of being thrown. A UserExit
' handler can set the shared killAction flag to veto a save or a commit, and each such routine
' clears that flag again when it finishes.
Partial Public Class DataToolbar
    Inherits System.Windows.Forms.UserControl

#Region "enumerations, events and variables"

#Region "enumerations"

    ''' <summary>
    ''' Values start at 1, so an unset variable of this type holds 0, which matches no member.
    ''' </summary>
    Enum ToolbarButtonWidth
        small = 1 ' width 18
        medium = 2 ' width 24
        big = 3 ' width 30
    End Enum

    'toolbar aliniere
    Enum AlignToolbarItems
        ''' <summary>
        ''' doAlignment picks the first button's left margin from these values; a value of 0 matches
        ''' none of its cases, so the margin is left as it was.
        ''' </summary>
        left = 1
        centered = 2
        right = 3
    End Enum


#End Region


#Region "events"

    ''' <summary>
    ''' Raised with code 10000 and the pending changes before a save, and with code 10004 and the
    ''' current item before a detached row is committed; a handler may set killAction to cancel that
    ''' step.
    ''' </summary>
    Public Delegate Sub UserExitEventHandler(ActionNO As Integer, ActionObject As Object)
    ''' <summary>
    ''' Each routine reports with its own number: 1200 context menu, 9000 position change, 10000
    ''' save, 10001 message, 10002 position text, 10003 alignment, 10004 dirty marking.
    ''' </summary>
    Public Delegate Sub DTerrorEventHandler(ENo As Integer, EMsg As String)
    Public Delegate Sub DTmessageEventHandler(ActionNo As Integer, ActionMessage As String)

#End Region


#Region "variables"

#End Region

#End Region


#Region "Form-level events"

    ''' <summary>
    ''' Because of Resume Next, an error on any line skips only that line and no exception is
    ''' raised; a Deleted row matches no case, so the tooltip becomes empty.
    ''' </summary>
    Private Sub btRowState_MouseHover(sender As Object, e As System.EventArgs) Handles btRowState.MouseHover

        On Error Resume Next
        Dim txToolTip As String = ""

        If Not IsNothing(BS.Current) Then

            btRowState.AutoToolTip = False
            Select Case BS.Current.row.rowstate

                Case DataRowState.Added
                    txToolTip = rm.GetString("String22")
                Case DataRowState.Detached
                    txToolTip = rm.GetString("String23")
                Case DataRowState.Modified
                    txToolTip = rm.GetString("String24")
                Case DataRowState.Unchanged
                    txToolTip = rm.GetString("String25")
            End Select

            btRowState.ToolTipText = txToolTip

        Else
            ' With no current item, the tooltip is left to the button's automatic text.
            btRowState.AutoToolTip = True


        End If


    End Sub

    ''' <summary>
    ''' The label and the edit box take turns in the same place and differ in width, so the layout
    ''' is computed again after each switch.
    ''' </summary>
    Private Sub lblPosition_Click(sender As Object, e As EventArgs) Handles lblPosition.Click

        On Error Resume Next
        lblPosition.Visible = False
        tbPosition.Visible = True
        doAlignment()

    End Sub

    Private Sub tbPosition_DoubleClick(sender As Object, e As EventArgs) Handles tbPosition.DoubleClick

        On Error Resume Next
        tbPosition.Visible = False
        lblPosition.Visible = True

        doAlignment()

    End Sub

    ''' <summary>
    ''' Rebuilds the menu on every opening as a single embedded two-column list of ten rows: a
    ''' heading, total rows, rows with errors, counts per row state, a spacer, a second heading and
    ''' the state of the current row.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) _
    Handles ContextMenuStrip1.Opening

        'Cream listview
        Try

            Dim LVitems(9) As ListViewItem
            Dim LVmessage(1) As String
            Dim myFontBoldUnderline As New System.Drawing.Font("Arial", 10, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
            Dim myFont As New System.Drawing.Font("Arial", 8)

            Dim Ndeleted As Integer = 0
            Dim Nadded As Integer = 0
            Dim Ndetached As Integer = 0
            Dim Nmodified As Integer = 0

            ' Calculate totals
            If Not IsNothing(oDT.GetChanges(DataRowState.Detached)) Then _
                Ndetached = oDT.GetChanges(DataRowState.Detached).Rows.Count
            If Not IsNothing(oDT.GetChanges(DataRowState.Added)) Then _
                Nadded = oDT.GetChanges(DataRowState.Added).Rows.Count
            If Not IsNothing(oDT.GetChanges(DataRowState.Modified)) Then _
                Nmodified = oDT.GetChanges(DataRowState.Modified).Rows.Count
            If Not IsNothing(oDT.GetChanges(DataRowState.Deleted)) Then _
                Ndeleted = oDT.GetChanges(DataRowState.Deleted).Rows.Count

            ' Make the strings
            LVmessage(0) = rm.GetString("String33")
            LVmessage(1) = "Info"
            LVitems(0) = New ListViewItem(LVmessage)
            LVitems(0).Font = myFontBoldUnderline

            LVmessage(0) = rm.GetString("String35")
            LVmessage(1) = oDT.Rows.Count.ToString
            LVitems(1) = New ListViewItem(LVmessage)
            LVitems(1).Font = myFont

            LVmessage(0) = rm.GetString("String39")
            ' The Integer length goes into the string array by implicit conversion.
            LVmessage(1) = oDT.GetErrors.Length
            LVitems(2) = New ListViewItem(LVmessage)
            LVitems(2).Font = myFont

            LVmessage(0) = rm.GetString("String29")
            LVmessage(1) = Ndetached.ToString
            LVitems(3) = New ListViewItem(LVmessage)
            LVitems(3).Font = myFont

            LVmessage(0) = rm.GetString("String28")
            LVmessage(1) = Nadded.ToString
            LVitems(4) = New ListViewItem(LVmessage)
            LVitems(4).Font = myFont


            LVmessage(0) = rm.GetString("String30")
            LVmessage(1) = Nmodified.ToString
            LVitems(5) = New ListViewItem(LVmessage)
            LVitems(5).Font = myFont


            LVmessage(0) = rm.GetString("String31")
            LVmessage(1) = Ndeleted.ToString
            LVitems(6) = New ListViewItem(LVmessage)
            LVitems(6).Font = myFont

            LVmessage(0) = " "
            LVmessage(1) = " "
            LVitems(7) = New ListViewItem(LVmessage)
            LVitems(7).Font = myFont

            LVmessage(0) = rm.GetString("String34")
            LVmessage(1) = " "
            LVitems(8) = New ListViewItem(LVmessage)
            LVitems(8).Font = myFontBoldUnderline

            ' Only the four listed states set the first column; otherwise LVmessage keeps what the
            ' previous row left in it.
            If Not IsNothing(BS.Current) Then

                Select Case (BS.Current.row.rowstate)
                    Case DataRowState.Added
                        LVmessage(0) = rm.GetString("String40")

                    Case DataRowState.Detached
                        LVmessage(0) = rm.GetString("String41")

                    Case DataRowState.Modified
                        LVmessage(0) = rm.GetString("String42")

                    Case DataRowState.Unchanged
                        LVmessage(0) = rm.GetString("String43")

                End Select
            Else
                LVmessage(0) = "-"

            End If

            LVitems(9) = New ListViewItem(LVmessage)
            LVitems(9).Font = myFont


            ' Clearing the items first keeps the menu to one hosted list per opening.
            ContextMenuStrip1.Items.Clear()
            ' The list of the last opening is released, so its window handle does not pile up.
            If Not IsNothing(mnListInfo) Then mnListInfo.Dispose()

            mnListInfo = New ListView()

            With mnListInfo
                .Font = New System.Drawing.Font("Arial", 10)
                .ForeColor = Color.Black
                .GridLines = False
                .MultiSelect = False
                .Sorting = SortOrder.None
                .View = View.Details
                .HeaderStyle = ColumnHeaderStyle.None

                .Width = 175
                mnListInfo.Height = 225

                .Clear()
                .BorderStyle = BorderStyle.None

                .Columns.Add("Object", 100, HorizontalAlignment.Left)
                .Columns.Add("Info", 50, HorizontalAlignment.Right)
                .Items.AddRange(LVitems)

                .Update()
                .Show()


            End With


            ' The host wraps the ListView so it can sit in the menu as an ordinary item.
            ContextMenuStrip1.Items.Add(New ToolStripControlHost(mnListInfo))

        Catch ex As Exception

            RaiseEvent DTerror(1200, ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' The position text is refreshed first, so it updates even when the icon step fails.
    ''' </summary>
    Private Sub oBS_PositionChanged(sender As Object, e As System.EventArgs) Handles oBS.PositionChanged

        Try
            'show position
            showPosition()

            'show image

            ' Under Mono a reset that fills an empty list raises PositionChanged while Position is
            ' still -1, and Current then throws instead of returning Nothing.
            If BS.Position > -1 AndAlso Not IsNothing(BS.Current) Then

                With BS

                    ' Green means Unchanged, yellow means Detached, red means Added or Modified,
                    ' and grey covers Deleted and the case where no row exists.
                    Select Case .Current.row.rowstate

                        Case DataRowState.Unchanged
                            btRowState.Image = My.Resources.a_Green1

                        Case DataRowState.Detached

                            btRowState.Image = My.Resources.a_Yellow1

                        Case DataRowState.Added, DataRowState.Modified

                            btRowState.Image = My.Resources.a_Red1


                        Case Else

                            btRowState.Image = My.Resources.a_Grey1

                    End Select
                End With

            Else


                btRowState.Image = My.Resources.a_Grey1

            End If


        Catch ex As Exception

            RaiseEvent DTerror(9000, ex.Message)

        End Try

    End Sub
#End Region

#Region "Public functions and subs"

    ''' <summary>
    ''' Returns True only after a completed update; False means either a veto or an exception, which
    ''' is reported through DTerror.
    ''' </summary>
    Public Function saveChanges() As Boolean

        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' GetChanges is Nothing when no changes are pending, and the handler receives it as it
            ' is.
            RaiseEvent UserExit(10000, oDT.GetChanges)

            If Not killAction Then

                Message(10000, rm.GetString("String1"))
                ' Validation and EndEdit come before UpdateAll so that an edit still open in a
                ' control or in the binding reaches the table before it is written.
                oFRM.ValidateChildren()

                oBS.EndEdit()
                oFRM.TableAdapterManager.UpdateAll(oDS)

                Message(10000, rm.GetString("String2"))
                ' False refreshes the bound values only, not the list's structure.
                oBS.ResetBindings(False)

                btRowState.Image = My.Resources.a_Green1

                Return True
            Else

                Message(10000, rm.GetString("String20"))
                Return False
            End If


        Catch ex As Exception

            RaiseEvent DTerror(10000, ex.Message)

            Return False

        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
            ' Clearing the flag in Finally limits a veto to this one save, whatever path was
            ' taken.
            killAction = False

        End Try

    End Function

    ''' <summary>
    ''' The parameters are Object and converted here, so an ActionNo that is not numeric lands in
    ''' the Catch as error 10001.
    ''' </summary>
    Public Sub Message(ByVal ActionNo As Object, ByVal ActionMessage As Object)

        Try

            ' The status strip is updated only when advSBar is set; the DTmessage event is raised
            ' in every case.
            If advSBar Then oFRM.advancedStatusstrip1.ShowMessage = ActionMessage
            RaiseEvent DTmessage(CInt(ActionNo), CStr(ActionMessage))

        Catch ex As Exception

            RaiseEvent DTerror(10001, ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Builds "current|total", adding "|F: visible" when a filter is set; for example Position 4,
    ''' 1234 table rows and 12 filtered items give "5|1,234|F: 12", with group separators following
    ''' the current culture.
    ''' </summary>
    Public Sub showPosition()

        Dim NoOfListItems As Integer
        Dim NoOfTableRows As Integer

        Dim Position As Integer


        Try

            lblPosition.Text = ""

            Dim txValue As String = ""

            NoOfListItems = BS.Count
            NoOfTableRows = oDT.Rows.Count

            ' An empty list shows -1, which the format renders as "-1", instead of the 0-based
            ' Position.
            Position = -1

            If BS.Count > 0 Then
                Position = BS.Position + 1
            End If


            txValue = Format(Position, "#,##0") & "|" & Format(NoOfTableRows, "#,##0")


            If BS.Filter <> "" Then

                txValue = txValue & "|" & "F: " & Format(NoOfListItems, "#,##0")

            End If

            'atribuirea textului, in dependeta de filtru
            lblPosition.Text = txValue

        Catch ex As Exception
            RaiseEvent DTerror(10002, ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Sums the widths of the fixed buttons plus 36, adds whichever of the label or edit box is
    ''' visible, and uses that total W as the left margin of the first button to shift the whole
    ''' row.
    ''' </summary>
    Public Sub doAlignment()

        Try

            Dim W As Integer

            W = btOptions.Width + btFirst.Width + btPrevious.Width + btNext.Width + btLast.Width + btAddNew.Width + btDuplicate.Width + btSave.Width + btReject.Width + btDelete.Width + btBookmark.Width + btFilter.Width + btSort.Width + 36

            If tbPosition.Visible = True Then
                W = W + tbPosition.Width

            Else
                W = W + lblPosition.Width

            End If

            Dim CW As Integer = TS.Width

            Select Case AlignItems

                Case AlignToolbarItems.left
                    btOptions.Margin = New System.Windows.Forms.Padding(0, 1, 0, 2)

                Case AlignToolbarItems.centered
                    ' With toolbar width 600 and W 400, the margin is 300 - 200 = 100; Math.Round
                    ' rounds halves to even, so 601/2 = 300.5 gives 300.
                    btOptions.Margin = New System.Windows.Forms.Padding(Math.Round(CW / 2) - Math.Round(W / 2, 0), 1, 0, 2)

                Case AlignToolbarItems.right
                    ' With width 600, W 400 and a sort button 24 wide, the margin is 600 - 400 -
                    ' 24 - 6 = 170.
                    btOptions.Margin = New System.Windows.Forms.Padding(CW - W - btSort.Width - 6, 1, 0, 2)

            End Select

        Catch ex As Exception
            RaiseEvent DTerror(10003, ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Call before editing the current row: an Unchanged row is flagged Modified at once
    ''' (SetModified is allowed only in that state), and a Detached row is committed unless UserExit
    ''' vetoes it.
    ''' </summary>
    Public Sub isDirty()

        Try
            ' check the current row's state before editing
            If BS.Current.row.rowstate = DataRowState.Unchanged Then
                BS.Current.row.setmodified()

            ElseIf BS.Current.row.rowstate = DataRowState.Detached Then
                RaiseEvent UserExit(10004, BS.Current)

                If Not killAction Then
                    BS.EndEdit()
                End If

            End If


            ' The state is read again because the steps above may have changed it; only Added or
            ' Modified rows get the timestamp and the red icon.
            If BS.Current.row.rowstate = DataRowState.Added _
                            Or BS.Current.row.rowstate = DataRowState.Modified _
                    Then
                'seteaza update column
                If UpdateColumn <> "" Then BS.Current.row.item(UpdateColumn) = Date.Now()
                btRowState.Image = My.Resources.a_Red1

            End If

        Catch ex As Exception

            RaiseEvent DTerror(10004, ex.Message)

        Finally
            ' A veto holds for this commit only.
            killAction = False

        End Try

    End Sub

    ''' <summary>
    ''' Stores "column'operand'value" in the first of the five memory slots whose menu item is
    ''' checked and shows it as that item's caption; when none is checked, nothing is stored.
    ''' </summary>
    Public Sub getFilterMemValues()
        On Error Resume Next

        Dim Value As String = comboFilterColumn.SelectedItem & "'" & comboFilterOperand.SelectedItem & "'" & tbFilterValue.Text

        If mnFilterMem1.Checked Then
            strFilterMemory(0) = Value
            mnFilterMem1.Text = Value

        ElseIf mnFilterMem2.Checked Then
            strFilterMemory(1) = Value
            mnFilterMem2.Text = Value

        ElseIf mnFilterMem3.Checked Then
            strFilterMemory(2) = Value
            mnFilterMem3.Text = Value

        ElseIf mnFilterMem4.Checked Then
            strFilterMemory(3) = Value
            mnFilterMem4.Text = Value

        ElseIf mnFilterMem5.Checked Then
            strFilterMemory(4) = Value
            mnFilterMem5.Text = Value

        End If

    End Sub

#End Region


End Class
