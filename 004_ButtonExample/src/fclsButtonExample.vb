Partial Public Class fclsButtonExample

	<STAThread()> _
	Shared Sub Main()
		Application.Run(New fclsButtonExample())
	End Sub

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		' Closing this main form ends Application.Run, so the program exits.
		Me.Close()
	End Sub

End Class
