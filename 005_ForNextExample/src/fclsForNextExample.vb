' Two buttons animate lblMeter as a growing bar, one with For...Next and one with Do While,
' pausing between steps by counting.
Option Strict On

Public Class fclsForNextExample

   Public Sub New()
      MyBase.New()

      'This call is required by the Windows Form Designer.
      InitializeComponent()

   End Sub

   ' The Main entry point for the application.
   Public Shared Sub Main()
      Application.Run(New fclsForNextExample)
   End Sub

#Region "Using A ForNext Loop"
    

   Private Sub btnForNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForNext.Click
      Dim intIndex As Integer
      Dim lngDelay As Long
      For intIndex = 1 To 100
         lblMeter.Width = intIndex
         ' Forces a repaint now, because the loop holds the UI thread and otherwise only the final
         ' width would show.
         lblMeter.Refresh()
         For lngDelay = 1 To 600000
            'do nothing
         Next
      Next intIndex
   End Sub
#End Region

#Region "Alternate Method of Looping using a Do Loop"
   Private Sub btnDoLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoLoop.Click
      Dim intIndex As Integer
      Dim lngDelay As Long
      intIndex = 1

      ' Width is set before the increment and the test stops at 100, so widths run from 1 to 99.
      Do While intIndex <> 100
         lblMeter.Width = intIndex
         intIndex += 1
         lblMeter.Refresh()
         For lngDelay = 1 To 600000
            'do nothing
         Next
      Loop
   End Sub
#End Region

End Class
