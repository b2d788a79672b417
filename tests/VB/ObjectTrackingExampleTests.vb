Imports System.Diagnostics

''' <summary>
''' Generates ten frames of an orange bar about (160, 120) for the object tracking form and clicks
''' Button1. It then waits up to six seconds for the media player's position to get two seconds
''' ahead of the time passed. After that it checks the labels against the bar's centre and angle,
''' and clicks Button2.
''' </summary>
Public Class ObjectTrackingExampleTests

	' Frames of an orange bar around (160, 120) that turns one degree counter-clockwise a frame.
	Private Shared Function TurningFrames() As String
		Dim dir = Path.Combine(Path.GetTempPath(), "ot_" & Guid.NewGuid().ToString("N"))
		Directory.CreateDirectory(dir)
		For k = 0 To 9
			Using b As New Bitmap(320, 240), g = Graphics.FromImage(b)
				g.Clear(Color.FromArgb(40, 70, 90))
				g.TranslateTransform(160, 120)
				' RotateTransform turns clockwise on screen, so the negation gives
				' counter-clockwise angles from 20 at frame 0 to 29 at frame 9; Label5's range
				' allows half a degree past each end.
				g.RotateTransform(-(20 + k))
				g.FillEllipse(New SolidBrush(Color.FromArgb(230, 120, 20)), -60, -15, 120, 30)
				b.Save(Path.Combine(dir, "f" & k & ".png"), Imaging.ImageFormat.Png)
			End Using
		Next
		Return dir
	End Function

	<Fact>
	Public Sub StartShowsTheObjectAndItsTurningSeeksThePlayerForward()
		Dim frames = TurningFrames()
		Environment.SetEnvironmentVariable("CAMERA_FRAMES", frames)
		Using f As New ObjectTracking_Example.Form1()
			f.Show()
			Dim player = CType(f.Controls("player"), AxWMPLib.AxWindowsMediaPlayer)
			CType(f.Controls("Button1"), Button).PerformClick()
			Dim clock = Stopwatch.StartNew()
			' Playing alone moves the position by the time passed; each small turn adds half a second.
			Do While player.controls.currentPosition < clock.Elapsed.TotalSeconds + 2 AndAlso clock.Elapsed.TotalSeconds < 6
				Application.DoEvents()
			Loop
			Assert.True(player.controls.currentPosition >= clock.Elapsed.TotalSeconds + 2, "position " & player.controls.currentPosition & " after " & clock.Elapsed.TotalSeconds & " s")
			' Label1 and Label2 must land within two pixels of the bar's centre.
			Assert.InRange(CInt(f.Controls("Label1").Text), 158, 162)
			Assert.InRange(CInt(f.Controls("Label2").Text), 118, 122)
			Assert.InRange(CSng(f.Controls("Label5").Text), 19.5F, 29.5F)
			CType(f.Controls("Button2"), Button).PerformClick()
		End Using
		Directory.Delete(frames, True)
	End Sub
End Class
