' A status bar control with a message label, an optional status image, date and time labels and a
' progress bar, all set through designer-visible properties. Messages come in two layers:
' StandardMessage is the resting text, and ShowMessage shows a temporary text that timerMessageOut
' replaces with the standard one after MessageOutTime seconds. ShowDate and ShowTime share
' timerDT, which refreshes both labels while either flag is set. Each progress bar property stores
' its value in a field and passes it to ProgBar at once, and the Load handler reapplies the stored
' image and docks the control at the bottom.
Imports System.ComponentModel

<Global.System.Drawing.ToolboxBitmap(GetType(advancedStatusstrip))> _
Public Class advancedStatusstrip

    ''' <summary>
    ''' Resting text, shown whenever no temporary message is active; _ShowMessage below holds the
    ''' temporary one.
    ''' </summary>
    Private _StandardMessage As String = ""
    Private _ShowMessage As String = ""

    Private _FlashMessage As Boolean = False
    Private _MessageForeColor As Color = Color.Black
    ''' <summary>
    ''' The default of 5 reaches timerMessageOut only when MessageOutTime is assigned, because the
    ''' field alone never touches the timer's interval.
    ''' </summary>
    Private _MessageOutTime As Integer = 5
    Private _MessageBeep As Boolean = False

    Private _Img As Boolean = False
    Private _ShowDate As Boolean = False
    Private _ShowTime As Boolean = False

    Private _ProgBarMax As Integer = 100
    Private _ProgbarMin As Integer = 0
    Private _ProgbarVisible As Boolean = False
    Private _ProgBarValue As Integer = 0
    Private _IMGpic As Integer = 0

    ''' <summary>
    ''' Only Help, Info and Loading use their own value as an ImageList1 index; ImagePic maps the
    ''' four dots to other indexes.
    ''' </summary>
    Enum IMG
        GreyDot = 0
        GreenDot = 1
        YellowDot = 2
        RedDot = 3
        Help = 4
        Info = 5
        Loading = 6
    End Enum
    ''' <summary>
    ''' The getter returns the stored field rather than reading ProgBar, so field and bar stay in
    ''' step only through this setter.
    ''' </summary>
    <Description("Progressbar maximum value"), Category("Advanced Properties"), Browsable(True), DisplayName("ProgressBar Max")> Public Property ProgBarMax() As Integer
        Get
            Return _ProgBarMax
        End Get
        Set(ByVal value As Integer)
            _ProgBarMax = value
            ProgBar.Maximum = value
        End Set
    End Property
    <Description("Progressbar minimum value"), Category("Advanced Properties"), Browsable(True), DisplayName("ProgressBar Min")> Public Property ProgBarMin() As Integer
        Get
            Return _ProgbarMin
        End Get
        Set(ByVal value As Integer)
            _ProgbarMin = value
            ProgBar.Minimum = value
        End Set
    End Property
    <Description("Progressbar visible"), Category("Advanced Properties"), Browsable(True), DisplayName("ProgressBar visible")> Public Property ProgBarVisible() As Integer
        Get
            Return _ProgbarVisible
        End Get
        Set(ByVal value As Integer)
            _ProgbarVisible = value
            ProgBar.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' Set ProgBarMin and ProgBarMax before this, since the value goes straight to ProgBar and is
    ''' checked against whatever range the bar has at that moment.
    ''' </summary>
    <Description("Progressbar value"), Category("Advanced Properties"), Browsable(True), DisplayName("ProgressBar value")> Public Property ProgBarValue() As Integer
        Get
            Return _ProgBarValue
        End Get
        Set(ByVal value As Integer)
            _ProgBarValue = value
            ProgBar.Value = value
        End Set
    End Property
    <Description("Choose picture"), Category("Advanced Properties"), Browsable(True), DisplayName("Picture")> Public Property ImagePic() As IMG
        Get
            Return _IMGpic
        End Get
        Set(ByVal value As IMG)
            _IMGpic = value
            ' The dots are swapped in pairs: GreenDot (1) uses index 0, GreyDot (0) index 1,
            ' RedDot (3) index 2 and YellowDot (2) index 3, while Help, Info and Loading use 4, 5
            ' and 6.
            Select Case value
                Case IMG.Info
                    lblImage.Image = ImageList1.Images(IMG.Info)
                Case IMG.GreenDot
                    lblImage.Image = ImageList1.Images(IMG.GreenDot - 1)
                Case IMG.GreyDot
                    lblImage.Image = ImageList1.Images(IMG.GreyDot + 1)
                Case IMG.Help
                    lblImage.Image = ImageList1.Images(IMG.Help)
                Case IMG.RedDot
                    lblImage.Image = ImageList1.Images(IMG.RedDot - 1)
                Case IMG.YellowDot
                    lblImage.Image = ImageList1.Images(IMG.YellowDot + 1)
                Case IMG.Loading
                    lblImage.Image = ImageList1.Images(IMG.Loading)
            End Select
        End Set
    End Property
    <Description("Text of standard message"), Category("Advanced Properties"), Browsable(True), DisplayName("Standard Message")> Public Property StandardMessage() As String
        Get
            Return _StandardMessage
        End Get
        Set(ByVal value As String)
            _StandardMessage = value
            ' An empty value is stored, but the label keeps its current text. A non-empty value
            ' replaces whatever is shown, even a temporary message, and leaves timerMessageOut
            ' running.
            If value <> "" Then
                lblMessage.Text = value
                If MessageBeep Then Beep()
                Me.Refresh()
            End If
        End Set
    End Property

    <Description("Text of current message to show"), Category("Advanced Properties"), Browsable(True), DisplayName("Current Message")> Public Property ShowMessage() As String
        Get
            Return _ShowMessage
        End Get
        Set(ByVal value As String)
            _ShowMessage = value
            ' Empty text ends a temporary message early. For example, ShowMessage = "Saved" with
            ' MessageOutTime 5 shows "Saved" for 5000 ms before the tick restores the standard
            ' text.
            If value = "" Then
                lblMessage.Text = StandardMessage
                timerMessageOut.Enabled = False
            Else
                lblMessage.Text = value
                Refresh()
                If MessageBeep Then Beep()
                ' Stopped first, so a new message gets its full time.
                timerMessageOut.Enabled = False
                timerMessageOut.Enabled = True
            End If
        End Set
    End Property

    <Description("Message timeout in seconds"), Category("Advanced Properties"), Browsable(True), DisplayName("Time out time")> Public Property MessageOutTime() As Integer
        Get
            Return _MessageOutTime
        End Get
        Set(ByVal value As Integer)
            _MessageOutTime = value
            ' Seconds become milliseconds, e.g. 5 gives 5000. Zero or a negative value is stored
            ' but leaves the interval unchanged.
            If value > 0 Then timerMessageOut.Interval = value * 1000
        End Set
    End Property

    ''' <summary>
    ''' Read by the StandardMessage, ShowMessage and ShowImage setters, each of which beeps when
    ''' this is True.
    ''' </summary>
    <Description("Send beep sound"), Category("Advanced Properties"), Browsable(True), DisplayName("Message Beep")> Public Property MessageBeep() As Boolean
        Get
            Return _MessageBeep
        End Get
        Set(ByVal value As Boolean)
            _MessageBeep = value
        End Set
    End Property

    <Description("Show/hide picture"), Category("Advanced Properties"), Browsable(True), DisplayName("Show Picture")> Public Property ShowImage() As Boolean
        Get
            Return _Img
        End Get
        Set(ByVal value As Boolean)
            _Img = value
            lblImage.Visible = value
            ' Showing or hiding the image also beeps when MessageBeep is on.
            If MessageBeep Then Beep()
            Me.Refresh()
        End Set
    End Property
    <Description("Show/hide Date info"), Category("Advanced Properties"), Browsable(True), DisplayName("Show Date")> Public Property ShowDate() As Boolean
        Get
            Return _ShowDate
        End Get
        Set(ByVal value As Boolean)
            _ShowDate = value
            lblDate.Visible = value
            ' Both texts are set now so the labels do not show their placeholders until the first
            ' tick, 60 seconds later. timerDT runs while either label is shown. The flags are read,
            ' not the labels' Visible, which stays False while the host form is hidden.
            lblDate.Text = Format(Now, "Short Date")
            lblTime.Text = Format(Now, "HH:mm")
            If _ShowDate Or _ShowTime Then
                timerDT.Enabled = True
            Else
                timerDT.Enabled = False
            End If
        End Set
    End Property

    <Description("Show/hide Time info"), Category("Advanced Properties"), Browsable(True), DisplayName("Show Time")> Public Property ShowTime() As Boolean
        Get
            Return _ShowTime
        End Get
        Set(ByVal value As Boolean)
            ' Mirrors ShowDate. Either setter stops timerDT only when the other flag is also
            ' False, so with ShowDate True, setting ShowTime False keeps the timer running.
            _ShowTime = value
            lblTime.Visible = value
            lblDate.Text = Format(Now, "Short Date")
            lblTime.Text = Format(Now, "HH:mm")
            If _ShowDate Or _ShowTime Then
                timerDT.Enabled = True
            Else
                timerDT.Enabled = False
            End If
        End Set
    End Property

    <Description("Version info"), Category("Advanced Properties"), Browsable(True), DisplayName("Version")> Public ReadOnly Property VersionInfo() As String
        Get
            ' Application.ProductVersion describes the running application, not this control's own
            ' assembly.
            Return Application.ProductVersion
        End Get
    End Property

    ''' <summary>
    ''' Each tick clears the temporary message through ShowMessage, which brings back the standard
    ''' text and stops timerMessageOut.
    ''' </summary>
    Private Sub timerFlash_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerFlash.Tick
        lblMessage.Visible = Not lblDate.Visible
        ShowMessage = ""
        Refresh()
        Application.DoEvents()
    End Sub

    Private Sub TimerMessageOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerMessageOut.Tick
        ' The timer must be disabled after this assignment, because the ShowMessage setter
        ' restarts the timer for any non-empty text. If StandardMessage is empty, the setter has
        ' already stopped it.
        ShowMessage = StandardMessage
        timerMessageOut.Enabled = False
        Application.DoEvents()
    End Sub

    Private Sub TimerDT_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerDT.Tick
        ' "Short Date" follows the system's short date format, and "HH:mm" is 24-hour time, for
        ' example 14:05.
        lblDate.Text = Format(Now, "Short Date")
        lblTime.Text = Format(Now, "HH:mm")
        Refresh()
        Application.DoEvents()

    End Sub

    Private Sub advStatusStrip_BackgroundImageChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.BackgroundImageChanged
        ' Any assignment that raises an error is skipped and the remaining ones still run.
        On Error Resume Next
        StatusStrip1.BackgroundImage = BackgroundImage
        lblDate.BackgroundImage = BackgroundImage
        lblTime.BackgroundImage = BackgroundImage
        lblMessage.BackgroundImage = BackgroundImage
    End Sub

    Private Sub advStatusStrip_FontChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.FontChanged
        ' Only the message label follows the control's font; the date and time labels keep their
        ' own.
        lblMessage.Font = Me.Font
    End Sub

    ''' <summary>
    ''' Shows the image of ImagePic, which the host may have set before Load (GreyDot by
    ''' default). Docking at load overrides any Dock set in the designer.
    ''' </summary>
    Private Sub advStatusStrip_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'wieder da rein, sonst ist das Bild unsichtbar

        ImagePic = _IMGpic
        Me.Dock = DockStyle.Bottom
    End Sub

End Class
