Imports System
Imports System.ComponentModel
Imports System.Windows.Forms

Partial Public Class fclsTimerExample

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Public Shared Sub Main()
        Application.Run(New fclsTimerExample())
    End Sub

    Private Sub tmrClock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClock.Tick
        ' TimeOfDay is a Date with no date part, so converting it shows only the time.
        lblClock.Text = TimeOfDay
    End Sub

End Class
