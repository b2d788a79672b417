' Swings a servo to 220 while the motion detector reports a level above 2500, and back to 130
' after a quiet spell. Load opens the servo and starts capture and the timer, each tick updates
' the quiet-tick count in MotionTimer, and closing parks the servo before stopping capture and
' closing it.
Option Explicit On

Imports MotionDetectionLib
Imports AxMotionDetectionLib
Imports JALVAVAN
Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim OK As Boolean = True
        Servo = New JalvavanServoClass()
        Servo.Open(True, 0)
        If Servo.IsAttached = OK Then
            Servo.MotorPosition(0) = 130
        Else
            MsgBox("We were not able to find a JalvavanServo")
        End If
        MotionTimer = 0
        Me.MotionDetect.StartCapture()
        Timer1.Enabled = True
    End Sub

    Dim MotionTimer


    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        Label1.Text = Me.MotionDetect.MotionLevel
        If Me.MotionDetect.MotionLevel > 2500 Then
            Servo.MotorPosition(0) = 220

            MotionTimer = 0
        Else
            MotionTimer += 1
        End If

        ' A count above 20 means 21 straight ticks at or below 2500, since one busy tick resets it
        ' to 0.
        If MotionTimer > 20 Then
            Servo.MotorPosition(0) = 130
        End If
    End Sub

    Private WithEvents Servo As JalvavanServo
    Private WithEvents JalvavanManager As JalvavanManager


    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The servo is parked at 130 while it is still open, before Open(False, 0) closes it.
        Servo.MotorPosition(0) = 130
        Me.MotionDetect.StopCapture()
        Servo.Open(False, 0)

    End Sub
End Class
