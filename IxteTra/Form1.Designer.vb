<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CharsLabel As System.Windows.Forms.Label
        Dim DateTimeStampLabel As System.Windows.Forms.Label
        Dim IDLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Number_intLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TesttableBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataToolstripDataSet = New IxteTra.DataToolstripDataSet()
        Me.TesttableTableAdapter = New IxteTra.DataToolstripDataSetTableAdapters.TesttableTableAdapter()
        Me.TableAdapterManager = New IxteTra.DataToolstripDataSetTableAdapters.TableAdapterManager()
        Me.TesttableBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TesttableBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.TesttableDataGridView = New System.Windows.Forms.DataGridView()
        Me.IDTextBox = New System.Windows.Forms.TextBox()
        Me.CharsTextBox = New System.Windows.Forms.TextBox()
        Me.Number_intTextBox = New System.Windows.Forms.TextBox()
        Me.DateTimeStampDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.advancedStatusstrip1 = New GarlaDex.advancedStatusstrip()
        Me.lblRowstate = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataToolbar1 = New RensaTra.DataToolbar()
        IDLabel = New System.Windows.Forms.Label()
        CharsLabel = New System.Windows.Forms.Label()
        Number_intLabel = New System.Windows.Forms.Label()
        DateTimeStampLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        CType(Me.TesttableBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataToolstripDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TesttableBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TesttableBindingNavigator.SuspendLayout()
        CType(Me.TesttableDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IDLabel
        '
        resources.ApplyResources(IDLabel, "IDLabel")
        IDLabel.Name = "IDLabel"
        '
        'CharsLabel
        '
        resources.ApplyResources(CharsLabel, "CharsLabel")
        CharsLabel.Name = "CharsLabel"
        '
        'Number_intLabel
        '
        resources.ApplyResources(Number_intLabel, "Number_intLabel")
        Number_intLabel.Name = "Number_intLabel"
        '
        'DateTimeStampLabel
        '
        resources.ApplyResources(DateTimeStampLabel, "DateTimeStampLabel")
        DateTimeStampLabel.Name = "DateTimeStampLabel"
        '
        'Label1
        '
        resources.ApplyResources(Label1, "Label1")
        Label1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TesttableBindingSource, "DateTimeStamp", True))
        Label1.Name = "Label1"
        '
        'TesttableBindingSource
        '
        Me.TesttableBindingSource.DataMember = "Testtable"
        Me.TesttableBindingSource.DataSource = Me.DataToolstripDataSet
        '
        'DataToolstripDataSet
        '
        Me.DataToolstripDataSet.DataSetName = "DataToolstripDataSet"
        Me.DataToolstripDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TesttableTableAdapter
        '
        Me.TesttableTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.TesttableTableAdapter = Me.TesttableTableAdapter
        Me.TableAdapterManager.UpdateOrder = IxteTra.DataToolstripDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'TesttableBindingNavigator
        '
        Me.TesttableBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.TesttableBindingNavigator.BindingSource = Me.TesttableBindingSource
        Me.TesttableBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.TesttableBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.TesttableBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.TesttableBindingNavigatorSaveItem})
        resources.ApplyResources(Me.TesttableBindingNavigator, "TesttableBindingNavigator")
        Me.TesttableBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.TesttableBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.TesttableBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.TesttableBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.TesttableBindingNavigator.Name = "TesttableBindingNavigator"
        Me.TesttableBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BindingNavigatorAddNewItem, "BindingNavigatorAddNewItem")
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        resources.ApplyResources(Me.BindingNavigatorCountItem, "BindingNavigatorCountItem")
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BindingNavigatorDeleteItem, "BindingNavigatorDeleteItem")
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BindingNavigatorMoveFirstItem, "BindingNavigatorMoveFirstItem")
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BindingNavigatorMovePreviousItem, "BindingNavigatorMovePreviousItem")
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        resources.ApplyResources(Me.BindingNavigatorSeparator, "BindingNavigatorSeparator")
        '
        'BindingNavigatorPositionItem
        '
        resources.ApplyResources(Me.BindingNavigatorPositionItem, "BindingNavigatorPositionItem")
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        resources.ApplyResources(Me.BindingNavigatorSeparator1, "BindingNavigatorSeparator1")
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BindingNavigatorMoveNextItem, "BindingNavigatorMoveNextItem")
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BindingNavigatorMoveLastItem, "BindingNavigatorMoveLastItem")
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        resources.ApplyResources(Me.BindingNavigatorSeparator2, "BindingNavigatorSeparator2")
        '
        'TesttableBindingNavigatorSaveItem
        '
        Me.TesttableBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.TesttableBindingNavigatorSaveItem, "TesttableBindingNavigatorSaveItem")
        Me.TesttableBindingNavigatorSaveItem.Name = "TesttableBindingNavigatorSaveItem"
        '
        'TesttableDataGridView
        '
        Me.TesttableDataGridView.AutoGenerateColumns = False
        Me.TesttableDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TesttableDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.TesttableDataGridView.DataSource = Me.TesttableBindingSource
        resources.ApplyResources(Me.TesttableDataGridView, "TesttableDataGridView")
        Me.TesttableDataGridView.Name = "TesttableDataGridView"
        Me.TesttableDataGridView.RowTemplate.Height = 24
        '
        'IDTextBox
        '
        Me.IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TesttableBindingSource, "ID", True))
        resources.ApplyResources(Me.IDTextBox, "IDTextBox")
        Me.IDTextBox.Name = "IDTextBox"
        '
        'CharsTextBox
        '
        Me.CharsTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TesttableBindingSource, "Chars", True))
        resources.ApplyResources(Me.CharsTextBox, "CharsTextBox")
        Me.CharsTextBox.Name = "CharsTextBox"
        '
        'Number_intTextBox
        '
        Me.Number_intTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TesttableBindingSource, "Number_int", True))
        resources.ApplyResources(Me.Number_intTextBox, "Number_intTextBox")
        Me.Number_intTextBox.Name = "Number_intTextBox"
        '
        'DateTimeStampDateTimePicker
        '
        Me.DateTimeStampDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TesttableBindingSource, "DateTimeStamp", True))
        Me.DateTimeStampDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        resources.ApplyResources(Me.DateTimeStampDateTimePicker, "DateTimeStampDateTimePicker")
        Me.DateTimeStampDateTimePicker.Name = "DateTimeStampDateTimePicker"
        '
        'advancedStatusstrip1
        '
        resources.ApplyResources(Me.advancedStatusstrip1, "advancedStatusstrip1")
        Me.advancedStatusstrip1.ImagePic = CType(0, GarlaDex.advancedStatusstrip.IMG)
        Me.advancedStatusstrip1.MessageBeep = False
        Me.advancedStatusstrip1.MessageOutTime = 5
        Me.advancedStatusstrip1.Name = "advancedStatusstrip1"
        Me.advancedStatusstrip1.ProgBarMax = 100
        Me.advancedStatusstrip1.ProgBarMin = 0
        Me.advancedStatusstrip1.ProgBarValue = 0
        Me.advancedStatusstrip1.ProgBarVisible = 0
        Me.advancedStatusstrip1.ShowDate = False
        Me.advancedStatusstrip1.ShowImage = False
        Me.advancedStatusstrip1.ShowMessage = ""
        Me.advancedStatusstrip1.ShowTime = False
        Me.advancedStatusstrip1.StandardMessage = ""
        '
        'lblRowstate
        '
        resources.ApplyResources(Me.lblRowstate, "lblRowstate")
        Me.lblRowstate.Name = "lblRowstate"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Chars"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Number_int"
        DataGridViewCellStyle1.Format = "N0"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Number_numeric"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "DateTimeStamp"
        DataGridViewCellStyle2.Format = "G"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Picture"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataToolbar1
        '
        Me.DataToolbar1.advSBar = True
        Me.DataToolbar1.AlignItems = RensaTra.DataToolbar.AlignToolbarItems.centered
        Me.DataToolbar1.autoSave = True
        resources.ApplyResources(Me.DataToolbar1, "DataToolbar1")
        Me.DataToolbar1.BookmarkedPosition = -1
        Me.DataToolbar1.BS = Me.TesttableBindingSource
        Me.DataToolbar1.ButtonSize = RensaTra.DataToolbar.ToolbarButtonWidth.medium
        Me.DataToolbar1.FilterColumns = "ID,ID;Chars,Text"
        Me.DataToolbar1.Filterstring = Nothing
        Me.DataToolbar1.HighValueColumn = ""
        Me.DataToolbar1.killAction = False
        Me.DataToolbar1.Name = "DataToolbar1"
        Me.DataToolbar1.SortColumns = "ID,ID;Chars,Text"
        Me.DataToolbar1.SortString = Nothing
        Me.DataToolbar1.UpdateColumn = "DateTimeStamp"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblRowstate)
        Me.Controls.Add(Me.DataToolbar1)
        Me.Controls.Add(Me.advancedStatusstrip1)
        Me.Controls.Add(Label1)
        Me.Controls.Add(DateTimeStampLabel)
        Me.Controls.Add(Me.DateTimeStampDateTimePicker)
        Me.Controls.Add(Number_intLabel)
        Me.Controls.Add(Me.Number_intTextBox)
        Me.Controls.Add(CharsLabel)
        Me.Controls.Add(Me.CharsTextBox)
        Me.Controls.Add(IDLabel)
        Me.Controls.Add(Me.IDTextBox)
        Me.Controls.Add(Me.TesttableDataGridView)
        Me.Controls.Add(Me.TesttableBindingNavigator)
        Me.Name = "Form1"
        CType(Me.TesttableBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataToolstripDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TesttableBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TesttableBindingNavigator.ResumeLayout(False)
        Me.TesttableBindingNavigator.PerformLayout()
        CType(Me.TesttableDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataToolstripDataSet As DataToolstripDataSet
    Friend WithEvents TesttableBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TesttableTableAdapter As DataToolstripDataSetTableAdapters.TesttableTableAdapter
    Public WithEvents TableAdapterManager As DataToolstripDataSetTableAdapters.TableAdapterManager
    Friend WithEvents TesttableBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TesttableBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents TesttableDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CharsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Number_intTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateTimeStampDateTimePicker As System.Windows.Forms.DateTimePicker
    Public WithEvents advancedStatusstrip1 As GarlaDex.advancedStatusstrip
    Private WithEvents DataToolbar1 As RensaTra.DataToolbar
    Private WithEvents lblRowstate As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
