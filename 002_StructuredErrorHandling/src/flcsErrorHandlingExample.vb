' Windows form whose button demonstrates Try/Catch/Finally, showing the caught error in a message
' box while Debug output traces the order Try, Catch, Finally, Done Trying.
Partial Public Class flcsErrorHandlingExample
    Inherits System.Windows.Forms.Form

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New flcsErrorHandlingExample())
    End Sub
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub btnCatchException_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCatchException.Click
        'Um Division by zero errors ccan be ard to find 
        'Want to catch it...
        Dim lngNum1 As Long = 10
        Dim lngNum2 As Long = 0

        Dim lngFinal As Long

        Try
            Debug.WriteLine("Try")
            ' The / operator returns a Double, so 10 / 0 gives infinity, and storing it back into
            ' the Long raises the exception.
            lngFinal = lngNum1 / lngNum2

        Catch Excpt As Exception
            Debug.WriteLine("Catch")
            MsgBox("An error has occurred: " & Excpt.Message)

        Finally
            Debug.WriteLine("Finally")
        End Try

        Debug.WriteLine("Done Trying")
    End Sub

End Class
