Partial Class fclsControls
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents txtMyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents lblMyLabel As System.Windows.Forms.Label
    Private Sub InitializeComponent()
        Me.lblMyLabel = New System.Windows.Forms.Label
        Me.txtMyTextBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lblMyLabel
        '
        Me.lblMyLabel.AutoSize = True
        Me.lblMyLabel.Location = New System.Drawing.Point(5, 6)
        Me.lblMyLabel.Name = "lblMyLabel"
        Me.lblMyLabel.Size = New System.Drawing.Size(127, 13)
        Me.lblMyLabel.TabIndex = 0
        Me.lblMyLabel.Text = "Labels are for static text!"
        '
        'txtMyTextBox
        '
        Me.txtMyTextBox.Location = New System.Drawing.Point(128, 4)
        Me.txtMyTextBox.Multiline = True
        Me.txtMyTextBox.Name = "txtMyTextBox"
        Me.txtMyTextBox.Size = New System.Drawing.Size(136, 60)
        Me.txtMyTextBox.TabIndex = 1
        Me.txtMyTextBox.Text = "This is sample text. A multi-line text box will wrap its contents as necessary."
        '
        'fclsControls
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtMyTextBox, Me.lblMyLabel})
        Me.Name = "fclsControls"
        Me.Text = "Traditional Controls Example"
        Me.ResumeLayout(False)

    End Sub

End Class
