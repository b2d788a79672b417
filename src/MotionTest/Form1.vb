Public Class Form1

    Private WithEvents PM As JALVAVAN.JalvavanManager
    Private WithEvents IFKit As JALVAVAN.JalvavanInterfaceKit

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        Dim i As Integer

        TextBox1.Text = MotionDetect.MotionLevel

        ' Stays Nothing until an interface kit attaches, so until then only the reading is shown.
        If IFKit Is Nothing Then Return

        ' Scales motion to a count of outputs: 2500 gives 5 - 3 = 2, so outputs 0 and 1 are on.
        ' Below 1500 the level is zero or less and every output is off.
        Dim level As Object = MotionDetect.MotionLevel / 500 - 3

        For i = 0 To IFKit.NumOutputs - 1
            If i < level Then
                IFKit.OutputState(i) = True
            Else
                IFKit.OutputState(i) = False
            End If
        Next

        ' Fires only above a motion level of 5500.
        If level > 8 Then
            Dim PlayWaveFile As New SoundClass
            PlayWaveFile.PlaySoundFile("C:\Projects\Vidgets\MotionJalvavanTest\buzzer.wav")
        End If

    End Sub

    Public Class SoundClass

        ' Flags for playing the sound
        Public Const SND_SYNC = &H0

        Public Const SND_ASYNC = &H1

        Public Const SND_NOSTOP = &H10

        Public Const SND_FILENAME = &H20000

        Public Const SND_RESOURCE = &H40004

        Public Declare Auto Function PlaySound Lib "winmm.dll" (ByVal name As String, _
          ByVal hmod As Integer, ByVal flags As Integer) As Integer

        Public Sub PlaySoundFile(ByVal filename As String)
            ' Async, so the form's thread, which runs the timer, does not wait for the sound; NoStop, so
            ' a sound still playing is not cut off and started again by the next tick.
            PlaySound(filename, 0, SND_FILENAME Or SND_ASYNC Or SND_NOSTOP)
        End Sub
    End Class


    Private Sub PM_OnAttach(ByVal JALVAVAN As JALVAVAN.IJalvavan) Handles PM.OnAttach
        If JALVAVAN.DeviceType = "JalvavanInterfaceKit" Then
            Me.IFKit = CType(JALVAVAN, JALVAVAN.JalvavanInterfaceKit)
        End If
    End Sub

    Private Sub PM_OnDetach(ByVal JALVAVAN As JALVAVAN.IJalvavan) Handles PM.OnDetach

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PM = New JALVAVAN.JalvavanManagerClass
        MotionDetect.StartCapture()
    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        MotionDetect.StopCapture()
    End Sub
End Class
