Imports Xunit

Public Class PersistingGraphicsTests
    ''' <summary>
    ''' Snapshot uses DrawToBitmap to render the form's client area into a new bitmap of the same
    ''' size, so the tests read what the form paints and not the screen.
    ''' </summary>
    Private Shared Function Snapshot(form As Form) As Bitmap
        Dim picture As New Bitmap(form.ClientSize.Width, form.ClientSize.Height)
        form.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
        Return picture
    End Function

    ''' <summary>
    ''' CountPixels compares full ARGB values, so only pixels of exactly that colour count, and any
    ''' blended edge pixels of a near shade are left out.
    ''' </summary>
    Private Shared Function CountPixels(picture As Bitmap, colour As Color) As Integer
        Dim count As Integer
        For x As Integer = 0 To picture.Width - 1
            For y As Integer = 0 To picture.Height - 1
                If picture.GetPixel(x, y).ToArgb() = colour.ToArgb() Then count += 1
            Next
        Next
        Return count
    End Function

    <Fact>
    Public Sub TheEllipseFillsTheClientAreaAndIsPaintedAgain()
        Using form As New Persisting_Graphics.fclsMain
            form.Show()
            Dim picture = Snapshot(form)
            ' The tests expect an orange outline that touches every side of the client area: the
            ' middle of each edge must be orange and the centre must not.
            Dim middle As Integer = picture.Height \ 2
            Assert.Equal(Color.Orange.ToArgb(), picture.GetPixel(1, middle).ToArgb())
            Assert.Equal(Color.Orange.ToArgb(), picture.GetPixel(picture.Width - 1, middle).ToArgb())
            Assert.Equal(Color.Orange.ToArgb(), picture.GetPixel(picture.Width \ 2, 1).ToArgb())
            Assert.Equal(Color.Orange.ToArgb(), picture.GetPixel(picture.Width \ 2, picture.Height - 1).ToArgb())
            Assert.NotEqual(Color.Orange.ToArgb(), picture.GetPixel(picture.Width \ 2, middle).ToArgb())
            ' Minimizing and then restoring the window makes it paint again, so the orange pixel
            ' at the left edge only returns if the ellipse is drawn on every paint.
            form.WindowState = FormWindowState.Minimized
            form.WindowState = FormWindowState.Normal
            Assert.Equal(Color.Orange.ToArgb(), Snapshot(form).GetPixel(1, middle).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub DrawTextDrawsRedTextThatStaysAndEmptyTextDrawsNothing()
        Using form As New Persisting_Graphics.fclsMain
            form.Show()
            form.btnDrawText.PerformClick()
            ' With the text box still empty, the click must leave no red pixel.
            Assert.Equal(0, CountPixels(Snapshot(form), Color.Red))
            form.txtInput.Text = "Hello"
            form.btnDrawText.PerformClick()
            Assert.True(CountPixels(Snapshot(form), Color.Red) > 0)
            ' Refresh repaints the form at once, so red pixels after it show that the text
            ' outlives a repaint.
            form.Refresh()
            Assert.True(CountPixels(Snapshot(form), Color.Red) > 0)
        End Using
    End Sub
End Class

Public Class TimerExampleTests
    <Fact>
    Public Sub TheLabelShowsTheCurrentTimeOfDay()
        Using form As New Timer_Example.fclsTimerExample
            form.Show()
            Dim firstTime As String = ""
            Dim deadline = Now.AddSeconds(4)
            ' The loop pumps messages for up to four seconds, first records the label's text and
            ' then waits for the timer to change it.
            Do While Now < deadline And (firstTime = "" Or form.lblClock.Text = firstTime)
                If firstTime = "" Then firstTime = form.lblClock.Text
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Assert.NotEqual("", firstTime)
            Assert.NotEqual(firstTime, form.lblClock.Text)
            ' CDate on a time-only string gives a Date on the Date.MinValue day, so a shown.Date
            ' equal to Date.MinValue means the label holds a time without a date; the two-second
            ' bound allows for the gap since the last tick.
            Dim shown As Date = CDate(form.lblClock.Text)
            Assert.Equal(Date.MinValue, shown.Date)
            Assert.True(Math.Abs((shown.TimeOfDay - Now.TimeOfDay).TotalSeconds) < 2)
        End Using
    End Sub
End Class
