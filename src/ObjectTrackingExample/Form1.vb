''' <summary>
''' Starts capture on ot and playback in player, then on each timer tick shows the object's
''' position, size and angle and steers playback by how much the angle changed since the previous
''' tick.
''' </summary>
Public Class Form1

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	<STAThread()> Shared Sub Main()
		Application.Run(New Form1)

	End Sub

	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		ot.StartCapture()
		Timer1.Enabled = True
		player.URL = "file:///c:/music/dht.mp3"
		player.controls.play()
	End Sub

	Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
		Timer1.Enabled = False
		ot.StopCapture()
		player.controls.stop()
	End Sub

	Private Sub Timer1_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
		Label1.Text = ot.ObjectX
		Label2.Text = ot.ObjectY
		Label3.Text = ot.ObjectWidth
		Label4.Text = ot.ObjectHeight
		Label5.Text = ot.ObjectAngle
		Dim diff = ot.ObjectAngle - lastangle
		' Jumps beyond 2 just resume play, while smaller moves seek; for example a change of 0.5
		' skips half a second ahead and -0.5 half a second back.
		If diff > 2 Or diff < -2 Then
			player.controls.play()
		ElseIf diff > 0.2 Then
			player.controls.currentPosition = player.controls.currentPosition + 0.5
		ElseIf diff < -0.2 Then
			player.controls.currentPosition = player.controls.currentPosition - 0.5
		Else
			player.controls.play()
		End If
		' Saved after every branch so the next tick compares against this reading.
		lastangle = ot.ObjectAngle
	End Sub
	Dim lastangle = 0
End Class
