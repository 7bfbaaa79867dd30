Partial Public Class fclsButtonExample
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

	Friend WithEvents txtTest As System.Windows.Forms.TextBox
	Friend WithEvents btnClose As System.Windows.Forms.Button

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer. 
	'Do not modify it using the code editor.
	Private Sub InitializeComponent()
		Me.btnClose = New System.Windows.Forms.Button()
		Me.txtTest = New System.Windows.Forms.TextBox()
		Me.SuspendLayout()
		' 
		' btnClose
		' 
		Me.btnClose.Location = New System.Drawing.Point(104, 90)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.TabIndex = 0
		Me.btnClose.Text = "Close"
		' 
		' txtTest
		' 
		Me.txtTest.Location = New System.Drawing.Point(92, 40)
		Me.txtTest.Name = "txtTest"
		Me.txtTest.TabIndex = 0
		Me.txtTest.Text = ""
		' 
		' fclsButtonExample
		' 
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(292, 266)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtTest, Me.btnClose})
		Me.Name = "fclsButtonExample"
		Me.Text = "Button Example"
		Me.ResumeLayout(False)

	End Sub

End Class
