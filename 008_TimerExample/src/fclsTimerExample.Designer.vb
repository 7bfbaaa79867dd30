Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class fclsTimerExample
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer Generated Code "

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

    Friend WithEvents tmrClock As System.Windows.Forms.Timer
    Friend WithEvents lblClock As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tmrClock = New System.Windows.Forms.Timer(Me.components)
        Me.lblClock = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'tmrClock
        '
        Me.tmrClock.Enabled = True
        Me.tmrClock.Interval = 1000
        '
        'lblClock
        '
        Me.lblClock.Location = New System.Drawing.Point(96, 120)
        Me.lblClock.Name = "lblClock"
        Me.lblClock.Size = New System.Drawing.Size(100, 23)
        Me.lblClock.TabIndex = 0
        '
        'fclsTimerExample
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblClock})
        Me.Name = "fclsTimerExample"
        Me.Text = "Timer Example"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
