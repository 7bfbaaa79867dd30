Partial Public Class flcsErrorHandlingExample
    Inherits System.Windows.Forms.Form
    Friend WithEvents btnCatchException As System.Windows.Forms.Button
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            'required by Windows Form Designer
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCatchException = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnCatchException
        '
        Me.btnCatchException.Location = New System.Drawing.Point(104, 128)
        Me.btnCatchException.Name = "btnCatchException"
        Me.btnCatchException.Size = New System.Drawing.Size(96, 23)
        Me.btnCatchException.TabIndex = 0
        Me.btnCatchException.Text = "Catch Exception"
        '
        'flcsErrorHandlingExample
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnCatchException})
        Me.Name = "flcsErrorHandlingExample"
        Me.Text = "Try...Catch...Finally"
        Me.ResumeLayout(False)

    End Sub

End Class
