Partial Class DataToolbar
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataToolbar))
        Me.TS = New System.Windows.Forms.ToolStrip()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.mnQuicker = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSlower = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnReset = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnAutoSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnHilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btFirst = New System.Windows.Forms.ToolStripButton()
        Me.btPrevious = New System.Windows.Forms.ToolStripButton()
        Me.lblPosition = New System.Windows.Forms.ToolStripLabel()
        Me.tbPosition = New System.Windows.Forms.ToolStripTextBox()
        Me.btRowState = New System.Windows.Forms.ToolStripButton()
        Me.btNext = New System.Windows.Forms.ToolStripButton()
        Me.btLast = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btAddNew = New System.Windows.Forms.ToolStripButton()
        Me.btDuplicate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btReject = New System.Windows.Forms.ToolStripDropDownButton()
        Me.mnRejectCurrent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnRejectFiltered = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnRejectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.btSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btDelete = New System.Windows.Forms.ToolStripDropDownButton()
        Me.mnDeleteCurrent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnDeleteFiltered = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnDeleteAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btBookmark = New System.Windows.Forms.ToolStripDropDownButton()
        Me.mnBookmarkCurrent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnJump = New System.Windows.Forms.ToolStripMenuItem()
        Me.btFilter = New System.Windows.Forms.ToolStripDropDownButton()
        Me.mnFilterMem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnFilterMem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnFilterMem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnFilterMem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnFilterMem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnFilterMem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnFilterMemTransfer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnFilterMemClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterFeldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.comboFilterColumn = New System.Windows.Forms.ToolStripComboBox()
        Me.OperandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.comboFilterOperand = New System.Windows.Forms.ToolStripComboBox()
        Me.WertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbFilterValue = New System.Windows.Forms.ToolStripTextBox()
        Me.mnFilterActivate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnFilterDeactivate = New System.Windows.Forms.ToolStripMenuItem()
        Me.btSort = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SortierFeldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.comboSortColumn = New System.Windows.Forms.ToolStripComboBox()
        Me.mnSortASC = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnSortDESC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TimerAutoMove = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TS.SuspendLayout()
        Me.SuspendLayout()
        '
        'TS
        '
        resources.ApplyResources(Me.TS, "TS")
        Me.TS.BackgroundImage = My.Resources.Resources.blueBackgroundStatusStrip
        Me.TS.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TS.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btOptions, Me.ToolStripSeparator1, Me.btFirst, Me.btPrevious, Me.lblPosition, Me.tbPosition, Me.btRowState, Me.btNext, Me.btLast, Me.ToolStripSeparator2, Me.btAddNew, Me.btDuplicate, Me.ToolStripSeparator3, Me.btReject, Me.btSave, Me.ToolStripSeparator4, Me.btDelete, Me.ToolStripSeparator5, Me.btBookmark, Me.btFilter, Me.btSort, Me.ToolStripSeparator6})
        Me.TS.Name = "TS"
        Me.ToolTip1.SetToolTip(Me.TS, resources.GetString("TS.ToolTip"))
        '
        'ContextMenuStrip1
        '
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ToolTip1.SetToolTip(Me.ContextMenuStrip1, resources.GetString("ContextMenuStrip1.ToolTip"))
        '
        'btOptions
        '
        resources.ApplyResources(Me.btOptions, "btOptions")
        Me.btOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnQuicker, Me.mnSlower, Me.mnReset, Me.ToolStripMenuItem3, Me.mnAutoSave, Me.ToolStripMenuItem4, Me.mnHilfe})
        Me.btOptions.Image = My.Resources.Resources.options_1_2
        Me.btOptions.Name = "btOptions"
        '
        'mnQuicker
        '
        resources.ApplyResources(Me.mnQuicker, "mnQuicker")
        Me.mnQuicker.Image = My.Resources.Resources.FFFRQuicker
        Me.mnQuicker.Name = "mnQuicker"
        '
        'mnSlower
        '
        resources.ApplyResources(Me.mnSlower, "mnSlower")
        Me.mnSlower.Image = My.Resources.Resources.FFFRSlower
        Me.mnSlower.Name = "mnSlower"
        '
        'mnReset
        '
        resources.ApplyResources(Me.mnReset, "mnReset")
        Me.mnReset.Image = My.Resources.Resources.FFFRReset
        Me.mnReset.Name = "mnReset"
        '
        'ToolStripMenuItem3
        '
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        '
        'mnAutoSave
        '
        resources.ApplyResources(Me.mnAutoSave, "mnAutoSave")
        Me.mnAutoSave.CheckOnClick = True
        Me.mnAutoSave.Image = My.Resources.Resources.DB
        Me.mnAutoSave.Name = "mnAutoSave"
        '
        'ToolStripMenuItem4
        '
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        '
        'mnHilfe
        '
        resources.ApplyResources(Me.mnHilfe, "mnHilfe")
        Me.mnHilfe.Image = My.Resources.Resources.Hilfe
        Me.mnHilfe.Name = "mnHilfe"
        '
        'ToolStripSeparator1
        '
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'btFirst
        '
        resources.ApplyResources(Me.btFirst, "btFirst")
        Me.btFirst.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btFirst.Image = My.Resources.Resources.DBfirst
        Me.btFirst.Name = "btFirst"
        '
        'btPrevious
        '
        resources.ApplyResources(Me.btPrevious, "btPrevious")
        Me.btPrevious.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btPrevious.DoubleClickEnabled = True
        Me.btPrevious.Image = My.Resources.Resources.DBprev
        Me.btPrevious.Name = "btPrevious"
        '
        'lblPosition
        '
        resources.ApplyResources(Me.lblPosition, "lblPosition")
        Me.lblPosition.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblPosition.Name = "lblPosition"
        '
        'tbPosition
        '
        resources.ApplyResources(Me.tbPosition, "tbPosition")
        Me.tbPosition.Name = "tbPosition"
        '
        'btRowState
        '
        resources.ApplyResources(Me.btRowState, "btRowState")
        Me.btRowState.AutoToolTip = False
        Me.btRowState.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btRowState.Image = My.Resources.Resources.a_Grey1
        Me.btRowState.Name = "btRowState"
        '
        'btNext
        '
        resources.ApplyResources(Me.btNext, "btNext")
        Me.btNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btNext.DoubleClickEnabled = True
        Me.btNext.Image = My.Resources.Resources.DBnext
        Me.btNext.Name = "btNext"
        '
        'btLast
        '
        resources.ApplyResources(Me.btLast, "btLast")
        Me.btLast.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btLast.Image = My.Resources.Resources.DBlast
        Me.btLast.Name = "btLast"
        '
        'ToolStripSeparator2
        '
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'btAddNew
        '
        resources.ApplyResources(Me.btAddNew, "btAddNew")
        Me.btAddNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btAddNew.Image = My.Resources.Resources.DBplus
        Me.btAddNew.Name = "btAddNew"
        '
        'btDuplicate
        '
        resources.ApplyResources(Me.btDuplicate, "btDuplicate")
        Me.btDuplicate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btDuplicate.Image = My.Resources.Resources.copy_1_1
        Me.btDuplicate.Name = "btDuplicate"
        '
        'ToolStripSeparator3
        '
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'btReject
        '
        resources.ApplyResources(Me.btReject, "btReject")
        Me.btReject.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btReject.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnRejectCurrent, Me.mnRejectFiltered, Me.ToolStripMenuItem1, Me.mnRejectAll})
        Me.btReject.Image = My.Resources.Resources.undo_1_1
        Me.btReject.Name = "btReject"
        '
        'mnRejectCurrent
        '
        resources.ApplyResources(Me.mnRejectCurrent, "mnRejectCurrent")
        Me.mnRejectCurrent.Name = "mnRejectCurrent"
        '
        'mnRejectFiltered
        '
        resources.ApplyResources(Me.mnRejectFiltered, "mnRejectFiltered")
        Me.mnRejectFiltered.Image = My.Resources.Resources.Selected
        Me.mnRejectFiltered.Name = "mnRejectFiltered"
        '
        'ToolStripMenuItem1
        '
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'mnRejectAll
        '
        resources.ApplyResources(Me.mnRejectAll, "mnRejectAll")
        Me.mnRejectAll.Image = My.Resources.Resources.DB
        Me.mnRejectAll.Name = "mnRejectAll"
        '
        'btSave
        '
        resources.ApplyResources(Me.btSave, "btSave")
        Me.btSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btSave.Image = My.Resources.Resources.DBsave
        Me.btSave.Name = "btSave"
        '
        'ToolStripSeparator4
        '
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'btDelete
        '
        resources.ApplyResources(Me.btDelete, "btDelete")
        Me.btDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btDelete.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnDeleteCurrent, Me.mnDeleteFiltered, Me.ToolStripMenuItem2, Me.mnDeleteAll})
        Me.btDelete.Image = My.Resources.Resources.DBminus
        Me.btDelete.Name = "btDelete"
        '
        'mnDeleteCurrent
        '
        resources.ApplyResources(Me.mnDeleteCurrent, "mnDeleteCurrent")
        Me.mnDeleteCurrent.Image = My.Resources.Resources.current
        Me.mnDeleteCurrent.Name = "mnDeleteCurrent"
        '
        'mnDeleteFiltered
        '
        resources.ApplyResources(Me.mnDeleteFiltered, "mnDeleteFiltered")
        Me.mnDeleteFiltered.Image = My.Resources.Resources.Selected
        Me.mnDeleteFiltered.Name = "mnDeleteFiltered"
        '
        'ToolStripMenuItem2
        '
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        'mnDeleteAll
        '
        resources.ApplyResources(Me.mnDeleteAll, "mnDeleteAll")
        Me.mnDeleteAll.Image = My.Resources.Resources.DB
        Me.mnDeleteAll.Name = "mnDeleteAll"
        '
        'ToolStripSeparator5
        '
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'btBookmark
        '
        resources.ApplyResources(Me.btBookmark, "btBookmark")
        Me.btBookmark.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btBookmark.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnBookmarkCurrent, Me.mnJump})
        Me.btBookmark.Image = My.Resources.Resources.DBjump
        Me.btBookmark.Name = "btBookmark"
        '
        'mnBookmarkCurrent
        '
        resources.ApplyResources(Me.mnBookmarkCurrent, "mnBookmarkCurrent")
        Me.mnBookmarkCurrent.Image = My.Resources.Resources.Bookmark
        Me.mnBookmarkCurrent.Name = "mnBookmarkCurrent"
        '
        'mnJump
        '
        resources.ApplyResources(Me.mnJump, "mnJump")
        Me.mnJump.Image = My.Resources.Resources.DBnext
        Me.mnJump.Name = "mnJump"
        '
        'btFilter
        '
        resources.ApplyResources(Me.btFilter, "btFilter")
        Me.btFilter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btFilter.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnFilterMem, Me.FilterFeldToolStripMenuItem, Me.comboFilterColumn, Me.OperandToolStripMenuItem, Me.comboFilterOperand, Me.WertToolStripMenuItem, Me.tbFilterValue, Me.mnFilterActivate, Me.mnFilterDeactivate})
        Me.btFilter.Image = My.Resources.Resources.DBFilter
        Me.btFilter.Name = "btFilter"
        '
        'mnFilterMem
        '
        resources.ApplyResources(Me.mnFilterMem, "mnFilterMem")
        Me.mnFilterMem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnFilterMem1, Me.mnFilterMem2, Me.mnFilterMem3, Me.mnFilterMem4, Me.mnFilterMem5, Me.ToolStripSeparator8, Me.mnFilterMemTransfer, Me.ToolStripMenuItem5, Me.mnFilterMemClear})
        Me.mnFilterMem.Image = My.Resources.Resources.a_Grey1
        Me.mnFilterMem.Name = "mnFilterMem"
        '
        'mnFilterMem1
        '
        resources.ApplyResources(Me.mnFilterMem1, "mnFilterMem1")
        Me.mnFilterMem1.CheckOnClick = True
        Me.mnFilterMem1.Image = My.Resources.Resources.Dotsmall
        Me.mnFilterMem1.Name = "mnFilterMem1"
        '
        'mnFilterMem2
        '
        resources.ApplyResources(Me.mnFilterMem2, "mnFilterMem2")
        Me.mnFilterMem2.CheckOnClick = True
        Me.mnFilterMem2.Image = My.Resources.Resources.Dotsmall
        Me.mnFilterMem2.Name = "mnFilterMem2"
        '
        'mnFilterMem3
        '
        resources.ApplyResources(Me.mnFilterMem3, "mnFilterMem3")
        Me.mnFilterMem3.CheckOnClick = True
        Me.mnFilterMem3.Image = My.Resources.Resources.Dotsmall
        Me.mnFilterMem3.Name = "mnFilterMem3"
        '
        'mnFilterMem4
        '
        resources.ApplyResources(Me.mnFilterMem4, "mnFilterMem4")
        Me.mnFilterMem4.CheckOnClick = True
        Me.mnFilterMem4.Image = My.Resources.Resources.Dotsmall
        Me.mnFilterMem4.Name = "mnFilterMem4"
        '
        'mnFilterMem5
        '
        resources.ApplyResources(Me.mnFilterMem5, "mnFilterMem5")
        Me.mnFilterMem5.CheckOnClick = True
        Me.mnFilterMem5.Image = My.Resources.Resources.Dotsmall
        Me.mnFilterMem5.Name = "mnFilterMem5"
        '
        'ToolStripSeparator8
        '
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'mnFilterMemTransfer
        '
        resources.ApplyResources(Me.mnFilterMemTransfer, "mnFilterMemTransfer")
        Me.mnFilterMemTransfer.Image = My.Resources.Resources.save
        Me.mnFilterMemTransfer.Name = "mnFilterMemTransfer"
        '
        'ToolStripMenuItem5
        '
        resources.ApplyResources(Me.ToolStripMenuItem5, "ToolStripMenuItem5")
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        '
        'mnFilterMemClear
        '
        resources.ApplyResources(Me.mnFilterMemClear, "mnFilterMemClear")
        Me.mnFilterMemClear.Image = My.Resources.Resources.DBminus
        Me.mnFilterMemClear.Name = "mnFilterMemClear"
        '
        'FilterFeldToolStripMenuItem
        '
        resources.ApplyResources(Me.FilterFeldToolStripMenuItem, "FilterFeldToolStripMenuItem")
        Me.FilterFeldToolStripMenuItem.Name = "FilterFeldToolStripMenuItem"
        '
        'comboFilterColumn
        '
        resources.ApplyResources(Me.comboFilterColumn, "comboFilterColumn")
        Me.comboFilterColumn.Name = "comboFilterColumn"
        '
        'OperandToolStripMenuItem
        '
        resources.ApplyResources(Me.OperandToolStripMenuItem, "OperandToolStripMenuItem")
        Me.OperandToolStripMenuItem.Name = "OperandToolStripMenuItem"
        '
        'comboFilterOperand
        '
        resources.ApplyResources(Me.comboFilterOperand, "comboFilterOperand")
        Me.comboFilterOperand.Name = "comboFilterOperand"
        '
        'WertToolStripMenuItem
        '
        resources.ApplyResources(Me.WertToolStripMenuItem, "WertToolStripMenuItem")
        Me.WertToolStripMenuItem.Name = "WertToolStripMenuItem"
        '
        'tbFilterValue
        '
        resources.ApplyResources(Me.tbFilterValue, "tbFilterValue")
        Me.tbFilterValue.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbFilterValue.Name = "tbFilterValue"
        '
        'mnFilterActivate
        '
        resources.ApplyResources(Me.mnFilterActivate, "mnFilterActivate")
        Me.mnFilterActivate.Image = My.Resources.Resources.DBFilterActive
        Me.mnFilterActivate.Name = "mnFilterActivate"
        '
        'mnFilterDeactivate
        '
        resources.ApplyResources(Me.mnFilterDeactivate, "mnFilterDeactivate")
        Me.mnFilterDeactivate.Image = My.Resources.Resources.DBFilterOff
        Me.mnFilterDeactivate.Name = "mnFilterDeactivate"
        '
        'btSort
        '
        resources.ApplyResources(Me.btSort, "btSort")
        Me.btSort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btSort.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SortierFeldToolStripMenuItem, Me.comboSortColumn, Me.mnSortASC, Me.mnSortDESC})
        Me.btSort.Image = My.Resources.Resources.dbsort
        Me.btSort.Name = "btSort"
        '
        'SortierFeldToolStripMenuItem
        '
        resources.ApplyResources(Me.SortierFeldToolStripMenuItem, "SortierFeldToolStripMenuItem")
        Me.SortierFeldToolStripMenuItem.Name = "SortierFeldToolStripMenuItem"
        '
        'comboSortColumn
        '
        resources.ApplyResources(Me.comboSortColumn, "comboSortColumn")
        Me.comboSortColumn.Name = "comboSortColumn"
        '
        'mnSortASC
        '
        resources.ApplyResources(Me.mnSortASC, "mnSortASC")
        Me.mnSortASC.Image = My.Resources.Resources.dbsort
        Me.mnSortASC.Name = "mnSortASC"
        '
        'mnSortDESC
        '
        resources.ApplyResources(Me.mnSortDESC, "mnSortDESC")
        Me.mnSortDESC.Image = My.Resources.Resources.DBdesc
        Me.mnSortDESC.Name = "mnSortDESC"
        '
        'ToolStripSeparator6
        '
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'TimerAutoMove
        '
        Me.TimerAutoMove.Interval = 1000
        '
        'ToolStripSeparator7
        '
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'DataToolbar
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.blueBackgroundStatusStrip
        Me.Controls.Add(Me.TS)
        Me.Name = "DataToolbar"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btOptions As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btFirst As System.Windows.Forms.ToolStripButton
    Friend WithEvents btPrevious As System.Windows.Forms.ToolStripButton
    Friend WithEvents btNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents btRowState As System.Windows.Forms.ToolStripButton
    Friend WithEvents btLast As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btAddNew As System.Windows.Forms.ToolStripButton
End Class
