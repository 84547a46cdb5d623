''' <summary>
''' Drives advancedStatusstrip on a shown form and reads the items of its inner StatusStrip back by
''' name. Reflection reaches two private fields. One lets the tests recolour the image list, so a
''' picture can be identified by one pixel. The other gives access to the date timer, so its state
''' can be checked and a tick seen within a short wait. Each test builds its own strip and disposes
''' the host form at the end.
''' </summary>
Public Class StatusStripTests

    Private Shared Function Show(ByVal strip As advancedStatusstrip) As Form
        Dim form As New Form()
        form.Controls.Add(strip)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function Part(ByVal strip As advancedStatusstrip, ByVal name As String) As ToolStripItem
        Return CType(strip.Controls("StatusStrip1"), StatusStrip).Items(name)
    End Function

    ''' <summary>Gives each of the seven blank images of the strip's ImageList a colour of its own.</summary>
    Private Shared Sub PaintImages(ByVal strip As advancedStatusstrip)
        ' The list is private, so reflection is the only way in. Clearing it first keeps the
        ' indices 0 to 6 of the added squares equal to the loop counter.
        Dim images As ImageList = CType(GetType(advancedStatusstrip).GetField("_ImageList1", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(strip), ImageList)
        images.Images.Clear()
        For i As Integer = 0 To 6
            Dim b As New Bitmap(16, 16)
            Using g As Graphics = Graphics.FromImage(b)
                ' The red channel is i times 30, from 0 to 180, and fully opaque, so the pixel
                ' reads back unchanged.
                g.Clear(Color.FromArgb(255, i * 30, 0, 0))
            End Using
            images.Images.Add(b)
        Next
    End Sub

    Private Shared Function Shown(ByVal strip As advancedStatusstrip) As Integer
        ' Undoes PaintImages: the red value of the centre pixel divided by 30 gives the index. For
        ' example, image 6 has red 180, and 180 \ 30 = 6.
        Return CType(Part(strip, "lblImage").Image, Bitmap).GetPixel(8, 8).R \ 30
    End Function

    <Fact>
    Public Sub AMessageFallsBackToTheStandardMessageAfterItsTime()
        Dim strip As New advancedStatusstrip()
        Using form As Form = Show(strip)
            strip.StandardMessage = "Ready"
            Assert.Equal("Ready", Part(strip, "lblMessage").Text)
            strip.MessageOutTime = 1
            ' Zero, like a negative value, keeps the interval it had.
            strip.MessageOutTime = 0
            strip.ShowMessage = "Saved"
            Assert.Equal("Saved", Part(strip, "lblMessage").Text)
            ' The two waits, 600 ms and then 2000 ms in total, bracket the timeout set by
            ' MessageOutTime = 1. The message must still show after the first and be gone after
            ' the second.
            Pump(600)
            Assert.Equal("Saved", Part(strip, "lblMessage").Text)
            Pump(1400)
            Assert.Equal("Ready", Part(strip, "lblMessage").Text)
            strip.ShowMessage = "Again"
            ' An empty message puts the standard one back at once, without waiting for the
            ' timeout.
            strip.ShowMessage = ""
            Assert.Equal("Ready", Part(strip, "lblMessage").Text)
        End Using
    End Sub

    Private Shared Function DateTimer(ByVal strip As advancedStatusstrip) As Timer
        Return CType(GetType(advancedStatusstrip).GetField("_timerDT", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(strip), Timer)
    End Function

    <Fact>
    Public Sub DateAndTimeShowTheCurrentValues()
        ' Set by the host's designer code, while its form is still hidden, each starts the timer.
        For Each setting As String In {"ShowDate", "ShowTime"}
            Dim hidden As New advancedStatusstrip()
            Using host As New Form()
                host.Controls.Add(hidden)
                ' CallByName sets the property by its name, so one loop covers both settings; the
                ' timer is checked right after Show.
                CallByName(hidden, setting, CallType.Let, True)
                host.Show()
                Assert.True(DateTimer(hidden).Enabled, setting)
            End Using
        Next
        Dim strip As New advancedStatusstrip()
        Using form As Form = Show(strip)
            strip.ShowDate = True
            Assert.True(Part(strip, "lblDate").Visible)
            Assert.Equal(Date.Today.ToShortDateString(), Part(strip, "lblDate").Text)
            ' Both the minute before and the minute after setting ShowTime are accepted, so a
            ' minute boundary between the two reads cannot fail the test.
            Dim minute As String = Date.Now.ToString("HH:mm")
            strip.ShowTime = True
            Assert.True(Part(strip, "lblTime").Visible)
            Assert.Contains(Part(strip, "lblTime").Text, {minute, Date.Now.ToString("HH:mm")})
            ' Its timer keeps the labels current; its minute is shortened here.
            Dim timer As Timer = DateTimer(strip)
            timer.Interval = 100
            ' Overwriting the label means only a timer tick can bring the time back within the 400
            ' ms pump.
            Part(strip, "lblTime").Text = "--:--"
            minute = Date.Now.ToString("HH:mm")
            Pump(400)
            Assert.Contains(Part(strip, "lblTime").Text, {minute, Date.Now.ToString("HH:mm")})
            strip.ShowDate = False
            Assert.False(Part(strip, "lblDate").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ImagePicShowsTheImageOfItsValue()
        Dim strip As New advancedStatusstrip()
        PaintImages(strip)
        Using form As Form = Show(strip)
            ' Load shows the grey dot, image 1.
            Assert.Equal(1, Shown(strip))
            strip.ShowImage = True
            Assert.True(Part(strip, "lblImage").Visible)
            Dim expected As New Dictionary(Of advancedStatusstrip.IMG, Integer) From {
                {advancedStatusstrip.IMG.GreenDot, 0}, {advancedStatusstrip.IMG.GreyDot, 1},
                {advancedStatusstrip.IMG.RedDot, 2}, {advancedStatusstrip.IMG.YellowDot, 3},
                {advancedStatusstrip.IMG.Help, 4}, {advancedStatusstrip.IMG.Info, 5},
                {advancedStatusstrip.IMG.Loading, 6}}
            For Each pair In expected
                strip.ImagePic = pair.Key
                Assert.Equal(pair.Value, Shown(strip))
                Assert.Equal(pair.Key, strip.ImagePic)
            Next
        End Using
        ' A picture chosen in the host's designer code stays after Load.
        Dim chosen As New advancedStatusstrip()
        PaintImages(chosen)
        ' Set before Show, so the strip's Load runs afterwards and must not reset it to the grey
        ' dot.
        chosen.ImagePic = advancedStatusstrip.IMG.RedDot
        Using form As Form = Show(chosen)
            Assert.Equal(2, Shown(chosen))
        End Using
    End Sub

    <Fact>
    Public Sub TheProgressBarTakesItsRangeValueAndVisibility()
        Dim strip As New advancedStatusstrip()
        Using form As Form = Show(strip)
            Dim bar As ToolStripProgressBar = CType(Part(strip, "ProgBar"), ToolStripProgressBar)
            strip.ProgBarMin = 10
            strip.ProgBarMax = 20
            ' 15 lies inside both the default range and the new range of 10 to 20, so the order of
            ' these setters does not matter here.
            strip.ProgBarValue = 15
            ' ProgBarVisible takes a number: 1 shows the bar and 0 hides it.
            strip.ProgBarVisible = 1
            Assert.Equal(10, bar.Minimum)
            Assert.Equal(20, bar.Maximum)
            Assert.Equal(15, bar.Value)
            Assert.True(bar.Visible)
            strip.ProgBarVisible = 0
            Assert.False(bar.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub LoadDocksItAtTheBottomAndFontAndBackgroundArePassedOn()
        Dim strip As New advancedStatusstrip()
        Using form As Form = Show(strip)
            Assert.Equal(DockStyle.Bottom, strip.Dock)
            Dim font As New Font(FontFamily.GenericSansSerif, 14)
            strip.Font = font
            Assert.Equal(font, Part(strip, "lblMessage").Font)
            ' The font reaches the message label but not the date label.
            Assert.NotEqual(font, Part(strip, "lblDate").Font)
            Dim picture As New Bitmap(4, 4)
            strip.BackgroundImage = picture
            Assert.Same(picture, strip.Controls("StatusStrip1").BackgroundImage)
            Assert.Same(picture, Part(strip, "lblMessage").BackgroundImage)
            ' VersionInfo is compared with Application.ProductVersion of the process running the
            ' tests.
            Assert.Equal(Application.ProductVersion, strip.VersionInfo)
        End Using
    End Sub

End Class
