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

#End Region

End Class
