Option Strict On

Public Class fclsControls

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Entry point; Application.Run blocks until this form closes.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(New fclsControls)
    End Sub

End Class
