Public Class fclsMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New fclsMain)
    End Sub

    ' Declare private form-level drawing variables:
    Private m_objDrawingSurface As Bitmap

    Private Sub fclsMain_Load ( ByVal sender As System.Object , ByVal e As System.EventArgs) Handles MyBase.Load

        ' Initialize the drawing surface and draw to it.
        Randomize ( )

        ' The bitmap keeps the client size it had at load, even if the window is resized later.
        m_objDrawingSurface = New Bitmap ( ClientRectangle.Width , ClientRectangle.Height , _
            System.Drawing.Imaging.PixelFormat.Format24bppRgb )

        ' Initialize the drawing surface
        InitializeSurface ( )

    End Sub 'fclsMain_Load

    Private Sub InitializeSurface ( )

        ' Create a Graphics Object using the Bitmap (which is an Image)
        Dim g As Graphics = Graphics.FromImage ( m_objDrawingSurface )

        ' Clear the Bitmap to the default background color.  This is optional and
        ' is used here to explicitly set the background color to the control's default.
        g.Clear ( SystemColors.Control )

        ' Draw the ellipse to the surface.
        Dim r As New Rectangle ( 0 , 0 , m_objDrawingSurface.Width , _
            m_objDrawingSurface.Height )
        ' Shrinking by one pixel keeps the ellipse's right and bottom edges inside the bitmap.
        r.Inflate ( -1 , -1 )
        g.DrawEllipse ( Pens.Orange , r )
        g.Dispose ( )

    End Sub 'InitializeSurface

    Private Sub fclsMain_Paint (ByVal sender As System.Object , ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        ' Copy the Bitmap to the form.
        Dim g As Graphics = e.Graphics

        ' Drawing the whole bitmap on every paint is what keeps earlier drawing after the window
        ' is covered or restored.
        g.DrawImage ( m_objDrawingSurface , 0 , 0 , m_objDrawingSurface.Width , _
            m_objDrawingSurface.Height )

    End Sub 'fclsMain_Paint

    Private Sub btnDrawText_Click (ByVal sender As System.Object , ByVal e As System.EventArgs) Handles btnDrawText.Click

        ' Empty input draws nothing and causes no repaint.
        If txtInput.Text = "" Then
            Exit Sub
        End If

        ' Create a Graphics Object using the Bitmap (which is an Image)
        Dim g As Graphics = Graphics.FromImage ( m_objDrawingSurface )

        ' Draw to the Bitmap using methods of the Graphics Class.

        ' First, determine the font size, which will be a random value between 8 and 48.
        Dim intFontSize As Integer = Int ( ( 48 - 8 + 1 ) * Rnd ( ) + 8 )

        ' Second, set the starting positon.  
        Dim intX As Integer = Int ( ( ClientRectangle.Width - 20 - 0 + 1 ) * Rnd ( ) + 0 )
        ' X and Y are random offsets that keep at least 20 pixels before the right and bottom
        ' edges: Int((W - 20 + 1) * Rnd()) lies in 0..W-20, so a 292x266 client area gives X in
        ' 0..272 and Y in 0..246.
        Dim intY As Integer = Int ( ( ClientRectangle.Height - 20 - 0 + 1 ) * Rnd ( ) + 0 )

        ' Third, draw the text with that font size
        Dim objFont As New Font ( "Arial" , intFontSize , FontStyle.Bold Or FontStyle.Italic )
        ' The text goes into the bitmap and appears on screen only after Invalidate.
        g.DrawString ( txtInput.Text , objFont , Brushes.Red , intX , intY )

        ' Dispose of the Graphics object and the font since you no longer need them for this example.
        g.Dispose ( )
        objFont.Dispose ( )

        ' Invalidate the screen to initiate a repaint and copy the Bitmap to the form.
        Invalidate ( )

    End Sub 'btnDrawText_Click

End Class 'fclsMain
