Partial Class fclsKeyboardExample
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents txtInput As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Private Sub InitializeComponent()
		Me.txtInput = New System.Windows.Forms.TextBox
		Me.SuspendLayout()
		'
		'txtInput
		'
		Me.txtInput.Location = New System.Drawing.Point(24, 80)
		Me.txtInput.Multiline = True
		Me.txtInput.Name = "txtInput"
		Me.txtInput.Size = New System.Drawing.Size(240, 120)
		Me.txtInput.TabIndex = 0
		Me.txtInput.Text = ""
		'
		'fclsKeyboardExample
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(292, 266)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtInput})
		Me.Name = "fclsKeyboardExample"
		Me.Text = "Keyboard Example"
		Me.ResumeLayout(False)

	End Sub

End Class
