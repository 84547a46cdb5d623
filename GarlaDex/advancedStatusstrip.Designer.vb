<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class advancedStatusstrip
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(advancedStatusstrip))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblMessage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblImage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblDate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.timerDT = New System.Windows.Forms.Timer(Me.components)
        Me.timerFlash = New System.Windows.Forms.Timer(Me.components)
        Me.timerMessageOut = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblMessage, Me.ProgBar, Me.lblImage, Me.lblDate, Me.lblTime, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(685, 21)
        Me.StatusStrip1.TabIndex = 0
        '
        'lblMessage
        '
        Me.lblMessage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(389, 16)
        Me.lblMessage.Spring = True
        Me.lblMessage.Text = "?"
        '
        'ProgBar
        '
        Me.ProgBar.Name = "ProgBar"
        Me.ProgBar.Size = New System.Drawing.Size(100, 15)
        Me.ProgBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgBar.Value = 50
        Me.ProgBar.Visible = False
        '
        'lblImage
        '
        Me.lblImage.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.lblImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.lblImage.ImageTransparentColor = System.Drawing.Color.Green
        Me.lblImage.Name = "lblImage"
        Me.lblImage.Size = New System.Drawing.Size(4, 16)
        '
        'lblDate
        '
        Me.lblDate.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.lblDate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(83, 16)
        Me.lblDate.Text = "00.00.0000"
        Me.lblDate.Visible = False
        '
        'lblTime
        '
        Me.lblTime.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.lblTime.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(48, 16)
        Me.lblTime.Text = "00:00"
        '
        'timerDT
        '
        Me.timerDT.Interval = 60000
        '
        'timerFlash
        '
        Me.timerFlash.Interval = 1000
        '
        'timerMessageOut
        '
        Me.timerMessageOut.Interval = 5000
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "a_Green1.gif")
        Me.ImageList1.Images.SetKeyName(1, "a_Grey1.gif")
        Me.ImageList1.Images.SetKeyName(2, "a_Red1.gif")
        Me.ImageList1.Images.SetKeyName(3, "a_Yellow1.gif")
        Me.ImageList1.Images.SetKeyName(4, "Hilfe.png")
        Me.ImageList1.Images.SetKeyName(5, "Information-icon_1.png")
        Me.ImageList1.Images.SetKeyName(6, "loading.gif")
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(13, 16)
        Me.ToolStripStatusLabel1.Text = " "
        '
        'advancedStatusstrip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "advancedStatusstrip"
        Me.Size = New System.Drawing.Size(685, 21)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblMessage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblImage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblDate As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTime As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents timerDT As System.Windows.Forms.Timer
    Private WithEvents timerFlash As System.Windows.Forms.Timer
    Private WithEvents timerMessageOut As System.Windows.Forms.Timer
    Private WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ProgBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel

End Class
