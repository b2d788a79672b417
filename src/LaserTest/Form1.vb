Imports System.Timers

Public Class Form1

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Laser.StartCapture()
    End Sub

    ''' <summary>
    ''' Capture and the timer stop before the form disposes Laser.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Laser.StopCapture()
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Raised on the form's thread because Timer1.SynchronizingObject is the form, so the text
    ''' boxes can be set here.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        Xcoord.Text = CStr(Laser.CursorX)
        Ycoord.Text = CStr(Laser.CursorY)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

End Class
