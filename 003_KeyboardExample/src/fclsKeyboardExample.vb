Public Class fclsKeyboardExample

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	' The main entry point for the application.
	Public Shared Sub Main()
		Application.Run(New fclsKeyboardExample)
	End Sub

	Private Sub txtInput_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInput.KeyPress
		' Case-sensitive, so uppercase "K" is still typed.
		If e.KeyChar = "k" Then
			' Marking it handled stops the text box inserting the character.
			e.Handled = True
		End If
	End Sub
End Class
