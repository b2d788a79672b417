' Shows a form that loads demo.rtf and starts capture on ft. On each Timer1 tick it places
' PictureBox1 at ft's face values and shows it only while ft.FacePresent is true. Closing stops
' capture, then the timer.
Option Strict Off
Option Explicit On 

Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Counts consecutive ticks with no face present; any tick with a face resets it to zero.
    ''' </summary>
    Dim counter = 0
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        PictureBox1.Left = ft.FaceX
        PictureBox1.Top = ft.FaceY
        PictureBox1.Width = ft.FaceWidth
        PictureBox1.Height = ft.FaceHeight
        If (ft.FacePresent) Then
            PictureBox1.Visible = True
            counter = 0
        Else
            PictureBox1.Visible = False
            counter += 1
        End If
        ' The form minimizes on the 16th straight tick without a face (counter 16 > 15). One tick
        ' with a face restores it to Normal.
        If (counter > 15) Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.RichTextBox1.LoadFile("demo.rtf")
        Me.ft.StartCapture()
    End Sub

    Private Sub Form1_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ft.StopCapture()
        Timer1.Stop()
    End Sub
End Class
