Partial Public Class fclsForNextExample
    Inherits System.Windows.Forms.Form
    Friend WithEvents lblMeter As System.Windows.Forms.Label
    Friend WithEvents btnForNext As System.Windows.Forms.Button
    Friend WithEvents btnDoLoop As System.Windows.Forms.Button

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
   Private components As System.ComponentModel.Container

   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer. 
   'Do not modify it using the code editor.
   Private Sub InitializeComponent()
      Me.lblMeter = New System.Windows.Forms.Label()
      Me.btnForNext = New System.Windows.Forms.Button()
      Me.btnDoLoop = New System.Windows.Forms.Button()
      Me.SuspendLayout()
      '
      'lblMeter
      '
      Me.lblMeter.BackColor = System.Drawing.Color.Blue
      Me.lblMeter.Location = New System.Drawing.Point(100, 100)
      Me.lblMeter.Name = "lblMeter"
      Me.lblMeter.Size = New System.Drawing.Size(100, 17)
      Me.lblMeter.TabIndex = 0
      '
      'btnForNext
      '
      Me.btnForNext.Location = New System.Drawing.Point(88, 125)
      Me.btnForNext.Name = "btnForNext"
      Me.btnForNext.Size = New System.Drawing.Size(125, 23)
      Me.btnForNext.TabIndex = 1
      Me.btnForNext.Text = "Run a For...Next loop"
      '
      'btnDoLoop
      '
      Me.btnDoLoop.Location = New System.Drawing.Point(88, 160)
      Me.btnDoLoop.Name = "btnDoLoop"
      Me.btnDoLoop.Size = New System.Drawing.Size(125, 23)
      Me.btnDoLoop.TabIndex = 2
      Me.btnDoLoop.Text = "Run a Do Loop"
      '
      'fclsForNextExample
      '
      Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
      Me.ClientSize = New System.Drawing.Size(292, 266)
      Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnDoLoop, Me.btnForNext, Me.lblMeter})
      Me.Name = "fclsForNextExample"
      Me.Text = "For...Next Example"
      Me.ResumeLayout(False)

   End Sub

End Class
