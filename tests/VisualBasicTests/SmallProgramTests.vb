Imports System.IO
Imports Xunit

' The forms share one X display under Mono, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StructuredErrorHandlingTests
    <Fact>
    Public Sub CatchExceptionShowsTheOverflowBetweenCatchAndFinally()
        ' Debug output goes through a listener into this StringWriter, so the lines written before
        ' the message box can be compared with the whole output.
        Dim output As New StringWriter
        Dim listener As New TextWriterTraceListener(output)
        Dim message As String = Nothing
        Dim linesWhileShown As String = Nothing
        ' A Windows Forms timer ticks through the UI thread's message loop, and that loop keeps
        ' running while the modal box is open, so the handler can read the box that PerformClick
        ' waits on and close it.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToArray()
                    ' Mono keeps the message box's text in a private field of its form.
                    message = box.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                        .Select(Function(field) TryCast(field.GetValue(box), String)) _
                        .FirstOrDefault(Function(text) text IsNot Nothing AndAlso text.StartsWith("An error"))
                    ' The output is recorded at this point to show which lines came before the box
                    ' appeared.
                    linesWhileShown = output.ToString()
                    box.Close()
                Next
            End Sub
        ' The listener is added just for this click and removed afterwards, so it stops collecting
        ' Debug output.
        Debug.Listeners.Add(listener)
        Using form As New Structured_Error_Handling.flcsErrorHandlingExample
            form.Show()
            closer.Start()
            form.btnCatchException.PerformClick()
            closer.Stop()
        End Using
        Debug.Listeners.Remove(listener)

        ' After the prefix, the message must be the OverflowException's own default message.
        Assert.Equal("An error has occurred: " & New OverflowException().Message, message)
        ' Only Try and Catch may come before the box, and Finally then Done Trying after it;
        ' carriage returns are removed so both line-ending styles compare equal.
        Assert.Equal("Try" & vbLf & "Catch" & vbLf, linesWhileShown.Replace(vbCr, ""))
        Assert.Equal("Try Catch Finally Done Trying", output.ToString().Replace(vbCr, "").Trim().Replace(vbLf, " "))
    End Sub
End Class

Public Class KeyboardExampleTests
    <Fact>
    Public Sub TypingDropsLowercaseKOnly()
        Using form As New Keyboard_Example.fclsKeyboardExample
            form.Show()
            ' Each character reaches the text box as the WM_CHAR message a key press becomes.
            Dim wndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            For Each character As Char In "kayak KAYAK"
                wndProc.Invoke(form.txtInput, {Message.Create(form.txtInput.Handle, &H102, New IntPtr(AscW(character)), IntPtr.Zero)})
            Next
            ' Only lowercase k is dropped, while spaces and uppercase K stay.
            Assert.Equal("aya KAYAK", form.txtInput.Text)
        End Using
    End Sub
End Class

Public Class ButtonExampleTests
    <Fact>
    Public Sub CloseEndsTheProgram()
        Dim form As New Button_Example.fclsButtonExample
        Dim stillOpen As Boolean
        AddHandler form.Shown, Sub() form.btnClose.PerformClick()
        ' Should Close fail, this ends the run after three seconds instead of hanging the tests.
        Dim watchdog As New Timer With {.Interval = 3000}
        ' The handler records the failure and disposes the form, and this ends Application.Run.
        AddHandler watchdog.Tick, Sub()
                                      stillOpen = True
                                      form.Dispose()
                                  End Sub
        watchdog.Start()
        ' Application.Run returns, as Sub Main does, only once the form has closed.
        Application.Run(form)
        watchdog.Dispose()
        Assert.False(stillOpen)
        ' Closing a form shown by Application.Run disposes it, so IsDisposed confirms that Close
        ' ran.
        Assert.True(form.IsDisposed)
    End Sub
End Class

Public Class ForNextExampleTests
    <Fact>
    Public Sub ForNextGrowsTheMeterTo100AndDoLoopTo99()
        Using form As New ForNextExample.fclsForNextExample
            form.Show()
            form.btnForNext.PerformClick()
            ' The For...Next button must leave the meter 100 wide, and Do...Loop must leave it one
            ' less, at 99.
            Assert.Equal(100, form.lblMeter.Width)
            form.btnDoLoop.PerformClick()
            Assert.Equal(99, form.lblMeter.Width)
        End Using
    End Sub
End Class

Public Class TraditionalControlsTests
    <Fact>
    Public Sub ShowsTheLabelAndAWrappingTextBox()
        Using form As New Traditional_Controls.fclsControls
            form.Show()
            ' DoEvents lets pending layout and paint messages run before the checks.
            Application.DoEvents()
            Assert.True(form.lblMyLabel.Visible)
            Assert.Equal("Labels are for static text!", form.lblMyLabel.Text)
            Assert.StartsWith("This is sample text.", form.txtMyTextBox.Text)
            Assert.True(form.txtMyTextBox.Multiline And form.txtMyTextBox.WordWrap)
            ' A line index above zero for the last character shows that the text takes up more
            ' than one line.
            Assert.True(form.txtMyTextBox.GetLineFromCharIndex(form.txtMyTextBox.TextLength - 1) > 0)
        End Using
    End Sub
End Class
